Option Strict Off
Option Explicit On

Namespace LORRIRIA_ASST2DataSetTableAdapters
    
    Partial Public Class LORRIRIA_ASST2TableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_ASST2DataSet.LORRIRIA_ASST2DataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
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
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (TEXT1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(TEXT1,String)
            End If
            If (TEXT2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(TEXT2,String)
            End If
            If (TEXT3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(TEXT3,String)
            End If
            If (TEXT4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(TEXT4,String)
            End If
            If (TEXT5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(TEXT5,String)
            End If
            If (TEXT6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(TEXT6,String)
            End If
            If (TEXT7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(TEXT7,String)
            End If
            If (TEXT8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(TEXT8,String)
            End If
            If (TEXT9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(TEXT9,String)
            End If
            If (TEXT10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(TEXT10,String)
            End If
            If (TEXT11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(TEXT11,String)
            End If
            If (TEXT12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(TEXT12,String)
            End If
            If (NUMBER1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(NUMBER1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (NUMBER2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(NUMBER2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (NUMBER3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(NUMBER3.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (NUMBER4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(NUMBER4.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (NUMBER5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(NUMBER5.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (NUMBER6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(NUMBER6.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (NUMBER7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(NUMBER7.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (NUMBER8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(NUMBER8.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (NUMBER9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(NUMBER9.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (NUMBER10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(NUMBER10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (NUMBER11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(NUMBER11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (NUMBER12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(NUMBER12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (DATE1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(DATE1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (DATE2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(DATE2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (DATE3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(DATE3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (DATE4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(DATE4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (DATE5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(DATE5.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (DATE6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(DATE6.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (DATE7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(DATE7.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (DATE8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(DATE8.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (DATE9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(DATE9.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (DATE10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(DATE10.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (DATE11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(DATE11.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (DATE12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(DATE12.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (COMBO1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(COMBO1,String)
            End If
            If (COMBO2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(COMBO2,String)
            End If
            If (COMBO3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(COMBO3,String)
            End If
            If (COMBO4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(COMBO4,String)
            End If
            If (COMBO5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(COMBO5,String)
            End If
            If (COMBO6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(COMBO6,String)
            End If
            If (COMBO7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(COMBO7,String)
            End If
            If (COMBO8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(COMBO8,String)
            End If
            If (COMBO9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(COMBO9,String)
            End If
            If (COMBO10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(COMBO10,String)
            End If
            If (COMBO11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(COMBO11,String)
            End If
            If (COMBO12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(COMBO12,String)
            End If
            If (TEXT13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(TEXT13,String)
            End If
            If (TEXT14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(TEXT14,String)
            End If
            If (TEXT15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(TEXT15,String)
            End If
            If (TEXT16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(TEXT16,String)
            End If
            If (TEXT17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(TEXT17,String)
            End If
            If (TEXT18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(TEXT18,String)
            End If
            If (TEXT19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(TEXT19,String)
            End If
            If (TEXT20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(TEXT20,String)
            End If
            If (TEXT21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(TEXT21,String)
            End If
            If (TEXT22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(TEXT22,String)
            End If
            If (TEXT23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(TEXT23,String)
            End If
            If (TEXT24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(TEXT24,String)
            End If
            If (TEXT25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(TEXT25,String)
            End If
            If (TEXT26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(TEXT26,String)
            End If
            If (TEXT27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(TEXT27,String)
            End If
            If (TEXT28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(TEXT28,String)
            End If
            If (TEXT29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(TEXT29,String)
            End If
            If (TEXT30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(TEXT30,String)
            End If
            If (NUMBER13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(NUMBER13.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (NUMBER14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(NUMBER14.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (NUMBER15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(NUMBER15.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (NUMBER16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(NUMBER16.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (NUMBER17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(NUMBER17.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (NUMBER18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(NUMBER18.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (NUMBER19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(NUMBER19.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (NUMBER20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(NUMBER20.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (NUMBER21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(NUMBER21.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (NUMBER22.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(NUMBER22.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (NUMBER23.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(NUMBER23.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (NUMBER24.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(NUMBER24.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (NUMBER25.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(NUMBER25.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (NUMBER26.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(NUMBER26.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (NUMBER27.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(NUMBER27.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (NUMBER28.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(NUMBER28.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (NUMBER29.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(NUMBER29.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (NUMBER30.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(NUMBER30.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (COMBO13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(COMBO13,String)
            End If
            If (COMBO14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(COMBO14,String)
            End If
            If (COMBO15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(COMBO15,String)
            End If
            If (COMBO16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(COMBO16,String)
            End If
            If (COMBO17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(COMBO17,String)
            End If
            If (COMBO18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(COMBO18,String)
            End If
            If (COMBO19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(COMBO19,String)
            End If
            If (COMBO20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(COMBO20,String)
            End If
            If (COMBO21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(COMBO21,String)
            End If
            If (COMBO22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(COMBO22,String)
            End If
            If (COMBO23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(COMBO23,String)
            End If
            If (COMBO24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(COMBO24,String)
            End If
            If (COMBO25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(COMBO25,String)
            End If
            If (COMBO26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(COMBO26,String)
            End If
            If (COMBO27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(COMBO27,String)
            End If
            If (COMBO28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(COMBO28,String)
            End If
            If (COMBO29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(COMBO29,String)
            End If
            If (COMBO30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(COMBO30,String)
            End If
            If (COMBO31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(COMBO31,String)
            End If
            If (COMBO32 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(COMBO32,String)
            End If
            If (COMBO33 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(COMBO33,String)
            End If
            If (COMBO34 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(COMBO34,String)
            End If
            If (COMBO35 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(COMBO35,String)
            End If
            If (COMBO36 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(COMBO36,String)
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_CH_NO,Integer)
            If (Original_TEXT1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(Original_TEXT1,String)
            End If
            If (Original_TEXT2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(Original_TEXT2,String)
            End If
            If (Original_TEXT3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_TEXT3,String)
            End If
            If (Original_TEXT4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Original_TEXT4,String)
            End If
            If (Original_TEXT5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Original_TEXT5,String)
            End If
            If (Original_TEXT6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(Original_TEXT6,String)
            End If
            If (Original_TEXT7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(Original_TEXT7,String)
            End If
            If (Original_TEXT8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Original_TEXT8,String)
            End If
            If (Original_TEXT9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(Original_TEXT9,String)
            End If
            If (Original_TEXT10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(Original_TEXT10,String)
            End If
            If (Original_TEXT11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(Original_TEXT11,String)
            End If
            If (Original_TEXT12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_TEXT12,String)
            End If
            If (Original_NUMBER1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_NUMBER1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_NUMBER2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(Original_NUMBER3.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_NUMBER4.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_NUMBER5.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_NUMBER6.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(Original_NUMBER7.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_NUMBER8.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_NUMBER9.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_NUMBER10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_NUMBER11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_NUMBER12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_DATE1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_DATE2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_DATE3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_DATE4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_DATE5.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_DATE6.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_DATE7.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_DATE8.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_DATE9.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_DATE10.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_DATE11.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Original_DATE12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_DATE12.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Original_COMBO1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_COMBO1,String)
            End If
            If (Original_COMBO2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_COMBO2,String)
            End If
            If (Original_COMBO3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_COMBO3,String)
            End If
            If (Original_COMBO4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_COMBO4,String)
            End If
            If (Original_COMBO5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_COMBO5,String)
            End If
            If (Original_COMBO6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_COMBO6,String)
            End If
            If (Original_COMBO7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_COMBO7,String)
            End If
            If (Original_COMBO8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_COMBO8,String)
            End If
            If (Original_COMBO9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_COMBO9,String)
            End If
            If (Original_COMBO10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_COMBO10,String)
            End If
            If (Original_COMBO11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_COMBO11,String)
            End If
            If (Original_COMBO12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_COMBO12,String)
            End If
            If (Original_TEXT13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_TEXT13,String)
            End If
            If (Original_TEXT14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_TEXT14,String)
            End If
            If (Original_TEXT15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_TEXT15,String)
            End If
            If (Original_TEXT16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_TEXT16,String)
            End If
            If (Original_TEXT17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_TEXT17,String)
            End If
            If (Original_TEXT18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_TEXT18,String)
            End If
            If (Original_TEXT19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_TEXT19,String)
            End If
            If (Original_TEXT20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_TEXT20,String)
            End If
            If (Original_TEXT21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_TEXT21,String)
            End If
            If (Original_TEXT22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_TEXT22,String)
            End If
            If (Original_TEXT23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_TEXT23,String)
            End If
            If (Original_TEXT24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_TEXT24,String)
            End If
            If (Original_TEXT25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_TEXT25,String)
            End If
            If (Original_TEXT26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_TEXT26,String)
            End If
            If (Original_TEXT27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_TEXT27,String)
            End If
            If (Original_TEXT28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_TEXT28,String)
            End If
            If (Original_TEXT29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_TEXT29,String)
            End If
            If (Original_TEXT30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_TEXT30,String)
            End If
            If (Original_NUMBER13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_NUMBER13.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_NUMBER14.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_NUMBER15.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_NUMBER16.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_NUMBER17.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_NUMBER18.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_NUMBER19.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_NUMBER20.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_NUMBER21.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER22.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_NUMBER22.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER23.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_NUMBER23.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER24.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_NUMBER24.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER25.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_NUMBER25.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER26.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_NUMBER26.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER27.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_NUMBER27.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER28.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_NUMBER28.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER29.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_NUMBER29.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = Global.System.DBNull.Value
            End If
            If (Original_NUMBER30.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_NUMBER30.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = Global.System.DBNull.Value
            End If
            If (Original_COMBO13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_COMBO13,String)
            End If
            If (Original_COMBO14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(Original_COMBO14,String)
            End If
            If (Original_COMBO15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(Original_COMBO15,String)
            End If
            If (Original_COMBO16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(Original_COMBO16,String)
            End If
            If (Original_COMBO17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(Original_COMBO17,String)
            End If
            If (Original_COMBO18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(Original_COMBO18,String)
            End If
            If (Original_COMBO19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(Original_COMBO19,String)
            End If
            If (Original_COMBO20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_COMBO20,String)
            End If
            If (Original_COMBO21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(Original_COMBO21,String)
            End If
            If (Original_COMBO22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(Original_COMBO22,String)
            End If
            If (Original_COMBO23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(Original_COMBO23,String)
            End If
            If (Original_COMBO24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(Original_COMBO24,String)
            End If
            If (Original_COMBO25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(Original_COMBO25,String)
            End If
            If (Original_COMBO26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(Original_COMBO26,String)
            End If
            If (Original_COMBO27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(Original_COMBO27,String)
            End If
            If (Original_COMBO28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(Original_COMBO28,String)
            End If
            If (Original_COMBO29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(Original_COMBO29,String)
            End If
            If (Original_COMBO30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(Original_COMBO30,String)
            End If
            If (Original_COMBO31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(Original_COMBO31,String)
            End If
            If (Original_COMBO32 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(Original_COMBO32,String)
            End If
            If (Original_COMBO33 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(Original_COMBO33,String)
            End If
            If (Original_COMBO34 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(Original_COMBO34,String)
            End If
            If (Original_COMBO35 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = CType(Original_COMBO35,String)
            End If
            If (Original_COMBO36 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(Original_COMBO36,String)
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            If (Original_LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(Original_LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(334).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
