Partial Public Class LORRIRIA_DPCDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_DPCDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_DPCRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPATIENT_NO = New Global.System.Data.DataColumn("PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_NO)
            Me.columnHSP_HISTORY_NO = New Global.System.Data.DataColumn("HSP_HISTORY_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_HISTORY_NO)
            Me.columnHSP_DT = New Global.System.Data.DataColumn("HSP_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_DT)
            Me.columnOUT_HSP_DT = New Global.System.Data.DataColumn("OUT_HSP_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUT_HSP_DT)
            Me.columnDEPT_CD = New Global.System.Data.DataColumn("DEPT_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEPT_CD)
            Me.columnMODEL_YEAR = New Global.System.Data.DataColumn("MODEL_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMODEL_YEAR)
            Me.columnDPC_001 = New Global.System.Data.DataColumn("DPC_001", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_001)
            Me.columnDPC_002 = New Global.System.Data.DataColumn("DPC_002", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_002)
            Me.columnDPC_003 = New Global.System.Data.DataColumn("DPC_003", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_003)
            Me.columnDPC_004 = New Global.System.Data.DataColumn("DPC_004", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_004)
            Me.columnDPC_005 = New Global.System.Data.DataColumn("DPC_005", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_005)
            Me.columnDPC_006 = New Global.System.Data.DataColumn("DPC_006", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_006)
            Me.columnDPC_007 = New Global.System.Data.DataColumn("DPC_007", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_007)
            Me.columnDPC_008 = New Global.System.Data.DataColumn("DPC_008", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_008)
            Me.columnDPC_009 = New Global.System.Data.DataColumn("DPC_009", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_009)
            Me.columnDPC_010 = New Global.System.Data.DataColumn("DPC_010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_010)
            Me.columnDPC_011 = New Global.System.Data.DataColumn("DPC_011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_011)
            Me.columnDPC_012 = New Global.System.Data.DataColumn("DPC_012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_012)
            Me.columnDPC_013 = New Global.System.Data.DataColumn("DPC_013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_013)
            Me.columnDPC_014 = New Global.System.Data.DataColumn("DPC_014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_014)
            Me.columnDPC_015 = New Global.System.Data.DataColumn("DPC_015", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_015)
            Me.columnDPC_016 = New Global.System.Data.DataColumn("DPC_016", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_016)
            Me.columnDPC_017 = New Global.System.Data.DataColumn("DPC_017", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_017)
            Me.columnDPC_018 = New Global.System.Data.DataColumn("DPC_018", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_018)
            Me.columnDPC_019 = New Global.System.Data.DataColumn("DPC_019", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_019)
            Me.columnDPC_020 = New Global.System.Data.DataColumn("DPC_020", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_020)
            Me.columnDPC_021 = New Global.System.Data.DataColumn("DPC_021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_021)
            Me.columnDPC_022 = New Global.System.Data.DataColumn("DPC_022", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_022)
            Me.columnDPC_023 = New Global.System.Data.DataColumn("DPC_023", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_023)
            Me.columnDPC_024 = New Global.System.Data.DataColumn("DPC_024", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_024)
            Me.columnDPC_025 = New Global.System.Data.DataColumn("DPC_025", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_025)
            Me.columnDPC_026 = New Global.System.Data.DataColumn("DPC_026", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_026)
            Me.columnDPC_027 = New Global.System.Data.DataColumn("DPC_027", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_027)
            Me.columnDPC_028 = New Global.System.Data.DataColumn("DPC_028", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_028)
            Me.columnDPC_029 = New Global.System.Data.DataColumn("DPC_029", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_029)
            Me.columnDPC_030 = New Global.System.Data.DataColumn("DPC_030", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_030)
            Me.columnDPC_031 = New Global.System.Data.DataColumn("DPC_031", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_031)
            Me.columnDPC_032 = New Global.System.Data.DataColumn("DPC_032", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_032)
            Me.columnDPC_033 = New Global.System.Data.DataColumn("DPC_033", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_033)
            Me.columnDPC_034 = New Global.System.Data.DataColumn("DPC_034", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_034)
            Me.columnDPC_035 = New Global.System.Data.DataColumn("DPC_035", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_035)
            Me.columnDPC_036 = New Global.System.Data.DataColumn("DPC_036", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_036)
            Me.columnDPC_037 = New Global.System.Data.DataColumn("DPC_037", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_037)
            Me.columnDPC_038 = New Global.System.Data.DataColumn("DPC_038", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_038)
            Me.columnDPC_039 = New Global.System.Data.DataColumn("DPC_039", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_039)
            Me.columnDPC_040 = New Global.System.Data.DataColumn("DPC_040", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_040)
            Me.columnDPC_041 = New Global.System.Data.DataColumn("DPC_041", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_041)
            Me.columnDPC_042 = New Global.System.Data.DataColumn("DPC_042", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_042)
            Me.columnDPC_043 = New Global.System.Data.DataColumn("DPC_043", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_043)
            Me.columnDPC_044 = New Global.System.Data.DataColumn("DPC_044", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_044)
            Me.columnDPC_045 = New Global.System.Data.DataColumn("DPC_045", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_045)
            Me.columnDPC_046 = New Global.System.Data.DataColumn("DPC_046", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_046)
            Me.columnDPC_047 = New Global.System.Data.DataColumn("DPC_047", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_047)
            Me.columnDPC_048 = New Global.System.Data.DataColumn("DPC_048", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_048)
            Me.columnDPC_049 = New Global.System.Data.DataColumn("DPC_049", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_049)
            Me.columnDPC_050 = New Global.System.Data.DataColumn("DPC_050", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_050)
            Me.columnDPC_051 = New Global.System.Data.DataColumn("DPC_051", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_051)
            Me.columnDPC_052 = New Global.System.Data.DataColumn("DPC_052", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_052)
            Me.columnDPC_053 = New Global.System.Data.DataColumn("DPC_053", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_053)
            Me.columnDPC_054 = New Global.System.Data.DataColumn("DPC_054", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_054)
            Me.columnDPC_055 = New Global.System.Data.DataColumn("DPC_055", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_055)
            Me.columnDPC_056 = New Global.System.Data.DataColumn("DPC_056", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_056)
            Me.columnDPC_057 = New Global.System.Data.DataColumn("DPC_057", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_057)
            Me.columnDPC_058 = New Global.System.Data.DataColumn("DPC_058", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_058)
            Me.columnDPC_059 = New Global.System.Data.DataColumn("DPC_059", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_059)
            Me.columnDPC_060 = New Global.System.Data.DataColumn("DPC_060", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_060)
            Me.columnDPC_061 = New Global.System.Data.DataColumn("DPC_061", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_061)
            Me.columnDPC_062 = New Global.System.Data.DataColumn("DPC_062", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_062)
            Me.columnDPC_063 = New Global.System.Data.DataColumn("DPC_063", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_063)
            Me.columnDPC_064 = New Global.System.Data.DataColumn("DPC_064", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_064)
            Me.columnDPC_065 = New Global.System.Data.DataColumn("DPC_065", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_065)
            Me.columnDPC_066 = New Global.System.Data.DataColumn("DPC_066", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_066)
            Me.columnDPC_067 = New Global.System.Data.DataColumn("DPC_067", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_067)
            Me.columnDPC_068 = New Global.System.Data.DataColumn("DPC_068", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_068)
            Me.columnDPC_069 = New Global.System.Data.DataColumn("DPC_069", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_069)
            Me.columnDPC_070 = New Global.System.Data.DataColumn("DPC_070", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_070)
            Me.columnDPC_071 = New Global.System.Data.DataColumn("DPC_071", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_071)
            Me.columnDPC_072 = New Global.System.Data.DataColumn("DPC_072", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_072)
            Me.columnDPC_073 = New Global.System.Data.DataColumn("DPC_073", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_073)
            Me.columnDPC_074 = New Global.System.Data.DataColumn("DPC_074", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_074)
            Me.columnDPC_075 = New Global.System.Data.DataColumn("DPC_075", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_075)
            Me.columnDPC_076 = New Global.System.Data.DataColumn("DPC_076", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_076)
            Me.columnDPC_077 = New Global.System.Data.DataColumn("DPC_077", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_077)
            Me.columnDPC_078 = New Global.System.Data.DataColumn("DPC_078", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_078)
            Me.columnDPC_079 = New Global.System.Data.DataColumn("DPC_079", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_079)
            Me.columnDPC_080 = New Global.System.Data.DataColumn("DPC_080", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_080)
            Me.columnDPC_081 = New Global.System.Data.DataColumn("DPC_081", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_081)
            Me.columnDPC_082 = New Global.System.Data.DataColumn("DPC_082", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_082)
            Me.columnDPC_083 = New Global.System.Data.DataColumn("DPC_083", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_083)
            Me.columnDPC_084 = New Global.System.Data.DataColumn("DPC_084", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_084)
            Me.columnDPC_085 = New Global.System.Data.DataColumn("DPC_085", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_085)
            Me.columnDPC_086 = New Global.System.Data.DataColumn("DPC_086", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_086)
            Me.columnDPC_087 = New Global.System.Data.DataColumn("DPC_087", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_087)
            Me.columnDPC_088 = New Global.System.Data.DataColumn("DPC_088", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_088)
            Me.columnDPC_089 = New Global.System.Data.DataColumn("DPC_089", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_089)
            Me.columnDPC_090 = New Global.System.Data.DataColumn("DPC_090", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_090)
            Me.columnDPC_091 = New Global.System.Data.DataColumn("DPC_091", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_091)
            Me.columnDPC_092 = New Global.System.Data.DataColumn("DPC_092", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_092)
            Me.columnDPC_093 = New Global.System.Data.DataColumn("DPC_093", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_093)
            Me.columnDPC_094 = New Global.System.Data.DataColumn("DPC_094", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_094)
            Me.columnDPC_095 = New Global.System.Data.DataColumn("DPC_095", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_095)
            Me.columnDPC_096 = New Global.System.Data.DataColumn("DPC_096", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_096)
            Me.columnDPC_097 = New Global.System.Data.DataColumn("DPC_097", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_097)
            Me.columnDPC_098 = New Global.System.Data.DataColumn("DPC_098", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_098)
            Me.columnDPC_099 = New Global.System.Data.DataColumn("DPC_099", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_099)
            Me.columnDPC_100 = New Global.System.Data.DataColumn("DPC_100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_100)
            Me.columnDATA_CAPTURE_DT = New Global.System.Data.DataColumn("DATA_CAPTURE_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATA_CAPTURE_DT)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO, Me.columnHSP_DT, Me.columnDEPT_CD, Me.columnMODEL_YEAR}, true))
            Me.columnPATIENT_NO.AllowDBNull = false
            Me.columnPATIENT_NO.MaxLength = 10
            Me.columnHSP_DT.AllowDBNull = false
            Me.columnDEPT_CD.AllowDBNull = false
            Me.columnDEPT_CD.MaxLength = 2
            Me.columnMODEL_YEAR.AllowDBNull = false
            Me.columnMODEL_YEAR.MaxLength = 10
            Me.columnDPC_001.MaxLength = 255
            Me.columnDPC_002.MaxLength = 255
            Me.columnDPC_003.MaxLength = 255
            Me.columnDPC_004.MaxLength = 255
            Me.columnDPC_005.MaxLength = 255
            Me.columnDPC_006.MaxLength = 255
            Me.columnDPC_007.MaxLength = 255
            Me.columnDPC_008.MaxLength = 255
            Me.columnDPC_009.MaxLength = 255
            Me.columnDPC_010.MaxLength = 255
            Me.columnDPC_011.MaxLength = 255
            Me.columnDPC_012.MaxLength = 255
            Me.columnDPC_013.MaxLength = 255
            Me.columnDPC_014.MaxLength = 255
            Me.columnDPC_015.MaxLength = 255
            Me.columnDPC_016.MaxLength = 255
            Me.columnDPC_017.MaxLength = 255
            Me.columnDPC_018.MaxLength = 255
            Me.columnDPC_019.MaxLength = 255
            Me.columnDPC_020.MaxLength = 255
            Me.columnDPC_021.MaxLength = 255
            Me.columnDPC_022.MaxLength = 255
            Me.columnDPC_023.MaxLength = 255
            Me.columnDPC_024.MaxLength = 255
            Me.columnDPC_025.MaxLength = 255
            Me.columnDPC_026.MaxLength = 255
            Me.columnDPC_027.MaxLength = 255
            Me.columnDPC_028.MaxLength = 255
            Me.columnDPC_029.MaxLength = 255
            Me.columnDPC_030.MaxLength = 255
            Me.columnDPC_031.MaxLength = 255
            Me.columnDPC_032.MaxLength = 255
            Me.columnDPC_033.MaxLength = 255
            Me.columnDPC_034.MaxLength = 255
            Me.columnDPC_035.MaxLength = 255
            Me.columnDPC_036.MaxLength = 255
            Me.columnDPC_037.MaxLength = 255
            Me.columnDPC_038.MaxLength = 255
            Me.columnDPC_039.MaxLength = 255
            Me.columnDPC_040.MaxLength = 255
            Me.columnDPC_041.MaxLength = 255
            Me.columnDPC_042.MaxLength = 255
            Me.columnDPC_043.MaxLength = 255
            Me.columnDPC_044.MaxLength = 255
            Me.columnDPC_045.MaxLength = 255
            Me.columnDPC_046.MaxLength = 255
            Me.columnDPC_047.MaxLength = 255
            Me.columnDPC_048.MaxLength = 255
            Me.columnDPC_049.MaxLength = 255
            Me.columnDPC_050.MaxLength = 255
            Me.columnDPC_051.MaxLength = 255
            Me.columnDPC_052.MaxLength = 255
            Me.columnDPC_053.MaxLength = 255
            Me.columnDPC_054.MaxLength = 255
            Me.columnDPC_055.MaxLength = 255
            Me.columnDPC_056.MaxLength = 255
            Me.columnDPC_057.MaxLength = 255
            Me.columnDPC_058.MaxLength = 255
            Me.columnDPC_059.MaxLength = 255
            Me.columnDPC_060.MaxLength = 255
            Me.columnDPC_061.MaxLength = 255
            Me.columnDPC_062.MaxLength = 255
            Me.columnDPC_063.MaxLength = 255
            Me.columnDPC_064.MaxLength = 255
            Me.columnDPC_065.MaxLength = 255
            Me.columnDPC_066.MaxLength = 255
            Me.columnDPC_067.MaxLength = 255
            Me.columnDPC_068.MaxLength = 255
            Me.columnDPC_069.MaxLength = 255
            Me.columnDPC_070.MaxLength = 255
            Me.columnDPC_071.MaxLength = 255
            Me.columnDPC_072.MaxLength = 255
            Me.columnDPC_073.MaxLength = 255
            Me.columnDPC_074.MaxLength = 255
            Me.columnDPC_075.MaxLength = 255
            Me.columnDPC_076.MaxLength = 255
            Me.columnDPC_077.MaxLength = 255
            Me.columnDPC_078.MaxLength = 255
            Me.columnDPC_079.MaxLength = 255
            Me.columnDPC_080.MaxLength = 255
            Me.columnDPC_081.MaxLength = 255
            Me.columnDPC_082.MaxLength = 255
            Me.columnDPC_083.MaxLength = 255
            Me.columnDPC_084.MaxLength = 255
            Me.columnDPC_085.MaxLength = 255
            Me.columnDPC_086.MaxLength = 255
            Me.columnDPC_087.MaxLength = 255
            Me.columnDPC_088.MaxLength = 255
            Me.columnDPC_089.MaxLength = 255
            Me.columnDPC_090.MaxLength = 255
            Me.columnDPC_091.MaxLength = 255
            Me.columnDPC_092.MaxLength = 255
            Me.columnDPC_093.MaxLength = 255
            Me.columnDPC_094.MaxLength = 255
            Me.columnDPC_095.MaxLength = 255
            Me.columnDPC_096.MaxLength = 255
            Me.columnDPC_097.MaxLength = 255
            Me.columnDPC_098.MaxLength = 255
            Me.columnDPC_099.MaxLength = 255
            Me.columnDPC_100.MaxLength = 255
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLORRIRIA_DPCRow() As LORRIRIA_DPCRow
            Return CType(Me.NewRow,LORRIRIA_DPCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LORRIRIA_DPCRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LORRIRIA_DPCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LORRIRIA_DPCRowChanged(Me, New LORRIRIA_DPCRowChangeEvent(CType(e.Row,LORRIRIA_DPCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LORRIRIA_DPCRowChanging(Me, New LORRIRIA_DPCRowChangeEvent(CType(e.Row,LORRIRIA_DPCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LORRIRIA_DPCRowDeleted(Me, New LORRIRIA_DPCRowChangeEvent(CType(e.Row,LORRIRIA_DPCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LORRIRIA_DPCRowDeleting(Me, New LORRIRIA_DPCRowChangeEvent(CType(e.Row,LORRIRIA_DPCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLORRIRIA_DPCRow(ByVal row As LORRIRIA_DPCRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
