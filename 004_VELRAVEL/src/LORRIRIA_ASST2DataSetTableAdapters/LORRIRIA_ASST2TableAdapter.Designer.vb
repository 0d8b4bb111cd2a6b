Namespace LORRIRIA_ASST2DataSetTableAdapters
    
    Partial Public Class LORRIRIA_ASST2TableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_ASST2DataSet.LORRIRIA_ASST2DataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Insert(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal TEXT1 As String, ByVal TEXT2 As String, ByVal TEXT3 As String, ByVal TEXT4 As String, ByVal TEXT5 As String, ByVal TEXT6 As String, ByVal TEXT7 As String, ByVal TEXT8 As String, ByVal TEXT9 As String, ByVal TEXT10 As String, ByVal TEXT11 As String, ByVal TEXT12 As String, ByVal NUMBER1 As Global.System.Nullable(Of Integer), ByVal NUMBER2 As Global.System.Nullable(Of Integer), ByVal NUMBER3 As Global.System.Nullable(Of Integer), ByVal NUMBER4 As Global.System.Nullable(Of Integer), ByVal NUMBER5 As Global.System.Nullable(Of Integer), ByVal NUMBER6 As Global.System.Nullable(Of Integer), ByVal NUMBER7 As Global.System.Nullable(Of Double), ByVal NUMBER8 As Global.System.Nullable(Of Double), ByVal NUMBER9 As Global.System.Nullable(Of Double), ByVal NUMBER10 As Global.System.Nullable(Of Double), ByVal NUMBER11 As Global.System.Nullable(Of Double), ByVal NUMBER12 As Global.System.Nullable(Of Double), ByVal DATE1 As Global.System.Nullable(Of Date), ByVal DATE2 As Global.System.Nullable(Of Date), ByVal DATE3 As Global.System.Nullable(Of Date), ByVal DATE4 As Global.System.Nullable(Of Date), ByVal DATE5 As Global.System.Nullable(Of Date), ByVal DATE6 As Global.System.Nullable(Of Date), ByVal DATE7 As Global.System.Nullable(Of Date), ByVal DATE8 As Global.System.Nullable(Of Date), ByVal DATE9 As Global.System.Nullable(Of Date), ByVal DATE10 As Global.System.Nullable(Of Date), ByVal DATE11 As Global.System.Nullable(Of Date), ByVal DATE12 As Global.System.Nullable(Of Date), ByVal COMBO1 As String, ByVal COMBO2 As String, ByVal COMBO3 As String, ByVal COMBO4 As String, ByVal COMBO5 As String, ByVal COMBO6 As String, ByVal COMBO7 As String, ByVal COMBO8 As String, ByVal COMBO9 As String, ByVal COMBO10 As String, ByVal COMBO11 As String, ByVal COMBO12 As String, ByVal TEXT13 As String, ByVal TEXT14 As String, ByVal TEXT15 As String, ByVal TEXT16 As String, ByVal TEXT17 As String, ByVal TEXT18 As String, ByVal TEXT19 As String, ByVal TEXT20 As String, ByVal TEXT21 As String, ByVal TEXT22 As String, ByVal TEXT23 As String, ByVal TEXT24 As String, ByVal TEXT25 As String, ByVal TEXT26 As String, ByVal TEXT27 As String, ByVal TEXT28 As String, ByVal TEXT29 As String, ByVal TEXT30 As String, ByVal NUMBER13 As Global.System.Nullable(Of Integer), ByVal NUMBER14 As Global.System.Nullable(Of Integer), ByVal NUMBER15 As Global.System.Nullable(Of Integer), ByVal NUMBER16 As Global.System.Nullable(Of Integer), ByVal NUMBER17 As Global.System.Nullable(Of Integer), ByVal NUMBER18 As Global.System.Nullable(Of Integer), ByVal NUMBER19 As Global.System.Nullable(Of Integer), ByVal NUMBER20 As Global.System.Nullable(Of Integer), ByVal NUMBER21 As Global.System.Nullable(Of Integer), ByVal NUMBER22 As Global.System.Nullable(Of Double), ByVal NUMBER23 As Global.System.Nullable(Of Double), ByVal NUMBER24 As Global.System.Nullable(Of Double), ByVal NUMBER25 As Global.System.Nullable(Of Double), ByVal NUMBER26 As Global.System.Nullable(Of Double), ByVal NUMBER27 As Global.System.Nullable(Of Double), ByVal NUMBER28 As Global.System.Nullable(Of Double), ByVal NUMBER29 As Global.System.Nullable(Of Double), ByVal NUMBER30 As Global.System.Nullable(Of Double), ByVal COMBO13 As String, ByVal COMBO14 As String, ByVal COMBO15 As String, ByVal COMBO16 As String, ByVal COMBO17 As String, ByVal COMBO18 As String, ByVal COMBO19 As String, ByVal COMBO20 As String, ByVal COMBO21 As String, ByVal COMBO22 As String, ByVal COMBO23 As String, ByVal COMBO24 As String, ByVal COMBO25 As String, ByVal COMBO26 As String, ByVal COMBO27 As String, ByVal COMBO28 As String, ByVal COMBO29 As String, ByVal COMBO30 As String, ByVal COMBO31 As String, ByVal COMBO32 As String, ByVal COMBO33 As String, ByVal COMBO34 As String, ByVal COMBO35 As String, ByVal COMBO36 As String, ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (TEXT1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(TEXT1,String)
            End If
            If (TEXT2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(TEXT2,String)
            End If
            If (TEXT3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(TEXT3,String)
            End If
            If (TEXT4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(TEXT4,String)
            End If
            If (TEXT5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(TEXT5,String)
            End If
            If (TEXT6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(TEXT6,String)
            End If
            If (TEXT7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(TEXT7,String)
            End If
            If (TEXT8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(TEXT8,String)
            End If
            If (TEXT9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(TEXT9,String)
            End If
            If (TEXT10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(TEXT10,String)
            End If
            If (TEXT11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(TEXT11,String)
            End If
            If (TEXT12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(TEXT12,String)
            End If
            If (NUMBER1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(NUMBER1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (NUMBER2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(NUMBER2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (NUMBER3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(NUMBER3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (NUMBER4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(NUMBER4.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (NUMBER5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(NUMBER5.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (NUMBER6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(NUMBER6.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (NUMBER7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(NUMBER7.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (NUMBER8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(NUMBER8.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (NUMBER9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(NUMBER9.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (NUMBER10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(NUMBER10.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (NUMBER11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(NUMBER11.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (NUMBER12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(NUMBER12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (DATE1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(DATE1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (DATE2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(DATE2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (DATE3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(DATE3.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (DATE4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(DATE4.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (DATE5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(DATE5.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (DATE6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(DATE6.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (DATE7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(DATE7.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (DATE8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(DATE8.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (DATE9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(DATE9.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (DATE10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(DATE10.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (DATE11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(DATE11.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (DATE12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(DATE12.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (COMBO1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(COMBO1,String)
            End If
            If (COMBO2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(COMBO2,String)
            End If
            If (COMBO3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(COMBO3,String)
            End If
            If (COMBO4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(COMBO4,String)
            End If
            If (COMBO5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(COMBO5,String)
            End If
            If (COMBO6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(COMBO6,String)
            End If
            If (COMBO7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(COMBO7,String)
            End If
            If (COMBO8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(COMBO8,String)
            End If
            If (COMBO9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(COMBO9,String)
            End If
            If (COMBO10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(COMBO10,String)
            End If
            If (COMBO11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(COMBO11,String)
            End If
            If (COMBO12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(COMBO12,String)
            End If
            If (TEXT13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(TEXT13,String)
            End If
            If (TEXT14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(TEXT14,String)
            End If
            If (TEXT15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(TEXT15,String)
            End If
            If (TEXT16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(TEXT16,String)
            End If
            If (TEXT17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(TEXT17,String)
            End If
            If (TEXT18 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(TEXT18,String)
            End If
            If (TEXT19 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(TEXT19,String)
            End If
            If (TEXT20 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(TEXT20,String)
            End If
            If (TEXT21 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(TEXT21,String)
            End If
            If (TEXT22 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(TEXT22,String)
            End If
            If (TEXT23 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(TEXT23,String)
            End If
            If (TEXT24 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(TEXT24,String)
            End If
            If (TEXT25 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(TEXT25,String)
            End If
            If (TEXT26 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(TEXT26,String)
            End If
            If (TEXT27 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(TEXT27,String)
            End If
            If (TEXT28 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(TEXT28,String)
            End If
            If (TEXT29 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(TEXT29,String)
            End If
            If (TEXT30 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(TEXT30,String)
            End If
            If (NUMBER13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(NUMBER13.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (NUMBER14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(NUMBER14.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (NUMBER15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(NUMBER15.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (NUMBER16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(NUMBER16.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (NUMBER17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(NUMBER17.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (NUMBER18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(NUMBER18.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (NUMBER19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(NUMBER19.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (NUMBER20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(NUMBER20.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (NUMBER21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(NUMBER21.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (NUMBER22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(NUMBER22.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (NUMBER23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(NUMBER23.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (NUMBER24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(NUMBER24.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (NUMBER25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(NUMBER25.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (NUMBER26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(NUMBER26.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (NUMBER27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(NUMBER27.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (NUMBER28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(NUMBER28.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (NUMBER29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(NUMBER29.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (NUMBER30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(NUMBER30.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (COMBO13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(COMBO13,String)
            End If
            If (COMBO14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(COMBO14,String)
            End If
            If (COMBO15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(COMBO15,String)
            End If
            If (COMBO16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(COMBO16,String)
            End If
            If (COMBO17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(COMBO17,String)
            End If
            If (COMBO18 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(COMBO18,String)
            End If
            If (COMBO19 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(COMBO19,String)
            End If
            If (COMBO20 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(COMBO20,String)
            End If
            If (COMBO21 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(COMBO21,String)
            End If
            If (COMBO22 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(COMBO22,String)
            End If
            If (COMBO23 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(COMBO23,String)
            End If
            If (COMBO24 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(COMBO24,String)
            End If
            If (COMBO25 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(COMBO25,String)
            End If
            If (COMBO26 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(COMBO26,String)
            End If
            If (COMBO27 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(COMBO27,String)
            End If
            If (COMBO28 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(COMBO28,String)
            End If
            If (COMBO29 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(COMBO29,String)
            End If
            If (COMBO30 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(COMBO30,String)
            End If
            If (COMBO31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(COMBO31,String)
            End If
            If (COMBO32 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(COMBO32,String)
            End If
            If (COMBO33 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(COMBO33,String)
            End If
            If (COMBO34 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(COMBO34,String)
            End If
            If (COMBO35 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(COMBO35,String)
            End If
            If (COMBO36 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(COMBO36,String)
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
