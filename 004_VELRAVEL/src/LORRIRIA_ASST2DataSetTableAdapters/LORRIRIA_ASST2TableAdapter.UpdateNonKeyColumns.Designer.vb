Option Strict Off
Option Explicit On

Namespace LORRIRIA_ASST2DataSetTableAdapters
    
    Partial Public Class LORRIRIA_ASST2TableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_ASST2DataSet.LORRIRIA_ASST2DataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update( _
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
                    ByVal NUMBER1 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER2 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER3 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER4 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER5 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER6 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER7 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER8 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER9 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER10 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER11 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER12 As Global.System.Nullable(Of Double),  _
                    ByVal DATE1 As Global.System.Nullable(Of Date),  _
                    ByVal DATE2 As Global.System.Nullable(Of Date),  _
                    ByVal DATE3 As Global.System.Nullable(Of Date),  _
                    ByVal DATE4 As Global.System.Nullable(Of Date),  _
                    ByVal DATE5 As Global.System.Nullable(Of Date),  _
                    ByVal DATE6 As Global.System.Nullable(Of Date),  _
                    ByVal DATE7 As Global.System.Nullable(Of Date),  _
                    ByVal DATE8 As Global.System.Nullable(Of Date),  _
                    ByVal DATE9 As Global.System.Nullable(Of Date),  _
                    ByVal DATE10 As Global.System.Nullable(Of Date),  _
                    ByVal DATE11 As Global.System.Nullable(Of Date),  _
                    ByVal DATE12 As Global.System.Nullable(Of Date),  _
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
                    ByVal NUMBER13 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER14 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER15 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER16 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER17 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER18 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER19 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER20 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER21 As Global.System.Nullable(Of Integer),  _
                    ByVal NUMBER22 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER23 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER24 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER25 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER26 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER27 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER28 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER29 As Global.System.Nullable(Of Double),  _
                    ByVal NUMBER30 As Global.System.Nullable(Of Double),  _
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
                    ByVal LASTUPD_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_PATIENT_NO As String,  _
                    ByVal Original_HSP_HISTORY_NO As Integer,  _
                    ByVal Original_CH_NO As Integer,  _
                    ByVal Original_TEXT1 As String,  _
                    ByVal Original_TEXT2 As String,  _
                    ByVal Original_TEXT3 As String,  _
                    ByVal Original_TEXT4 As String,  _
                    ByVal Original_TEXT5 As String,  _
                    ByVal Original_TEXT6 As String,  _
                    ByVal Original_TEXT7 As String,  _
                    ByVal Original_TEXT8 As String,  _
                    ByVal Original_TEXT9 As String,  _
                    ByVal Original_TEXT10 As String,  _
                    ByVal Original_TEXT11 As String,  _
                    ByVal Original_TEXT12 As String,  _
                    ByVal Original_NUMBER1 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER2 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER3 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER4 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER5 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER6 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER7 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER8 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER9 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER10 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER11 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER12 As Global.System.Nullable(Of Double),  _
                    ByVal Original_DATE1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE3 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE4 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE5 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE6 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE7 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE8 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE9 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE10 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE11 As Global.System.Nullable(Of Date),  _
                    ByVal Original_DATE12 As Global.System.Nullable(Of Date),  _
                    ByVal Original_COMBO1 As String,  _
                    ByVal Original_COMBO2 As String,  _
                    ByVal Original_COMBO3 As String,  _
                    ByVal Original_COMBO4 As String,  _
                    ByVal Original_COMBO5 As String,  _
                    ByVal Original_COMBO6 As String,  _
                    ByVal Original_COMBO7 As String,  _
                    ByVal Original_COMBO8 As String,  _
                    ByVal Original_COMBO9 As String,  _
                    ByVal Original_COMBO10 As String,  _
                    ByVal Original_COMBO11 As String,  _
                    ByVal Original_COMBO12 As String,  _
                    ByVal Original_TEXT13 As String,  _
                    ByVal Original_TEXT14 As String,  _
                    ByVal Original_TEXT15 As String,  _
                    ByVal Original_TEXT16 As String,  _
                    ByVal Original_TEXT17 As String,  _
                    ByVal Original_TEXT18 As String,  _
                    ByVal Original_TEXT19 As String,  _
                    ByVal Original_TEXT20 As String,  _
                    ByVal Original_TEXT21 As String,  _
                    ByVal Original_TEXT22 As String,  _
                    ByVal Original_TEXT23 As String,  _
                    ByVal Original_TEXT24 As String,  _
                    ByVal Original_TEXT25 As String,  _
                    ByVal Original_TEXT26 As String,  _
                    ByVal Original_TEXT27 As String,  _
                    ByVal Original_TEXT28 As String,  _
                    ByVal Original_TEXT29 As String,  _
                    ByVal Original_TEXT30 As String,  _
                    ByVal Original_NUMBER13 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER14 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER15 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER16 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER17 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER18 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER19 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER20 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER21 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NUMBER22 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER23 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER24 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER25 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER26 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER27 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER28 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER29 As Global.System.Nullable(Of Double),  _
                    ByVal Original_NUMBER30 As Global.System.Nullable(Of Double),  _
                    ByVal Original_COMBO13 As String,  _
                    ByVal Original_COMBO14 As String,  _
                    ByVal Original_COMBO15 As String,  _
                    ByVal Original_COMBO16 As String,  _
                    ByVal Original_COMBO17 As String,  _
                    ByVal Original_COMBO18 As String,  _
                    ByVal Original_COMBO19 As String,  _
                    ByVal Original_COMBO20 As String,  _
                    ByVal Original_COMBO21 As String,  _
                    ByVal Original_COMBO22 As String,  _
                    ByVal Original_COMBO23 As String,  _
                    ByVal Original_COMBO24 As String,  _
                    ByVal Original_COMBO25 As String,  _
                    ByVal Original_COMBO26 As String,  _
                    ByVal Original_COMBO27 As String,  _
                    ByVal Original_COMBO28 As String,  _
                    ByVal Original_COMBO29 As String,  _
                    ByVal Original_COMBO30 As String,  _
                    ByVal Original_COMBO31 As String,  _
                    ByVal Original_COMBO32 As String,  _
                    ByVal Original_COMBO33 As String,  _
                    ByVal Original_COMBO34 As String,  _
                    ByVal Original_COMBO35 As String,  _
                    ByVal Original_COMBO36 As String,  _
                    ByVal Original_LASTUPDUSER_CD As String,  _
                    ByVal Original_LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            Return Me.Update(Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, TEXT1, TEXT2, TEXT3, TEXT4, TEXT5, TEXT6, TEXT7, TEXT8, TEXT9, TEXT10, TEXT11, TEXT12, NUMBER1, NUMBER2, NUMBER3, NUMBER4, NUMBER5, NUMBER6, NUMBER7, NUMBER8, NUMBER9, NUMBER10, NUMBER11, NUMBER12, DATE1, DATE2, DATE3, DATE4, DATE5, DATE6, DATE7, DATE8, DATE9, DATE10, DATE11, DATE12, COMBO1, COMBO2, COMBO3, COMBO4, COMBO5, COMBO6, COMBO7, COMBO8, COMBO9, COMBO10, COMBO11, COMBO12, TEXT13, TEXT14, TEXT15, TEXT16, TEXT17, TEXT18, TEXT19, TEXT20, TEXT21, TEXT22, TEXT23, TEXT24, TEXT25, TEXT26, TEXT27, TEXT28, TEXT29, TEXT30, NUMBER13, NUMBER14, NUMBER15, NUMBER16, NUMBER17, NUMBER18, NUMBER19, NUMBER20, NUMBER21, NUMBER22, NUMBER23, NUMBER24, NUMBER25, NUMBER26, NUMBER27, NUMBER28, NUMBER29, NUMBER30, COMBO13, COMBO14, COMBO15, COMBO16, COMBO17, COMBO18, COMBO19, COMBO20, COMBO21, COMBO22, COMBO23, COMBO24, COMBO25, COMBO26, COMBO27, COMBO28, COMBO29, COMBO30, COMBO31, COMBO32, COMBO33, COMBO34, COMBO35, COMBO36, LASTUPDUSER_CD, LASTUPD_DT, Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, Original_TEXT1, Original_TEXT2, Original_TEXT3, Original_TEXT4, Original_TEXT5, Original_TEXT6, Original_TEXT7, Original_TEXT8, Original_TEXT9, Original_TEXT10, Original_TEXT11, Original_TEXT12, Original_NUMBER1, Original_NUMBER2, Original_NUMBER3, Original_NUMBER4, Original_NUMBER5, Original_NUMBER6, Original_NUMBER7, Original_NUMBER8, Original_NUMBER9, Original_NUMBER10, Original_NUMBER11, Original_NUMBER12, Original_DATE1, Original_DATE2, Original_DATE3, Original_DATE4, Original_DATE5, Original_DATE6, Original_DATE7, Original_DATE8, Original_DATE9, Original_DATE10, Original_DATE11, Original_DATE12, Original_COMBO1, Original_COMBO2, Original_COMBO3, Original_COMBO4, Original_COMBO5, Original_COMBO6, Original_COMBO7, Original_COMBO8, Original_COMBO9, Original_COMBO10, Original_COMBO11, Original_COMBO12, Original_TEXT13, Original_TEXT14, Original_TEXT15, Original_TEXT16, Original_TEXT17, Original_TEXT18, Original_TEXT19, Original_TEXT20, Original_TEXT21, Original_TEXT22, Original_TEXT23, Original_TEXT24, Original_TEXT25, Original_TEXT26, Original_TEXT27, Original_TEXT28, Original_TEXT29, Original_TEXT30, Original_NUMBER13, Original_NUMBER14, Original_NUMBER15, Original_NUMBER16, Original_NUMBER17, Original_NUMBER18, Original_NUMBER19, Original_NUMBER20, Original_NUMBER21, Original_NUMBER22, Original_NUMBER23, Original_NUMBER24, Original_NUMBER25, Original_NUMBER26, Original_NUMBER27, Original_NUMBER28, Original_NUMBER29, Original_NUMBER30, Original_COMBO13, Original_COMBO14, Original_COMBO15, Original_COMBO16, Original_COMBO17, Original_COMBO18, Original_COMBO19, Original_COMBO20, Original_COMBO21, Original_COMBO22, Original_COMBO23, Original_COMBO24, Original_COMBO25, Original_COMBO26, Original_COMBO27, Original_COMBO28, Original_COMBO29, Original_COMBO30, Original_COMBO31, Original_COMBO32, Original_COMBO33, Original_COMBO34, Original_COMBO35, Original_COMBO36, Original_LASTUPDUSER_CD, Original_LASTUPD_DT)
        End Function
        
        Public Function GetAdapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Return Me.Adapter
        End Function
    End Class
    
End Namespace
