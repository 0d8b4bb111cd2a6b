Option Strict Off
Option Explicit On


Partial Public Class LORRIRIA_DPCDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_DPCDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_DPCRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_DPCRow( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal HSP_DT As Date,  _
                    ByVal OUT_HSP_DT As Date,  _
                    ByVal DEPT_CD As String,  _
                    ByVal MODEL_YEAR As String,  _
                    ByVal DPC_001 As String,  _
                    ByVal DPC_002 As String,  _
                    ByVal DPC_003 As String,  _
                    ByVal DPC_004 As String,  _
                    ByVal DPC_005 As String,  _
                    ByVal DPC_006 As String,  _
                    ByVal DPC_007 As String,  _
                    ByVal DPC_008 As String,  _
                    ByVal DPC_009 As String,  _
                    ByVal DPC_010 As String,  _
                    ByVal DPC_011 As String,  _
                    ByVal DPC_012 As String,  _
                    ByVal DPC_013 As String,  _
                    ByVal DPC_014 As String,  _
                    ByVal DPC_015 As String,  _
                    ByVal DPC_016 As String,  _
                    ByVal DPC_017 As String,  _
                    ByVal DPC_018 As String,  _
                    ByVal DPC_019 As String,  _
                    ByVal DPC_020 As String,  _
                    ByVal DPC_021 As String,  _
                    ByVal DPC_022 As String,  _
                    ByVal DPC_023 As String,  _
                    ByVal DPC_024 As String,  _
                    ByVal DPC_025 As String,  _
                    ByVal DPC_026 As String,  _
                    ByVal DPC_027 As String,  _
                    ByVal DPC_028 As String,  _
                    ByVal DPC_029 As String,  _
                    ByVal DPC_030 As String,  _
                    ByVal DPC_031 As String,  _
                    ByVal DPC_032 As String,  _
                    ByVal DPC_033 As String,  _
                    ByVal DPC_034 As String,  _
                    ByVal DPC_035 As String,  _
                    ByVal DPC_036 As String,  _
                    ByVal DPC_037 As String,  _
                    ByVal DPC_038 As String,  _
                    ByVal DPC_039 As String,  _
                    ByVal DPC_040 As String,  _
                    ByVal DPC_041 As String,  _
                    ByVal DPC_042 As String,  _
                    ByVal DPC_043 As String,  _
                    ByVal DPC_044 As String,  _
                    ByVal DPC_045 As String,  _
                    ByVal DPC_046 As String,  _
                    ByVal DPC_047 As String,  _
                    ByVal DPC_048 As String,  _
                    ByVal DPC_049 As String,  _
                    ByVal DPC_050 As String,  _
                    ByVal DPC_051 As String,  _
                    ByVal DPC_052 As String,  _
                    ByVal DPC_053 As String,  _
                    ByVal DPC_054 As String,  _
                    ByVal DPC_055 As String,  _
                    ByVal DPC_056 As String,  _
                    ByVal DPC_057 As String,  _
                    ByVal DPC_058 As String,  _
                    ByVal DPC_059 As String,  _
                    ByVal DPC_060 As String,  _
                    ByVal DPC_061 As String,  _
                    ByVal DPC_062 As String,  _
                    ByVal DPC_063 As String,  _
                    ByVal DPC_064 As String,  _
                    ByVal DPC_065 As String,  _
                    ByVal DPC_066 As String,  _
                    ByVal DPC_067 As String,  _
                    ByVal DPC_068 As String,  _
                    ByVal DPC_069 As String,  _
                    ByVal DPC_070 As String,  _
                    ByVal DPC_071 As String,  _
                    ByVal DPC_072 As String,  _
                    ByVal DPC_073 As String,  _
                    ByVal DPC_074 As String,  _
                    ByVal DPC_075 As String,  _
                    ByVal DPC_076 As String,  _
                    ByVal DPC_077 As String,  _
                    ByVal DPC_078 As String,  _
                    ByVal DPC_079 As String,  _
                    ByVal DPC_080 As String,  _
                    ByVal DPC_081 As String,  _
                    ByVal DPC_082 As String,  _
                    ByVal DPC_083 As String,  _
                    ByVal DPC_084 As String,  _
                    ByVal DPC_085 As String,  _
                    ByVal DPC_086 As String,  _
                    ByVal DPC_087 As String,  _
                    ByVal DPC_088 As String,  _
                    ByVal DPC_089 As String,  _
                    ByVal DPC_090 As String,  _
                    ByVal DPC_091 As String,  _
                    ByVal DPC_092 As String,  _
                    ByVal DPC_093 As String,  _
                    ByVal DPC_094 As String,  _
                    ByVal DPC_095 As String,  _
                    ByVal DPC_096 As String,  _
                    ByVal DPC_097 As String,  _
                    ByVal DPC_098 As String,  _
                    ByVal DPC_099 As String,  _
                    ByVal DPC_100 As String,  _
                    ByVal DATA_CAPTURE_DT As Date,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_DPCRow
            Dim rowLORRIRIA_DPCRow As LORRIRIA_DPCRow = CType(Me.NewRow,LORRIRIA_DPCRow)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, HSP_DT, OUT_HSP_DT, DEPT_CD, MODEL_YEAR, DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, DATA_CAPTURE_DT, LASTUPDUSER_CD, LASTUPD_DT}
            rowLORRIRIA_DPCRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLORRIRIA_DPCRow)
            Return rowLORRIRIA_DPCRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_DTDEPT_CDMODEL_YEAR(ByVal PATIENT_NO As String, ByVal HSP_DT As Date, ByVal DEPT_CD As String, ByVal MODEL_YEAR As String) As LORRIRIA_DPCRow
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_DT, DEPT_CD, MODEL_YEAR}),LORRIRIA_DPCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_DPCDataTable = CType(MyBase.Clone,LORRIRIA_DPCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LORRIRIA_DPCDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnHSP_DT = MyBase.Columns("HSP_DT")
            Me.columnOUT_HSP_DT = MyBase.Columns("OUT_HSP_DT")
            Me.columnDEPT_CD = MyBase.Columns("DEPT_CD")
            Me.columnMODEL_YEAR = MyBase.Columns("MODEL_YEAR")
            Me.columnDPC_001 = MyBase.Columns("DPC_001")
            Me.columnDPC_002 = MyBase.Columns("DPC_002")
            Me.columnDPC_003 = MyBase.Columns("DPC_003")
            Me.columnDPC_004 = MyBase.Columns("DPC_004")
            Me.columnDPC_005 = MyBase.Columns("DPC_005")
            Me.columnDPC_006 = MyBase.Columns("DPC_006")
            Me.columnDPC_007 = MyBase.Columns("DPC_007")
            Me.columnDPC_008 = MyBase.Columns("DPC_008")
            Me.columnDPC_009 = MyBase.Columns("DPC_009")
            Me.columnDPC_010 = MyBase.Columns("DPC_010")
            Me.columnDPC_011 = MyBase.Columns("DPC_011")
            Me.columnDPC_012 = MyBase.Columns("DPC_012")
            Me.columnDPC_013 = MyBase.Columns("DPC_013")
            Me.columnDPC_014 = MyBase.Columns("DPC_014")
            Me.columnDPC_015 = MyBase.Columns("DPC_015")
            Me.columnDPC_016 = MyBase.Columns("DPC_016")
            Me.columnDPC_017 = MyBase.Columns("DPC_017")
            Me.columnDPC_018 = MyBase.Columns("DPC_018")
            Me.columnDPC_019 = MyBase.Columns("DPC_019")
            Me.columnDPC_020 = MyBase.Columns("DPC_020")
            Me.columnDPC_021 = MyBase.Columns("DPC_021")
            Me.columnDPC_022 = MyBase.Columns("DPC_022")
            Me.columnDPC_023 = MyBase.Columns("DPC_023")
            Me.columnDPC_024 = MyBase.Columns("DPC_024")
            Me.columnDPC_025 = MyBase.Columns("DPC_025")
            Me.columnDPC_026 = MyBase.Columns("DPC_026")
            Me.columnDPC_027 = MyBase.Columns("DPC_027")
            Me.columnDPC_028 = MyBase.Columns("DPC_028")
            Me.columnDPC_029 = MyBase.Columns("DPC_029")
            Me.columnDPC_030 = MyBase.Columns("DPC_030")
            Me.columnDPC_031 = MyBase.Columns("DPC_031")
            Me.columnDPC_032 = MyBase.Columns("DPC_032")
            Me.columnDPC_033 = MyBase.Columns("DPC_033")
            Me.columnDPC_034 = MyBase.Columns("DPC_034")
            Me.columnDPC_035 = MyBase.Columns("DPC_035")
            Me.columnDPC_036 = MyBase.Columns("DPC_036")
            Me.columnDPC_037 = MyBase.Columns("DPC_037")
            Me.columnDPC_038 = MyBase.Columns("DPC_038")
            Me.columnDPC_039 = MyBase.Columns("DPC_039")
            Me.columnDPC_040 = MyBase.Columns("DPC_040")
            Me.columnDPC_041 = MyBase.Columns("DPC_041")
            Me.columnDPC_042 = MyBase.Columns("DPC_042")
            Me.columnDPC_043 = MyBase.Columns("DPC_043")
            Me.columnDPC_044 = MyBase.Columns("DPC_044")
            Me.columnDPC_045 = MyBase.Columns("DPC_045")
            Me.columnDPC_046 = MyBase.Columns("DPC_046")
            Me.columnDPC_047 = MyBase.Columns("DPC_047")
            Me.columnDPC_048 = MyBase.Columns("DPC_048")
            Me.columnDPC_049 = MyBase.Columns("DPC_049")
            Me.columnDPC_050 = MyBase.Columns("DPC_050")
            Me.columnDPC_051 = MyBase.Columns("DPC_051")
            Me.columnDPC_052 = MyBase.Columns("DPC_052")
            Me.columnDPC_053 = MyBase.Columns("DPC_053")
            Me.columnDPC_054 = MyBase.Columns("DPC_054")
            Me.columnDPC_055 = MyBase.Columns("DPC_055")
            Me.columnDPC_056 = MyBase.Columns("DPC_056")
            Me.columnDPC_057 = MyBase.Columns("DPC_057")
            Me.columnDPC_058 = MyBase.Columns("DPC_058")
            Me.columnDPC_059 = MyBase.Columns("DPC_059")
            Me.columnDPC_060 = MyBase.Columns("DPC_060")
            Me.columnDPC_061 = MyBase.Columns("DPC_061")
            Me.columnDPC_062 = MyBase.Columns("DPC_062")
            Me.columnDPC_063 = MyBase.Columns("DPC_063")
            Me.columnDPC_064 = MyBase.Columns("DPC_064")
            Me.columnDPC_065 = MyBase.Columns("DPC_065")
            Me.columnDPC_066 = MyBase.Columns("DPC_066")
            Me.columnDPC_067 = MyBase.Columns("DPC_067")
            Me.columnDPC_068 = MyBase.Columns("DPC_068")
            Me.columnDPC_069 = MyBase.Columns("DPC_069")
            Me.columnDPC_070 = MyBase.Columns("DPC_070")
            Me.columnDPC_071 = MyBase.Columns("DPC_071")
            Me.columnDPC_072 = MyBase.Columns("DPC_072")
            Me.columnDPC_073 = MyBase.Columns("DPC_073")
            Me.columnDPC_074 = MyBase.Columns("DPC_074")
            Me.columnDPC_075 = MyBase.Columns("DPC_075")
            Me.columnDPC_076 = MyBase.Columns("DPC_076")
            Me.columnDPC_077 = MyBase.Columns("DPC_077")
            Me.columnDPC_078 = MyBase.Columns("DPC_078")
            Me.columnDPC_079 = MyBase.Columns("DPC_079")
            Me.columnDPC_080 = MyBase.Columns("DPC_080")
            Me.columnDPC_081 = MyBase.Columns("DPC_081")
            Me.columnDPC_082 = MyBase.Columns("DPC_082")
            Me.columnDPC_083 = MyBase.Columns("DPC_083")
            Me.columnDPC_084 = MyBase.Columns("DPC_084")
            Me.columnDPC_085 = MyBase.Columns("DPC_085")
            Me.columnDPC_086 = MyBase.Columns("DPC_086")
            Me.columnDPC_087 = MyBase.Columns("DPC_087")
            Me.columnDPC_088 = MyBase.Columns("DPC_088")
            Me.columnDPC_089 = MyBase.Columns("DPC_089")
            Me.columnDPC_090 = MyBase.Columns("DPC_090")
            Me.columnDPC_091 = MyBase.Columns("DPC_091")
            Me.columnDPC_092 = MyBase.Columns("DPC_092")
            Me.columnDPC_093 = MyBase.Columns("DPC_093")
            Me.columnDPC_094 = MyBase.Columns("DPC_094")
            Me.columnDPC_095 = MyBase.Columns("DPC_095")
            Me.columnDPC_096 = MyBase.Columns("DPC_096")
            Me.columnDPC_097 = MyBase.Columns("DPC_097")
            Me.columnDPC_098 = MyBase.Columns("DPC_098")
            Me.columnDPC_099 = MyBase.Columns("DPC_099")
            Me.columnDPC_100 = MyBase.Columns("DPC_100")
            Me.columnDATA_CAPTURE_DT = MyBase.Columns("DATA_CAPTURE_DT")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
    End Class
    
End Class
