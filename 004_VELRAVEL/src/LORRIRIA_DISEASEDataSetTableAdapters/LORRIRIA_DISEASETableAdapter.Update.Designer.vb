Option Strict Off
Option Explicit On

Namespace LORRIRIA_DISEASEDataSetTableAdapters
    
    Partial Public Class LORRIRIA_DISEASETableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_DISEASEDataSet.LORRIRIA_DISEASEDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal DISEASE_SERIAL_NO As Integer, ByVal HSP_CHANCE_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal DISEASE_MED_RES_FLG1 As Global.System.Nullable(Of Integer), ByVal DISEASE_MED_RES_FLG2 As Global.System.Nullable(Of Integer), ByVal DEATH_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal DISEASE_DIV As String, ByVal DISEASE As String, ByVal DIAGNOSIS_DT As Global.System.Nullable(Of Date), ByVal ONSET_DT As Global.System.Nullable(Of Date), ByVal END_DT As Global.System.Nullable(Of Date), ByVal ICD10_CD As String, ByVal DISEASE_OUTCOME_CD As String, ByVal PLURAL_GRP_CD As String, ByVal REMARKS1 As String, ByVal REMARKS2 As String, ByVal HSP_DISEASE_CD As String, ByVal ICD9_CD As String, ByVal CAUSE_GRP_CD As String, ByVal DEATH_CAUSE_FLG As Global.System.Nullable(Of Integer), ByVal SPECIMEN_NO As String, ByVal ICDO_FORM_CD As String, ByVal ICDO_FORM_6DIGS_CD As String, ByVal L_GRP_CD As String, ByVal M_GRP_CD As String, ByVal S_GRP_CD As String, ByVal GRP300_CD As String, ByVal A_GRP_CD As String, ByVal B_GRP_CD As String, ByVal C_GRP_CD As String, ByVal DEATH_GRP_CD As String, ByVal CAUSE_L_GRP_CD As String, ByVal CAUSE_DEATH_GRP_CD As String, ByVal CAUSE_4GRP_PTN As String, ByVal CAUSE_4DIGS_CD As String, ByVal ICD9_L_GRP_CD As String, ByVal ICD9_M_GRP_CD As String, ByVal ICD9_ASST_GRP1_CD As String, ByVal ICD9_ASST_GRP2_CD As String, ByVal ICD9_ASST_GRP3_CD As String, ByVal DISEASE_MNG_DIV As String, ByVal DISEASE_MNG_NO As Global.System.Nullable(Of Integer), ByVal HSP_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal AFTER_HSP_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal CNR_REG_STATUS_CD As String, ByVal CNR_REG_EXTRACT_DT As Global.System.Nullable(Of Date), ByVal ICDO_MNG_DIV As String, ByVal ICDO_MNG_NO As Global.System.Nullable(Of Integer), ByVal ICDO_FORM_NM As String, ByVal DIRECT_DEATH_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal DIRECT_DEATH_CAUSE_FLG_V3 As Global.System.Nullable(Of Integer), ByVal CAUSE_GRP_NM As String, ByVal CAUSE_4GRP_NM As String, ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal NEW_REG_DT As Global.System.Nullable(Of Date), ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Date, ByVal Original_PATIENT_NO As String, ByVal Original_HSP_HISTORY_NO As Integer, ByVal Original_CH_NO As Integer, ByVal Original_DISEASE_SERIAL_NO As Integer, ByVal Original_HSP_CHANCE_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal Original_DISEASE_MED_RES_FLG1 As Global.System.Nullable(Of Integer), ByVal Original_DISEASE_MED_RES_FLG2 As Global.System.Nullable(Of Integer), ByVal Original_DEATH_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal Original_DISEASE_DIV As String, ByVal Original_DISEASE As String, ByVal Original_DIAGNOSIS_DT As Global.System.Nullable(Of Date), ByVal Original_ONSET_DT As Global.System.Nullable(Of Date), ByVal Original_END_DT As Global.System.Nullable(Of Date), ByVal Original_ICD10_CD As String, ByVal Original_DISEASE_OUTCOME_CD As String, ByVal Original_PLURAL_GRP_CD As String, ByVal Original_REMARKS1 As String, ByVal Original_REMARKS2 As String, ByVal Original_HSP_DISEASE_CD As String, ByVal Original_ICD9_CD As String, ByVal Original_CAUSE_GRP_CD As String, ByVal Original_DEATH_CAUSE_FLG As Global.System.Nullable(Of Integer), ByVal Original_SPECIMEN_NO As String, ByVal Original_ICDO_FORM_CD As String, ByVal Original_ICDO_FORM_6DIGS_CD As String, ByVal Original_L_GRP_CD As String, ByVal Original_M_GRP_CD As String, ByVal Original_S_GRP_CD As String, ByVal Original_GRP300_CD As String, ByVal Original_A_GRP_CD As String, ByVal Original_B_GRP_CD As String, ByVal Original_C_GRP_CD As String, ByVal Original_DEATH_GRP_CD As String, ByVal Original_CAUSE_L_GRP_CD As String, ByVal Original_CAUSE_DEATH_GRP_CD As String, ByVal Original_CAUSE_4GRP_PTN As String, ByVal Original_CAUSE_4DIGS_CD As String, ByVal Original_ICD9_L_GRP_CD As String, ByVal Original_ICD9_M_GRP_CD As String, ByVal Original_ICD9_ASST_GRP1_CD As String, ByVal Original_ICD9_ASST_GRP2_CD As String, ByVal Original_ICD9_ASST_GRP3_CD As String, ByVal Original_DISEASE_MNG_DIV As String, ByVal Original_DISEASE_MNG_NO As Global.System.Nullable(Of Integer), ByVal Original_HSP_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal Original_AFTER_HSP_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal Original_CNR_REG_STATUS_CD As String, ByVal Original_CNR_REG_EXTRACT_DT As Global.System.Nullable(Of Date), ByVal Original_ICDO_MNG_DIV As String, ByVal Original_ICDO_MNG_NO As Global.System.Nullable(Of Integer), ByVal Original_ICDO_FORM_NM As String, ByVal Original_DIRECT_DEATH_DISEASE_FLG As Global.System.Nullable(Of Integer), ByVal Original_DIRECT_DEATH_CAUSE_FLG_V3 As Global.System.Nullable(Of Integer), ByVal Original_CAUSE_GRP_NM As String, ByVal Original_CAUSE_4GRP_NM As String, ByVal Original_DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal Original_NEW_REG_DT As Global.System.Nullable(Of Date), ByVal Original_LASTUPDUSER_CD As String, ByVal Original_LASTUPD_DT As Date) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CH_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(DISEASE_SERIAL_NO,Integer)
            If (HSP_CHANCE_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(HSP_CHANCE_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (DISEASE_MED_RES_FLG1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(DISEASE_MED_RES_FLG1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (DISEASE_MED_RES_FLG2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(DISEASE_MED_RES_FLG2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (DEATH_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(DEATH_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (DISEASE_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(DISEASE_DIV,String)
            End If
            If (DISEASE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(DISEASE,String)
            End If
            If (DIAGNOSIS_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(DIAGNOSIS_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ONSET_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ONSET_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (END_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(END_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ICD10_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ICD10_CD,String)
            End If
            If (DISEASE_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(DISEASE_OUTCOME_CD,String)
            End If
            If (PLURAL_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(PLURAL_GRP_CD,String)
            End If
            If (REMARKS1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(REMARKS1,String)
            End If
            If (REMARKS2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(REMARKS2,String)
            End If
            If (HSP_DISEASE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(HSP_DISEASE_CD,String)
            End If
            If (ICD9_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(ICD9_CD,String)
            End If
            If (CAUSE_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(CAUSE_GRP_CD,String)
            End If
            If (DEATH_CAUSE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(DEATH_CAUSE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (SPECIMEN_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(SPECIMEN_NO,String)
            End If
            If (ICDO_FORM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(ICDO_FORM_CD,String)
            End If
            If (ICDO_FORM_6DIGS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(ICDO_FORM_6DIGS_CD,String)
            End If
            If (L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(L_GRP_CD,String)
            End If
            If (M_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(M_GRP_CD,String)
            End If
            If (S_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(S_GRP_CD,String)
            End If
            If (GRP300_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(GRP300_CD,String)
            End If
            If (A_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(A_GRP_CD,String)
            End If
            If (B_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(B_GRP_CD,String)
            End If
            If (C_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(C_GRP_CD,String)
            End If
            If (DEATH_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(DEATH_GRP_CD,String)
            End If
            If (CAUSE_L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(CAUSE_L_GRP_CD,String)
            End If
            If (CAUSE_DEATH_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(CAUSE_DEATH_GRP_CD,String)
            End If
            If (CAUSE_4GRP_PTN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(CAUSE_4GRP_PTN,String)
            End If
            If (CAUSE_4DIGS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(CAUSE_4DIGS_CD,String)
            End If
            If (ICD9_L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(ICD9_L_GRP_CD,String)
            End If
            If (ICD9_M_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(ICD9_M_GRP_CD,String)
            End If
            If (ICD9_ASST_GRP1_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(ICD9_ASST_GRP1_CD,String)
            End If
            If (ICD9_ASST_GRP2_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(ICD9_ASST_GRP2_CD,String)
            End If
            If (ICD9_ASST_GRP3_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(ICD9_ASST_GRP3_CD,String)
            End If
            If (DISEASE_MNG_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(DISEASE_MNG_DIV,String)
            End If
            If (DISEASE_MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(DISEASE_MNG_NO.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (HSP_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(HSP_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (AFTER_HSP_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(AFTER_HSP_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (CNR_REG_STATUS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(CNR_REG_STATUS_CD,String)
            End If
            If (CNR_REG_EXTRACT_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(CNR_REG_EXTRACT_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ICDO_MNG_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(ICDO_MNG_DIV,String)
            End If
            If (ICDO_MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(ICDO_MNG_NO.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ICDO_FORM_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(ICDO_FORM_NM,String)
            End If
            If (DIRECT_DEATH_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(DIRECT_DEATH_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (DIRECT_DEATH_CAUSE_FLG_V3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(DIRECT_DEATH_CAUSE_FLG_V3.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (CAUSE_GRP_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(CAUSE_GRP_NM,String)
            End If
            If (CAUSE_4GRP_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(CAUSE_4GRP_NM,String)
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(LASTUPD_DT,Date)
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Original_CH_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_DISEASE_SERIAL_NO,Integer)
            If (Original_HSP_CHANCE_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_HSP_CHANCE_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_DISEASE_MED_RES_FLG1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_DISEASE_MED_RES_FLG1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_DISEASE_MED_RES_FLG2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_DISEASE_MED_RES_FLG2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_DEATH_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_DEATH_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_DISEASE_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_DISEASE_DIV,String)
            End If
            If (Original_DISEASE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_DISEASE,String)
            End If
            If (Original_DIAGNOSIS_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_DIAGNOSIS_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_ONSET_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_ONSET_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_END_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_END_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_ICD10_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_ICD10_CD,String)
            End If
            If (Original_DISEASE_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_DISEASE_OUTCOME_CD,String)
            End If
            If (Original_PLURAL_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_PLURAL_GRP_CD,String)
            End If
            If (Original_REMARKS1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_REMARKS1,String)
            End If
            If (Original_REMARKS2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_REMARKS2,String)
            End If
            If (Original_HSP_DISEASE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_HSP_DISEASE_CD,String)
            End If
            If (Original_ICD9_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_ICD9_CD,String)
            End If
            If (Original_CAUSE_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_CAUSE_GRP_CD,String)
            End If
            If (Original_DEATH_CAUSE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_DEATH_CAUSE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_SPECIMEN_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_SPECIMEN_NO,String)
            End If
            If (Original_ICDO_FORM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_ICDO_FORM_CD,String)
            End If
            If (Original_ICDO_FORM_6DIGS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_ICDO_FORM_6DIGS_CD,String)
            End If
            If (Original_L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_L_GRP_CD,String)
            End If
            If (Original_M_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_M_GRP_CD,String)
            End If
            If (Original_S_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_S_GRP_CD,String)
            End If
            If (Original_GRP300_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_GRP300_CD,String)
            End If
            If (Original_A_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_A_GRP_CD,String)
            End If
            If (Original_B_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_B_GRP_CD,String)
            End If
            If (Original_C_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_C_GRP_CD,String)
            End If
            If (Original_DEATH_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_DEATH_GRP_CD,String)
            End If
            If (Original_CAUSE_L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_CAUSE_L_GRP_CD,String)
            End If
            If (Original_CAUSE_DEATH_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_CAUSE_DEATH_GRP_CD,String)
            End If
            If (Original_CAUSE_4GRP_PTN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_CAUSE_4GRP_PTN,String)
            End If
            If (Original_CAUSE_4DIGS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_CAUSE_4DIGS_CD,String)
            End If
            If (Original_ICD9_L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_ICD9_L_GRP_CD,String)
            End If
            If (Original_ICD9_M_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_ICD9_M_GRP_CD,String)
            End If
            If (Original_ICD9_ASST_GRP1_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_ICD9_ASST_GRP1_CD,String)
            End If
            If (Original_ICD9_ASST_GRP2_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_ICD9_ASST_GRP2_CD,String)
            End If
            If (Original_ICD9_ASST_GRP3_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_ICD9_ASST_GRP3_CD,String)
            End If
            If (Original_DISEASE_MNG_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_DISEASE_MNG_DIV,String)
            End If
            If (Original_DISEASE_MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_DISEASE_MNG_NO.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_HSP_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_HSP_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_AFTER_HSP_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_AFTER_HSP_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_CNR_REG_STATUS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_CNR_REG_STATUS_CD,String)
            End If
            If (Original_CNR_REG_EXTRACT_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_CNR_REG_EXTRACT_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_ICDO_MNG_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_ICDO_MNG_DIV,String)
            End If
            If (Original_ICDO_MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_ICDO_MNG_NO.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_ICDO_FORM_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_ICDO_FORM_NM,String)
            End If
            If (Original_DIRECT_DEATH_DISEASE_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_DIRECT_DEATH_DISEASE_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_DIRECT_DEATH_CAUSE_FLG_V3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_DIRECT_DEATH_CAUSE_FLG_V3.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_CAUSE_GRP_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_CAUSE_GRP_NM,String)
            End If
            If (Original_CAUSE_4GRP_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_CAUSE_4GRP_NM,String)
            End If
            If (Original_DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_LASTUPD_DT,Date)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            if ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) then
                Me.Adapter.UpdateCommand.Connection.Open
            end if
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                if (previousConnectionState = Global.System.Data.ConnectionState.Closed) then
                    Me.Adapter.UpdateCommand.Connection.Close
                end if
            End Try
        End Function
    End Class
    
End Namespace
