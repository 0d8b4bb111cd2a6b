Partial Public Class LORRIRIA_INSPECTDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_INSPECTDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_INSPECTRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPATIENT_NO = New Global.System.Data.DataColumn("PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_NO)
            Me.columnHSP_HISTORY_NO = New Global.System.Data.DataColumn("HSP_HISTORY_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_HISTORY_NO)
            Me.columnCH_NO = New Global.System.Data.DataColumn("CH_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCH_NO)
            Me.columnINSPECT1_DT = New Global.System.Data.DataColumn("INSPECT1_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT1_DT)
            Me.columnINSPECT2_DT = New Global.System.Data.DataColumn("INSPECT2_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT2_DT)
            Me.columnINSPECT3_DT = New Global.System.Data.DataColumn("INSPECT3_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT3_DT)
            Me.columnINSPECT001_1 = New Global.System.Data.DataColumn("INSPECT001_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT001_1)
            Me.columnINSPECT001_2 = New Global.System.Data.DataColumn("INSPECT001_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT001_2)
            Me.columnINSPECT001_3 = New Global.System.Data.DataColumn("INSPECT001_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT001_3)
            Me.columnDOCTOR001_CD = New Global.System.Data.DataColumn("DOCTOR001_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR001_CD)
            Me.columnINSPECT002_1 = New Global.System.Data.DataColumn("INSPECT002_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT002_1)
            Me.columnINSPECT002_2 = New Global.System.Data.DataColumn("INSPECT002_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT002_2)
            Me.columnINSPECT002_3 = New Global.System.Data.DataColumn("INSPECT002_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT002_3)
            Me.columnDOCTOR002_CD = New Global.System.Data.DataColumn("DOCTOR002_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR002_CD)
            Me.columnINSPECT003_1 = New Global.System.Data.DataColumn("INSPECT003_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT003_1)
            Me.columnINSPECT003_2 = New Global.System.Data.DataColumn("INSPECT003_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT003_2)
            Me.columnINSPECT003_3 = New Global.System.Data.DataColumn("INSPECT003_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT003_3)
            Me.columnDOCTOR003_CD = New Global.System.Data.DataColumn("DOCTOR003_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR003_CD)
            Me.columnINSPECT004_1 = New Global.System.Data.DataColumn("INSPECT004_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT004_1)
            Me.columnINSPECT004_2 = New Global.System.Data.DataColumn("INSPECT004_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT004_2)
            Me.columnINSPECT004_3 = New Global.System.Data.DataColumn("INSPECT004_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT004_3)
            Me.columnDOCTOR004_CD = New Global.System.Data.DataColumn("DOCTOR004_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR004_CD)
            Me.columnINSPECT005_1 = New Global.System.Data.DataColumn("INSPECT005_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT005_1)
            Me.columnINSPECT005_2 = New Global.System.Data.DataColumn("INSPECT005_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT005_2)
            Me.columnINSPECT005_3 = New Global.System.Data.DataColumn("INSPECT005_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT005_3)
            Me.columnDOCTOR005_CD = New Global.System.Data.DataColumn("DOCTOR005_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR005_CD)
            Me.columnINSPECT006_1 = New Global.System.Data.DataColumn("INSPECT006_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT006_1)
            Me.columnINSPECT006_2 = New Global.System.Data.DataColumn("INSPECT006_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT006_2)
            Me.columnINSPECT006_3 = New Global.System.Data.DataColumn("INSPECT006_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT006_3)
            Me.columnDOCTOR006_CD = New Global.System.Data.DataColumn("DOCTOR006_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR006_CD)
            Me.columnINSPECT007_1 = New Global.System.Data.DataColumn("INSPECT007_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT007_1)
            Me.columnINSPECT007_2 = New Global.System.Data.DataColumn("INSPECT007_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT007_2)
            Me.columnINSPECT007_3 = New Global.System.Data.DataColumn("INSPECT007_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT007_3)
            Me.columnDOCTOR007_CD = New Global.System.Data.DataColumn("DOCTOR007_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR007_CD)
            Me.columnINSPECT008_1 = New Global.System.Data.DataColumn("INSPECT008_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT008_1)
            Me.columnINSPECT008_2 = New Global.System.Data.DataColumn("INSPECT008_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT008_2)
            Me.columnINSPECT008_3 = New Global.System.Data.DataColumn("INSPECT008_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT008_3)
            Me.columnDOCTOR008_CD = New Global.System.Data.DataColumn("DOCTOR008_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR008_CD)
            Me.columnINSPECT009_1 = New Global.System.Data.DataColumn("INSPECT009_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT009_1)
            Me.columnINSPECT009_2 = New Global.System.Data.DataColumn("INSPECT009_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT009_2)
            Me.columnINSPECT009_3 = New Global.System.Data.DataColumn("INSPECT009_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT009_3)
            Me.columnDOCTOR009_CD = New Global.System.Data.DataColumn("DOCTOR009_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR009_CD)
            Me.columnINSPECT010_1 = New Global.System.Data.DataColumn("INSPECT010_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT010_1)
            Me.columnINSPECT010_2 = New Global.System.Data.DataColumn("INSPECT010_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT010_2)
            Me.columnINSPECT010_3 = New Global.System.Data.DataColumn("INSPECT010_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT010_3)
            Me.columnDOCTOR010_CD = New Global.System.Data.DataColumn("DOCTOR010_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR010_CD)
            Me.columnINSPECT011_1 = New Global.System.Data.DataColumn("INSPECT011_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT011_1)
            Me.columnINSPECT011_2 = New Global.System.Data.DataColumn("INSPECT011_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT011_2)
            Me.columnINSPECT011_3 = New Global.System.Data.DataColumn("INSPECT011_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT011_3)
            Me.columnDOCTOR011_CD = New Global.System.Data.DataColumn("DOCTOR011_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR011_CD)
            Me.columnINSPECT012_1 = New Global.System.Data.DataColumn("INSPECT012_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT012_1)
            Me.columnINSPECT012_2 = New Global.System.Data.DataColumn("INSPECT012_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT012_2)
            Me.columnINSPECT012_3 = New Global.System.Data.DataColumn("INSPECT012_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT012_3)
            Me.columnDOCTOR012_CD = New Global.System.Data.DataColumn("DOCTOR012_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR012_CD)
            Me.columnINSPECT013_1 = New Global.System.Data.DataColumn("INSPECT013_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT013_1)
            Me.columnINSPECT013_2 = New Global.System.Data.DataColumn("INSPECT013_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT013_2)
            Me.columnINSPECT013_3 = New Global.System.Data.DataColumn("INSPECT013_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT013_3)
            Me.columnDOCTOR013_CD = New Global.System.Data.DataColumn("DOCTOR013_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR013_CD)
            Me.columnINSPECT014_1 = New Global.System.Data.DataColumn("INSPECT014_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT014_1)
            Me.columnINSPECT014_2 = New Global.System.Data.DataColumn("INSPECT014_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT014_2)
            Me.columnINSPECT014_3 = New Global.System.Data.DataColumn("INSPECT014_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT014_3)
            Me.columnDOCTOR014_CD = New Global.System.Data.DataColumn("DOCTOR014_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR014_CD)
            Me.columnINSPECT015_1 = New Global.System.Data.DataColumn("INSPECT015_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT015_1)
            Me.columnINSPECT015_2 = New Global.System.Data.DataColumn("INSPECT015_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT015_2)
            Me.columnINSPECT015_3 = New Global.System.Data.DataColumn("INSPECT015_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT015_3)
            Me.columnDOCTOR015_CD = New Global.System.Data.DataColumn("DOCTOR015_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR015_CD)
            Me.columnINSPECT016_1 = New Global.System.Data.DataColumn("INSPECT016_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT016_1)
            Me.columnINSPECT016_2 = New Global.System.Data.DataColumn("INSPECT016_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT016_2)
            Me.columnINSPECT016_3 = New Global.System.Data.DataColumn("INSPECT016_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT016_3)
            Me.columnDOCTOR016_CD = New Global.System.Data.DataColumn("DOCTOR016_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR016_CD)
            Me.columnINSPECT017_1 = New Global.System.Data.DataColumn("INSPECT017_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT017_1)
            Me.columnINSPECT017_2 = New Global.System.Data.DataColumn("INSPECT017_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT017_2)
            Me.columnINSPECT017_3 = New Global.System.Data.DataColumn("INSPECT017_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT017_3)
            Me.columnDOCTOR017_CD = New Global.System.Data.DataColumn("DOCTOR017_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR017_CD)
            Me.columnINSPECT018_1 = New Global.System.Data.DataColumn("INSPECT018_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT018_1)
            Me.columnINSPECT018_2 = New Global.System.Data.DataColumn("INSPECT018_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT018_2)
            Me.columnINSPECT018_3 = New Global.System.Data.DataColumn("INSPECT018_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT018_3)
            Me.columnDOCTOR018_CD = New Global.System.Data.DataColumn("DOCTOR018_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR018_CD)
            Me.columnINSPECT019_1 = New Global.System.Data.DataColumn("INSPECT019_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT019_1)
            Me.columnINSPECT019_2 = New Global.System.Data.DataColumn("INSPECT019_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT019_2)
            Me.columnINSPECT019_3 = New Global.System.Data.DataColumn("INSPECT019_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT019_3)
            Me.columnDOCTOR019_CD = New Global.System.Data.DataColumn("DOCTOR019_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR019_CD)
            Me.columnINSPECT020_1 = New Global.System.Data.DataColumn("INSPECT020_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT020_1)
            Me.columnINSPECT020_2 = New Global.System.Data.DataColumn("INSPECT020_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT020_2)
            Me.columnINSPECT020_3 = New Global.System.Data.DataColumn("INSPECT020_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT020_3)
            Me.columnDOCTOR020_CD = New Global.System.Data.DataColumn("DOCTOR020_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR020_CD)
            Me.columnINSPECT021_1 = New Global.System.Data.DataColumn("INSPECT021_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT021_1)
            Me.columnINSPECT021_2 = New Global.System.Data.DataColumn("INSPECT021_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT021_2)
            Me.columnINSPECT021_3 = New Global.System.Data.DataColumn("INSPECT021_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT021_3)
            Me.columnDOCTOR021_CD = New Global.System.Data.DataColumn("DOCTOR021_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR021_CD)
            Me.columnINSPECT022_1 = New Global.System.Data.DataColumn("INSPECT022_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT022_1)
            Me.columnINSPECT022_2 = New Global.System.Data.DataColumn("INSPECT022_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT022_2)
            Me.columnINSPECT022_3 = New Global.System.Data.DataColumn("INSPECT022_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT022_3)
            Me.columnDOCTOR022_CD = New Global.System.Data.DataColumn("DOCTOR022_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR022_CD)
            Me.columnINSPECT023_1 = New Global.System.Data.DataColumn("INSPECT023_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT023_1)
            Me.columnINSPECT023_2 = New Global.System.Data.DataColumn("INSPECT023_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT023_2)
            Me.columnINSPECT023_3 = New Global.System.Data.DataColumn("INSPECT023_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT023_3)
            Me.columnDOCTOR023_CD = New Global.System.Data.DataColumn("DOCTOR023_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR023_CD)
            Me.columnINSPECT024_1 = New Global.System.Data.DataColumn("INSPECT024_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT024_1)
            Me.columnINSPECT024_2 = New Global.System.Data.DataColumn("INSPECT024_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT024_2)
            Me.columnINSPECT024_3 = New Global.System.Data.DataColumn("INSPECT024_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT024_3)
            Me.columnDOCTOR024_CD = New Global.System.Data.DataColumn("DOCTOR024_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR024_CD)
            Me.columnINSPECT025_1 = New Global.System.Data.DataColumn("INSPECT025_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT025_1)
            Me.columnINSPECT025_2 = New Global.System.Data.DataColumn("INSPECT025_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT025_2)
            Me.columnINSPECT025_3 = New Global.System.Data.DataColumn("INSPECT025_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT025_3)
            Me.columnDOCTOR025_CD = New Global.System.Data.DataColumn("DOCTOR025_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR025_CD)
            Me.columnINSPECT026_1 = New Global.System.Data.DataColumn("INSPECT026_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT026_1)
            Me.columnINSPECT026_2 = New Global.System.Data.DataColumn("INSPECT026_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT026_2)
            Me.columnINSPECT026_3 = New Global.System.Data.DataColumn("INSPECT026_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT026_3)
            Me.columnDOCTOR026_CD = New Global.System.Data.DataColumn("DOCTOR026_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR026_CD)
            Me.columnINSPECT027_1 = New Global.System.Data.DataColumn("INSPECT027_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT027_1)
            Me.columnINSPECT027_2 = New Global.System.Data.DataColumn("INSPECT027_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT027_2)
            Me.columnINSPECT027_3 = New Global.System.Data.DataColumn("INSPECT027_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT027_3)
            Me.columnDOCTOR027_CD = New Global.System.Data.DataColumn("DOCTOR027_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR027_CD)
            Me.columnINSPECT028_1 = New Global.System.Data.DataColumn("INSPECT028_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT028_1)
            Me.columnINSPECT028_2 = New Global.System.Data.DataColumn("INSPECT028_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT028_2)
            Me.columnINSPECT028_3 = New Global.System.Data.DataColumn("INSPECT028_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT028_3)
            Me.columnDOCTOR028_CD = New Global.System.Data.DataColumn("DOCTOR028_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR028_CD)
            Me.columnINSPECT029_1 = New Global.System.Data.DataColumn("INSPECT029_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT029_1)
            Me.columnINSPECT029_2 = New Global.System.Data.DataColumn("INSPECT029_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT029_2)
            Me.columnINSPECT029_3 = New Global.System.Data.DataColumn("INSPECT029_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT029_3)
            Me.columnDOCTOR029_CD = New Global.System.Data.DataColumn("DOCTOR029_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR029_CD)
            Me.columnINSPECT030_1 = New Global.System.Data.DataColumn("INSPECT030_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT030_1)
            Me.columnINSPECT030_2 = New Global.System.Data.DataColumn("INSPECT030_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT030_2)
            Me.columnINSPECT030_3 = New Global.System.Data.DataColumn("INSPECT030_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT030_3)
            Me.columnDOCTOR030_CD = New Global.System.Data.DataColumn("DOCTOR030_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR030_CD)
            Me.columnINSPECT031_1 = New Global.System.Data.DataColumn("INSPECT031_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT031_1)
            Me.columnINSPECT031_2 = New Global.System.Data.DataColumn("INSPECT031_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT031_2)
            Me.columnINSPECT031_3 = New Global.System.Data.DataColumn("INSPECT031_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT031_3)
            Me.columnDOCTOR031_CD = New Global.System.Data.DataColumn("DOCTOR031_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR031_CD)
            Me.columnINSPECT032_1 = New Global.System.Data.DataColumn("INSPECT032_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT032_1)
            Me.columnINSPECT032_2 = New Global.System.Data.DataColumn("INSPECT032_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT032_2)
            Me.columnINSPECT032_3 = New Global.System.Data.DataColumn("INSPECT032_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT032_3)
            Me.columnDOCTOR032_CD = New Global.System.Data.DataColumn("DOCTOR032_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR032_CD)
            Me.columnINSPECT033_1 = New Global.System.Data.DataColumn("INSPECT033_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT033_1)
            Me.columnINSPECT033_2 = New Global.System.Data.DataColumn("INSPECT033_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT033_2)
            Me.columnINSPECT033_3 = New Global.System.Data.DataColumn("INSPECT033_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT033_3)
            Me.columnDOCTOR033_CD = New Global.System.Data.DataColumn("DOCTOR033_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR033_CD)
            Me.columnINSPECT034_1 = New Global.System.Data.DataColumn("INSPECT034_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT034_1)
            Me.columnINSPECT034_2 = New Global.System.Data.DataColumn("INSPECT034_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT034_2)
            Me.columnINSPECT034_3 = New Global.System.Data.DataColumn("INSPECT034_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT034_3)
            Me.columnDOCTOR034_CD = New Global.System.Data.DataColumn("DOCTOR034_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR034_CD)
            Me.columnINSPECT035_1 = New Global.System.Data.DataColumn("INSPECT035_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT035_1)
            Me.columnINSPECT035_2 = New Global.System.Data.DataColumn("INSPECT035_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT035_2)
            Me.columnINSPECT035_3 = New Global.System.Data.DataColumn("INSPECT035_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT035_3)
            Me.columnDOCTOR035_CD = New Global.System.Data.DataColumn("DOCTOR035_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR035_CD)
            Me.columnINSPECT036_1 = New Global.System.Data.DataColumn("INSPECT036_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT036_1)
            Me.columnINSPECT036_2 = New Global.System.Data.DataColumn("INSPECT036_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT036_2)
            Me.columnINSPECT036_3 = New Global.System.Data.DataColumn("INSPECT036_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT036_3)
            Me.columnDOCTOR036_CD = New Global.System.Data.DataColumn("DOCTOR036_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR036_CD)
            Me.columnINSPECT037_1 = New Global.System.Data.DataColumn("INSPECT037_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT037_1)
            Me.columnINSPECT037_2 = New Global.System.Data.DataColumn("INSPECT037_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT037_2)
            Me.columnINSPECT037_3 = New Global.System.Data.DataColumn("INSPECT037_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT037_3)
            Me.columnDOCTOR037_CD = New Global.System.Data.DataColumn("DOCTOR037_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR037_CD)
            Me.columnINSPECT038_1 = New Global.System.Data.DataColumn("INSPECT038_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT038_1)
            Me.columnINSPECT038_2 = New Global.System.Data.DataColumn("INSPECT038_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT038_2)
            Me.columnINSPECT038_3 = New Global.System.Data.DataColumn("INSPECT038_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT038_3)
            Me.columnDOCTOR038_CD = New Global.System.Data.DataColumn("DOCTOR038_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR038_CD)
            Me.columnINSPECT039_1 = New Global.System.Data.DataColumn("INSPECT039_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT039_1)
            Me.columnINSPECT039_2 = New Global.System.Data.DataColumn("INSPECT039_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT039_2)
            Me.columnINSPECT039_3 = New Global.System.Data.DataColumn("INSPECT039_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT039_3)
            Me.columnDOCTOR039_CD = New Global.System.Data.DataColumn("DOCTOR039_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR039_CD)
            Me.columnINSPECT040_1 = New Global.System.Data.DataColumn("INSPECT040_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT040_1)
            Me.columnINSPECT040_2 = New Global.System.Data.DataColumn("INSPECT040_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT040_2)
            Me.columnINSPECT040_3 = New Global.System.Data.DataColumn("INSPECT040_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT040_3)
            Me.columnDOCTOR040_CD = New Global.System.Data.DataColumn("DOCTOR040_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR040_CD)
            Me.columnAUDITOR_CD = New Global.System.Data.DataColumn("AUDITOR_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUDITOR_CD)
            Me.columnFINISHING_FLG = New Global.System.Data.DataColumn("FINISHING_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFINISHING_FLG)
            Me.columnINSPECT_FINISHING_DT = New Global.System.Data.DataColumn("INSPECT_FINISHING_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSPECT_FINISHING_DT)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO, Me.columnHSP_HISTORY_NO, Me.columnCH_NO}, true))
            Me.columnPATIENT_NO.AllowDBNull = false
            Me.columnPATIENT_NO.MaxLength = 10
            Me.columnHSP_HISTORY_NO.AllowDBNull = false
            Me.columnCH_NO.AllowDBNull = false
            Me.columnINSPECT001_1.MaxLength = 1
            Me.columnINSPECT001_2.MaxLength = 1
            Me.columnINSPECT001_3.MaxLength = 1
            Me.columnDOCTOR001_CD.MaxLength = 8
            Me.columnINSPECT002_1.MaxLength = 1
            Me.columnINSPECT002_2.MaxLength = 1
            Me.columnINSPECT002_3.MaxLength = 1
            Me.columnDOCTOR002_CD.MaxLength = 8
            Me.columnINSPECT003_1.MaxLength = 1
            Me.columnINSPECT003_2.MaxLength = 1
            Me.columnINSPECT003_3.MaxLength = 1
            Me.columnDOCTOR003_CD.MaxLength = 8
            Me.columnINSPECT004_1.MaxLength = 1
            Me.columnINSPECT004_2.MaxLength = 1
            Me.columnINSPECT004_3.MaxLength = 1
            Me.columnDOCTOR004_CD.MaxLength = 8
            Me.columnINSPECT005_1.MaxLength = 1
            Me.columnINSPECT005_2.MaxLength = 1
            Me.columnINSPECT005_3.MaxLength = 1
            Me.columnDOCTOR005_CD.MaxLength = 8
            Me.columnINSPECT006_1.MaxLength = 1
            Me.columnINSPECT006_2.MaxLength = 1
            Me.columnINSPECT006_3.MaxLength = 1
            Me.columnDOCTOR006_CD.MaxLength = 8
            Me.columnINSPECT007_1.MaxLength = 1
            Me.columnINSPECT007_2.MaxLength = 1
            Me.columnINSPECT007_3.MaxLength = 1
            Me.columnDOCTOR007_CD.MaxLength = 8
            Me.columnINSPECT008_1.MaxLength = 1
            Me.columnINSPECT008_2.MaxLength = 1
            Me.columnINSPECT008_3.MaxLength = 1
            Me.columnDOCTOR008_CD.MaxLength = 8
            Me.columnINSPECT009_1.MaxLength = 1
            Me.columnINSPECT009_2.MaxLength = 1
            Me.columnINSPECT009_3.MaxLength = 1
            Me.columnDOCTOR009_CD.MaxLength = 8
            Me.columnINSPECT010_1.MaxLength = 1
            Me.columnINSPECT010_2.MaxLength = 1
            Me.columnINSPECT010_3.MaxLength = 1
            Me.columnDOCTOR010_CD.MaxLength = 8
            Me.columnINSPECT011_1.MaxLength = 1
            Me.columnINSPECT011_2.MaxLength = 1
            Me.columnINSPECT011_3.MaxLength = 1
            Me.columnDOCTOR011_CD.MaxLength = 8
            Me.columnINSPECT012_1.MaxLength = 1
            Me.columnINSPECT012_2.MaxLength = 1
            Me.columnINSPECT012_3.MaxLength = 1
            Me.columnDOCTOR012_CD.MaxLength = 8
            Me.columnINSPECT013_1.MaxLength = 1
            Me.columnINSPECT013_2.MaxLength = 1
            Me.columnINSPECT013_3.MaxLength = 1
            Me.columnDOCTOR013_CD.MaxLength = 8
            Me.columnINSPECT014_1.MaxLength = 1
            Me.columnINSPECT014_2.MaxLength = 1
            Me.columnINSPECT014_3.MaxLength = 1
            Me.columnDOCTOR014_CD.MaxLength = 8
            Me.columnINSPECT015_1.MaxLength = 1
            Me.columnINSPECT015_2.MaxLength = 1
            Me.columnINSPECT015_3.MaxLength = 1
            Me.columnDOCTOR015_CD.MaxLength = 8
            Me.columnINSPECT016_1.MaxLength = 1
            Me.columnINSPECT016_2.MaxLength = 1
            Me.columnINSPECT016_3.MaxLength = 1
            Me.columnDOCTOR016_CD.MaxLength = 8
            Me.columnINSPECT017_1.MaxLength = 1
            Me.columnINSPECT017_2.MaxLength = 1
            Me.columnINSPECT017_3.MaxLength = 1
            Me.columnDOCTOR017_CD.MaxLength = 8
            Me.columnINSPECT018_1.MaxLength = 1
            Me.columnINSPECT018_2.MaxLength = 1
            Me.columnINSPECT018_3.MaxLength = 1
            Me.columnDOCTOR018_CD.MaxLength = 8
            Me.columnINSPECT019_1.MaxLength = 1
            Me.columnINSPECT019_2.MaxLength = 1
            Me.columnINSPECT019_3.MaxLength = 1
            Me.columnDOCTOR019_CD.MaxLength = 8
            Me.columnINSPECT020_1.MaxLength = 1
            Me.columnINSPECT020_2.MaxLength = 1
            Me.columnINSPECT020_3.MaxLength = 1
            Me.columnDOCTOR020_CD.MaxLength = 8
            Me.columnINSPECT021_1.MaxLength = 1
            Me.columnINSPECT021_2.MaxLength = 1
            Me.columnINSPECT021_3.MaxLength = 1
            Me.columnDOCTOR021_CD.MaxLength = 8
            Me.columnINSPECT022_1.MaxLength = 1
            Me.columnINSPECT022_2.MaxLength = 1
            Me.columnINSPECT022_3.MaxLength = 1
            Me.columnDOCTOR022_CD.MaxLength = 8
            Me.columnINSPECT023_1.MaxLength = 1
            Me.columnINSPECT023_2.MaxLength = 1
            Me.columnINSPECT023_3.MaxLength = 1
            Me.columnDOCTOR023_CD.MaxLength = 8
            Me.columnINSPECT024_1.MaxLength = 1
            Me.columnINSPECT024_2.MaxLength = 1
            Me.columnINSPECT024_3.MaxLength = 1
            Me.columnDOCTOR024_CD.MaxLength = 8
            Me.columnINSPECT025_1.MaxLength = 1
            Me.columnINSPECT025_2.MaxLength = 1
            Me.columnINSPECT025_3.MaxLength = 1
            Me.columnDOCTOR025_CD.MaxLength = 8
            Me.columnINSPECT026_1.MaxLength = 1
            Me.columnINSPECT026_2.MaxLength = 1
            Me.columnINSPECT026_3.MaxLength = 1
            Me.columnDOCTOR026_CD.MaxLength = 8
            Me.columnINSPECT027_1.MaxLength = 1
            Me.columnINSPECT027_2.MaxLength = 1
            Me.columnINSPECT027_3.MaxLength = 1
            Me.columnDOCTOR027_CD.MaxLength = 8
            Me.columnINSPECT028_1.MaxLength = 1
            Me.columnINSPECT028_2.MaxLength = 1
            Me.columnINSPECT028_3.MaxLength = 1
            Me.columnDOCTOR028_CD.MaxLength = 8
            Me.columnINSPECT029_1.MaxLength = 1
            Me.columnINSPECT029_2.MaxLength = 1
            Me.columnINSPECT029_3.MaxLength = 1
            Me.columnDOCTOR029_CD.MaxLength = 8
            Me.columnINSPECT030_1.MaxLength = 1
            Me.columnINSPECT030_2.MaxLength = 1
            Me.columnINSPECT030_3.MaxLength = 1
            Me.columnDOCTOR030_CD.MaxLength = 8
            Me.columnINSPECT031_1.MaxLength = 1
            Me.columnINSPECT031_2.MaxLength = 1
            Me.columnINSPECT031_3.MaxLength = 1
            Me.columnDOCTOR031_CD.MaxLength = 8
            Me.columnINSPECT032_1.MaxLength = 1
            Me.columnINSPECT032_2.MaxLength = 1
            Me.columnINSPECT032_3.MaxLength = 1
            Me.columnDOCTOR032_CD.MaxLength = 8
            Me.columnINSPECT033_1.MaxLength = 1
            Me.columnINSPECT033_2.MaxLength = 1
            Me.columnINSPECT033_3.MaxLength = 1
            Me.columnDOCTOR033_CD.MaxLength = 8
            Me.columnINSPECT034_1.MaxLength = 1
            Me.columnINSPECT034_2.MaxLength = 1
            Me.columnINSPECT034_3.MaxLength = 1
            Me.columnDOCTOR034_CD.MaxLength = 8
            Me.columnINSPECT035_1.MaxLength = 1
            Me.columnINSPECT035_2.MaxLength = 1
            Me.columnINSPECT035_3.MaxLength = 1
            Me.columnDOCTOR035_CD.MaxLength = 8
            Me.columnINSPECT036_1.MaxLength = 1
            Me.columnINSPECT036_2.MaxLength = 1
            Me.columnINSPECT036_3.MaxLength = 1
            Me.columnDOCTOR036_CD.MaxLength = 8
            Me.columnINSPECT037_1.MaxLength = 1
            Me.columnINSPECT037_2.MaxLength = 1
            Me.columnINSPECT037_3.MaxLength = 1
            Me.columnDOCTOR037_CD.MaxLength = 8
            Me.columnINSPECT038_1.MaxLength = 1
            Me.columnINSPECT038_2.MaxLength = 1
            Me.columnINSPECT038_3.MaxLength = 1
            Me.columnDOCTOR038_CD.MaxLength = 8
            Me.columnINSPECT039_1.MaxLength = 1
            Me.columnINSPECT039_2.MaxLength = 1
            Me.columnINSPECT039_3.MaxLength = 1
            Me.columnDOCTOR039_CD.MaxLength = 8
            Me.columnINSPECT040_1.MaxLength = 1
            Me.columnINSPECT040_2.MaxLength = 1
            Me.columnINSPECT040_3.MaxLength = 1
            Me.columnDOCTOR040_CD.MaxLength = 8
            Me.columnAUDITOR_CD.MaxLength = 8
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
        End Sub
        
    End Class
    
End Class
