Namespace LORRIRIA_CHDataSetTableAdapters
    
    Partial Public Class LORRIRIA_CHTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_CHDataSet.LORRIRIA_CHDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)>  _
        Public Overloads Overridable Function Update( _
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
            Return Me.Update(Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_FLG, OUT_HSP_FLG, MAIN_DPM_FLG, ZIP_CD, AREA_CD, ADDRESS_NM, TELNUMBER, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, START_CNL_CD, START_DT, START_TIME, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_TIME, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, END_CNL_CD, END_OUTCOME_CD, STATURE, WEIGHT, INSURANCE_CD1, INSURANCE_CD2, INSURANCE_CD3, CURRENT_JOB_CD, FIRST_DIAGNOSIS_DT, OTHER_DEPT_CHK, BLOOD_TRAN_CHK, OPE_CHK, DPC_CD, TOTAL_MED_COST, INFECTION1, INFECTION2, INFECTION3, INFECTION4, INFECTION5, INFECTION6, OTHER_INFECTION, ALLERGY1, ALLERGY2, ALLERGY3, ALLERGY4, ALLERGY5, ALLERGY6, OTHER_ALLERGY, LAST_OUT_HSP_DT, LAST_SELF_OTHER_HSP_DIV, COMMENT, EXCLUDE_STATISTICS_FLG, REG_STATUS_CD, REG_FINISHED_DT, REG_PERSON_CD, DISEASE_COUNT, OPE_COUNT, CARE_COUNT, TEST_COUNT, ASST_ITM1_COUNT, ASST_ITM2_COUNT, CB_COUNT, EMERGENCY_COUNT, OTHER_DEPT_COUNT, MED_COST_COUNT, HOUSEHOLDER_NM, RELATION_CD, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, CNR_REG_COUNT, CNR_REG_EXPECTED_COUNT, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, DISEASE_READMISSION_FLG, PATH_COUNT, PAST_JOB_CD, LIVE_TOGETHER_STATE_CD, INTRODUCTION_CHK, TIME_OUT_FLG, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT, Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, Original_BYOREKI_NO, Original_DEPT_CD, Original_WARD_CD, Original_DOCTOR_CD, Original_HSP_FLG, Original_OUT_HSP_FLG, Original_MAIN_DPM_FLG, Original_ZIP_CD, Original_AREA_CD, Original_ADDRESS_NM, Original_TELNUMBER, Original_READMISSION_FLG, Original_HSP_AIM_CD, Original_HSP_FORM_CD, Original_INTRODUCED_CD, Original_INTRODUCED_NM, Original_INTRODUCED_DOCTOR_NM, Original_INTRODUCED_REMARKS, Original_REFERENCE_CD, Original_REFERENCE_NM, Original_REFERENCE_DOCTOR_NM, Original_REFERENCE_REMARKS, Original_START_CNL_CD, Original_START_DT, Original_START_TIME, Original_START_AGE, Original_START_MONTH_AGE, Original_START_DAY_AGE, Original_END_DT, Original_END_TIME, Original_END_AGE, Original_END_MONTH_AGE, Original_END_DAY_AGE, Original_HSP_DAYS, Original_END_CNL_CD, Original_END_OUTCOME_CD, Original_STATURE, Original_WEIGHT, Original_INSURANCE_CD1, Original_INSURANCE_CD2, Original_INSURANCE_CD3, Original_CURRENT_JOB_CD, Original_FIRST_DIAGNOSIS_DT, Original_OTHER_DEPT_CHK, Original_BLOOD_TRAN_CHK, Original_OPE_CHK, Original_DPC_CD, Original_TOTAL_MED_COST, Original_INFECTION1, Original_INFECTION2, Original_INFECTION3, Original_INFECTION4, Original_INFECTION5, Original_INFECTION6, Original_OTHER_INFECTION, Original_ALLERGY1, Original_ALLERGY2, Original_ALLERGY3, Original_ALLERGY4, Original_ALLERGY5, Original_ALLERGY6, Original_OTHER_ALLERGY, Original_LAST_OUT_HSP_DT, Original_LAST_SELF_OTHER_HSP_DIV, Original_COMMENT, Original_EXCLUDE_STATISTICS_FLG, Original_REG_STATUS_CD, Original_REG_FINISHED_DT, Original_REG_PERSON_CD, Original_DISEASE_COUNT, Original_OPE_COUNT, Original_CARE_COUNT, Original_TEST_COUNT, Original_ASST_ITM1_COUNT, Original_ASST_ITM2_COUNT, Original_CB_COUNT, Original_EMERGENCY_COUNT, Original_OTHER_DEPT_COUNT, Original_MED_COST_COUNT, Original_HOUSEHOLDER_NM, Original_RELATION_CD, Original_TAKE_AMBULANCE_CHK, Original_PLAN_EMERGENCY_CD, Original_CLINICAL_TRIAL_CHK, Original_CNR_REG_COUNT, Original_CNR_REG_EXPECTED_COUNT, Original_SAME_DISEASE_LAST_HSP_DT, Original_REMARKS, Original_HSP_INFECTION_CHK, Original_DISEASE_READMISSION_FLG, Original_PATH_COUNT, Original_PAST_JOB_CD, Original_LIVE_TOGETHER_STATE_CD, Original_INTRODUCTION_CHK, Original_TIME_OUT_FLG, Original_DATA_CAPTURE_DT, Original_NEW_REG_DT, Original_LASTUPDUSER_CD, Original_LASTUPD_DT)
        End Function
        
        Public Function GetAdapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Return Me.Adapter
        End Function
        
    End Class
End Namespace
