Partial Public Class LORRIRIA_ASST1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_ASST1DataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_ASST1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM120Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM120
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM121Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM121
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM122Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM122
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM123Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM123
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM124Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM124
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM125Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM125
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM126Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM126
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM127Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM127
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM128Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM128
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM129Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM129
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM131Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM131
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM132Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM132
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LASTUPDUSER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPDUSER_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LASTUPD_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPD_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LORRIRIA_ASST1Row
            Get
                Return CType(Me.Rows(index),LORRIRIA_ASST1Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLORRIRIA_ASST1Row(ByVal row As LORRIRIA_ASST1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_ASST1Row( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal ASST_ITM001 As Integer,  _
                    ByVal ASST_ITM002 As Integer,  _
                    ByVal ASST_ITM003 As Integer,  _
                    ByVal ASST_ITM004 As Integer,  _
                    ByVal ASST_ITM005 As Integer,  _
                    ByVal ASST_ITM006 As Integer,  _
                    ByVal ASST_ITM007 As Integer,  _
                    ByVal ASST_ITM008 As Integer,  _
                    ByVal ASST_ITM009 As Integer,  _
                    ByVal ASST_ITM010 As Integer,  _
                    ByVal ASST_ITM011 As Integer,  _
                    ByVal ASST_ITM012 As Integer,  _
                    ByVal ASST_ITM013 As Integer,  _
                    ByVal ASST_ITM014 As Integer,  _
                    ByVal ASST_ITM015 As Integer,  _
                    ByVal ASST_ITM016 As Integer,  _
                    ByVal ASST_ITM017 As Integer,  _
                    ByVal ASST_ITM018 As Integer,  _
                    ByVal ASST_ITM019 As Integer,  _
                    ByVal ASST_ITM020 As Integer,  _
                    ByVal ASST_ITM021 As Integer,  _
                    ByVal ASST_ITM022 As Integer,  _
                    ByVal ASST_ITM023 As Integer,  _
                    ByVal ASST_ITM024 As Integer,  _
                    ByVal ASST_ITM025 As Integer,  _
                    ByVal ASST_ITM026 As Integer,  _
                    ByVal ASST_ITM027 As Integer,  _
                    ByVal ASST_ITM028 As Integer,  _
                    ByVal ASST_ITM029 As Integer,  _
                    ByVal ASST_ITM030 As Integer,  _
                    ByVal ASST_ITM031 As Integer,  _
                    ByVal ASST_ITM032 As Integer,  _
                    ByVal ASST_ITM033 As Integer,  _
                    ByVal ASST_ITM034 As Integer,  _
                    ByVal ASST_ITM035 As Integer,  _
                    ByVal ASST_ITM036 As Integer,  _
                    ByVal ASST_ITM037 As Integer,  _
                    ByVal ASST_ITM038 As Integer,  _
                    ByVal ASST_ITM039 As Integer,  _
                    ByVal ASST_ITM040 As Integer,  _
                    ByVal ASST_ITM041 As Integer,  _
                    ByVal ASST_ITM042 As Integer,  _
                    ByVal ASST_ITM043 As Integer,  _
                    ByVal ASST_ITM044 As Integer,  _
                    ByVal ASST_ITM045 As Integer,  _
                    ByVal ASST_ITM046 As Integer,  _
                    ByVal ASST_ITM047 As Integer,  _
                    ByVal ASST_ITM048 As Integer,  _
                    ByVal ASST_ITM049 As Integer,  _
                    ByVal ASST_ITM050 As Integer,  _
                    ByVal ASST_ITM051 As Integer,  _
                    ByVal ASST_ITM052 As Integer,  _
                    ByVal ASST_ITM053 As Integer,  _
                    ByVal ASST_ITM054 As Integer,  _
                    ByVal ASST_ITM055 As Integer,  _
                    ByVal ASST_ITM056 As Integer,  _
                    ByVal ASST_ITM057 As Integer,  _
                    ByVal ASST_ITM058 As Integer,  _
                    ByVal ASST_ITM059 As Integer,  _
                    ByVal ASST_ITM060 As Integer,  _
                    ByVal ASST_ITM061 As Integer,  _
                    ByVal ASST_ITM062 As Integer,  _
                    ByVal ASST_ITM063 As Integer,  _
                    ByVal ASST_ITM064 As Integer,  _
                    ByVal ASST_ITM065 As Integer,  _
                    ByVal ASST_ITM066 As Integer,  _
                    ByVal ASST_ITM067 As Integer,  _
                    ByVal ASST_ITM068 As Integer,  _
                    ByVal ASST_ITM069 As Integer,  _
                    ByVal ASST_ITM070 As Integer,  _
                    ByVal ASST_ITM071 As Integer,  _
                    ByVal ASST_ITM072 As Integer,  _
                    ByVal ASST_ITM073 As Integer,  _
                    ByVal ASST_ITM074 As Integer,  _
                    ByVal ASST_ITM075 As Integer,  _
                    ByVal ASST_ITM076 As Integer,  _
                    ByVal ASST_ITM077 As Integer,  _
                    ByVal ASST_ITM078 As Integer,  _
                    ByVal ASST_ITM079 As Integer,  _
                    ByVal ASST_ITM080 As Integer,  _
                    ByVal ASST_ITM081 As Integer,  _
                    ByVal ASST_ITM082 As Integer,  _
                    ByVal ASST_ITM083 As Integer,  _
                    ByVal ASST_ITM084 As Integer,  _
                    ByVal ASST_ITM085 As Integer,  _
                    ByVal ASST_ITM086 As Integer,  _
                    ByVal ASST_ITM087 As Integer,  _
                    ByVal ASST_ITM088 As Integer,  _
                    ByVal ASST_ITM089 As Integer,  _
                    ByVal ASST_ITM090 As Integer,  _
                    ByVal ASST_ITM091 As Integer,  _
                    ByVal ASST_ITM092 As Integer,  _
                    ByVal ASST_ITM093 As Integer,  _
                    ByVal ASST_ITM094 As Integer,  _
                    ByVal ASST_ITM095 As Integer,  _
                    ByVal ASST_ITM096 As Integer,  _
                    ByVal ASST_ITM097 As Integer,  _
                    ByVal ASST_ITM098 As Integer,  _
                    ByVal ASST_ITM099 As Integer,  _
                    ByVal ASST_ITM100 As Integer,  _
                    ByVal ASST_ITM101 As Integer,  _
                    ByVal ASST_ITM102 As Integer,  _
                    ByVal ASST_ITM103 As Integer,  _
                    ByVal ASST_ITM104 As Integer,  _
                    ByVal ASST_ITM105 As Integer,  _
                    ByVal ASST_ITM106 As Integer,  _
                    ByVal ASST_ITM107 As Integer,  _
                    ByVal ASST_ITM108 As Integer,  _
                    ByVal ASST_ITM109 As Integer,  _
                    ByVal ASST_ITM110 As Integer,  _
                    ByVal ASST_ITM111 As Integer,  _
                    ByVal ASST_ITM112 As Integer,  _
                    ByVal ASST_ITM113 As Integer,  _
                    ByVal ASST_ITM114 As Integer,  _
                    ByVal ASST_ITM115 As Integer,  _
                    ByVal ASST_ITM116 As Integer,  _
                    ByVal ASST_ITM117 As Integer,  _
                    ByVal ASST_ITM118 As Integer,  _
                    ByVal ASST_ITM119 As Integer,  _
                    ByVal ASST_ITM120 As Integer,  _
                    ByVal ASST_ITM121 As Integer,  _
                    ByVal ASST_ITM122 As Integer,  _
                    ByVal ASST_ITM123 As Integer,  _
                    ByVal ASST_ITM124 As Integer,  _
                    ByVal ASST_ITM125 As Integer,  _
                    ByVal ASST_ITM126 As Integer,  _
                    ByVal ASST_ITM127 As Integer,  _
                    ByVal ASST_ITM128 As Integer,  _
                    ByVal ASST_ITM129 As Integer,  _
                    ByVal ASST_ITM130 As Integer,  _
                    ByVal ASST_ITM131 As Integer,  _
                    ByVal ASST_ITM132 As Integer,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_ASST1Row
            Dim rowLORRIRIA_ASST1Row As LORRIRIA_ASST1Row = CType(Me.NewRow,LORRIRIA_ASST1Row)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, ASST_ITM001, ASST_ITM002, ASST_ITM003, ASST_ITM004, ASST_ITM005, ASST_ITM006, ASST_ITM007, ASST_ITM008, ASST_ITM009, ASST_ITM010, ASST_ITM011, ASST_ITM012, ASST_ITM013, ASST_ITM014, ASST_ITM015, ASST_ITM016, ASST_ITM017, ASST_ITM018, ASST_ITM019, ASST_ITM020, ASST_ITM021, ASST_ITM022, ASST_ITM023, ASST_ITM024, ASST_ITM025, ASST_ITM026, ASST_ITM027, ASST_ITM028, ASST_ITM029, ASST_ITM030, ASST_ITM031, ASST_ITM032, ASST_ITM033, ASST_ITM034, ASST_ITM035, ASST_ITM036, ASST_ITM037, ASST_ITM038, ASST_ITM039, ASST_ITM040, ASST_ITM041, ASST_ITM042, ASST_ITM043, ASST_ITM044, ASST_ITM045, ASST_ITM046, ASST_ITM047, ASST_ITM048, ASST_ITM049, ASST_ITM050, ASST_ITM051, ASST_ITM052, ASST_ITM053, ASST_ITM054, ASST_ITM055, ASST_ITM056, ASST_ITM057, ASST_ITM058, ASST_ITM059, ASST_ITM060, ASST_ITM061, ASST_ITM062, ASST_ITM063, ASST_ITM064, ASST_ITM065, ASST_ITM066, ASST_ITM067, ASST_ITM068, ASST_ITM069, ASST_ITM070, ASST_ITM071, ASST_ITM072, ASST_ITM073, ASST_ITM074, ASST_ITM075, ASST_ITM076, ASST_ITM077, ASST_ITM078, ASST_ITM079, ASST_ITM080, ASST_ITM081, ASST_ITM082, ASST_ITM083, ASST_ITM084, ASST_ITM085, ASST_ITM086, ASST_ITM087, ASST_ITM088, ASST_ITM089, ASST_ITM090, ASST_ITM091, ASST_ITM092, ASST_ITM093, ASST_ITM094, ASST_ITM095, ASST_ITM096, ASST_ITM097, ASST_ITM098, ASST_ITM099, ASST_ITM100, ASST_ITM101, ASST_ITM102, ASST_ITM103, ASST_ITM104, ASST_ITM105, ASST_ITM106, ASST_ITM107, ASST_ITM108, ASST_ITM109, ASST_ITM110, ASST_ITM111, ASST_ITM112, ASST_ITM113, ASST_ITM114, ASST_ITM115, ASST_ITM116, ASST_ITM117, ASST_ITM118, ASST_ITM119, ASST_ITM120, ASST_ITM121, ASST_ITM122, ASST_ITM123, ASST_ITM124, ASST_ITM125, ASST_ITM126, ASST_ITM127, ASST_ITM128, ASST_ITM129, ASST_ITM130, ASST_ITM131, ASST_ITM132, LASTUPDUSER_CD, LASTUPD_DT}
            rowLORRIRIA_ASST1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowLORRIRIA_ASST1Row)
            Return rowLORRIRIA_ASST1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_HISTORY_NOCH_NO(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer) As LORRIRIA_ASST1Row
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO}),LORRIRIA_ASST1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_ASST1DataTable = CType(MyBase.Clone,LORRIRIA_ASST1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LORRIRIA_ASST1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnCH_NO = MyBase.Columns("CH_NO")
            Me.columnASST_ITM001 = MyBase.Columns("ASST_ITM001")
            Me.columnASST_ITM002 = MyBase.Columns("ASST_ITM002")
            Me.columnASST_ITM003 = MyBase.Columns("ASST_ITM003")
            Me.columnASST_ITM004 = MyBase.Columns("ASST_ITM004")
            Me.columnASST_ITM005 = MyBase.Columns("ASST_ITM005")
            Me.columnASST_ITM006 = MyBase.Columns("ASST_ITM006")
            Me.columnASST_ITM007 = MyBase.Columns("ASST_ITM007")
            Me.columnASST_ITM008 = MyBase.Columns("ASST_ITM008")
            Me.columnASST_ITM009 = MyBase.Columns("ASST_ITM009")
            Me.columnASST_ITM010 = MyBase.Columns("ASST_ITM010")
            Me.columnASST_ITM011 = MyBase.Columns("ASST_ITM011")
            Me.columnASST_ITM012 = MyBase.Columns("ASST_ITM012")
            Me.columnASST_ITM013 = MyBase.Columns("ASST_ITM013")
            Me.columnASST_ITM014 = MyBase.Columns("ASST_ITM014")
            Me.columnASST_ITM015 = MyBase.Columns("ASST_ITM015")
            Me.columnASST_ITM016 = MyBase.Columns("ASST_ITM016")
            Me.columnASST_ITM017 = MyBase.Columns("ASST_ITM017")
            Me.columnASST_ITM018 = MyBase.Columns("ASST_ITM018")
            Me.columnASST_ITM019 = MyBase.Columns("ASST_ITM019")
            Me.columnASST_ITM020 = MyBase.Columns("ASST_ITM020")
            Me.columnASST_ITM021 = MyBase.Columns("ASST_ITM021")
            Me.columnASST_ITM022 = MyBase.Columns("ASST_ITM022")
            Me.columnASST_ITM023 = MyBase.Columns("ASST_ITM023")
            Me.columnASST_ITM024 = MyBase.Columns("ASST_ITM024")
            Me.columnASST_ITM025 = MyBase.Columns("ASST_ITM025")
            Me.columnASST_ITM026 = MyBase.Columns("ASST_ITM026")
            Me.columnASST_ITM027 = MyBase.Columns("ASST_ITM027")
            Me.columnASST_ITM028 = MyBase.Columns("ASST_ITM028")
            Me.columnASST_ITM029 = MyBase.Columns("ASST_ITM029")
            Me.columnASST_ITM030 = MyBase.Columns("ASST_ITM030")
            Me.columnASST_ITM031 = MyBase.Columns("ASST_ITM031")
            Me.columnASST_ITM032 = MyBase.Columns("ASST_ITM032")
            Me.columnASST_ITM033 = MyBase.Columns("ASST_ITM033")
            Me.columnASST_ITM034 = MyBase.Columns("ASST_ITM034")
            Me.columnASST_ITM035 = MyBase.Columns("ASST_ITM035")
            Me.columnASST_ITM036 = MyBase.Columns("ASST_ITM036")
            Me.columnASST_ITM037 = MyBase.Columns("ASST_ITM037")
            Me.columnASST_ITM038 = MyBase.Columns("ASST_ITM038")
            Me.columnASST_ITM039 = MyBase.Columns("ASST_ITM039")
            Me.columnASST_ITM040 = MyBase.Columns("ASST_ITM040")
            Me.columnASST_ITM041 = MyBase.Columns("ASST_ITM041")
            Me.columnASST_ITM042 = MyBase.Columns("ASST_ITM042")
            Me.columnASST_ITM043 = MyBase.Columns("ASST_ITM043")
            Me.columnASST_ITM044 = MyBase.Columns("ASST_ITM044")
            Me.columnASST_ITM045 = MyBase.Columns("ASST_ITM045")
            Me.columnASST_ITM046 = MyBase.Columns("ASST_ITM046")
            Me.columnASST_ITM047 = MyBase.Columns("ASST_ITM047")
            Me.columnASST_ITM048 = MyBase.Columns("ASST_ITM048")
            Me.columnASST_ITM049 = MyBase.Columns("ASST_ITM049")
            Me.columnASST_ITM050 = MyBase.Columns("ASST_ITM050")
            Me.columnASST_ITM051 = MyBase.Columns("ASST_ITM051")
            Me.columnASST_ITM052 = MyBase.Columns("ASST_ITM052")
            Me.columnASST_ITM053 = MyBase.Columns("ASST_ITM053")
            Me.columnASST_ITM054 = MyBase.Columns("ASST_ITM054")
            Me.columnASST_ITM055 = MyBase.Columns("ASST_ITM055")
            Me.columnASST_ITM056 = MyBase.Columns("ASST_ITM056")
            Me.columnASST_ITM057 = MyBase.Columns("ASST_ITM057")
            Me.columnASST_ITM058 = MyBase.Columns("ASST_ITM058")
            Me.columnASST_ITM059 = MyBase.Columns("ASST_ITM059")
            Me.columnASST_ITM060 = MyBase.Columns("ASST_ITM060")
            Me.columnASST_ITM061 = MyBase.Columns("ASST_ITM061")
            Me.columnASST_ITM062 = MyBase.Columns("ASST_ITM062")
            Me.columnASST_ITM063 = MyBase.Columns("ASST_ITM063")
            Me.columnASST_ITM064 = MyBase.Columns("ASST_ITM064")
            Me.columnASST_ITM065 = MyBase.Columns("ASST_ITM065")
            Me.columnASST_ITM066 = MyBase.Columns("ASST_ITM066")
            Me.columnASST_ITM067 = MyBase.Columns("ASST_ITM067")
            Me.columnASST_ITM068 = MyBase.Columns("ASST_ITM068")
            Me.columnASST_ITM069 = MyBase.Columns("ASST_ITM069")
            Me.columnASST_ITM070 = MyBase.Columns("ASST_ITM070")
            Me.columnASST_ITM071 = MyBase.Columns("ASST_ITM071")
            Me.columnASST_ITM072 = MyBase.Columns("ASST_ITM072")
            Me.columnASST_ITM073 = MyBase.Columns("ASST_ITM073")
            Me.columnASST_ITM074 = MyBase.Columns("ASST_ITM074")
            Me.columnASST_ITM075 = MyBase.Columns("ASST_ITM075")
            Me.columnASST_ITM076 = MyBase.Columns("ASST_ITM076")
            Me.columnASST_ITM077 = MyBase.Columns("ASST_ITM077")
            Me.columnASST_ITM078 = MyBase.Columns("ASST_ITM078")
            Me.columnASST_ITM079 = MyBase.Columns("ASST_ITM079")
            Me.columnASST_ITM080 = MyBase.Columns("ASST_ITM080")
            Me.columnASST_ITM081 = MyBase.Columns("ASST_ITM081")
            Me.columnASST_ITM082 = MyBase.Columns("ASST_ITM082")
            Me.columnASST_ITM083 = MyBase.Columns("ASST_ITM083")
            Me.columnASST_ITM084 = MyBase.Columns("ASST_ITM084")
            Me.columnASST_ITM085 = MyBase.Columns("ASST_ITM085")
            Me.columnASST_ITM086 = MyBase.Columns("ASST_ITM086")
            Me.columnASST_ITM087 = MyBase.Columns("ASST_ITM087")
            Me.columnASST_ITM088 = MyBase.Columns("ASST_ITM088")
            Me.columnASST_ITM089 = MyBase.Columns("ASST_ITM089")
            Me.columnASST_ITM090 = MyBase.Columns("ASST_ITM090")
            Me.columnASST_ITM091 = MyBase.Columns("ASST_ITM091")
            Me.columnASST_ITM092 = MyBase.Columns("ASST_ITM092")
            Me.columnASST_ITM093 = MyBase.Columns("ASST_ITM093")
            Me.columnASST_ITM094 = MyBase.Columns("ASST_ITM094")
            Me.columnASST_ITM095 = MyBase.Columns("ASST_ITM095")
            Me.columnASST_ITM096 = MyBase.Columns("ASST_ITM096")
            Me.columnASST_ITM097 = MyBase.Columns("ASST_ITM097")
            Me.columnASST_ITM098 = MyBase.Columns("ASST_ITM098")
            Me.columnASST_ITM099 = MyBase.Columns("ASST_ITM099")
            Me.columnASST_ITM100 = MyBase.Columns("ASST_ITM100")
            Me.columnASST_ITM101 = MyBase.Columns("ASST_ITM101")
            Me.columnASST_ITM102 = MyBase.Columns("ASST_ITM102")
            Me.columnASST_ITM103 = MyBase.Columns("ASST_ITM103")
            Me.columnASST_ITM104 = MyBase.Columns("ASST_ITM104")
            Me.columnASST_ITM105 = MyBase.Columns("ASST_ITM105")
            Me.columnASST_ITM106 = MyBase.Columns("ASST_ITM106")
            Me.columnASST_ITM107 = MyBase.Columns("ASST_ITM107")
            Me.columnASST_ITM108 = MyBase.Columns("ASST_ITM108")
            Me.columnASST_ITM109 = MyBase.Columns("ASST_ITM109")
            Me.columnASST_ITM110 = MyBase.Columns("ASST_ITM110")
            Me.columnASST_ITM111 = MyBase.Columns("ASST_ITM111")
            Me.columnASST_ITM112 = MyBase.Columns("ASST_ITM112")
            Me.columnASST_ITM113 = MyBase.Columns("ASST_ITM113")
            Me.columnASST_ITM114 = MyBase.Columns("ASST_ITM114")
            Me.columnASST_ITM115 = MyBase.Columns("ASST_ITM115")
            Me.columnASST_ITM116 = MyBase.Columns("ASST_ITM116")
            Me.columnASST_ITM117 = MyBase.Columns("ASST_ITM117")
            Me.columnASST_ITM118 = MyBase.Columns("ASST_ITM118")
            Me.columnASST_ITM119 = MyBase.Columns("ASST_ITM119")
            Me.columnASST_ITM120 = MyBase.Columns("ASST_ITM120")
            Me.columnASST_ITM121 = MyBase.Columns("ASST_ITM121")
            Me.columnASST_ITM122 = MyBase.Columns("ASST_ITM122")
            Me.columnASST_ITM123 = MyBase.Columns("ASST_ITM123")
            Me.columnASST_ITM124 = MyBase.Columns("ASST_ITM124")
            Me.columnASST_ITM125 = MyBase.Columns("ASST_ITM125")
            Me.columnASST_ITM126 = MyBase.Columns("ASST_ITM126")
            Me.columnASST_ITM127 = MyBase.Columns("ASST_ITM127")
            Me.columnASST_ITM128 = MyBase.Columns("ASST_ITM128")
            Me.columnASST_ITM129 = MyBase.Columns("ASST_ITM129")
            Me.columnASST_ITM130 = MyBase.Columns("ASST_ITM130")
            Me.columnASST_ITM131 = MyBase.Columns("ASST_ITM131")
            Me.columnASST_ITM132 = MyBase.Columns("ASST_ITM132")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
    End Class
    
End Class
