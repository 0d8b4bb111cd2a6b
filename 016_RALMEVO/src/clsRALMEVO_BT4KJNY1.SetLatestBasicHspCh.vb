' Fills three caller-supplied data objects for one patient (basic info, an Hsp record and a Ch
' record) from the database, and reports how many rows the main query returned. The single method
' first runs whatever query the caller already placed on the clsDB object. It reads only the first
' row of that joined result and spreads its columns, some with a BASIC_, HSP_ or CH_ prefix,
' across the three objects. When that query returns nothing, it sets the history and Ch numbers to
' "0" and runs a second, parameterised query on QUAVOTEC_BASICINFO so that at least the basic
' fields can be filled. The caller must therefore load SQL and parameter values into pDb before
' the call, and the objects are changed in place rather than returned.
Imports System
Imports System.Data

Partial Public Class clsRALMEVO_BT4KJNY1
	Inherits clsRALMEVO_BT4

#Region "PROTECTED FUNCTION"
	''' <summary>
	''' Returns the row count of the caller's prepared query, not of the fallback query. A patient
	''' found only in the basic-info table still yields 0, so a return of 0 together with the "0"
	''' history numbers marks the case where no joined row existed. The three objects belong to the
	''' caller and are overwritten field by field. Any field this method does not assign keeps the
	''' value it already had.
	''' </summary>
	Protected Function setBasicHspCh_NEW(ByVal pDb As TELREMEX.clsDB, ByVal patientNo As String, ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Integer
		' Writes a start entry at the normal log level, tagged with the module name, the runtime
		' class name (via GetType), the current method name, two fixed category labels and a
		' message.
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "入退院連携", "最新基本、入退院、科歴をデータクラスにセット Start")

		' Everything from query execution to the last field copy runs inside this Try. A failure
		' at any step leaves the data objects holding whatever was assigned before it.
		Try
			' The DataTable lives only for this call and is reused for both the joined query and
			' the fallback query. Using disposes it even when an exception propagates.
			Using dt As New DataTable
				' No SQL is set here before execution, so this runs whatever statement and
				' parameter values the caller already loaded into pDb. That query must return a
				' row whose columns carry exactly the names read below, including the prefixed
				' forms used where the same column exists in more than one source table.
				pDb.execQueryDa(dt)

				' Assigning to the function name fixes the return value now, before either branch
				' runs, and the fallback query does not change it. Example: the joined query
				' returns 0 rows and the basic-info query finds the patient; the function still
				' returns 0.
				setBasicHspCh_NEW = dt.Rows.Count

				' Only row 0 is read, and any further rows are ignored. Choosing which record
				' counts as the latest must therefore happen in the caller's SQL, for example
				' through its ordering or filtering.
				If dt.Rows.Count > 0 Then
#Region "科歴クラスに値を設定"
					' Each value goes through ToString, so a database NULL (DBNull) becomes an
					' empty string rather than Nothing, and numeric or date columns become their
					' default text forms. A column name missing from the result makes Item throw,
					' which stops the copy partway.
					cliBasicInfo_DB.PATIENT_NO = dt.Rows(0).Item("BASIC_PATIENT_NO").ToString()
					cliBasicInfo_DB.PATIENT_NM = dt.Rows(0).Item("PATIENT_NM").ToString()
					cliBasicInfo_DB.PATIENT_KNM = dt.Rows(0).Item("PATIENT_KNM").ToString()
					cliBasicInfo_DB.PREVIOUS1_NM = dt.Rows(0).Item("PREVIOUS1_NM").ToString()
					cliBasicInfo_DB.PREVIOUS1_KNM = dt.Rows(0).Item("PREVIOUS1_KNM").ToString()
					cliBasicInfo_DB.PREVIOUS2_NM = dt.Rows(0).Item("PREVIOUS2_NM").ToString()
					cliBasicInfo_DB.PREVIOUS2_KNM = dt.Rows(0).Item("PREVIOUS2_KNM").ToString()
					cliBasicInfo_DB.GENDER_CD = dt.Rows(0).Item("GENDER_CD").ToString()
					' If BIRTH_DT comes back as a date type, ToString formats it with the current
					' culture, so the stored string depends on the machine's regional settings.
					cliBasicInfo_DB.BIRTH_DT = dt.Rows(0).Item("BIRTH_DT").ToString()
					cliBasicInfo_DB.BLOODTYPE_CD = dt.Rows(0).Item("BLOODTYPE_CD").ToString()
					cliBasicInfo_DB.RH_CD = dt.Rows(0).Item("RH_CD").ToString()
					' BASIC_-prefixed columns separate values whose plain names also appear for
					' the Ch record. For example, BASIC_CB_COUNT feeds this object while the
					' unprefixed CB_COUNT column goes to cliCh_DB.CB_COUNT further down.
					cliBasicInfo_DB.BLOOD_TRAN_CHK = dt.Rows(0).Item("BASIC_BLOOD_TRAN_CHK").ToString()
					cliBasicInfo_DB.RELATION_PATIENT_NO = dt.Rows(0).Item("RELATION_PATIENT_NO").ToString()
					cliBasicInfo_DB.SMOKING_CHK = dt.Rows(0).Item("SMOKING_CHK").ToString()
					cliBasicInfo_DB.SMOKING_START_AGE = dt.Rows(0).Item("SMOKING_START_AGE").ToString()
					cliBasicInfo_DB.SMOKING_END_AGE = dt.Rows(0).Item("SMOKING_END_AGE").ToString()
					cliBasicInfo_DB.SMOKING_COUNT = dt.Rows(0).Item("SMOKING_COUNT").ToString()
					cliBasicInfo_DB.SMOKING_AGE = dt.Rows(0).Item("SMOKING_AGE").ToString()
					cliBasicInfo_DB.DRINKING_CHK = dt.Rows(0).Item("DRINKING_CHK").ToString()
					cliBasicInfo_DB.PREGNANCY_CHK = dt.Rows(0).Item("PREGNANCY_CHK").ToString()
					cliBasicInfo_DB.PREGNANCY_COUNT = dt.Rows(0).Item("PREGNANCY_COUNT").ToString()
					cliBasicInfo_DB.CB_CHK = dt.Rows(0).Item("CB_CHK").ToString()
					cliBasicInfo_DB.CB_COUNT = dt.Rows(0).Item("BASIC_CB_COUNT").ToString()
					cliBasicInfo_DB.MENARCHE_AGE = dt.Rows(0).Item("MENARCHE_AGE").ToString()
					cliBasicInfo_DB.MENOPAUSE_AGE = dt.Rows(0).Item("MENOPAUSE_AGE").ToString()
					' Remarks exist for all three records, so each reads its own prefixed column:
					' BASIC_REMARKS here, HSP_REMARKS and CH_REMARKS below.
					cliBasicInfo_DB.REMARKS = dt.Rows(0).Item("BASIC_REMARKS").ToString()
					cliBasicInfo_DB.FIRSTHSPVST_DT = dt.Rows(0).Item("FIRSTHSPVST_DT").ToString()
					cliBasicInfo_DB.LASTHSPVST_DT = dt.Rows(0).Item("LASTHSPVST_DT").ToString()
					cliBasicInfo_DB.LASTDEPT_CD = dt.Rows(0).Item("LASTDEPT_CD").ToString()
					cliBasicInfo_DB.LASTLEFTHSP_DT = dt.Rows(0).Item("LASTLEFTHSP_DT").ToString()
					cliBasicInfo_DB.NATIONALITY_CD = dt.Rows(0).Item("NATIONALITY_CD").ToString()
					cliBasicInfo_DB.DOMICILE_ADDRESS_CD = dt.Rows(0).Item("DOMICILE_ADDRESS_CD").ToString()
					cliBasicInfo_DB.DOMICILE_ADDRESS = dt.Rows(0).Item("DOMICILE_ADDRESS").ToString()
					cliBasicInfo_DB.CONTACT_PATIENT_NM = dt.Rows(0).Item("CONTACT_PATIENT_NM").ToString()
					cliBasicInfo_DB.CONTACT_RELATION = dt.Rows(0).Item("CONTACT_RELATION").ToString()
					cliBasicInfo_DB.CONTACT_ZIP_CD = dt.Rows(0).Item("CONTACT_ZIP_CD").ToString()
					cliBasicInfo_DB.CONTACT_TELNUMBER = dt.Rows(0).Item("CONTACT_TELNUMBER").ToString()
					cliBasicInfo_DB.CONTACT_ADDRESS = dt.Rows(0).Item("CONTACT_ADDRESS").ToString()

					' Hsp fields mostly come from HSP_-prefixed columns. Because the prefix is
					' added to the full column name, a field already named HSP_... is read from a
					' doubled name, as with HSP_HSP_HISTORY_NO feeding HSP_HISTORY_NO.
					cliHsp_DB.PATIENT_NO = dt.Rows(0).Item("HSP_PATIENT_NO").ToString()
					cliHsp_DB.HSP_HISTORY_NO = dt.Rows(0).Item("HSP_HSP_HISTORY_NO").ToString()
					cliHsp_DB.BYOREKI_NO = dt.Rows(0).Item("HSP_BYOREKI_NO").ToString()
					cliHsp_DB.DEPT_CD = dt.Rows(0).Item("HSP_DEPT_CD").ToString()
					cliHsp_DB.WARD_CD = dt.Rows(0).Item("HSP_WARD_CD").ToString()
					cliHsp_DB.DOCTOR_CD = dt.Rows(0).Item("HSP_DOCTOR_CD").ToString()
					cliHsp_DB.HSP_CNL_CD = dt.Rows(0).Item("HSP_CNL_CD").ToString()
					cliHsp_DB.READMISSION_FLG = dt.Rows(0).Item("HSP_READMISSION_FLG").ToString()
					cliHsp_DB.HSP_AIM_CD = dt.Rows(0).Item("HSP_HSP_AIM_CD").ToString()
					cliHsp_DB.HSP_FORM_CD = dt.Rows(0).Item("HSP_HSP_FORM_CD").ToString()
					' Columns such as HSP_DT, HSP_TIME, the OUT_HSP_ group, CHANGE_DEPT_CHK and
					' DPC_NO are read without an extra prefix, since the result holds only one
					' column of each name.
					cliHsp_DB.HSP_DT = dt.Rows(0).Item("HSP_DT").ToString()
					cliHsp_DB.HSP_TIME = dt.Rows(0).Item("HSP_TIME").ToString()
					cliHsp_DB.HSP_AGE = dt.Rows(0).Item("HSP_AGE").ToString()
					cliHsp_DB.HSP_MONTH_AGE = dt.Rows(0).Item("HSP_MONTH_AGE").ToString()
					cliHsp_DB.HSP_DAY_AGE = dt.Rows(0).Item("HSP_DAY_AGE").ToString()
					cliHsp_DB.OUT_HSP_DT = dt.Rows(0).Item("OUT_HSP_DT").ToString()
					cliHsp_DB.OUT_HSP_TIME = dt.Rows(0).Item("OUT_HSP_TIME").ToString()
					cliHsp_DB.OUT_HSP_AGE = dt.Rows(0).Item("OUT_HSP_AGE").ToString()
					cliHsp_DB.OUT_HSP_MONTH_AGE = dt.Rows(0).Item("OUT_HSP_MONTH_AGE").ToString()
					cliHsp_DB.OUT_HSP_DAY_AGE = dt.Rows(0).Item("OUT_HSP_DAY_AGE").ToString()
					cliHsp_DB.OUT_HSP_CNL_CD = dt.Rows(0).Item("OUT_HSP_CNL_CD").ToString()
					cliHsp_DB.OUT_HSP_OUTCOME_CD = dt.Rows(0).Item("OUT_HSP_OUTCOME_CD").ToString()
					cliHsp_DB.HSP_DAYS = dt.Rows(0).Item("HSP_HSP_DAYS").ToString()
					cliHsp_DB.CHANGE_DEPT_CHK = dt.Rows(0).Item("CHANGE_DEPT_CHK").ToString()
					cliHsp_DB.HOLD_DEPT_CHK = dt.Rows(0).Item("HOLD_DEPT_CHK").ToString()
					cliHsp_DB.TAKE_AMBULANCE_CHK = dt.Rows(0).Item("HSP_TAKE_AMBULANCE_CHK").ToString()
					cliHsp_DB.PLAN_EMERGENCY_CD = dt.Rows(0).Item("HSP_PLAN_EMERGENCY_CD").ToString()
					cliHsp_DB.CLINICAL_TRIAL_CHK = dt.Rows(0).Item("HSP_CLINICAL_TRIAL_CHK").ToString()
					cliHsp_DB.LAST_SELF_OTHER_HSP_DIV = dt.Rows(0).Item("HSP_LAST_SELF_OTHER_HSP_DIV").ToString()
					cliHsp_DB.LAST_OUT_HSP_DT = dt.Rows(0).Item("HSP_LAST_OUT_HSP_DT").ToString()
					cliHsp_DB.DPC_NO = dt.Rows(0).Item("DPC_NO").ToString()
					cliHsp_DB.TOTAL_MED_COST = dt.Rows(0).Item("HSP_TOTAL_MED_COST").ToString()
					cliHsp_DB.MED_COST_COUNT = dt.Rows(0).Item("HSP_MED_COST_COUNT").ToString()
					cliHsp_DB.EXCLUDE_STATISTICS_FLG = dt.Rows(0).Item("HSP_EXCLUDE_STATISTICS_FLG").ToString()
					cliHsp_DB.SAME_DISEASE_LAST_HSP_DT = dt.Rows(0).Item("HSP_SAME_DISEASE_LAST_HSP_DT").ToString()
					cliHsp_DB.REMARKS = dt.Rows(0).Item("HSP_REMARKS").ToString()
					cliHsp_DB.HSP_INFECTION_CHK = dt.Rows(0).Item("HSP_HSP_INFECTION_CHK").ToString()
					cliHsp_DB.HSP_FREEITEM1 = dt.Rows(0).Item("HSP_FREEITEM1").ToString()
					cliHsp_DB.HSP_FREEITEM2 = dt.Rows(0).Item("HSP_FREEITEM2").ToString()
					cliHsp_DB.HSP_FREEITEM3 = dt.Rows(0).Item("HSP_FREEITEM3").ToString()
					cliHsp_DB.HSP_FREEITEM4 = dt.Rows(0).Item("HSP_FREEITEM4").ToString()
					cliHsp_DB.HSP_FREEITEM5 = dt.Rows(0).Item("HSP_FREEITEM5").ToString()
					cliHsp_DB.HSP_FREEITEM6 = dt.Rows(0).Item("HSP_FREEITEM6").ToString()
					cliHsp_DB.DISEASE_READMISSION_FLG = dt.Rows(0).Item("HSP_DISEASE_READMISSION_FLG").ToString()
					cliHsp_DB.STATURE = dt.Rows(0).Item("HSP_STATURE").ToString()
					cliHsp_DB.WEIGHT = dt.Rows(0).Item("HSP_WEIGHT").ToString()
					cliHsp_DB.TIME_OUT_FLG = dt.Rows(0).Item("HSP_TIME_OUT_FLG").ToString()

					' Ch fields use the CH_ prefix for names shared with the other records, such
					' as patient number, history number, department, ward, doctor, stature and
					' weight. Names that occur once, such as CH_NO, HSP_FLG and INSURANCE_CD1, are
					' read as they stand.
					cliCh_DB.PATIENT_NO = dt.Rows(0).Item("CH_PATIENT_NO").ToString()
					cliCh_DB.HSP_HISTORY_NO = dt.Rows(0).Item("CH_HSP_HISTORY_NO").ToString()
					cliCh_DB.CH_NO = dt.Rows(0).Item("CH_NO").ToString()
					cliCh_DB.BYOREKI_NO = dt.Rows(0).Item("CH_BYOREKI_NO").ToString()
					cliCh_DB.DEPT_CD = dt.Rows(0).Item("CH_DEPT_CD").ToString()
					cliCh_DB.WARD_CD = dt.Rows(0).Item("CH_WARD_CD").ToString()
					cliCh_DB.DOCTOR_CD = dt.Rows(0).Item("CH_DOCTOR_CD").ToString()
					cliCh_DB.HSP_FLG = dt.Rows(0).Item("HSP_FLG").ToString()
					cliCh_DB.OUT_HSP_FLG = dt.Rows(0).Item("OUT_HSP_FLG").ToString()
					cliCh_DB.MAIN_DPM_FLG = dt.Rows(0).Item("MAIN_DPM_FLG").ToString()
					cliCh_DB.ZIP_CD = dt.Rows(0).Item("ZIP_CD").ToString()
					cliCh_DB.AREA_CD = dt.Rows(0).Item("AREA_CD").ToString()
					cliCh_DB.ADDRESS_NM = dt.Rows(0).Item("ADDRESS_NM").ToString()
					cliCh_DB.TELNUMBER = dt.Rows(0).Item("TELNUMBER").ToString()
					cliCh_DB.READMISSION_FLG = dt.Rows(0).Item("CH_READMISSION_FLG").ToString()
					cliCh_DB.HSP_AIM_CD = dt.Rows(0).Item("CH_HSP_AIM_CD").ToString()
					cliCh_DB.HSP_FORM_CD = dt.Rows(0).Item("CH_HSP_FORM_CD").ToString()
					cliCh_DB.INTRODUCED_CD = dt.Rows(0).Item("INTRODUCED_CD").ToString()
					cliCh_DB.INTRODUCED_NM = dt.Rows(0).Item("INTRODUCED_NM").ToString()
					cliCh_DB.INTRODUCED_DOCTOR_NM = dt.Rows(0).Item("INTRODUCED_DOCTOR_NM").ToString()
					cliCh_DB.INTRODUCED_REMARKS = dt.Rows(0).Item("INTRODUCED_REMARKS").ToString()
					cliCh_DB.REFERENCE_CD = dt.Rows(0).Item("REFERENCE_CD").ToString()
					cliCh_DB.REFERENCE_NM = dt.Rows(0).Item("REFERENCE_NM").ToString()
					cliCh_DB.REFERENCE_DOCTOR_NM = dt.Rows(0).Item("REFERENCE_DOCTOR_NM").ToString()
					cliCh_DB.REFERENCE_REMARKS = dt.Rows(0).Item("REFERENCE_REMARKS").ToString()
					cliCh_DB.START_CNL_CD = dt.Rows(0).Item("START_CNL_CD").ToString()
					cliCh_DB.START_DT = dt.Rows(0).Item("START_DT").ToString()
					cliCh_DB.START_TIME = dt.Rows(0).Item("START_TIME").ToString()
					cliCh_DB.START_AGE = dt.Rows(0).Item("START_AGE").ToString()
					cliCh_DB.START_MONTH_AGE = dt.Rows(0).Item("START_MONTH_AGE").ToString()
					cliCh_DB.START_DAY_AGE = dt.Rows(0).Item("START_DAY_AGE").ToString()
					cliCh_DB.END_DT = dt.Rows(0).Item("END_DT").ToString()
					cliCh_DB.END_TIME = dt.Rows(0).Item("END_TIME").ToString()
					cliCh_DB.END_AGE = dt.Rows(0).Item("END_AGE").ToString()
					cliCh_DB.END_MONTH_AGE = dt.Rows(0).Item("END_MONTH_AGE").ToString()
					cliCh_DB.END_DAY_AGE = dt.Rows(0).Item("END_DAY_AGE").ToString()
					cliCh_DB.HSP_DAYS = dt.Rows(0).Item("CH_HSP_DAYS").ToString()
					cliCh_DB.END_CNL_CD = dt.Rows(0).Item("END_CNL_CD").ToString()
					cliCh_DB.END_OUTCOME_CD = dt.Rows(0).Item("END_OUTCOME_CD").ToString()
					cliCh_DB.STATURE = dt.Rows(0).Item("CH_STATURE").ToString()
					cliCh_DB.WEIGHT = dt.Rows(0).Item("CH_WEIGHT").ToString()
					cliCh_DB.INSURANCE_CD1 = dt.Rows(0).Item("INSURANCE_CD1").ToString()
					cliCh_DB.INSURANCE_CD2 = dt.Rows(0).Item("INSURANCE_CD2").ToString()
					cliCh_DB.INSURANCE_CD3 = dt.Rows(0).Item("INSURANCE_CD3").ToString()
					cliCh_DB.CURRENT_JOB_CD = dt.Rows(0).Item("CURRENT_JOB_CD").ToString()
					cliCh_DB.FIRST_DIAGNOSIS_DT = dt.Rows(0).Item("FIRST_DIAGNOSIS_DT").ToString()
					cliCh_DB.OTHER_DEPT_CHK = dt.Rows(0).Item("OTHER_DEPT_CHK").ToString()
					cliCh_DB.BLOOD_TRAN_CHK = dt.Rows(0).Item("CH_BLOOD_TRAN_CHK").ToString()
					cliCh_DB.OPE_CHK = dt.Rows(0).Item("OPE_CHK").ToString()
					cliCh_DB.DPC_CD = dt.Rows(0).Item("DPC_CD").ToString()
					cliCh_DB.TOTAL_MED_COST = dt.Rows(0).Item("CH_TOTAL_MED_COST").ToString()
					cliCh_DB.INFECTION1 = dt.Rows(0).Item("INFECTION1").ToString()
					cliCh_DB.INFECTION2 = dt.Rows(0).Item("INFECTION2").ToString()
					cliCh_DB.INFECTION3 = dt.Rows(0).Item("INFECTION3").ToString()
					cliCh_DB.INFECTION4 = dt.Rows(0).Item("INFECTION4").ToString()
					cliCh_DB.INFECTION5 = dt.Rows(0).Item("INFECTION5").ToString()
					cliCh_DB.INFECTION6 = dt.Rows(0).Item("INFECTION6").ToString()
					cliCh_DB.OTHER_INFECTION = dt.Rows(0).Item("OTHER_INFECTION").ToString()
					cliCh_DB.ALLERGY1 = dt.Rows(0).Item("ALLERGY1").ToString()
					cliCh_DB.ALLERGY2 = dt.Rows(0).Item("ALLERGY2").ToString()
					cliCh_DB.ALLERGY3 = dt.Rows(0).Item("ALLERGY3").ToString()
					cliCh_DB.ALLERGY4 = dt.Rows(0).Item("ALLERGY4").ToString()
					cliCh_DB.ALLERGY5 = dt.Rows(0).Item("ALLERGY5").ToString()
					cliCh_DB.ALLERGY6 = dt.Rows(0).Item("ALLERGY6").ToString()
					cliCh_DB.OTHER_ALLERGY = dt.Rows(0).Item("OTHER_ALLERGY").ToString()
					cliCh_DB.LAST_OUT_HSP_DT = dt.Rows(0).Item("CH_LAST_OUT_HSP_DT").ToString()
					cliCh_DB.LAST_SELF_OTHER_HSP_DIV = dt.Rows(0).Item("CH_LAST_SELF_OTHER_HSP_DIV").ToString()
					cliCh_DB.COMMENT = dt.Rows(0).Item("COMMENT").ToString()
					cliCh_DB.EXCLUDE_STATISTICS_FLG = dt.Rows(0).Item("CH_EXCLUDE_STATISTICS_FLG").ToString()
					cliCh_DB.REG_STATUS_CD = dt.Rows(0).Item("REG_STATUS_CD").ToString()
					cliCh_DB.REG_FINISHED_DT = dt.Rows(0).Item("REG_FINISHED_DT").ToString()
					cliCh_DB.REG_PERSON_CD = dt.Rows(0).Item("REG_PERSON_CD").ToString()
					cliCh_DB.DISEASE_COUNT = dt.Rows(0).Item("DISEASE_COUNT").ToString()
					cliCh_DB.OPE_COUNT = dt.Rows(0).Item("OPE_COUNT").ToString()
					cliCh_DB.CARE_COUNT = dt.Rows(0).Item("CARE_COUNT").ToString()
					cliCh_DB.TEST_COUNT = dt.Rows(0).Item("TEST_COUNT").ToString()
					cliCh_DB.ASST_ITM1_COUNT = dt.Rows(0).Item("ASST_ITM1_COUNT").ToString()
					cliCh_DB.ASST_ITM2_COUNT = dt.Rows(0).Item("ASST_ITM2_COUNT").ToString()
					cliCh_DB.CB_COUNT = dt.Rows(0).Item("CB_COUNT").ToString()
					cliCh_DB.EMERGENCY_COUNT = dt.Rows(0).Item("EMERGENCY_COUNT").ToString()
					cliCh_DB.OTHER_DEPT_COUNT = dt.Rows(0).Item("OTHER_DEPT_COUNT").ToString()
					cliCh_DB.MED_COST_COUNT = dt.Rows(0).Item("CH_MED_COST_COUNT").ToString()
					cliCh_DB.HOUSEHOLDER_NM = dt.Rows(0).Item("HOUSEHOLDER_NM").ToString()
					cliCh_DB.RELATION_CD = dt.Rows(0).Item("RELATION_CD").ToString()
					cliCh_DB.TAKE_AMBULANCE_CHK = dt.Rows(0).Item("CH_TAKE_AMBULANCE_CHK").ToString()
					cliCh_DB.PLAN_EMERGENCY_CD = dt.Rows(0).Item("CH_PLAN_EMERGENCY_CD").ToString()
					cliCh_DB.CLINICAL_TRIAL_CHK = dt.Rows(0).Item("CH_CLINICAL_TRIAL_CHK").ToString()
					cliCh_DB.CNR_REG_COUNT = dt.Rows(0).Item("CNR_REG_COUNT").ToString()
					cliCh_DB.CNR_REG_EXPECTED_COUNT = dt.Rows(0).Item("CNR_REG_EXPECTED_COUNT").ToString()
					cliCh_DB.SAME_DISEASE_LAST_HSP_DT = dt.Rows(0).Item("CH_SAME_DISEASE_LAST_HSP_DT").ToString()
					cliCh_DB.REMARKS = dt.Rows(0).Item("CH_REMARKS").ToString()
					cliCh_DB.HSP_INFECTION_CHK = dt.Rows(0).Item("CH_HSP_INFECTION_CHK").ToString()
					cliCh_DB.DISEASE_READMISSION_FLG = dt.Rows(0).Item("CH_DISEASE_READMISSION_FLG").ToString()
					cliCh_DB.PATH_COUNT = dt.Rows(0).Item("PATH_COUNT").ToString()
					cliCh_DB.PAST_JOB_CD = dt.Rows(0).Item("PAST_JOB_CD").ToString()
					cliCh_DB.LIVE_TOGETHER_STATE_CD = dt.Rows(0).Item("LIVE_TOGETHER_STATE_CD").ToString()
					cliCh_DB.INTRODUCTION_CHK = dt.Rows(0).Item("INTRODUCTION_CHK").ToString()
					cliCh_DB.TIME_OUT_FLG = dt.Rows(0).Item("CH_TIME_OUT_FLG").ToString()
#End Region
				Else
#Region "基本クラスに値を設定"
					' Removes any rows from the table before the fallback query fills it again, so
					' the basic-info result is read from a table holding no earlier rows.
					dt.Clear()

					' With no joined row, the Hsp history number and the Ch history and Ch numbers
					' are set to the string "0", giving callers a fixed value for this case. Every
					' other Hsp and Ch field keeps its previous contents.
					cliHsp_DB.HSP_HISTORY_NO = "0"
					cliCh_DB.HSP_HISTORY_NO = "0"
					cliCh_DB.CH_NO = "0"

					' Loads a query that reads QUAVOTEC_BASICINFO alone, selecting the single
					' patient by number; this branch looks at no Hsp or Ch data.
					pDb.setSQLDa(" SELECT  PATIENT_NO,PATIENT_NM,PATIENT_KNM,PREVIOUS1_NM,PREVIOUS1_KNM,PREVIOUS2_NM,PREVIOUS2_KNM,GENDER_CD,BIRTH_DT,BLOODTYPE_CD,RH_CD,BLOOD_TRAN_CHK,RELATION_PATIENT_NO,SMOKING_CHK,SMOKING_START_AGE,SMOKING_END_AGE,SMOKING_COUNT,SMOKING_AGE,DRINKING_CHK,PREGNANCY_CHK,PREGNANCY_COUNT,CB_CHK,CB_COUNT,MENARCHE_AGE,MENOPAUSE_AGE,REMARKS,FIRSTHSPVST_DT,LASTHSPVST_DT,LASTDEPT_CD,LASTLEFTHSP_DT,NATIONALITY_CD,DOMICILE_ADDRESS_CD,DOMICILE_ADDRESS,CONTACT_PATIENT_NM,CONTACT_RELATION,CONTACT_ZIP_CD,CONTACT_TELNUMBER,CONTACT_ADDRESS,NEW_REG_DT,DATA_CAPTURE_DT,LASTUPDUSER_CD,LASTUPD_DT FROM  QUAVOTEC_BASICINFO  WHERE      PATIENT_NO      = @PATIENT_NO", False)
					' The patient number is bound as an NVarChar parameter named @PATIENT_NO,
					' matching the placeholder in the SQL text, instead of being joined into the
					' statement string.
					pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
					pDb.setValDa("@PATIENT_NO", patientNo)

					' The same table object receives the fallback result. Its columns carry no
					' prefix here, so the reads below use plain names such as PATIENT_NO,
					' BLOOD_TRAN_CHK and CB_COUNT instead of the BASIC_ forms used in the joined
					' branch.
					pDb.execQueryDa(dt)

					' If the patient is missing from the basic-info table as well, nothing more is
					' assigned. The basic object keeps its prior values and the function still
					' returns 0.
					If dt.Rows.Count > 0 Then
						' This is the same field-by-field copy as in the joined branch, and NULLs
						' again become empty strings. NEW_REG_DT, DATA_CAPTURE_DT, LASTUPDUSER_CD
						' and LASTUPD_DT are selected but never copied to the object.
						cliBasicInfo_DB.PATIENT_NO = dt.Rows(0).Item("PATIENT_NO").ToString()
						cliBasicInfo_DB.PATIENT_NM = dt.Rows(0).Item("PATIENT_NM").ToString()
						cliBasicInfo_DB.PATIENT_KNM = dt.Rows(0).Item("PATIENT_KNM").ToString()
						cliBasicInfo_DB.PREVIOUS1_NM = dt.Rows(0).Item("PREVIOUS1_NM").ToString()
						cliBasicInfo_DB.PREVIOUS1_KNM = dt.Rows(0).Item("PREVIOUS1_KNM").ToString()
						cliBasicInfo_DB.PREVIOUS2_NM = dt.Rows(0).Item("PREVIOUS2_NM").ToString()
						cliBasicInfo_DB.PREVIOUS2_KNM = dt.Rows(0).Item("PREVIOUS2_KNM").ToString()
						cliBasicInfo_DB.GENDER_CD = dt.Rows(0).Item("GENDER_CD").ToString()
						cliBasicInfo_DB.BIRTH_DT = dt.Rows(0).Item("BIRTH_DT").ToString()

						cliBasicInfo_DB.BLOODTYPE_CD = dt.Rows(0).Item("BLOODTYPE_CD").ToString()
						cliBasicInfo_DB.RH_CD = dt.Rows(0).Item("RH_CD").ToString()
						cliBasicInfo_DB.BLOOD_TRAN_CHK = dt.Rows(0).Item("BLOOD_TRAN_CHK").ToString()
						cliBasicInfo_DB.RELATION_PATIENT_NO = dt.Rows(0).Item("RELATION_PATIENT_NO").ToString()
						cliBasicInfo_DB.SMOKING_CHK = dt.Rows(0).Item("SMOKING_CHK").ToString()
						cliBasicInfo_DB.SMOKING_START_AGE = dt.Rows(0).Item("SMOKING_START_AGE").ToString()
						cliBasicInfo_DB.SMOKING_END_AGE = dt.Rows(0).Item("SMOKING_END_AGE").ToString()
						cliBasicInfo_DB.SMOKING_COUNT = dt.Rows(0).Item("SMOKING_COUNT").ToString()
						cliBasicInfo_DB.SMOKING_AGE = dt.Rows(0).Item("SMOKING_AGE").ToString()
						cliBasicInfo_DB.DRINKING_CHK = dt.Rows(0).Item("DRINKING_CHK").ToString()
						cliBasicInfo_DB.PREGNANCY_CHK = dt.Rows(0).Item("PREGNANCY_CHK").ToString()
						cliBasicInfo_DB.PREGNANCY_COUNT = dt.Rows(0).Item("PREGNANCY_COUNT").ToString()
						cliBasicInfo_DB.CB_CHK = dt.Rows(0).Item("CB_CHK").ToString()
						cliBasicInfo_DB.CB_COUNT = dt.Rows(0).Item("CB_COUNT").ToString()
						cliBasicInfo_DB.MENARCHE_AGE = dt.Rows(0).Item("MENARCHE_AGE").ToString()
						cliBasicInfo_DB.MENOPAUSE_AGE = dt.Rows(0).Item("MENOPAUSE_AGE").ToString()
						cliBasicInfo_DB.REMARKS = dt.Rows(0).Item("REMARKS").ToString()
						cliBasicInfo_DB.FIRSTHSPVST_DT = dt.Rows(0).Item("FIRSTHSPVST_DT").ToString()
						cliBasicInfo_DB.LASTHSPVST_DT = dt.Rows(0).Item("LASTHSPVST_DT").ToString()
						cliBasicInfo_DB.LASTDEPT_CD = dt.Rows(0).Item("LASTDEPT_CD").ToString()
						cliBasicInfo_DB.LASTLEFTHSP_DT = dt.Rows(0).Item("LASTLEFTHSP_DT").ToString()
						cliBasicInfo_DB.NATIONALITY_CD = dt.Rows(0).Item("NATIONALITY_CD").ToString()
						cliBasicInfo_DB.DOMICILE_ADDRESS_CD = dt.Rows(0).Item("DOMICILE_ADDRESS_CD").ToString()
						cliBasicInfo_DB.DOMICILE_ADDRESS = dt.Rows(0).Item("DOMICILE_ADDRESS").ToString()
						cliBasicInfo_DB.CONTACT_PATIENT_NM = dt.Rows(0).Item("CONTACT_PATIENT_NM").ToString()
						cliBasicInfo_DB.CONTACT_RELATION = dt.Rows(0).Item("CONTACT_RELATION").ToString()
						cliBasicInfo_DB.CONTACT_ZIP_CD = dt.Rows(0).Item("CONTACT_ZIP_CD").ToString()
						cliBasicInfo_DB.CONTACT_TELNUMBER = dt.Rows(0).Item("CONTACT_TELNUMBER").ToString()
						cliBasicInfo_DB.CONTACT_ADDRESS = dt.Rows(0).Item("CONTACT_ADDRESS").ToString()
					End If
#End Region
				End If
			End Using
		Catch ex As System.Exception
			' Throw with no argument rethrows the caught exception with its original stack trace.
			' Database errors and missing-column errors therefore reach the caller unchanged,
			' after the Using block has disposed the table.
			Throw
		End Try
	End Function
#End Region

End Class
