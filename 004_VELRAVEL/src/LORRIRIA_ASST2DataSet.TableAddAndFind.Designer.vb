Partial Public Class LORRIRIA_ASST2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_ASST2DataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_ASST2Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_ASST2Row( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal TEXT1 As String,  _
                    ByVal TEXT2 As String,  _
                    ByVal TEXT3 As String,  _
                    ByVal TEXT4 As String,  _
                    ByVal TEXT5 As String,  _
                    ByVal TEXT6 As String,  _
                    ByVal TEXT7 As String,  _
                    ByVal TEXT8 As String,  _
                    ByVal TEXT9 As String,  _
                    ByVal TEXT10 As String,  _
                    ByVal TEXT11 As String,  _
                    ByVal TEXT12 As String,  _
                    ByVal NUMBER1 As Integer,  _
                    ByVal NUMBER2 As Integer,  _
                    ByVal NUMBER3 As Integer,  _
                    ByVal NUMBER4 As Integer,  _
                    ByVal NUMBER5 As Integer,  _
                    ByVal NUMBER6 As Integer,  _
                    ByVal NUMBER7 As Double,  _
                    ByVal NUMBER8 As Double,  _
                    ByVal NUMBER9 As Double,  _
                    ByVal NUMBER10 As Double,  _
                    ByVal NUMBER11 As Double,  _
                    ByVal NUMBER12 As Double,  _
                    ByVal DATE1 As Date,  _
                    ByVal DATE2 As Date,  _
                    ByVal DATE3 As Date,  _
                    ByVal DATE4 As Date,  _
                    ByVal DATE5 As Date,  _
                    ByVal DATE6 As Date,  _
                    ByVal DATE7 As Date,  _
                    ByVal DATE8 As Date,  _
                    ByVal DATE9 As Date,  _
                    ByVal DATE10 As Date,  _
                    ByVal DATE11 As Date,  _
                    ByVal DATE12 As Date,  _
                    ByVal COMBO1 As String,  _
                    ByVal COMBO2 As String,  _
                    ByVal COMBO3 As String,  _
                    ByVal COMBO4 As String,  _
                    ByVal COMBO5 As String,  _
                    ByVal COMBO6 As String,  _
                    ByVal COMBO7 As String,  _
                    ByVal COMBO8 As String,  _
                    ByVal COMBO9 As String,  _
                    ByVal COMBO10 As String,  _
                    ByVal COMBO11 As String,  _
                    ByVal COMBO12 As String,  _
                    ByVal TEXT13 As String,  _
                    ByVal TEXT14 As String,  _
                    ByVal TEXT15 As String,  _
                    ByVal TEXT16 As String,  _
                    ByVal TEXT17 As String,  _
                    ByVal TEXT18 As String,  _
                    ByVal TEXT19 As String,  _
                    ByVal TEXT20 As String,  _
                    ByVal TEXT21 As String,  _
                    ByVal TEXT22 As String,  _
                    ByVal TEXT23 As String,  _
                    ByVal TEXT24 As String,  _
                    ByVal TEXT25 As String,  _
                    ByVal TEXT26 As String,  _
                    ByVal TEXT27 As String,  _
                    ByVal TEXT28 As String,  _
                    ByVal TEXT29 As String,  _
                    ByVal TEXT30 As String,  _
                    ByVal NUMBER13 As Integer,  _
                    ByVal NUMBER14 As Integer,  _
                    ByVal NUMBER15 As Integer,  _
                    ByVal NUMBER16 As Integer,  _
                    ByVal NUMBER17 As Integer,  _
                    ByVal NUMBER18 As Integer,  _
                    ByVal NUMBER19 As Integer,  _
                    ByVal NUMBER20 As Integer,  _
                    ByVal NUMBER21 As Integer,  _
                    ByVal NUMBER22 As Double,  _
                    ByVal NUMBER23 As Double,  _
                    ByVal NUMBER24 As Double,  _
                    ByVal NUMBER25 As Double,  _
                    ByVal NUMBER26 As Double,  _
                    ByVal NUMBER27 As Double,  _
                    ByVal NUMBER28 As Double,  _
                    ByVal NUMBER29 As Double,  _
                    ByVal NUMBER30 As Double,  _
                    ByVal COMBO13 As String,  _
                    ByVal COMBO14 As String,  _
                    ByVal COMBO15 As String,  _
                    ByVal COMBO16 As String,  _
                    ByVal COMBO17 As String,  _
                    ByVal COMBO18 As String,  _
                    ByVal COMBO19 As String,  _
                    ByVal COMBO20 As String,  _
                    ByVal COMBO21 As String,  _
                    ByVal COMBO22 As String,  _
                    ByVal COMBO23 As String,  _
                    ByVal COMBO24 As String,  _
                    ByVal COMBO25 As String,  _
                    ByVal COMBO26 As String,  _
                    ByVal COMBO27 As String,  _
                    ByVal COMBO28 As String,  _
                    ByVal COMBO29 As String,  _
                    ByVal COMBO30 As String,  _
                    ByVal COMBO31 As String,  _
                    ByVal COMBO32 As String,  _
                    ByVal COMBO33 As String,  _
                    ByVal COMBO34 As String,  _
                    ByVal COMBO35 As String,  _
                    ByVal COMBO36 As String,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_ASST2Row
            Dim rowLORRIRIA_ASST2Row As LORRIRIA_ASST2Row = CType(Me.NewRow,LORRIRIA_ASST2Row)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEXT1, TEXT2, TEXT3, TEXT4, TEXT5, TEXT6, TEXT7, TEXT8, TEXT9, TEXT10, TEXT11, TEXT12, NUMBER1, NUMBER2, NUMBER3, NUMBER4, NUMBER5, NUMBER6, NUMBER7, NUMBER8, NUMBER9, NUMBER10, NUMBER11, NUMBER12, DATE1, DATE2, DATE3, DATE4, DATE5, DATE6, DATE7, DATE8, DATE9, DATE10, DATE11, DATE12, COMBO1, COMBO2, COMBO3, COMBO4, COMBO5, COMBO6, COMBO7, COMBO8, COMBO9, COMBO10, COMBO11, COMBO12, TEXT13, TEXT14, TEXT15, TEXT16, TEXT17, TEXT18, TEXT19, TEXT20, TEXT21, TEXT22, TEXT23, TEXT24, TEXT25, TEXT26, TEXT27, TEXT28, TEXT29, TEXT30, NUMBER13, NUMBER14, NUMBER15, NUMBER16, NUMBER17, NUMBER18, NUMBER19, NUMBER20, NUMBER21, NUMBER22, NUMBER23, NUMBER24, NUMBER25, NUMBER26, NUMBER27, NUMBER28, NUMBER29, NUMBER30, COMBO13, COMBO14, COMBO15, COMBO16, COMBO17, COMBO18, COMBO19, COMBO20, COMBO21, COMBO22, COMBO23, COMBO24, COMBO25, COMBO26, COMBO27, COMBO28, COMBO29, COMBO30, COMBO31, COMBO32, COMBO33, COMBO34, COMBO35, COMBO36, LASTUPDUSER_CD, LASTUPD_DT}
            rowLORRIRIA_ASST2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowLORRIRIA_ASST2Row)
            Return rowLORRIRIA_ASST2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_HISTORY_NOCH_NO(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer) As LORRIRIA_ASST2Row
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO}),LORRIRIA_ASST2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_ASST2DataTable = CType(MyBase.Clone,LORRIRIA_ASST2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LORRIRIA_ASST2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnCH_NO = MyBase.Columns("CH_NO")
            Me.columnTEXT1 = MyBase.Columns("TEXT1")
            Me.columnTEXT2 = MyBase.Columns("TEXT2")
            Me.columnTEXT3 = MyBase.Columns("TEXT3")
            Me.columnTEXT4 = MyBase.Columns("TEXT4")
            Me.columnTEXT5 = MyBase.Columns("TEXT5")
            Me.columnTEXT6 = MyBase.Columns("TEXT6")
            Me.columnTEXT7 = MyBase.Columns("TEXT7")
            Me.columnTEXT8 = MyBase.Columns("TEXT8")
            Me.columnTEXT9 = MyBase.Columns("TEXT9")
            Me.columnTEXT10 = MyBase.Columns("TEXT10")
            Me.columnTEXT11 = MyBase.Columns("TEXT11")
            Me.columnTEXT12 = MyBase.Columns("TEXT12")
            Me.columnNUMBER1 = MyBase.Columns("NUMBER1")
            Me.columnNUMBER2 = MyBase.Columns("NUMBER2")
            Me.columnNUMBER3 = MyBase.Columns("NUMBER3")
            Me.columnNUMBER4 = MyBase.Columns("NUMBER4")
            Me.columnNUMBER5 = MyBase.Columns("NUMBER5")
            Me.columnNUMBER6 = MyBase.Columns("NUMBER6")
            Me.columnNUMBER7 = MyBase.Columns("NUMBER7")
            Me.columnNUMBER8 = MyBase.Columns("NUMBER8")
            Me.columnNUMBER9 = MyBase.Columns("NUMBER9")
            Me.columnNUMBER10 = MyBase.Columns("NUMBER10")
            Me.columnNUMBER11 = MyBase.Columns("NUMBER11")
            Me.columnNUMBER12 = MyBase.Columns("NUMBER12")
            Me.columnDATE1 = MyBase.Columns("DATE1")
            Me.columnDATE2 = MyBase.Columns("DATE2")
            Me.columnDATE3 = MyBase.Columns("DATE3")
            Me.columnDATE4 = MyBase.Columns("DATE4")
            Me.columnDATE5 = MyBase.Columns("DATE5")
            Me.columnDATE6 = MyBase.Columns("DATE6")
            Me.columnDATE7 = MyBase.Columns("DATE7")
            Me.columnDATE8 = MyBase.Columns("DATE8")
            Me.columnDATE9 = MyBase.Columns("DATE9")
            Me.columnDATE10 = MyBase.Columns("DATE10")
            Me.columnDATE11 = MyBase.Columns("DATE11")
            Me.columnDATE12 = MyBase.Columns("DATE12")
            Me.columnCOMBO1 = MyBase.Columns("COMBO1")
            Me.columnCOMBO2 = MyBase.Columns("COMBO2")
            Me.columnCOMBO3 = MyBase.Columns("COMBO3")
            Me.columnCOMBO4 = MyBase.Columns("COMBO4")
            Me.columnCOMBO5 = MyBase.Columns("COMBO5")
            Me.columnCOMBO6 = MyBase.Columns("COMBO6")
            Me.columnCOMBO7 = MyBase.Columns("COMBO7")
            Me.columnCOMBO8 = MyBase.Columns("COMBO8")
            Me.columnCOMBO9 = MyBase.Columns("COMBO9")
            Me.columnCOMBO10 = MyBase.Columns("COMBO10")
            Me.columnCOMBO11 = MyBase.Columns("COMBO11")
            Me.columnCOMBO12 = MyBase.Columns("COMBO12")
            Me.columnTEXT13 = MyBase.Columns("TEXT13")
            Me.columnTEXT14 = MyBase.Columns("TEXT14")
            Me.columnTEXT15 = MyBase.Columns("TEXT15")
            Me.columnTEXT16 = MyBase.Columns("TEXT16")
            Me.columnTEXT17 = MyBase.Columns("TEXT17")
            Me.columnTEXT18 = MyBase.Columns("TEXT18")
            Me.columnTEXT19 = MyBase.Columns("TEXT19")
            Me.columnTEXT20 = MyBase.Columns("TEXT20")
            Me.columnTEXT21 = MyBase.Columns("TEXT21")
            Me.columnTEXT22 = MyBase.Columns("TEXT22")
            Me.columnTEXT23 = MyBase.Columns("TEXT23")
            Me.columnTEXT24 = MyBase.Columns("TEXT24")
            Me.columnTEXT25 = MyBase.Columns("TEXT25")
            Me.columnTEXT26 = MyBase.Columns("TEXT26")
            Me.columnTEXT27 = MyBase.Columns("TEXT27")
            Me.columnTEXT28 = MyBase.Columns("TEXT28")
            Me.columnTEXT29 = MyBase.Columns("TEXT29")
            Me.columnTEXT30 = MyBase.Columns("TEXT30")
            Me.columnNUMBER13 = MyBase.Columns("NUMBER13")
            Me.columnNUMBER14 = MyBase.Columns("NUMBER14")
            Me.columnNUMBER15 = MyBase.Columns("NUMBER15")
            Me.columnNUMBER16 = MyBase.Columns("NUMBER16")
            Me.columnNUMBER17 = MyBase.Columns("NUMBER17")
            Me.columnNUMBER18 = MyBase.Columns("NUMBER18")
            Me.columnNUMBER19 = MyBase.Columns("NUMBER19")
            Me.columnNUMBER20 = MyBase.Columns("NUMBER20")
            Me.columnNUMBER21 = MyBase.Columns("NUMBER21")
            Me.columnNUMBER22 = MyBase.Columns("NUMBER22")
            Me.columnNUMBER23 = MyBase.Columns("NUMBER23")
            Me.columnNUMBER24 = MyBase.Columns("NUMBER24")
            Me.columnNUMBER25 = MyBase.Columns("NUMBER25")
            Me.columnNUMBER26 = MyBase.Columns("NUMBER26")
            Me.columnNUMBER27 = MyBase.Columns("NUMBER27")
            Me.columnNUMBER28 = MyBase.Columns("NUMBER28")
            Me.columnNUMBER29 = MyBase.Columns("NUMBER29")
            Me.columnNUMBER30 = MyBase.Columns("NUMBER30")
            Me.columnCOMBO13 = MyBase.Columns("COMBO13")
            Me.columnCOMBO14 = MyBase.Columns("COMBO14")
            Me.columnCOMBO15 = MyBase.Columns("COMBO15")
            Me.columnCOMBO16 = MyBase.Columns("COMBO16")
            Me.columnCOMBO17 = MyBase.Columns("COMBO17")
            Me.columnCOMBO18 = MyBase.Columns("COMBO18")
            Me.columnCOMBO19 = MyBase.Columns("COMBO19")
            Me.columnCOMBO20 = MyBase.Columns("COMBO20")
            Me.columnCOMBO21 = MyBase.Columns("COMBO21")
            Me.columnCOMBO22 = MyBase.Columns("COMBO22")
            Me.columnCOMBO23 = MyBase.Columns("COMBO23")
            Me.columnCOMBO24 = MyBase.Columns("COMBO24")
            Me.columnCOMBO25 = MyBase.Columns("COMBO25")
            Me.columnCOMBO26 = MyBase.Columns("COMBO26")
            Me.columnCOMBO27 = MyBase.Columns("COMBO27")
            Me.columnCOMBO28 = MyBase.Columns("COMBO28")
            Me.columnCOMBO29 = MyBase.Columns("COMBO29")
            Me.columnCOMBO30 = MyBase.Columns("COMBO30")
            Me.columnCOMBO31 = MyBase.Columns("COMBO31")
            Me.columnCOMBO32 = MyBase.Columns("COMBO32")
            Me.columnCOMBO33 = MyBase.Columns("COMBO33")
            Me.columnCOMBO34 = MyBase.Columns("COMBO34")
            Me.columnCOMBO35 = MyBase.Columns("COMBO35")
            Me.columnCOMBO36 = MyBase.Columns("COMBO36")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
    End Class
    
End Class
