Option Strict Off
Option Explicit On

Namespace LORRIRIA_CHDataSetTableAdapters
    
    Partial Public Class LORRIRIA_CHTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_CHDataSet.LORRIRIA_CHDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal BYOREKI_NO As String,  _
                    ByVal DEPT_CD As String,  _
                    ByVal WARD_CD As String,  _
                    ByVal DOCTOR_CD As String,  _
                    ByVal HSP_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal OUT_HSP_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal MAIN_DPM_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal ZIP_CD As String,  _
                    ByVal AREA_CD As String,  _
                    ByVal ADDRESS_NM As String,  _
                    ByVal TELNUMBER As String,  _
                    ByVal READMISSION_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal HSP_AIM_CD As String,  _
                    ByVal HSP_FORM_CD As String,  _
                    ByVal INTRODUCED_CD As String,  _
                    ByVal INTRODUCED_NM As String,  _
                    ByVal INTRODUCED_DOCTOR_NM As String,  _
                    ByVal INTRODUCED_REMARKS As String,  _
                    ByVal REFERENCE_CD As String,  _
                    ByVal REFERENCE_NM As String,  _
                    ByVal REFERENCE_DOCTOR_NM As String,  _
                    ByVal REFERENCE_REMARKS As String,  _
                    ByVal START_CNL_CD As String,  _
                    ByVal START_DT As Global.System.Nullable(Of Date),  _
                    ByVal START_TIME As String,  _
                    ByVal START_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal START_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal START_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal END_DT As Global.System.Nullable(Of Date),  _
                    ByVal END_TIME As String,  _
                    ByVal END_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal END_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal END_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal HSP_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal END_CNL_CD As String,  _
                    ByVal END_OUTCOME_CD As String,  _
                    ByVal STATURE As Global.System.Nullable(Of Double),  _
                    ByVal WEIGHT As Global.System.Nullable(Of Double),  _
                    ByVal INSURANCE_CD1 As String,  _
                    ByVal INSURANCE_CD2 As String,  _
                    ByVal INSURANCE_CD3 As String,  _
                    ByVal CURRENT_JOB_CD As String,  _
                    ByVal FIRST_DIAGNOSIS_DT As Global.System.Nullable(Of Date),  _
                    ByVal OTHER_DEPT_CHK As String,  _
                    ByVal BLOOD_TRAN_CHK As String,  _
                    ByVal OPE_CHK As String,  _
                    ByVal DPC_CD As String,  _
                    ByVal TOTAL_MED_COST As Global.System.Nullable(Of Integer),  _
                    ByVal INFECTION1 As String,  _
                    ByVal INFECTION2 As String,  _
                    ByVal INFECTION3 As String,  _
                    ByVal INFECTION4 As String,  _
                    ByVal INFECTION5 As String,  _
                    ByVal INFECTION6 As String,  _
                    ByVal OTHER_INFECTION As String,  _
                    ByVal ALLERGY1 As String,  _
                    ByVal ALLERGY2 As String,  _
                    ByVal ALLERGY3 As String,  _
                    ByVal ALLERGY4 As String,  _
                    ByVal ALLERGY5 As String,  _
                    ByVal ALLERGY6 As String,  _
                    ByVal OTHER_ALLERGY As String,  _
                    ByVal LAST_OUT_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal LAST_SELF_OTHER_HSP_DIV As String,  _
                    ByVal COMMENT As String,  _
                    ByVal EXCLUDE_STATISTICS_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal REG_STATUS_CD As String,  _
                    ByVal REG_FINISHED_DT As Global.System.Nullable(Of Date),  _
                    ByVal REG_PERSON_CD As String,  _
                    ByVal DISEASE_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal OPE_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal CARE_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal TEST_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM1_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM2_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal CB_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal EMERGENCY_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal HOUSEHOLDER_NM As String,  _
                    ByVal RELATION_CD As String,  _
                    ByVal TAKE_AMBULANCE_CHK As String,  _
                    ByVal PLAN_EMERGENCY_CD As String,  _
                    ByVal CLINICAL_TRIAL_CHK As String,  _
                    ByVal CNR_REG_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal CNR_REG_EXPECTED_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal SAME_DISEASE_LAST_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal REMARKS As String,  _
                    ByVal HSP_INFECTION_CHK As String,  _
                    ByVal DISEASE_READMISSION_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal PATH_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal PAST_JOB_CD As String,  _
                    ByVal LIVE_TOGETHER_STATE_CD As String,  _
                    ByVal INTRODUCTION_CHK As String,  _
                    ByVal TIME_OUT_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal NEW_REG_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date,  _
                    ByVal Original_PATIENT_NO As String,  _
                    ByVal Original_HSP_HISTORY_NO As Integer,  _
                    ByVal Original_CH_NO As Integer,  _
                    ByVal Original_BYOREKI_NO As String,  _
                    ByVal Original_DEPT_CD As String,  _
                    ByVal Original_WARD_CD As String,  _
                    ByVal Original_DOCTOR_CD As String,  _
                    ByVal Original_HSP_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OUT_HSP_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_MAIN_DPM_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ZIP_CD As String,  _
                    ByVal Original_AREA_CD As String,  _
                    ByVal Original_ADDRESS_NM As String,  _
                    ByVal Original_TELNUMBER As String,  _
                    ByVal Original_READMISSION_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_HSP_AIM_CD As String,  _
                    ByVal Original_HSP_FORM_CD As String,  _
                    ByVal Original_INTRODUCED_CD As String,  _
                    ByVal Original_INTRODUCED_NM As String,  _
                    ByVal Original_INTRODUCED_DOCTOR_NM As String,  _
                    ByVal Original_INTRODUCED_REMARKS As String,  _
                    ByVal Original_REFERENCE_CD As String,  _
                    ByVal Original_REFERENCE_NM As String,  _
                    ByVal Original_REFERENCE_DOCTOR_NM As String,  _
                    ByVal Original_REFERENCE_REMARKS As String,  _
                    ByVal Original_START_CNL_CD As String,  _
                    ByVal Original_START_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_START_TIME As String,  _
                    ByVal Original_START_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_START_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_START_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_END_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_END_TIME As String,  _
                    ByVal Original_END_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_END_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_END_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_HSP_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal Original_END_CNL_CD As String,  _
                    ByVal Original_END_OUTCOME_CD As String,  _
                    ByVal Original_STATURE As Global.System.Nullable(Of Double),  _
                    ByVal Original_WEIGHT As Global.System.Nullable(Of Double),  _
                    ByVal Original_INSURANCE_CD1 As String,  _
                    ByVal Original_INSURANCE_CD2 As String,  _
                    ByVal Original_INSURANCE_CD3 As String,  _
                    ByVal Original_CURRENT_JOB_CD As String,  _
                    ByVal Original_FIRST_DIAGNOSIS_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_OTHER_DEPT_CHK As String,  _
                    ByVal Original_BLOOD_TRAN_CHK As String,  _
                    ByVal Original_OPE_CHK As String,  _
                    ByVal Original_DPC_CD As String,  _
                    ByVal Original_TOTAL_MED_COST As Global.System.Nullable(Of Integer),  _
                    ByVal Original_INFECTION1 As String,  _
                    ByVal Original_INFECTION2 As String,  _
                    ByVal Original_INFECTION3 As String,  _
                    ByVal Original_INFECTION4 As String,  _
                    ByVal Original_INFECTION5 As String,  _
                    ByVal Original_INFECTION6 As String,  _
                    ByVal Original_OTHER_INFECTION As String,  _
                    ByVal Original_ALLERGY1 As String,  _
                    ByVal Original_ALLERGY2 As String,  _
                    ByVal Original_ALLERGY3 As String,  _
                    ByVal Original_ALLERGY4 As String,  _
                    ByVal Original_ALLERGY5 As String,  _
                    ByVal Original_ALLERGY6 As String,  _
                    ByVal Original_OTHER_ALLERGY As String,  _
                    ByVal Original_LAST_OUT_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_LAST_SELF_OTHER_HSP_DIV As String,  _
                    ByVal Original_COMMENT As String,  _
                    ByVal Original_EXCLUDE_STATISTICS_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_REG_STATUS_CD As String,  _
                    ByVal Original_REG_FINISHED_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_REG_PERSON_CD As String,  _
                    ByVal Original_DISEASE_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OPE_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_CARE_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_TEST_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM1_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM2_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_CB_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_EMERGENCY_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OTHER_DEPT_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_MED_COST_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_HOUSEHOLDER_NM As String,  _
                    ByVal Original_RELATION_CD As String,  _
                    ByVal Original_TAKE_AMBULANCE_CHK As String,  _
                    ByVal Original_PLAN_EMERGENCY_CD As String,  _
                    ByVal Original_CLINICAL_TRIAL_CHK As String,  _
                    ByVal Original_CNR_REG_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_CNR_REG_EXPECTED_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_SAME_DISEASE_LAST_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_REMARKS As String,  _
                    ByVal Original_HSP_INFECTION_CHK As String,  _
                    ByVal Original_DISEASE_READMISSION_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_PATH_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal Original_PAST_JOB_CD As String,  _
                    ByVal Original_LIVE_TOGETHER_STATE_CD As String,  _
                    ByVal Original_INTRODUCTION_CHK As String,  _
                    ByVal Original_TIME_OUT_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_NEW_REG_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_LASTUPDUSER_CD As String,  _
                    ByVal Original_LASTUPD_DT As Date) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (BYOREKI_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(BYOREKI_NO,String)
            End If
            If (DEPT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(DEPT_CD,String)
            End If
            If (WARD_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(WARD_CD,String)
            End If
            If (DOCTOR_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(DOCTOR_CD,String)
            End If
            If (HSP_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(HSP_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(OUT_HSP_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (MAIN_DPM_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(MAIN_DPM_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ZIP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ZIP_CD,String)
            End If
            If (AREA_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(AREA_CD,String)
            End If
            If (ADDRESS_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ADDRESS_NM,String)
            End If
            If (TELNUMBER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(TELNUMBER,String)
            End If
            If (READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (HSP_AIM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(HSP_AIM_CD,String)
            End If
            If (HSP_FORM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(HSP_FORM_CD,String)
            End If
            If (INTRODUCED_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(INTRODUCED_CD,String)
            End If
            If (INTRODUCED_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(INTRODUCED_NM,String)
            End If
            If (INTRODUCED_DOCTOR_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(INTRODUCED_DOCTOR_NM,String)
            End If
            If (INTRODUCED_REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(INTRODUCED_REMARKS,String)
            End If
            If (REFERENCE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(REFERENCE_CD,String)
            End If
            If (REFERENCE_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(REFERENCE_NM,String)
            End If
            If (REFERENCE_DOCTOR_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(REFERENCE_DOCTOR_NM,String)
            End If
            If (REFERENCE_REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(REFERENCE_REMARKS,String)
            End If
            If (START_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(START_CNL_CD,String)
            End If
            If (START_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(START_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (START_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(START_TIME,String)
            End If
            If (START_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(START_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (START_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(START_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (START_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(START_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (END_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(END_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (END_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(END_TIME,String)
            End If
            If (END_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(END_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (END_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(END_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (END_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(END_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (HSP_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(HSP_DAYS.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (END_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(END_CNL_CD,String)
            End If
            If (END_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(END_OUTCOME_CD,String)
            End If
            If (STATURE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(STATURE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (WEIGHT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(WEIGHT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (INSURANCE_CD1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(INSURANCE_CD1,String)
            End If
            If (INSURANCE_CD2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(INSURANCE_CD2,String)
            End If
            If (INSURANCE_CD3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(INSURANCE_CD3,String)
            End If
            If (CURRENT_JOB_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(CURRENT_JOB_CD,String)
            End If
            If (FIRST_DIAGNOSIS_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(FIRST_DIAGNOSIS_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(OTHER_DEPT_CHK,String)
            End If
            If (BLOOD_TRAN_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(BLOOD_TRAN_CHK,String)
            End If
            If (OPE_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(OPE_CHK,String)
            End If
            If (DPC_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(DPC_CD,String)
            End If
            If (TOTAL_MED_COST.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(TOTAL_MED_COST.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (INFECTION1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(INFECTION1,String)
            End If
            If (INFECTION2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(INFECTION2,String)
            End If
            If (INFECTION3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(INFECTION3,String)
            End If
            If (INFECTION4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(INFECTION4,String)
            End If
            If (INFECTION5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(INFECTION5,String)
            End If
            If (INFECTION6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(INFECTION6,String)
            End If
            If (OTHER_INFECTION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(OTHER_INFECTION,String)
            End If
            If (ALLERGY1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(ALLERGY1,String)
            End If
            If (ALLERGY2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(ALLERGY2,String)
            End If
            If (ALLERGY3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(ALLERGY3,String)
            End If
            If (ALLERGY4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(ALLERGY4,String)
            End If
            If (ALLERGY5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(ALLERGY5,String)
            End If
            If (ALLERGY6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(ALLERGY6,String)
            End If
            If (OTHER_ALLERGY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(OTHER_ALLERGY,String)
            End If
            If (LAST_OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(LAST_OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (LAST_SELF_OTHER_HSP_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(LAST_SELF_OTHER_HSP_DIV,String)
            End If
            If (COMMENT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(COMMENT,String)
            End If
            If (EXCLUDE_STATISTICS_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(EXCLUDE_STATISTICS_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (REG_STATUS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(REG_STATUS_CD,String)
            End If
            If (REG_FINISHED_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(REG_FINISHED_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (REG_PERSON_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(REG_PERSON_CD,String)
            End If
            If (DISEASE_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(DISEASE_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (OPE_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(OPE_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (CARE_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(CARE_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (TEST_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(TEST_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM1_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(ASST_ITM1_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM2_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(ASST_ITM2_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (CB_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(CB_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (EMERGENCY_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(EMERGENCY_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(OTHER_DEPT_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (MED_COST_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(MED_COST_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (HOUSEHOLDER_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(HOUSEHOLDER_NM,String)
            End If
            If (RELATION_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(RELATION_CD,String)
            End If
            If (TAKE_AMBULANCE_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(TAKE_AMBULANCE_CHK,String)
            End If
            If (PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(PLAN_EMERGENCY_CD,String)
            End If
            If (CLINICAL_TRIAL_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(CLINICAL_TRIAL_CHK,String)
            End If
            If (CNR_REG_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(CNR_REG_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (CNR_REG_EXPECTED_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(CNR_REG_EXPECTED_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (SAME_DISEASE_LAST_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(SAME_DISEASE_LAST_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(REMARKS,String)
            End If
            If (HSP_INFECTION_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(HSP_INFECTION_CHK,String)
            End If
            If (DISEASE_READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(DISEASE_READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (PATH_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(PATH_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (PAST_JOB_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(PAST_JOB_CD,String)
            End If
            If (LIVE_TOGETHER_STATE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(LIVE_TOGETHER_STATE_CD,String)
            End If
            If (INTRODUCTION_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(INTRODUCTION_CHK,String)
            End If
            If (TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(TIME_OUT_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(101).Value = CType(LASTUPD_DT,Date)
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_CH_NO,Integer)
            If (Original_BYOREKI_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_BYOREKI_NO,String)
            End If
            If (Original_DEPT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_DEPT_CD,String)
            End If
            If (Original_WARD_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_WARD_CD,String)
            End If
            If (Original_DOCTOR_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_DOCTOR_CD,String)
            End If
            If (Original_HSP_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_HSP_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_OUT_HSP_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_OUT_HSP_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_MAIN_DPM_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_MAIN_DPM_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_ZIP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_ZIP_CD,String)
            End If
            If (Original_AREA_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_AREA_CD,String)
            End If
            If (Original_ADDRESS_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_ADDRESS_NM,String)
            End If
            If (Original_TELNUMBER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_TELNUMBER,String)
            End If
            If (Original_READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_HSP_AIM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_HSP_AIM_CD,String)
            End If
            If (Original_HSP_FORM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_HSP_FORM_CD,String)
            End If
            If (Original_INTRODUCED_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_INTRODUCED_CD,String)
            End If
            If (Original_INTRODUCED_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_INTRODUCED_NM,String)
            End If
            If (Original_INTRODUCED_DOCTOR_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_INTRODUCED_DOCTOR_NM,String)
            End If
            If (Original_INTRODUCED_REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_INTRODUCED_REMARKS,String)
            End If
            If (Original_REFERENCE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_REFERENCE_CD,String)
            End If
            If (Original_REFERENCE_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_REFERENCE_NM,String)
            End If
            If (Original_REFERENCE_DOCTOR_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_REFERENCE_DOCTOR_NM,String)
            End If
            If (Original_REFERENCE_REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_REFERENCE_REMARKS,String)
            End If
            If (Original_START_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_START_CNL_CD,String)
            End If
            If (Original_START_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_START_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_START_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_START_TIME,String)
            End If
            If (Original_START_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_START_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_START_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_START_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_START_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_START_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_END_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_END_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_END_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_END_TIME,String)
            End If
            If (Original_END_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_END_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_END_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_END_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_END_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_END_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_HSP_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_HSP_DAYS.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_END_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_END_CNL_CD,String)
            End If
            If (Original_END_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_END_OUTCOME_CD,String)
            End If
            If (Original_STATURE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_STATURE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_WEIGHT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_WEIGHT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_INSURANCE_CD1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_INSURANCE_CD1,String)
            End If
            If (Original_INSURANCE_CD2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_INSURANCE_CD2,String)
            End If
            If (Original_INSURANCE_CD3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_INSURANCE_CD3,String)
            End If
            If (Original_CURRENT_JOB_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_CURRENT_JOB_CD,String)
            End If
            If (Original_FIRST_DIAGNOSIS_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_FIRST_DIAGNOSIS_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_OTHER_DEPT_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_OTHER_DEPT_CHK,String)
            End If
            If (Original_BLOOD_TRAN_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_BLOOD_TRAN_CHK,String)
            End If
            If (Original_OPE_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_OPE_CHK,String)
            End If
            If (Original_DPC_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_DPC_CD,String)
            End If
            If (Original_TOTAL_MED_COST.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_TOTAL_MED_COST.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_INFECTION1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_INFECTION1,String)
            End If
            If (Original_INFECTION2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_INFECTION2,String)
            End If
            If (Original_INFECTION3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_INFECTION3,String)
            End If
            If (Original_INFECTION4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_INFECTION4,String)
            End If
            If (Original_INFECTION5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_INFECTION5,String)
            End If
            If (Original_INFECTION6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_INFECTION6,String)
            End If
            If (Original_OTHER_INFECTION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_OTHER_INFECTION,String)
            End If
            If (Original_ALLERGY1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_ALLERGY1,String)
            End If
            If (Original_ALLERGY2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_ALLERGY2,String)
            End If
            If (Original_ALLERGY3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_ALLERGY3,String)
            End If
            If (Original_ALLERGY4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_ALLERGY4,String)
            End If
            If (Original_ALLERGY5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_ALLERGY5,String)
            End If
            If (Original_ALLERGY6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_ALLERGY6,String)
            End If
            If (Original_OTHER_ALLERGY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_OTHER_ALLERGY,String)
            End If
            If (Original_LAST_OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_LAST_OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (Original_LAST_SELF_OTHER_HSP_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(Original_LAST_SELF_OTHER_HSP_DIV,String)
            End If
            If (Original_COMMENT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(Original_COMMENT,String)
            End If
            If (Original_EXCLUDE_STATISTICS_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(Original_EXCLUDE_STATISTICS_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = Global.System.DBNull.Value
            End If
            If (Original_REG_STATUS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(238).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(Original_REG_STATUS_CD,String)
            End If
            If (Original_REG_FINISHED_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(Original_REG_FINISHED_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(240).Value = Global.System.DBNull.Value
            End If
            If (Original_REG_PERSON_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(242).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(Original_REG_PERSON_CD,String)
            End If
            If (Original_DISEASE_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(Original_DISEASE_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(244).Value = Global.System.DBNull.Value
            End If
            If (Original_OPE_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(Original_OPE_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(246).Value = Global.System.DBNull.Value
            End If
            If (Original_CARE_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(Original_CARE_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(248).Value = Global.System.DBNull.Value
            End If
            If (Original_TEST_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(Original_TEST_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(250).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM1_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(Original_ASST_ITM1_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(252).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM2_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(Original_ASST_ITM2_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = Global.System.DBNull.Value
            End If
            If (Original_CB_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(Original_CB_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = Global.System.DBNull.Value
            End If
            If (Original_EMERGENCY_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(Original_EMERGENCY_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = Global.System.DBNull.Value
            End If
            If (Original_OTHER_DEPT_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(Original_OTHER_DEPT_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(260).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(Original_MED_COST_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(262).Value = Global.System.DBNull.Value
            End If
            If (Original_HOUSEHOLDER_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(264).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(Original_HOUSEHOLDER_NM,String)
            End If
            If (Original_RELATION_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(266).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(Original_RELATION_CD,String)
            End If
            If (Original_TAKE_AMBULANCE_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(268).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(Original_TAKE_AMBULANCE_CHK,String)
            End If
            If (Original_PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(270).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(Original_PLAN_EMERGENCY_CD,String)
            End If
            If (Original_CLINICAL_TRIAL_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(272).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(Original_CLINICAL_TRIAL_CHK,String)
            End If
            If (Original_CNR_REG_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(Original_CNR_REG_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(274).Value = Global.System.DBNull.Value
            End If
            If (Original_CNR_REG_EXPECTED_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(Original_CNR_REG_EXPECTED_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(276).Value = Global.System.DBNull.Value
            End If
            If (Original_SAME_DISEASE_LAST_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(Original_SAME_DISEASE_LAST_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(278).Value = Global.System.DBNull.Value
            End If
            If (Original_REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(280).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(Original_REMARKS,String)
            End If
            If (Original_HSP_INFECTION_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(282).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(Original_HSP_INFECTION_CHK,String)
            End If
            If (Original_DISEASE_READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(Original_DISEASE_READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(284).Value = Global.System.DBNull.Value
            End If
            If (Original_PATH_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(Original_PATH_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(286).Value = Global.System.DBNull.Value
            End If
            If (Original_PAST_JOB_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(288).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(Original_PAST_JOB_CD,String)
            End If
            If (Original_LIVE_TOGETHER_STATE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(290).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(Original_LIVE_TOGETHER_STATE_CD,String)
            End If
            If (Original_INTRODUCTION_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(292).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(Original_INTRODUCTION_CHK,String)
            End If
            If (Original_TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(Original_TIME_OUT_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(294).Value = Global.System.DBNull.Value
            End If
            If (Original_DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(Original_DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(296).Value = Global.System.DBNull.Value
            End If
            If (Original_NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(Original_NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(298).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(300).Value = CType(Original_LASTUPD_DT,Date)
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
