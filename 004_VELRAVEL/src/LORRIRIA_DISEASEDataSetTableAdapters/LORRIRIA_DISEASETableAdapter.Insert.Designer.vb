Namespace LORRIRIA_DISEASEDataSetTableAdapters
    
    Partial Public Class LORRIRIA_DISEASETableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_DISEASEDataSet.LORRIRIA_DISEASEDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal DISEASE_SERIAL_NO As Integer, ByVal HSP_CHANCE_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal DISEASE_MED_RES_FLG1 As Global.System.Nullable(Of Integer), ByVal DISEASE_MED_RES_FLG2 As Global.System.Nullable(Of Integer), ByVal DEATH_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal DISEASE_DIV As String, ByVal DISEASE As String, ByVal DIAGNOSIS_DT As Global.System.Nullable(Of Date), ByVal ONSET_DT As Global.System.Nullable(Of Date), ByVal END_DT As Global.System.Nullable(Of Date), ByVal ICD10_CD As String, ByVal DISEASE_OUTCOME_CD As String, ByVal PLURAL_GRP_CD As String, ByVal REMARKS1 As String, ByVal REMARKS2 As String, ByVal HSP_DISEASE_CD As String, ByVal ICD9_CD As String, ByVal CAUSE_GRP_CD As String, ByVal DEATH_CAUSE_FLG As Global.System.Nullable(Of Integer), ByVal SPECIMEN_NO As String, ByVal ICDO_FORM_CD As String, ByVal ICDO_FORM_6DIGS_CD As String, ByVal L_GRP_CD As String, ByVal M_GRP_CD As String, ByVal S_GRP_CD As String, ByVal GRP300_CD As String, ByVal A_GRP_CD As String, ByVal B_GRP_CD As String, ByVal C_GRP_CD As String, ByVal DEATH_GRP_CD As String, ByVal CAUSE_L_GRP_CD As String, ByVal CAUSE_DEATH_GRP_CD As String, ByVal CAUSE_4GRP_PTN As String, ByVal CAUSE_4DIGS_CD As String, ByVal ICD9_L_GRP_CD As String, ByVal ICD9_M_GRP_CD As String, ByVal ICD9_ASST_GRP1_CD As String, ByVal ICD9_ASST_GRP2_CD As String, ByVal ICD9_ASST_GRP3_CD As String, ByVal DISEASE_MNG_DIV As String, ByVal DISEASE_MNG_NO As Global.System.Nullable(Of Integer), ByVal HSP_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal AFTER_HSP_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal CNR_REG_STATUS_CD As String, ByVal CNR_REG_EXTRACT_DT As Global.System.Nullable(Of Date), ByVal ICDO_MNG_DIV As String, ByVal ICDO_MNG_NO As Global.System.Nullable(Of Integer), ByVal ICDO_FORM_NM As String, ByVal DIRECT_DEATH_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal DIRECT_DEATH_CAUSE_FLG_V3 As Global.System.Nullable(Of Integer), ByVal CAUSE_GRP_NM As String, ByVal CAUSE_4GRP_NM As String, ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal NEW_REG_DT As Global.System.Nullable(Of Date), ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Date) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CH_NO,Integer)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(DISEASE_SERIAL_NO,Integer)
            If (HSP_CHANCE_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(HSP_CHANCE_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (DISEASE_MED_RES_FLG1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(DISEASE_MED_RES_FLG1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (DISEASE_MED_RES_FLG2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(DISEASE_MED_RES_FLG2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (DEATH_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(DEATH_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (DISEASE_DIV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(DISEASE_DIV,String)
            End If
            If (DISEASE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(DISEASE,String)
            End If
            If (DIAGNOSIS_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(DIAGNOSIS_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ONSET_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ONSET_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (END_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(END_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ICD10_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ICD10_CD,String)
            End If
            If (DISEASE_OUTCOME_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(DISEASE_OUTCOME_CD,String)
            End If
            If (PLURAL_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(PLURAL_GRP_CD,String)
            End If
            If (REMARKS1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(REMARKS1,String)
            End If
            If (REMARKS2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(REMARKS2,String)
            End If
            If (HSP_DISEASE_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(HSP_DISEASE_CD,String)
            End If
            If (ICD9_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ICD9_CD,String)
            End If
            If (CAUSE_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(CAUSE_GRP_CD,String)
            End If
            If (DEATH_CAUSE_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(DEATH_CAUSE_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (SPECIMEN_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(SPECIMEN_NO,String)
            End If
            If (ICDO_FORM_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ICDO_FORM_CD,String)
            End If
            If (ICDO_FORM_6DIGS_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ICDO_FORM_6DIGS_CD,String)
            End If
            If (L_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(L_GRP_CD,String)
            End If
            If (M_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(M_GRP_CD,String)
            End If
            If (S_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(S_GRP_CD,String)
            End If
            If (GRP300_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(GRP300_CD,String)
            End If
            If (A_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(A_GRP_CD,String)
            End If
            If (B_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(B_GRP_CD,String)
            End If
            If (C_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(C_GRP_CD,String)
            End If
            If (DEATH_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(DEATH_GRP_CD,String)
            End If
            If (CAUSE_L_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(CAUSE_L_GRP_CD,String)
            End If
            If (CAUSE_DEATH_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(CAUSE_DEATH_GRP_CD,String)
            End If
            If (CAUSE_4GRP_PTN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(CAUSE_4GRP_PTN,String)
            End If
            If (CAUSE_4DIGS_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(CAUSE_4DIGS_CD,String)
            End If
            If (ICD9_L_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ICD9_L_GRP_CD,String)
            End If
            If (ICD9_M_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(ICD9_M_GRP_CD,String)
            End If
            If (ICD9_ASST_GRP1_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(ICD9_ASST_GRP1_CD,String)
            End If
            If (ICD9_ASST_GRP2_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ICD9_ASST_GRP2_CD,String)
            End If
            If (ICD9_ASST_GRP3_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ICD9_ASST_GRP3_CD,String)
            End If
            If (DISEASE_MNG_DIV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(DISEASE_MNG_DIV,String)
            End If
            If (DISEASE_MNG_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(DISEASE_MNG_NO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (HSP_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(HSP_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (AFTER_HSP_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(AFTER_HSP_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (CNR_REG_STATUS_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(CNR_REG_STATUS_CD,String)
            End If
            If (CNR_REG_EXTRACT_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(CNR_REG_EXTRACT_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ICDO_MNG_DIV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(ICDO_MNG_DIV,String)
            End If
            If (ICDO_MNG_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(ICDO_MNG_NO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ICDO_FORM_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(ICDO_FORM_NM,String)
            End If
            If (DIRECT_DEATH_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(DIRECT_DEATH_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (DIRECT_DEATH_CAUSE_FLG_V3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(DIRECT_DEATH_CAUSE_FLG_V3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (CAUSE_GRP_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CAUSE_GRP_NM,String)
            End If
            If (CAUSE_4GRP_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(CAUSE_4GRP_NM,String)
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(LASTUPDUSER_CD,String)
            End If
            Me.Adapter.InsertCommand.Parameters(58).Value = CType(LASTUPD_DT,Date)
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
