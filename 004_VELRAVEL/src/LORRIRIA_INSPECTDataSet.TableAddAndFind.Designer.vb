Option Strict Off
Option Explicit On

Partial Public Class LORRIRIA_INSPECTDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_INSPECTDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_INSPECTRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_INSPECTRow( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal INSPECT1_DT As Date,  _
                    ByVal INSPECT2_DT As Date,  _
                    ByVal INSPECT3_DT As Date,  _
                    ByVal INSPECT001_1 As String,  _
                    ByVal INSPECT001_2 As String,  _
                    ByVal INSPECT001_3 As String,  _
                    ByVal DOCTOR001_CD As String,  _
                    ByVal INSPECT002_1 As String,  _
                    ByVal INSPECT002_2 As String,  _
                    ByVal INSPECT002_3 As String,  _
                    ByVal DOCTOR002_CD As String,  _
                    ByVal INSPECT003_1 As String,  _
                    ByVal INSPECT003_2 As String,  _
                    ByVal INSPECT003_3 As String,  _
                    ByVal DOCTOR003_CD As String,  _
                    ByVal INSPECT004_1 As String,  _
                    ByVal INSPECT004_2 As String,  _
                    ByVal INSPECT004_3 As String,  _
                    ByVal DOCTOR004_CD As String,  _
                    ByVal INSPECT005_1 As String,  _
                    ByVal INSPECT005_2 As String,  _
                    ByVal INSPECT005_3 As String,  _
                    ByVal DOCTOR005_CD As String,  _
                    ByVal INSPECT006_1 As String,  _
                    ByVal INSPECT006_2 As String,  _
                    ByVal INSPECT006_3 As String,  _
                    ByVal DOCTOR006_CD As String,  _
                    ByVal INSPECT007_1 As String,  _
                    ByVal INSPECT007_2 As String,  _
                    ByVal INSPECT007_3 As String,  _
                    ByVal DOCTOR007_CD As String,  _
                    ByVal INSPECT008_1 As String,  _
                    ByVal INSPECT008_2 As String,  _
                    ByVal INSPECT008_3 As String,  _
                    ByVal DOCTOR008_CD As String,  _
                    ByVal INSPECT009_1 As String,  _
                    ByVal INSPECT009_2 As String,  _
                    ByVal INSPECT009_3 As String,  _
                    ByVal DOCTOR009_CD As String,  _
                    ByVal INSPECT010_1 As String,  _
                    ByVal INSPECT010_2 As String,  _
                    ByVal INSPECT010_3 As String,  _
                    ByVal DOCTOR010_CD As String,  _
                    ByVal INSPECT011_1 As String,  _
                    ByVal INSPECT011_2 As String,  _
                    ByVal INSPECT011_3 As String,  _
                    ByVal DOCTOR011_CD As String,  _
                    ByVal INSPECT012_1 As String,  _
                    ByVal INSPECT012_2 As String,  _
                    ByVal INSPECT012_3 As String,  _
                    ByVal DOCTOR012_CD As String,  _
                    ByVal INSPECT013_1 As String,  _
                    ByVal INSPECT013_2 As String,  _
                    ByVal INSPECT013_3 As String,  _
                    ByVal DOCTOR013_CD As String,  _
                    ByVal INSPECT014_1 As String,  _
                    ByVal INSPECT014_2 As String,  _
                    ByVal INSPECT014_3 As String,  _
                    ByVal DOCTOR014_CD As String,  _
                    ByVal INSPECT015_1 As String,  _
                    ByVal INSPECT015_2 As String,  _
                    ByVal INSPECT015_3 As String,  _
                    ByVal DOCTOR015_CD As String,  _
                    ByVal INSPECT016_1 As String,  _
                    ByVal INSPECT016_2 As String,  _
                    ByVal INSPECT016_3 As String,  _
                    ByVal DOCTOR016_CD As String,  _
                    ByVal INSPECT017_1 As String,  _
                    ByVal INSPECT017_2 As String,  _
                    ByVal INSPECT017_3 As String,  _
                    ByVal DOCTOR017_CD As String,  _
                    ByVal INSPECT018_1 As String,  _
                    ByVal INSPECT018_2 As String,  _
                    ByVal INSPECT018_3 As String,  _
                    ByVal DOCTOR018_CD As String,  _
                    ByVal INSPECT019_1 As String,  _
                    ByVal INSPECT019_2 As String,  _
                    ByVal INSPECT019_3 As String,  _
                    ByVal DOCTOR019_CD As String,  _
                    ByVal INSPECT020_1 As String,  _
                    ByVal INSPECT020_2 As String,  _
                    ByVal INSPECT020_3 As String,  _
                    ByVal DOCTOR020_CD As String,  _
                    ByVal INSPECT021_1 As String,  _
                    ByVal INSPECT021_2 As String,  _
                    ByVal INSPECT021_3 As String,  _
                    ByVal DOCTOR021_CD As String,  _
                    ByVal INSPECT022_1 As String,  _
                    ByVal INSPECT022_2 As String,  _
                    ByVal INSPECT022_3 As String,  _
                    ByVal DOCTOR022_CD As String,  _
                    ByVal INSPECT023_1 As String,  _
                    ByVal INSPECT023_2 As String,  _
                    ByVal INSPECT023_3 As String,  _
                    ByVal DOCTOR023_CD As String,  _
                    ByVal INSPECT024_1 As String,  _
                    ByVal INSPECT024_2 As String,  _
                    ByVal INSPECT024_3 As String,  _
                    ByVal DOCTOR024_CD As String,  _
                    ByVal INSPECT025_1 As String,  _
                    ByVal INSPECT025_2 As String,  _
                    ByVal INSPECT025_3 As String,  _
                    ByVal DOCTOR025_CD As String,  _
                    ByVal INSPECT026_1 As String,  _
                    ByVal INSPECT026_2 As String,  _
                    ByVal INSPECT026_3 As String,  _
                    ByVal DOCTOR026_CD As String,  _
                    ByVal INSPECT027_1 As String,  _
                    ByVal INSPECT027_2 As String,  _
                    ByVal INSPECT027_3 As String,  _
                    ByVal DOCTOR027_CD As String,  _
                    ByVal INSPECT028_1 As String,  _
                    ByVal INSPECT028_2 As String,  _
                    ByVal INSPECT028_3 As String,  _
                    ByVal DOCTOR028_CD As String,  _
                    ByVal INSPECT029_1 As String,  _
                    ByVal INSPECT029_2 As String,  _
                    ByVal INSPECT029_3 As String,  _
                    ByVal DOCTOR029_CD As String,  _
                    ByVal INSPECT030_1 As String,  _
                    ByVal INSPECT030_2 As String,  _
                    ByVal INSPECT030_3 As String,  _
                    ByVal DOCTOR030_CD As String,  _
                    ByVal INSPECT031_1 As String,  _
                    ByVal INSPECT031_2 As String,  _
                    ByVal INSPECT031_3 As String,  _
                    ByVal DOCTOR031_CD As String,  _
                    ByVal INSPECT032_1 As String,  _
                    ByVal INSPECT032_2 As String,  _
                    ByVal INSPECT032_3 As String,  _
                    ByVal DOCTOR032_CD As String,  _
                    ByVal INSPECT033_1 As String,  _
                    ByVal INSPECT033_2 As String,  _
                    ByVal INSPECT033_3 As String,  _
                    ByVal DOCTOR033_CD As String,  _
                    ByVal INSPECT034_1 As String,  _
                    ByVal INSPECT034_2 As String,  _
                    ByVal INSPECT034_3 As String,  _
                    ByVal DOCTOR034_CD As String,  _
                    ByVal INSPECT035_1 As String,  _
                    ByVal INSPECT035_2 As String,  _
                    ByVal INSPECT035_3 As String,  _
                    ByVal DOCTOR035_CD As String,  _
                    ByVal INSPECT036_1 As String,  _
                    ByVal INSPECT036_2 As String,  _
                    ByVal INSPECT036_3 As String,  _
                    ByVal DOCTOR036_CD As String,  _
                    ByVal INSPECT037_1 As String,  _
                    ByVal INSPECT037_2 As String,  _
                    ByVal INSPECT037_3 As String,  _
                    ByVal DOCTOR037_CD As String,  _
                    ByVal INSPECT038_1 As String,  _
                    ByVal INSPECT038_2 As String,  _
                    ByVal INSPECT038_3 As String,  _
                    ByVal DOCTOR038_CD As String,  _
                    ByVal INSPECT039_1 As String,  _
                    ByVal INSPECT039_2 As String,  _
                    ByVal INSPECT039_3 As String,  _
                    ByVal DOCTOR039_CD As String,  _
                    ByVal INSPECT040_1 As String,  _
                    ByVal INSPECT040_2 As String,  _
                    ByVal INSPECT040_3 As String,  _
                    ByVal DOCTOR040_CD As String,  _
                    ByVal AUDITOR_CD As String,  _
                    ByVal FINISHING_FLG As Integer,  _
                    ByVal INSPECT_FINISHING_DT As Date,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_INSPECTRow
            Dim rowLORRIRIA_INSPECTRow As LORRIRIA_INSPECTRow = CType(Me.NewRow,LORRIRIA_INSPECTRow)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, INSPECT1_DT, INSPECT2_DT, INSPECT3_DT, INSPECT001_1, INSPECT001_2, INSPECT001_3, DOCTOR001_CD, INSPECT002_1, INSPECT002_2, INSPECT002_3, DOCTOR002_CD, INSPECT003_1, INSPECT003_2, INSPECT003_3, DOCTOR003_CD, INSPECT004_1, INSPECT004_2, INSPECT004_3, DOCTOR004_CD, INSPECT005_1, INSPECT005_2, INSPECT005_3, DOCTOR005_CD, INSPECT006_1, INSPECT006_2, INSPECT006_3, DOCTOR006_CD, INSPECT007_1, INSPECT007_2, INSPECT007_3, DOCTOR007_CD, INSPECT008_1, INSPECT008_2, INSPECT008_3, DOCTOR008_CD, INSPECT009_1, INSPECT009_2, INSPECT009_3, DOCTOR009_CD, INSPECT010_1, INSPECT010_2, INSPECT010_3, DOCTOR010_CD, INSPECT011_1, INSPECT011_2, INSPECT011_3, DOCTOR011_CD, INSPECT012_1, INSPECT012_2, INSPECT012_3, DOCTOR012_CD, INSPECT013_1, INSPECT013_2, INSPECT013_3, DOCTOR013_CD, INSPECT014_1, INSPECT014_2, INSPECT014_3, DOCTOR014_CD, INSPECT015_1, INSPECT015_2, INSPECT015_3, DOCTOR015_CD, INSPECT016_1, INSPECT016_2, INSPECT016_3, DOCTOR016_CD, INSPECT017_1, INSPECT017_2, INSPECT017_3, DOCTOR017_CD, INSPECT018_1, INSPECT018_2, INSPECT018_3, DOCTOR018_CD, INSPECT019_1, INSPECT019_2, INSPECT019_3, DOCTOR019_CD, INSPECT020_1, INSPECT020_2, INSPECT020_3, DOCTOR020_CD, INSPECT021_1, INSPECT021_2, INSPECT021_3, DOCTOR021_CD, INSPECT022_1, INSPECT022_2, INSPECT022_3, DOCTOR022_CD, INSPECT023_1, INSPECT023_2, INSPECT023_3, DOCTOR023_CD, INSPECT024_1, INSPECT024_2, INSPECT024_3, DOCTOR024_CD, INSPECT025_1, INSPECT025_2, INSPECT025_3, DOCTOR025_CD, INSPECT026_1, INSPECT026_2, INSPECT026_3, DOCTOR026_CD, INSPECT027_1, INSPECT027_2, INSPECT027_3, DOCTOR027_CD, INSPECT028_1, INSPECT028_2, INSPECT028_3, DOCTOR028_CD, INSPECT029_1, INSPECT029_2, INSPECT029_3, DOCTOR029_CD, INSPECT030_1, INSPECT030_2, INSPECT030_3, DOCTOR030_CD, INSPECT031_1, INSPECT031_2, INSPECT031_3, DOCTOR031_CD, INSPECT032_1, INSPECT032_2, INSPECT032_3, DOCTOR032_CD, INSPECT033_1, INSPECT033_2, INSPECT033_3, DOCTOR033_CD, INSPECT034_1, INSPECT034_2, INSPECT034_3, DOCTOR034_CD, INSPECT035_1, INSPECT035_2, INSPECT035_3, DOCTOR035_CD, INSPECT036_1, INSPECT036_2, INSPECT036_3, DOCTOR036_CD, INSPECT037_1, INSPECT037_2, INSPECT037_3, DOCTOR037_CD, INSPECT038_1, INSPECT038_2, INSPECT038_3, DOCTOR038_CD, INSPECT039_1, INSPECT039_2, INSPECT039_3, DOCTOR039_CD, INSPECT040_1, INSPECT040_2, INSPECT040_3, DOCTOR040_CD, AUDITOR_CD, FINISHING_FLG, INSPECT_FINISHING_DT, LASTUPDUSER_CD, LASTUPD_DT}
            rowLORRIRIA_INSPECTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLORRIRIA_INSPECTRow)
            Return rowLORRIRIA_INSPECTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_HISTORY_NOCH_NO(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer) As LORRIRIA_INSPECTRow
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO}),LORRIRIA_INSPECTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_INSPECTDataTable = CType(MyBase.Clone,LORRIRIA_INSPECTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LORRIRIA_INSPECTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnCH_NO = MyBase.Columns("CH_NO")
            Me.columnINSPECT1_DT = MyBase.Columns("INSPECT1_DT")
            Me.columnINSPECT2_DT = MyBase.Columns("INSPECT2_DT")
            Me.columnINSPECT3_DT = MyBase.Columns("INSPECT3_DT")
            Me.columnINSPECT001_1 = MyBase.Columns("INSPECT001_1")
            Me.columnINSPECT001_2 = MyBase.Columns("INSPECT001_2")
            Me.columnINSPECT001_3 = MyBase.Columns("INSPECT001_3")
            Me.columnDOCTOR001_CD = MyBase.Columns("DOCTOR001_CD")
            Me.columnINSPECT002_1 = MyBase.Columns("INSPECT002_1")
            Me.columnINSPECT002_2 = MyBase.Columns("INSPECT002_2")
            Me.columnINSPECT002_3 = MyBase.Columns("INSPECT002_3")
            Me.columnDOCTOR002_CD = MyBase.Columns("DOCTOR002_CD")
            Me.columnINSPECT003_1 = MyBase.Columns("INSPECT003_1")
            Me.columnINSPECT003_2 = MyBase.Columns("INSPECT003_2")
            Me.columnINSPECT003_3 = MyBase.Columns("INSPECT003_3")
            Me.columnDOCTOR003_CD = MyBase.Columns("DOCTOR003_CD")
            Me.columnINSPECT004_1 = MyBase.Columns("INSPECT004_1")
            Me.columnINSPECT004_2 = MyBase.Columns("INSPECT004_2")
            Me.columnINSPECT004_3 = MyBase.Columns("INSPECT004_3")
            Me.columnDOCTOR004_CD = MyBase.Columns("DOCTOR004_CD")
            Me.columnINSPECT005_1 = MyBase.Columns("INSPECT005_1")
            Me.columnINSPECT005_2 = MyBase.Columns("INSPECT005_2")
            Me.columnINSPECT005_3 = MyBase.Columns("INSPECT005_3")
            Me.columnDOCTOR005_CD = MyBase.Columns("DOCTOR005_CD")
            Me.columnINSPECT006_1 = MyBase.Columns("INSPECT006_1")
            Me.columnINSPECT006_2 = MyBase.Columns("INSPECT006_2")
            Me.columnINSPECT006_3 = MyBase.Columns("INSPECT006_3")
            Me.columnDOCTOR006_CD = MyBase.Columns("DOCTOR006_CD")
            Me.columnINSPECT007_1 = MyBase.Columns("INSPECT007_1")
            Me.columnINSPECT007_2 = MyBase.Columns("INSPECT007_2")
            Me.columnINSPECT007_3 = MyBase.Columns("INSPECT007_3")
            Me.columnDOCTOR007_CD = MyBase.Columns("DOCTOR007_CD")
            Me.columnINSPECT008_1 = MyBase.Columns("INSPECT008_1")
            Me.columnINSPECT008_2 = MyBase.Columns("INSPECT008_2")
            Me.columnINSPECT008_3 = MyBase.Columns("INSPECT008_3")
            Me.columnDOCTOR008_CD = MyBase.Columns("DOCTOR008_CD")
            Me.columnINSPECT009_1 = MyBase.Columns("INSPECT009_1")
            Me.columnINSPECT009_2 = MyBase.Columns("INSPECT009_2")
            Me.columnINSPECT009_3 = MyBase.Columns("INSPECT009_3")
            Me.columnDOCTOR009_CD = MyBase.Columns("DOCTOR009_CD")
            Me.columnINSPECT010_1 = MyBase.Columns("INSPECT010_1")
            Me.columnINSPECT010_2 = MyBase.Columns("INSPECT010_2")
            Me.columnINSPECT010_3 = MyBase.Columns("INSPECT010_3")
            Me.columnDOCTOR010_CD = MyBase.Columns("DOCTOR010_CD")
            Me.columnINSPECT011_1 = MyBase.Columns("INSPECT011_1")
            Me.columnINSPECT011_2 = MyBase.Columns("INSPECT011_2")
            Me.columnINSPECT011_3 = MyBase.Columns("INSPECT011_3")
            Me.columnDOCTOR011_CD = MyBase.Columns("DOCTOR011_CD")
            Me.columnINSPECT012_1 = MyBase.Columns("INSPECT012_1")
            Me.columnINSPECT012_2 = MyBase.Columns("INSPECT012_2")
            Me.columnINSPECT012_3 = MyBase.Columns("INSPECT012_3")
            Me.columnDOCTOR012_CD = MyBase.Columns("DOCTOR012_CD")
            Me.columnINSPECT013_1 = MyBase.Columns("INSPECT013_1")
            Me.columnINSPECT013_2 = MyBase.Columns("INSPECT013_2")
            Me.columnINSPECT013_3 = MyBase.Columns("INSPECT013_3")
            Me.columnDOCTOR013_CD = MyBase.Columns("DOCTOR013_CD")
            Me.columnINSPECT014_1 = MyBase.Columns("INSPECT014_1")
            Me.columnINSPECT014_2 = MyBase.Columns("INSPECT014_2")
            Me.columnINSPECT014_3 = MyBase.Columns("INSPECT014_3")
            Me.columnDOCTOR014_CD = MyBase.Columns("DOCTOR014_CD")
            Me.columnINSPECT015_1 = MyBase.Columns("INSPECT015_1")
            Me.columnINSPECT015_2 = MyBase.Columns("INSPECT015_2")
            Me.columnINSPECT015_3 = MyBase.Columns("INSPECT015_3")
            Me.columnDOCTOR015_CD = MyBase.Columns("DOCTOR015_CD")
            Me.columnINSPECT016_1 = MyBase.Columns("INSPECT016_1")
            Me.columnINSPECT016_2 = MyBase.Columns("INSPECT016_2")
            Me.columnINSPECT016_3 = MyBase.Columns("INSPECT016_3")
            Me.columnDOCTOR016_CD = MyBase.Columns("DOCTOR016_CD")
            Me.columnINSPECT017_1 = MyBase.Columns("INSPECT017_1")
            Me.columnINSPECT017_2 = MyBase.Columns("INSPECT017_2")
            Me.columnINSPECT017_3 = MyBase.Columns("INSPECT017_3")
            Me.columnDOCTOR017_CD = MyBase.Columns("DOCTOR017_CD")
            Me.columnINSPECT018_1 = MyBase.Columns("INSPECT018_1")
            Me.columnINSPECT018_2 = MyBase.Columns("INSPECT018_2")
            Me.columnINSPECT018_3 = MyBase.Columns("INSPECT018_3")
            Me.columnDOCTOR018_CD = MyBase.Columns("DOCTOR018_CD")
            Me.columnINSPECT019_1 = MyBase.Columns("INSPECT019_1")
            Me.columnINSPECT019_2 = MyBase.Columns("INSPECT019_2")
            Me.columnINSPECT019_3 = MyBase.Columns("INSPECT019_3")
            Me.columnDOCTOR019_CD = MyBase.Columns("DOCTOR019_CD")
            Me.columnINSPECT020_1 = MyBase.Columns("INSPECT020_1")
            Me.columnINSPECT020_2 = MyBase.Columns("INSPECT020_2")
            Me.columnINSPECT020_3 = MyBase.Columns("INSPECT020_3")
            Me.columnDOCTOR020_CD = MyBase.Columns("DOCTOR020_CD")
            Me.columnINSPECT021_1 = MyBase.Columns("INSPECT021_1")
            Me.columnINSPECT021_2 = MyBase.Columns("INSPECT021_2")
            Me.columnINSPECT021_3 = MyBase.Columns("INSPECT021_3")
            Me.columnDOCTOR021_CD = MyBase.Columns("DOCTOR021_CD")
            Me.columnINSPECT022_1 = MyBase.Columns("INSPECT022_1")
            Me.columnINSPECT022_2 = MyBase.Columns("INSPECT022_2")
            Me.columnINSPECT022_3 = MyBase.Columns("INSPECT022_3")
            Me.columnDOCTOR022_CD = MyBase.Columns("DOCTOR022_CD")
            Me.columnINSPECT023_1 = MyBase.Columns("INSPECT023_1")
            Me.columnINSPECT023_2 = MyBase.Columns("INSPECT023_2")
            Me.columnINSPECT023_3 = MyBase.Columns("INSPECT023_3")
            Me.columnDOCTOR023_CD = MyBase.Columns("DOCTOR023_CD")
            Me.columnINSPECT024_1 = MyBase.Columns("INSPECT024_1")
            Me.columnINSPECT024_2 = MyBase.Columns("INSPECT024_2")
            Me.columnINSPECT024_3 = MyBase.Columns("INSPECT024_3")
            Me.columnDOCTOR024_CD = MyBase.Columns("DOCTOR024_CD")
            Me.columnINSPECT025_1 = MyBase.Columns("INSPECT025_1")
            Me.columnINSPECT025_2 = MyBase.Columns("INSPECT025_2")
            Me.columnINSPECT025_3 = MyBase.Columns("INSPECT025_3")
            Me.columnDOCTOR025_CD = MyBase.Columns("DOCTOR025_CD")
            Me.columnINSPECT026_1 = MyBase.Columns("INSPECT026_1")
            Me.columnINSPECT026_2 = MyBase.Columns("INSPECT026_2")
            Me.columnINSPECT026_3 = MyBase.Columns("INSPECT026_3")
            Me.columnDOCTOR026_CD = MyBase.Columns("DOCTOR026_CD")
            Me.columnINSPECT027_1 = MyBase.Columns("INSPECT027_1")
            Me.columnINSPECT027_2 = MyBase.Columns("INSPECT027_2")
            Me.columnINSPECT027_3 = MyBase.Columns("INSPECT027_3")
            Me.columnDOCTOR027_CD = MyBase.Columns("DOCTOR027_CD")
            Me.columnINSPECT028_1 = MyBase.Columns("INSPECT028_1")
            Me.columnINSPECT028_2 = MyBase.Columns("INSPECT028_2")
            Me.columnINSPECT028_3 = MyBase.Columns("INSPECT028_3")
            Me.columnDOCTOR028_CD = MyBase.Columns("DOCTOR028_CD")
            Me.columnINSPECT029_1 = MyBase.Columns("INSPECT029_1")
            Me.columnINSPECT029_2 = MyBase.Columns("INSPECT029_2")
            Me.columnINSPECT029_3 = MyBase.Columns("INSPECT029_3")
            Me.columnDOCTOR029_CD = MyBase.Columns("DOCTOR029_CD")
            Me.columnINSPECT030_1 = MyBase.Columns("INSPECT030_1")
            Me.columnINSPECT030_2 = MyBase.Columns("INSPECT030_2")
            Me.columnINSPECT030_3 = MyBase.Columns("INSPECT030_3")
            Me.columnDOCTOR030_CD = MyBase.Columns("DOCTOR030_CD")
            Me.columnINSPECT031_1 = MyBase.Columns("INSPECT031_1")
            Me.columnINSPECT031_2 = MyBase.Columns("INSPECT031_2")
            Me.columnINSPECT031_3 = MyBase.Columns("INSPECT031_3")
            Me.columnDOCTOR031_CD = MyBase.Columns("DOCTOR031_CD")
            Me.columnINSPECT032_1 = MyBase.Columns("INSPECT032_1")
            Me.columnINSPECT032_2 = MyBase.Columns("INSPECT032_2")
            Me.columnINSPECT032_3 = MyBase.Columns("INSPECT032_3")
            Me.columnDOCTOR032_CD = MyBase.Columns("DOCTOR032_CD")
            Me.columnINSPECT033_1 = MyBase.Columns("INSPECT033_1")
            Me.columnINSPECT033_2 = MyBase.Columns("INSPECT033_2")
            Me.columnINSPECT033_3 = MyBase.Columns("INSPECT033_3")
            Me.columnDOCTOR033_CD = MyBase.Columns("DOCTOR033_CD")
            Me.columnINSPECT034_1 = MyBase.Columns("INSPECT034_1")
            Me.columnINSPECT034_2 = MyBase.Columns("INSPECT034_2")
            Me.columnINSPECT034_3 = MyBase.Columns("INSPECT034_3")
            Me.columnDOCTOR034_CD = MyBase.Columns("DOCTOR034_CD")
            Me.columnINSPECT035_1 = MyBase.Columns("INSPECT035_1")
            Me.columnINSPECT035_2 = MyBase.Columns("INSPECT035_2")
            Me.columnINSPECT035_3 = MyBase.Columns("INSPECT035_3")
            Me.columnDOCTOR035_CD = MyBase.Columns("DOCTOR035_CD")
            Me.columnINSPECT036_1 = MyBase.Columns("INSPECT036_1")
            Me.columnINSPECT036_2 = MyBase.Columns("INSPECT036_2")
            Me.columnINSPECT036_3 = MyBase.Columns("INSPECT036_3")
            Me.columnDOCTOR036_CD = MyBase.Columns("DOCTOR036_CD")
            Me.columnINSPECT037_1 = MyBase.Columns("INSPECT037_1")
            Me.columnINSPECT037_2 = MyBase.Columns("INSPECT037_2")
            Me.columnINSPECT037_3 = MyBase.Columns("INSPECT037_3")
            Me.columnDOCTOR037_CD = MyBase.Columns("DOCTOR037_CD")
            Me.columnINSPECT038_1 = MyBase.Columns("INSPECT038_1")
            Me.columnINSPECT038_2 = MyBase.Columns("INSPECT038_2")
            Me.columnINSPECT038_3 = MyBase.Columns("INSPECT038_3")
            Me.columnDOCTOR038_CD = MyBase.Columns("DOCTOR038_CD")
            Me.columnINSPECT039_1 = MyBase.Columns("INSPECT039_1")
            Me.columnINSPECT039_2 = MyBase.Columns("INSPECT039_2")
            Me.columnINSPECT039_3 = MyBase.Columns("INSPECT039_3")
            Me.columnDOCTOR039_CD = MyBase.Columns("DOCTOR039_CD")
            Me.columnINSPECT040_1 = MyBase.Columns("INSPECT040_1")
            Me.columnINSPECT040_2 = MyBase.Columns("INSPECT040_2")
            Me.columnINSPECT040_3 = MyBase.Columns("INSPECT040_3")
            Me.columnDOCTOR040_CD = MyBase.Columns("DOCTOR040_CD")
            Me.columnAUDITOR_CD = MyBase.Columns("AUDITOR_CD")
            Me.columnFINISHING_FLG = MyBase.Columns("FINISHING_FLG")
            Me.columnINSPECT_FINISHING_DT = MyBase.Columns("INSPECT_FINISHING_DT")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
    End Class
    
End Class
