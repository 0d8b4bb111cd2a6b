' Holds one record of 142 text fields as a subclass of clsRALMEVO_IMP_LOG, with every value kept
' as a String, so no parsing or validation happens here. The constructor calls clear, which first
' runs the base reset and then sets each field to String.Empty, so a new or reset instance reports
' empty text rather than Nothing. Dispose works the other way: on a managed dispose that has not
' yet happened it sets each field to Nothing, and it always hands off to the base Dispose. The
' three member lists must stay in step. A field added to the declarations also needs a line in
' clear and in Dispose, or it will keep stale data after a reset or keep its value after disposal.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' 入院補足データ
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_HSP_ASST
    Inherits clsRALMEVO_IMP_LOG

    ''' <summary>
    ''' Every field is a plain auto-property of type String, so values that look like dates, counts,
    ''' ages, flags or codes are stored as raw text, and callers must convert and validate them. The
    ''' declaration, clear and Dispose lists follow the same order, so comparing them side by side
    ''' shows a missing line quickly.
    ''' </summary>
    Public Property DATA_TYPE As String
    Public Property PATIENT_NO As String
    Public Property DEPT_CD As String
    ''' <summary>
    ''' HSP_DT and the other properties ending in _DT carry no date type or format rule here. The
    ''' only value clear guarantees is an empty string, and any comparison of these values is a text
    ''' comparison unless the caller parses them first.
    ''' </summary>
    Public Property HSP_DT As String
    Public Property READMISSION_FLG As String
    Public Property HSP_AIM_CD As String
    Public Property HSP_FORM_CD As String
    Public Property INTRODUCED_CD As String
    Public Property INTRODUCED_NM As String
    Public Property INTRODUCED_DOCTOR_NM As String
    Public Property REFERENCE_CD As String
    Public Property REFERENCE_NM As String
    Public Property REFERENCE_DOCTOR_NM As String
    ''' <summary>
    ''' STATURE and WEIGHT are strings too, so a value such as "170.5" is kept exactly as supplied,
    ''' including any spaces or unit text, and no range is checked.
    ''' </summary>
    Public Property STATURE As String
    Public Property WEIGHT As String
    Public Property CURRENT_JOB_CD As String
    Public Property OTHER_DEPT_CHK As String
    Public Property BLOOD_TRAN_CHK As String
    Public Property OPE_CHK As String
    Public Property DPC_CD As String
    ''' <summary>
    ''' Infections use six numbered slots, INFECTION1 through INFECTION6, plus OTHER_INFECTION,
    ''' giving seven fields, and the allergy block below has the same shape. Nothing here requires
    ''' the slots to be filled in order, so slot 3 may hold a value while slot 2 is empty.
    ''' </summary>
    Public Property INFECTION1 As String
    Public Property INFECTION2 As String
    Public Property INFECTION3 As String
    Public Property INFECTION4 As String
    Public Property INFECTION5 As String
    Public Property INFECTION6 As String
    Public Property OTHER_INFECTION As String
    Public Property ALLERGY1 As String
    Public Property ALLERGY2 As String
    Public Property ALLERGY3 As String
    Public Property ALLERGY4 As String
    Public Property ALLERGY5 As String
    Public Property ALLERGY6 As String
    Public Property OTHER_ALLERGY As String
    Public Property LAST_OUT_HSP_DT As String
    Public Property SELF_OTHER_HSP_DIV As String
    Public Property REMARKS As String
    ''' <summary>
    ''' Doctor data comes as six numbered groups of DOCTOR_CD, MAIN_DOCTOR_FLG, DOCTOR_DIV,
    ''' ATTEND_START_DT and ATTEND_END_DT, so 6 × 5 = 30 properties. Only the trailing digit ties a
    ''' group together. A caller that fills DOCTOR_CD2 but reads ATTEND_START_DT3 will mix two
    ''' groups without any error.
    ''' </summary>
    Public Property DOCTOR_CD1 As String
    Public Property MAIN_DOCTOR_FLG1 As String
    Public Property DOCTOR_DIV1 As String
    Public Property ATTEND_START_DT1 As String
    Public Property ATTEND_END_DT1 As String
    Public Property DOCTOR_CD2 As String
    Public Property MAIN_DOCTOR_FLG2 As String
    Public Property DOCTOR_DIV2 As String
    Public Property ATTEND_START_DT2 As String
    Public Property ATTEND_END_DT2 As String
    Public Property DOCTOR_CD3 As String
    Public Property MAIN_DOCTOR_FLG3 As String
    Public Property DOCTOR_DIV3 As String
    Public Property ATTEND_START_DT3 As String
    Public Property ATTEND_END_DT3 As String
    Public Property DOCTOR_CD4 As String
    Public Property MAIN_DOCTOR_FLG4 As String
    Public Property DOCTOR_DIV4 As String
    Public Property ATTEND_START_DT4 As String
    Public Property ATTEND_END_DT4 As String
    Public Property DOCTOR_CD5 As String
    Public Property MAIN_DOCTOR_FLG5 As String
    Public Property DOCTOR_DIV5 As String
    Public Property ATTEND_START_DT5 As String
    Public Property ATTEND_END_DT5 As String
    Public Property DOCTOR_CD6 As String
    Public Property MAIN_DOCTOR_FLG6 As String
    Public Property DOCTOR_DIV6 As String
    Public Property ATTEND_START_DT6 As String
    Public Property ATTEND_END_DT6 As String
    ''' <summary>
    ''' DEATH_TIME here and DEATH_DT further down are separate strings with no link between them in
    ''' this class, so setting one does not fill or check the other.
    ''' </summary>
    Public Property DEATH_TIME As String
    Public Property AUTOPSY_CHK As String
    Public Property AUTOPSY_NO As String
    Public Property DEATH_DIV As String
    Public Property AFTER_OPE_DEATH_DIV As String
    Public Property DEATH_LCT_CD As String
    Public Property SUMMARY_RECEIPT_DT As String
    Public Property SUMMARY_MAKER_CD As String
    Public Property SUMMARY_MNGSTATUS_CD As String
    Public Property REG_STATUS_CD As String
    Public Property REG_FINISHED_DT As String
    Public Property REG_PERSON_CD As String
    Public Property PLAN_EMERGENCY_DIV As String
    Public Property TAKE_AMBULANCE_CHK As String
    Public Property CLINICAL_TRIAL_CHK As String
    Public Property HSP_CNL_CD As String
    Public Property OUT_HSP_CNL_CD As String
    Public Property OUT_HSP_OUTCOME_CD As String
    Public Property BLOODTYPE_CD As String
    Public Property RH_CD As String
    Public Property RECORD_MNGSTATUS_CD As String
    Public Property RECORD_RECEIPT_DT As String
    Public Property FIRST_DIAGNOSIS_DT As String
    Public Property DEATH_DT As String
    Public Property HSP_INFECTION_CHK As String
    Public Property REMARKS_CH As String
    Public Property SAME_DISEASE_LAST_HSP_DT As String
    Public Property DISEASE_READMISSION_FLG As String
    Public Property SUMMARY_APPROVAL_DT As String
    ''' <summary>
    ''' The CONTACT_ values are text, so leading zeros and separators such as hyphens in
    ''' CONTACT_ZIP_CD or CONTACT_TELNUMBER survive unchanged.
    ''' </summary>
    Public Property CONTACT_PATIENT_NM As String
    Public Property CONTACT_ZIP_CD As String
    Public Property CONTACT_ADDRESS As String
    Public Property CONTACT_TELNUMBER As String
    Public Property CONTACT_RELATION As String
    Public Property REMARKS_HSP As String
    Public Property DPC_HSP As String
    Public Property HSP_FREEITEM1 As String
    Public Property HSP_FREEITEM2 As String
    Public Property HSP_FREEITEM3 As String
    Public Property HSP_FREEITEM4 As String
    Public Property HSP_FREEITEM5 As String
    Public Property HSP_FREEITEM6 As String
    Public Property RECORD_RECIPIENT_CD As String
    Public Property RECORD_KEEPLCT_CD As String
    Public Property RECORD_ARG_STATUS_CD As String
    Public Property SUMMARY_KEEPLCT_CD As String
    ''' <summary>
    ''' SPARE01 sits among the named fields rather than with SPARE02 through SPARE07 at the end. Its
    ''' position matters only for keeping the three member lists in the same order.
    ''' </summary>
    Public Property SPARE01 As String
    Public Property TIME_OUT_FLG As String
    Public Property INTRODUCTION_CHK As String
    Public Property PAST_JOB_CD As String
    Public Property HOUSEHOLDER_NM As String
    Public Property RELATION_CD As String
    Public Property LIVE_TOGETHER_STATE_CD As String
    Public Property BLOOD_TRAN_CHK_CD As String
    Public Property DRINKING_CHK As String
    Public Property SMOKING_CHK As String
    ''' <summary>
    ''' This class never computes SMOKING_AGE from SMOKING_START_AGE and SMOKING_END_AGE. All four
    ''' smoking values are independent text that the caller must keep consistent.
    ''' </summary>
    Public Property SMOKING_COUNT As String
    Public Property SMOKING_START_AGE As String
    Public Property SMOKING_END_AGE As String
    Public Property SMOKING_AGE As String
    Public Property PREGNANCY_CHK As String
    Public Property PREGNANCY_COUNT As String
    Public Property CB_CHK As String
    Public Property CB_COUNT As String
    Public Property MENARCHE_AGE As String
    Public Property MENOPAUSE_AGE As String
    Public Property DEATH_REMARKS As String
    Public Property SPARE02 As String
    Public Property SPARE03 As String
    Public Property SPARE04 As String
    Public Property SPARE05 As String
    Public Property SPARE06 As String
    Public Property SPARE07 As String
    ''' <summary>
    ''' These two properties mirror OUT_HSP_CNL_CD and OUT_HSP_OUTCOME_CD under a suffixed name. The
    ''' class keeps them fully independent, so copying values between the pairs is up to the caller.
    ''' </summary>
    Public Property OUT_HSP_CNL_CD_Evacuation As String
    Public Property OUT_HSP_OUTCOME_CD_Evacuation As String

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' Because the class is NotInheritable, this call dispatches to the override below and
        ' never to a further subclass. Every property therefore starts as String.Empty instead of
        ' Nothing once construction finishes. Without this call, all 142 properties would stay
        ' Nothing until the first explicit clear.
        clear() 'クリア
    End Sub

    ''' <summary>
    ''' クリア処理
    ''' </summary>
    Public Overrides Sub clear()
        ' The base reset runs before the local fields are emptied, so if it throws, none of the
        ' fields below are reset. Callers can call clear again at any time to reuse the instance
        ' for a new record, because it only assigns String.Empty to each field.
        MyBase.clear()  '親のクリア処理をコール

        ' The reset value is String.Empty rather than Nothing. After construction or clear, code
        ' can therefore call members such as Length or Trim on any property without a null check.
        ' This holds only until Dispose.
        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        DEPT_CD = String.Empty
        HSP_DT = String.Empty
        READMISSION_FLG = String.Empty
        HSP_AIM_CD = String.Empty
        HSP_FORM_CD = String.Empty
        INTRODUCED_CD = String.Empty
        INTRODUCED_NM = String.Empty
        INTRODUCED_DOCTOR_NM = String.Empty
        REFERENCE_CD = String.Empty
        REFERENCE_NM = String.Empty
        REFERENCE_DOCTOR_NM = String.Empty
        STATURE = String.Empty
        WEIGHT = String.Empty
        CURRENT_JOB_CD = String.Empty
        OTHER_DEPT_CHK = String.Empty
        BLOOD_TRAN_CHK = String.Empty
        OPE_CHK = String.Empty
        DPC_CD = String.Empty
        INFECTION1 = String.Empty
        INFECTION2 = String.Empty
        INFECTION3 = String.Empty
        INFECTION4 = String.Empty
        INFECTION5 = String.Empty
        INFECTION6 = String.Empty
        OTHER_INFECTION = String.Empty
        ALLERGY1 = String.Empty
        ALLERGY2 = String.Empty
        ALLERGY3 = String.Empty
        ALLERGY4 = String.Empty
        ALLERGY5 = String.Empty
        ALLERGY6 = String.Empty
        OTHER_ALLERGY = String.Empty
        LAST_OUT_HSP_DT = String.Empty
        SELF_OTHER_HSP_DIV = String.Empty
        REMARKS = String.Empty
        DOCTOR_CD1 = String.Empty
        MAIN_DOCTOR_FLG1 = String.Empty
        DOCTOR_DIV1 = String.Empty
        ATTEND_START_DT1 = String.Empty
        ATTEND_END_DT1 = String.Empty
        DOCTOR_CD2 = String.Empty
        MAIN_DOCTOR_FLG2 = String.Empty
        DOCTOR_DIV2 = String.Empty
        ATTEND_START_DT2 = String.Empty
        ATTEND_END_DT2 = String.Empty
        DOCTOR_CD3 = String.Empty
        MAIN_DOCTOR_FLG3 = String.Empty
        DOCTOR_DIV3 = String.Empty
        ATTEND_START_DT3 = String.Empty
        ATTEND_END_DT3 = String.Empty
        DOCTOR_CD4 = String.Empty
        MAIN_DOCTOR_FLG4 = String.Empty
        DOCTOR_DIV4 = String.Empty
        ATTEND_START_DT4 = String.Empty
        ATTEND_END_DT4 = String.Empty
        DOCTOR_CD5 = String.Empty
        MAIN_DOCTOR_FLG5 = String.Empty
        DOCTOR_DIV5 = String.Empty
        ATTEND_START_DT5 = String.Empty
        ATTEND_END_DT5 = String.Empty
        DOCTOR_CD6 = String.Empty
        MAIN_DOCTOR_FLG6 = String.Empty
        DOCTOR_DIV6 = String.Empty
        ATTEND_START_DT6 = String.Empty
        ATTEND_END_DT6 = String.Empty
        DEATH_TIME = String.Empty
        AUTOPSY_CHK = String.Empty
        AUTOPSY_NO = String.Empty
        DEATH_DIV = String.Empty
        AFTER_OPE_DEATH_DIV = String.Empty
        DEATH_LCT_CD = String.Empty
        SUMMARY_RECEIPT_DT = String.Empty
        SUMMARY_MAKER_CD = String.Empty
        SUMMARY_MNGSTATUS_CD = String.Empty
        REG_STATUS_CD = String.Empty
        REG_FINISHED_DT = String.Empty
        REG_PERSON_CD = String.Empty
        PLAN_EMERGENCY_DIV = String.Empty
        TAKE_AMBULANCE_CHK = String.Empty
        CLINICAL_TRIAL_CHK = String.Empty
        HSP_CNL_CD = String.Empty
        OUT_HSP_CNL_CD = String.Empty
        OUT_HSP_OUTCOME_CD = String.Empty
        BLOODTYPE_CD = String.Empty
        RH_CD = String.Empty
        RECORD_MNGSTATUS_CD = String.Empty
        RECORD_RECEIPT_DT = String.Empty
        FIRST_DIAGNOSIS_DT = String.Empty
        DEATH_DT = String.Empty
        HSP_INFECTION_CHK = String.Empty
        REMARKS_CH = String.Empty
        SAME_DISEASE_LAST_HSP_DT = String.Empty
        DISEASE_READMISSION_FLG = String.Empty
        SUMMARY_APPROVAL_DT = String.Empty
        CONTACT_PATIENT_NM = String.Empty
        CONTACT_ZIP_CD = String.Empty
        CONTACT_ADDRESS = String.Empty
        CONTACT_TELNUMBER = String.Empty
        CONTACT_RELATION = String.Empty
        REMARKS_HSP = String.Empty
        DPC_HSP = String.Empty
        HSP_FREEITEM1 = String.Empty
        HSP_FREEITEM2 = String.Empty
        HSP_FREEITEM3 = String.Empty
        HSP_FREEITEM4 = String.Empty
        HSP_FREEITEM5 = String.Empty
        HSP_FREEITEM6 = String.Empty
        RECORD_RECIPIENT_CD = String.Empty
        RECORD_KEEPLCT_CD = String.Empty
        RECORD_ARG_STATUS_CD = String.Empty
        SUMMARY_KEEPLCT_CD = String.Empty
        SPARE01 = String.Empty
        TIME_OUT_FLG = String.Empty
        INTRODUCTION_CHK = String.Empty
        PAST_JOB_CD = String.Empty
        HOUSEHOLDER_NM = String.Empty
        RELATION_CD = String.Empty
        LIVE_TOGETHER_STATE_CD = String.Empty
        BLOOD_TRAN_CHK_CD = String.Empty
        DRINKING_CHK = String.Empty
        SMOKING_CHK = String.Empty
        SMOKING_COUNT = String.Empty
        SMOKING_START_AGE = String.Empty
        SMOKING_END_AGE = String.Empty
        SMOKING_AGE = String.Empty
        PREGNANCY_CHK = String.Empty
        PREGNANCY_COUNT = String.Empty
        CB_CHK = String.Empty
        CB_COUNT = String.Empty
        MENARCHE_AGE = String.Empty
        MENOPAUSE_AGE = String.Empty
        DEATH_REMARKS = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        SPARE04 = String.Empty
        SPARE05 = String.Empty
        SPARE06 = String.Empty
        SPARE07 = String.Empty
        OUT_HSP_CNL_CD_Evacuation = String.Empty
        OUT_HSP_OUTCOME_CD_Evacuation = String.Empty

    End Sub

	''' <summary>
	''' デストラクター
	''' </summary>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue comes from the base class and is not set in this override. A second call
        ' skips the nulling only if the base Dispose, called at the end, updates that flag. When
        ' disposing is False, as on the usual finalizer path of this pattern, the properties are
        ' left untouched and only the base is called.
        If Not Me.disposedValue Then
            '★マネージ開放
            If disposing Then
                '★プロパティを全てNULL化
                DATA_TYPE = Nothing
                ' Unlike clear, this block sets every property to Nothing. Code that reads the
                ' object after Dispose sees Nothing, and a call such as PATIENT_NO.Length would
                ' throw NullReferenceException. This class's own clear would assign String.Empty
                ' to these fields again.
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                HSP_DT = Nothing
                READMISSION_FLG = Nothing
                HSP_AIM_CD = Nothing
                HSP_FORM_CD = Nothing
                INTRODUCED_CD = Nothing
                INTRODUCED_NM = Nothing
                INTRODUCED_DOCTOR_NM = Nothing
                REFERENCE_CD = Nothing
                REFERENCE_NM = Nothing
                REFERENCE_DOCTOR_NM = Nothing
                STATURE = Nothing
                WEIGHT = Nothing
                CURRENT_JOB_CD = Nothing
                OTHER_DEPT_CHK = Nothing
                BLOOD_TRAN_CHK = Nothing
                OPE_CHK = Nothing
                DPC_CD = Nothing
                INFECTION1 = Nothing
                INFECTION2 = Nothing
                INFECTION3 = Nothing
                INFECTION4 = Nothing
                INFECTION5 = Nothing
                INFECTION6 = Nothing
                OTHER_INFECTION = Nothing
                ALLERGY1 = Nothing
                ALLERGY2 = Nothing
                ALLERGY3 = Nothing
                ALLERGY4 = Nothing
                ALLERGY5 = Nothing
                ALLERGY6 = Nothing
                OTHER_ALLERGY = Nothing
                LAST_OUT_HSP_DT = Nothing
                SELF_OTHER_HSP_DIV = Nothing
                REMARKS = Nothing
                DOCTOR_CD1 = Nothing
                MAIN_DOCTOR_FLG1 = Nothing
                DOCTOR_DIV1 = Nothing
                ATTEND_START_DT1 = Nothing
                ATTEND_END_DT1 = Nothing
                DOCTOR_CD2 = Nothing
                MAIN_DOCTOR_FLG2 = Nothing
                DOCTOR_DIV2 = Nothing
                ATTEND_START_DT2 = Nothing
                ATTEND_END_DT2 = Nothing
                DOCTOR_CD3 = Nothing
                MAIN_DOCTOR_FLG3 = Nothing
                DOCTOR_DIV3 = Nothing
                ATTEND_START_DT3 = Nothing
                ATTEND_END_DT3 = Nothing
                DOCTOR_CD4 = Nothing
                MAIN_DOCTOR_FLG4 = Nothing
                DOCTOR_DIV4 = Nothing
                ATTEND_START_DT4 = Nothing
                ATTEND_END_DT4 = Nothing
                DOCTOR_CD5 = Nothing
                MAIN_DOCTOR_FLG5 = Nothing
                DOCTOR_DIV5 = Nothing
                ATTEND_START_DT5 = Nothing
                ATTEND_END_DT5 = Nothing
                DOCTOR_CD6 = Nothing
                MAIN_DOCTOR_FLG6 = Nothing
                DOCTOR_DIV6 = Nothing
                ATTEND_START_DT6 = Nothing
                ATTEND_END_DT6 = Nothing
                DEATH_TIME = Nothing
                AUTOPSY_CHK = Nothing
                AUTOPSY_NO = Nothing
                DEATH_DIV = Nothing
                AFTER_OPE_DEATH_DIV = Nothing
                DEATH_LCT_CD = Nothing
                SUMMARY_RECEIPT_DT = Nothing
                SUMMARY_MAKER_CD = Nothing
                SUMMARY_MNGSTATUS_CD = Nothing
                REG_STATUS_CD = Nothing
                REG_FINISHED_DT = Nothing
                REG_PERSON_CD = Nothing
                PLAN_EMERGENCY_DIV = Nothing
                TAKE_AMBULANCE_CHK = Nothing
                CLINICAL_TRIAL_CHK = Nothing
                HSP_CNL_CD = Nothing
                OUT_HSP_CNL_CD = Nothing
                OUT_HSP_OUTCOME_CD = Nothing
                BLOODTYPE_CD = Nothing
                RH_CD = Nothing
                RECORD_MNGSTATUS_CD = Nothing
                RECORD_RECEIPT_DT = Nothing
                FIRST_DIAGNOSIS_DT = Nothing
                DEATH_DT = Nothing
                HSP_INFECTION_CHK = Nothing
                REMARKS_CH = Nothing
                SAME_DISEASE_LAST_HSP_DT = Nothing
                DISEASE_READMISSION_FLG = Nothing
                SUMMARY_APPROVAL_DT = Nothing
                CONTACT_PATIENT_NM = Nothing
                CONTACT_ZIP_CD = Nothing
                CONTACT_ADDRESS = Nothing
                CONTACT_TELNUMBER = Nothing
                CONTACT_RELATION = Nothing
                REMARKS_HSP = Nothing
                DPC_HSP = Nothing
                HSP_FREEITEM1 = Nothing
                HSP_FREEITEM2 = Nothing
                HSP_FREEITEM3 = Nothing
                HSP_FREEITEM4 = Nothing
                HSP_FREEITEM5 = Nothing
                HSP_FREEITEM6 = Nothing
                RECORD_RECIPIENT_CD = Nothing
                RECORD_KEEPLCT_CD = Nothing
                RECORD_ARG_STATUS_CD = Nothing
                SUMMARY_KEEPLCT_CD = Nothing
                SPARE01 = Nothing
                TIME_OUT_FLG = Nothing
                INTRODUCTION_CHK = Nothing
                PAST_JOB_CD = Nothing
                HOUSEHOLDER_NM = Nothing
                RELATION_CD = Nothing
                LIVE_TOGETHER_STATE_CD = Nothing
                BLOOD_TRAN_CHK_CD = Nothing
                DRINKING_CHK = Nothing
                SMOKING_CHK = Nothing
                SMOKING_COUNT = Nothing
                SMOKING_START_AGE = Nothing
                SMOKING_END_AGE = Nothing
                SMOKING_AGE = Nothing
                PREGNANCY_CHK = Nothing
                PREGNANCY_COUNT = Nothing
                CB_CHK = Nothing
                CB_COUNT = Nothing
                MENARCHE_AGE = Nothing
                MENOPAUSE_AGE = Nothing
                DEATH_REMARKS = Nothing
                SPARE02 = Nothing
                SPARE03 = Nothing
                SPARE04 = Nothing
                SPARE05 = Nothing
                SPARE06 = Nothing
                SPARE07 = Nothing
                ' The list ends with the same two suffixed properties as the declarations and
                ' clear, which shows that all 142 fields are covered. A property left out here
                ' would keep its last value after disposal.
                OUT_HSP_CNL_CD_Evacuation = Nothing
                OUT_HSP_OUTCOME_CD_Evacuation = Nothing

            End If

        End If
        ' The base Dispose runs on every call, whether disposing is True or False and whether or
        ' not this class already nulled its fields. The guard above therefore never skips the base
        ' cleanup.
        MyBase.Dispose(disposing)

    End Sub

End Class
