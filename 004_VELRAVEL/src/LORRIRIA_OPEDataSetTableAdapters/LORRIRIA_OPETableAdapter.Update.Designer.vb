Option Strict Off
Option Explicit On

Namespace LORRIRIA_OPEDataSetTableAdapters
    
    Partial Public Class LORRIRIA_OPETableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_OPEDataSet.LORRIRIA_OPEDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal OPE_SERIAL_NO As Integer,  _
                    ByVal OPE_DIV As String,  _
                    ByVal OPE_NM As String,  _
                    ByVal OPE_DT As Global.System.Nullable(Of Date),  _
                    ByVal OPE_TIME As String,  _
                    ByVal OPE_REQUIRED_TIME As String,  _
                    ByVal OPE_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OPE_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OPE_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal ANESTHESIA_DIV1 As String,  _
                    ByVal ANESTHESIA_TIME As String,  _
                    ByVal ANESTHESIA_DIV2 As String,  _
                    ByVal ASST_DIV1 As String,  _
                    ByVal ASST_DIV2 As String,  _
                    ByVal REMARKS1 As String,  _
                    ByVal REMARKS2 As Global.System.Nullable(Of Double),  _
                    ByVal SPT_DISEASE_SERIAL_NO As Global.System.Nullable(Of Integer),  _
                    ByVal ICD9CM_CD As String,  _
                    ByVal L_GRP_CD As String,  _
                    ByVal M_GRP_CD As String,  _
                    ByVal DIGS3_GRP_CD As String,  _
                    ByVal MNG_DIV As String,  _
                    ByVal MNG_NO As Global.System.Nullable(Of Integer),  _
                    ByVal OPE_COUNT_CD As String,  _
                    ByVal OPE_PART_CD As String,  _
                    ByVal END_DT As Global.System.Nullable(Of Date),  _
                    ByVal END_TIME As String,  _
                    ByVal SPT_DISEASE_NM As String,  _
                    ByVal SPT_DISEASE_ICD10_CD As String,  _
                    ByVal SPT_DISEASE_OUTCOME_CD As String,  _
                    ByVal SPT_DISEASE_MNG_DIV1 As String,  _
                    ByVal SPT_DISEASE_MNG_NO As Global.System.Nullable(Of Integer),  _
                    ByVal SCORE_CD As String,  _
                    ByVal AFTER_OPE_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal AFTER_OPE_CMPC_CHK As String,  _
                    ByVal HSP_OPE_CD As String,  _
                    ByVal PRE_OPE_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal PLAN_EMERGENCY_CD As String,  _
                    ByVal ASA_PS_GRP_CD As String,  _
                    ByVal TIME_OUT_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal BLEEDING_VOLUME As Global.System.Nullable(Of Integer),  _
                    ByVal BLOOD_TRAN_VOLUME As Global.System.Nullable(Of Integer),  _
                    ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal NEW_REG_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date,  _
                    ByVal Original_PATIENT_NO As String,  _
                    ByVal Original_HSP_HISTORY_NO As Integer,  _
                    ByVal Original_CH_NO As Integer,  _
                    ByVal Original_OPE_SERIAL_NO As Integer,  _
                    ByVal Original_OPE_DIV As String,  _
                    ByVal Original_OPE_NM As String,  _
                    ByVal Original_OPE_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_OPE_TIME As String,  _
                    ByVal Original_OPE_REQUIRED_TIME As String,  _
                    ByVal Original_OPE_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OPE_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OPE_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ANESTHESIA_DIV1 As String,  _
                    ByVal Original_ANESTHESIA_TIME As String,  _
                    ByVal Original_ANESTHESIA_DIV2 As String,  _
                    ByVal Original_ASST_DIV1 As String,  _
                    ByVal Original_ASST_DIV2 As String,  _
                    ByVal Original_REMARKS1 As String,  _
                    ByVal Original_REMARKS2 As Global.System.Nullable(Of Double),  _
                    ByVal Original_SPT_DISEASE_SERIAL_NO As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ICD9CM_CD As String,  _
                    ByVal Original_L_GRP_CD As String,  _
                    ByVal Original_M_GRP_CD As String,  _
                    ByVal Original_DIGS3_GRP_CD As String,  _
                    ByVal Original_MNG_DIV As String,  _
                    ByVal Original_MNG_NO As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OPE_COUNT_CD As String,  _
                    ByVal Original_OPE_PART_CD As String,  _
                    ByVal Original_END_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_END_TIME As String,  _
                    ByVal Original_SPT_DISEASE_NM As String,  _
                    ByVal Original_SPT_DISEASE_ICD10_CD As String,  _
                    ByVal Original_SPT_DISEASE_OUTCOME_CD As String,  _
                    ByVal Original_SPT_DISEASE_MNG_DIV1 As String,  _
                    ByVal Original_SPT_DISEASE_MNG_NO As Global.System.Nullable(Of Integer),  _
                    ByVal Original_SCORE_CD As String,  _
                    ByVal Original_AFTER_OPE_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal Original_AFTER_OPE_CMPC_CHK As String,  _
                    ByVal Original_HSP_OPE_CD As String,  _
                    ByVal Original_PRE_OPE_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal Original_PLAN_EMERGENCY_CD As String,  _
                    ByVal Original_ASA_PS_GRP_CD As String,  _
                    ByVal Original_TIME_OUT_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_BLEEDING_VOLUME As Global.System.Nullable(Of Integer),  _
                    ByVal Original_BLOOD_TRAN_VOLUME As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_NEW_REG_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_LASTUPDUSER_CD As String,  _
                    ByVal Original_LASTUPD_DT As Date) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO, String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO, Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CH_NO, Integer)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(OPE_SERIAL_NO, Integer)
            If (OPE_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(OPE_DIV, String)
            End If
            If (OPE_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(OPE_NM, String)
            End If
            If (OPE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(OPE_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (OPE_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(OPE_TIME, String)
            End If
            If (OPE_REQUIRED_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(OPE_REQUIRED_TIME, String)
            End If
            If (OPE_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(OPE_AGE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (OPE_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(OPE_MONTH_AGE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (OPE_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(OPE_DAY_AGE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ANESTHESIA_DIV1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ANESTHESIA_DIV1, String)
            End If
            If (ANESTHESIA_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ANESTHESIA_TIME, String)
            End If
            If (ANESTHESIA_DIV2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ANESTHESIA_DIV2, String)
            End If
            If (ASST_DIV1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(ASST_DIV1, String)
            End If
            If (ASST_DIV2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(ASST_DIV2, String)
            End If
            If (REMARKS1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(REMARKS1, String)
            End If
            If (REMARKS2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(REMARKS2.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (SPT_DISEASE_SERIAL_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(SPT_DISEASE_SERIAL_NO.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ICD9CM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ICD9CM_CD, String)
            End If
            If (L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(L_GRP_CD, String)
            End If
            If (M_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(M_GRP_CD, String)
            End If
            If (DIGS3_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(DIGS3_GRP_CD, String)
            End If
            If (MNG_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(MNG_DIV, String)
            End If
            If (MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(MNG_NO.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (OPE_COUNT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(OPE_COUNT_CD, String)
            End If
            If (OPE_PART_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(OPE_PART_CD, String)
            End If
            If (END_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(END_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (END_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(END_TIME, String)
            End If
            If (SPT_DISEASE_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(SPT_DISEASE_NM, String)
            End If
            If (SPT_DISEASE_ICD10_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(SPT_DISEASE_ICD10_CD, String)
            End If
            If (SPT_DISEASE_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(SPT_DISEASE_OUTCOME_CD, String)
            End If
            If (SPT_DISEASE_MNG_DIV1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(SPT_DISEASE_MNG_DIV1, String)
            End If
            If (SPT_DISEASE_MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(SPT_DISEASE_MNG_NO.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (SCORE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(SCORE_CD, String)
            End If
            If (AFTER_OPE_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(AFTER_OPE_DAYS.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (AFTER_OPE_CMPC_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(AFTER_OPE_CMPC_CHK, String)
            End If
            If (HSP_OPE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(HSP_OPE_CD, String)
            End If
            If (PRE_OPE_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(PRE_OPE_DAYS.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(PLAN_EMERGENCY_CD, String)
            End If
            If (ASA_PS_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(ASA_PS_GRP_CD, String)
            End If
            If (TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(TIME_OUT_FLG.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (BLEEDING_VOLUME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(BLEEDING_VOLUME.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (BLOOD_TRAN_VOLUME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(BLOOD_TRAN_VOLUME.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(DATA_CAPTURE_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(NEW_REG_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(LASTUPDUSER_CD, String)
            End If
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(LASTUPD_DT, Date)
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Original_PATIENT_NO, String)
            End If
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_HSP_HISTORY_NO, Integer)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_CH_NO, Integer)
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_OPE_SERIAL_NO, Integer)
            If (Original_OPE_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_OPE_DIV, String)
            End If
            If (Original_OPE_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_OPE_NM, String)
            End If
            If (Original_OPE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_OPE_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_OPE_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_OPE_TIME, String)
            End If
            If (Original_OPE_REQUIRED_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_OPE_REQUIRED_TIME, String)
            End If
            If (Original_OPE_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_OPE_AGE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_OPE_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_OPE_MONTH_AGE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_OPE_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_OPE_DAY_AGE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_ANESTHESIA_DIV1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_ANESTHESIA_DIV1, String)
            End If
            If (Original_ANESTHESIA_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_ANESTHESIA_TIME, String)
            End If
            If (Original_ANESTHESIA_DIV2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_ANESTHESIA_DIV2, String)
            End If
            If (Original_ASST_DIV1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_ASST_DIV1, String)
            End If
            If (Original_ASST_DIV2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_ASST_DIV2, String)
            End If
            If (Original_REMARKS1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_REMARKS1, String)
            End If
            If (Original_REMARKS2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_REMARKS2.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_SPT_DISEASE_SERIAL_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_SPT_DISEASE_SERIAL_NO.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_ICD9CM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_ICD9CM_CD, String)
            End If
            If (Original_L_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_L_GRP_CD, String)
            End If
            If (Original_M_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_M_GRP_CD, String)
            End If
            If (Original_DIGS3_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_DIGS3_GRP_CD, String)
            End If
            If (Original_MNG_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_MNG_DIV, String)
            End If
            If (Original_MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_MNG_NO.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_OPE_COUNT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_OPE_COUNT_CD, String)
            End If
            If (Original_OPE_PART_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_OPE_PART_CD, String)
            End If
            If (Original_END_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_END_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_END_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_END_TIME, String)
            End If
            If (Original_SPT_DISEASE_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_SPT_DISEASE_NM, String)
            End If
            If (Original_SPT_DISEASE_ICD10_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_SPT_DISEASE_ICD10_CD, String)
            End If
            If (Original_SPT_DISEASE_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_SPT_DISEASE_OUTCOME_CD, String)
            End If
            If (Original_SPT_DISEASE_MNG_DIV1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_SPT_DISEASE_MNG_DIV1, String)
            End If
            If (Original_SPT_DISEASE_MNG_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_SPT_DISEASE_MNG_NO.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_SCORE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_SCORE_CD, String)
            End If
            If (Original_AFTER_OPE_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_AFTER_OPE_DAYS.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_AFTER_OPE_CMPC_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_AFTER_OPE_CMPC_CHK, String)
            End If
            If (Original_HSP_OPE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_HSP_OPE_CD, String)
            End If
            If (Original_PRE_OPE_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_PRE_OPE_DAYS.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_PLAN_EMERGENCY_CD, String)
            End If
            If (Original_ASA_PS_GRP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_ASA_PS_GRP_CD, String)
            End If
            If (Original_TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_TIME_OUT_FLG.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_BLEEDING_VOLUME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_BLEEDING_VOLUME.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_BLOOD_TRAN_VOLUME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_BLOOD_TRAN_VOLUME.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_DATA_CAPTURE_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_NEW_REG_DT.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_LASTUPDUSER_CD, String)
            End If
            Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_LASTUPD_DT, Date)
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
