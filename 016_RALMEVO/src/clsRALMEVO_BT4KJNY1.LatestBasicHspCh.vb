' Loads a patient's department stays from LORRIRIA_CH, joined to that patient's QUAVOTEC_BASICINFO
' row and to the LORRIRIA_HSP admission row with the same HSP_HISTORY_NO, and hands the result to
' setBasicHspCh_NEW. The two getBasicHspCh_NEW overloads build the same column list, joins and
' ordering, and differ only in which stays qualify. One wants stays in a department with no
' END_DT, the other stays in a department that began on a given START_DT. Each one stages the SQL
' text on the shared pDb object, declares its parameters, binds their values, and then returns
' setBasicHspCh_NEW's Integer.
Option Strict On

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4
#Region "最新基本、入退院、科歴取得"
    ''' <summary>
    ''' Finds the patient's stays in deptCd whose END_DT is still NULL, so only stays not yet ended
    ''' in that department match. Every matching LORRIRIA_CH row is returned, newest first, and the rows
    ''' are handed to setBasicHspCh_NEW. The Integer returned is whatever that method returns. The
    ''' three target objects are taken ByVal, so if setBasicHspCh_NEW hands back a new instance,
    ''' this caller never sees it; only the ByRef overload passes a replaced instance back.
    ''' </summary>
    Protected Function getBasicHspCh_NEW(pDb As TELREMEX.clsDB, patientNo As String, deptCd As String, _
                                         cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, _
                                         cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, _
                                         cliCh_DB As clsRALMEVO_LORRIRIA_CH _
                                         ) As Integer

        ' Me.GetType().Name gives the runtime type, so a class derived from clsRALMEVO_BT4KJNY1
        ' logs under its own name. GetCurrentMethod().Name is getBasicHspCh_NEW for both
        ' overloads, so only the final message text tells this one apart in the log. This call
        ' runs before the Try, so an exception raised while logging reaches the caller directly.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "入退院連携", "最新基本、入退院、科歴取得 Start")

        ' LORRIRIA_CH drives both joins and both are LEFT JOINs. A stay with no QUAVOTEC_BASICINFO row, or
        ' no LORRIRIA_HSP row for the same PATIENT_NO and HSP_HISTORY_NO, is still returned, with that
        ' table's columns NULL. The AS aliases keep same-named columns from the three tables apart
        ' in the result, such as REMARKS, HSP_DAYS, STATURE and TIME_OUT_FLG. Any code reading
        ' columns by name sees the alias, not the table column name. Rows are sorted by
        ' HSP_HISTORY_NO descending, then by CH_NO descending. For example, rows (HSP_HISTORY_NO
        ' 2, CH_NO 1), (3, 1) and (3, 2) come back as (3, 2), (3, 1), (2, 1).
        Try
            'SQL作成
            pDb.setSQLDa( _
                  " SELECT" _
                & " QUAVOTEC_BASICINFO.PATIENT_NO            AS BASIC_PATIENT_NO " _
                & ",QUAVOTEC_BASICINFO.PATIENT_NM " _
                & ",QUAVOTEC_BASICINFO.PATIENT_KNM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS1_NM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS1_KNM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS2_NM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS2_KNM " _
                & ",QUAVOTEC_BASICINFO.GENDER_CD " _
                & ",QUAVOTEC_BASICINFO.BIRTH_DT " _
                & ",QUAVOTEC_BASICINFO.BLOODTYPE_CD " _
                & ",QUAVOTEC_BASICINFO.RH_CD " _
                & ",QUAVOTEC_BASICINFO.BLOOD_TRAN_CHK        AS BASIC_BLOOD_TRAN_CHK" _
                & ",QUAVOTEC_BASICINFO.RELATION_PATIENT_NO " _
                & ",QUAVOTEC_BASICINFO.SMOKING_CHK " _
                & ",QUAVOTEC_BASICINFO.SMOKING_START_AGE " _
                & ",QUAVOTEC_BASICINFO.SMOKING_END_AGE " _
                & ",QUAVOTEC_BASICINFO.SMOKING_COUNT " _
                & ",QUAVOTEC_BASICINFO.SMOKING_AGE " _
                & ",QUAVOTEC_BASICINFO.DRINKING_CHK " _
                & ",QUAVOTEC_BASICINFO.PREGNANCY_CHK " _
                & ",QUAVOTEC_BASICINFO.PREGNANCY_COUNT " _
                & ",QUAVOTEC_BASICINFO.CB_CHK " _
                & ",QUAVOTEC_BASICINFO.CB_COUNT              AS BASIC_CB_COUNT" _
                & ",QUAVOTEC_BASICINFO.MENARCHE_AGE " _
                & ",QUAVOTEC_BASICINFO.MENOPAUSE_AGE " _
                & ",QUAVOTEC_BASICINFO.REMARKS               AS BASIC_REMARKS" _
                & ",QUAVOTEC_BASICINFO.FIRSTHSPVST_DT " _
                & ",QUAVOTEC_BASICINFO.LASTHSPVST_DT " _
                & ",QUAVOTEC_BASICINFO.LASTDEPT_CD " _
                & ",QUAVOTEC_BASICINFO.LASTLEFTHSP_DT " _
                & ",QUAVOTEC_BASICINFO.NATIONALITY_CD " _
                & ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD " _
                & ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS " _
                & ",QUAVOTEC_BASICINFO.CONTACT_PATIENT_NM " _
                & ",QUAVOTEC_BASICINFO.CONTACT_RELATION " _
                & ",QUAVOTEC_BASICINFO.CONTACT_ZIP_CD " _
                & ",QUAVOTEC_BASICINFO.CONTACT_TELNUMBER " _
                & ",QUAVOTEC_BASICINFO.CONTACT_ADDRESS " _
                & ",LORRIRIA_HSP.PATIENT_NO                  AS HSP_PATIENT_NO" _
                & ",LORRIRIA_HSP.HSP_HISTORY_NO              AS HSP_HSP_HISTORY_NO" _
                & ",LORRIRIA_HSP.BYOREKI_NO                  AS HSP_BYOREKI_NO" _
                & ",LORRIRIA_HSP.DEPT_CD                     AS HSP_DEPT_CD" _
                & ",LORRIRIA_HSP.WARD_CD                     AS HSP_WARD_CD" _
                & ",LORRIRIA_HSP.DOCTOR_CD                   AS HSP_DOCTOR_CD" _
                & ",LORRIRIA_HSP.HSP_CNL_CD " _
                & ",LORRIRIA_HSP.READMISSION_FLG             AS HSP_READMISSION_FLG" _
                & ",LORRIRIA_HSP.HSP_AIM_CD                  AS HSP_HSP_AIM_CD" _
                & ",LORRIRIA_HSP.HSP_FORM_CD                 AS HSP_HSP_FORM_CD" _
                & ",LORRIRIA_HSP.HSP_DT " _
                & ",LORRIRIA_HSP.HSP_TIME " _
                & ",LORRIRIA_HSP.HSP_AGE " _
                & ",LORRIRIA_HSP.HSP_MONTH_AGE " _
                & ",LORRIRIA_HSP.HSP_DAY_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_DT " _
                & ",LORRIRIA_HSP.OUT_HSP_TIME " _
                & ",LORRIRIA_HSP.OUT_HSP_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_MONTH_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_DAY_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_CNL_CD " _
                & ",LORRIRIA_HSP.OUT_HSP_OUTCOME_CD " _
                & ",LORRIRIA_HSP.HSP_DAYS                    AS HSP_HSP_DAYS" _
                & ",LORRIRIA_HSP.CHANGE_DEPT_CHK " _
                & ",LORRIRIA_HSP.HOLD_DEPT_CHK " _
                & ",LORRIRIA_HSP.TAKE_AMBULANCE_CHK          AS HSP_TAKE_AMBULANCE_CHK" _
                & ",LORRIRIA_HSP.PLAN_EMERGENCY_CD           AS HSP_PLAN_EMERGENCY_CD" _
                & ",LORRIRIA_HSP.CLINICAL_TRIAL_CHK          AS HSP_CLINICAL_TRIAL_CHK" _
                & ",LORRIRIA_HSP.LAST_SELF_OTHER_HSP_DIV     AS HSP_LAST_SELF_OTHER_HSP_DIV" _
                & ",LORRIRIA_HSP.LAST_OUT_HSP_DT             AS HSP_LAST_OUT_HSP_DT" _
                & ",LORRIRIA_HSP.DPC_NO " _
                & ",LORRIRIA_HSP.TOTAL_MED_COST              AS HSP_TOTAL_MED_COST" _
                & ",LORRIRIA_HSP.MED_COST_COUNT              AS HSP_MED_COST_COUNT" _
                & ",LORRIRIA_HSP.EXCLUDE_STATISTICS_FLG      AS HSP_EXCLUDE_STATISTICS_FLG" _
                & ",LORRIRIA_HSP.SAME_DISEASE_LAST_HSP_DT    AS HSP_SAME_DISEASE_LAST_HSP_DT" _
                & ",LORRIRIA_HSP.REMARKS                     AS HSP_REMARKS" _
                & ",LORRIRIA_HSP.HSP_INFECTION_CHK           AS HSP_HSP_INFECTION_CHK" _
                & ",LORRIRIA_HSP.HSP_FREEITEM1 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM2 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM3 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM4 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM5 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM6 " _
                & ",LORRIRIA_HSP.DISEASE_READMISSION_FLG     AS HSP_DISEASE_READMISSION_FLG" _
                & ",LORRIRIA_HSP.STATURE                     AS HSP_STATURE" _
                & ",LORRIRIA_HSP.WEIGHT                      AS HSP_WEIGHT" _
                & ",LORRIRIA_HSP.TIME_OUT_FLG                AS HSP_TIME_OUT_FLG" _
                & ",LORRIRIA_CH.PATIENT_NO                   AS CH_PATIENT_NO" _
                & ",LORRIRIA_CH.HSP_HISTORY_NO               AS CH_HSP_HISTORY_NO" _
                & ",LORRIRIA_CH.CH_NO " _
                & ",LORRIRIA_CH.BYOREKI_NO                   AS CH_BYOREKI_NO" _
                & ",LORRIRIA_CH.DEPT_CD                      AS CH_DEPT_CD" _
                & ",LORRIRIA_CH.WARD_CD                      AS CH_WARD_CD" _
                & ",LORRIRIA_CH.DOCTOR_CD                    AS CH_DOCTOR_CD" _
                & ",LORRIRIA_CH.HSP_FLG " _
                & ",LORRIRIA_CH.OUT_HSP_FLG " _
                & ",LORRIRIA_CH.MAIN_DPM_FLG " _
                & ",LORRIRIA_CH.ZIP_CD " _
                & ",LORRIRIA_CH.AREA_CD " _
                & ",LORRIRIA_CH.ADDRESS_NM " _
                & ",LORRIRIA_CH.TELNUMBER " _
                & ",LORRIRIA_CH.READMISSION_FLG              AS CH_READMISSION_FLG" _
                & ",LORRIRIA_CH.HSP_AIM_CD                   AS CH_HSP_AIM_CD" _
                & ",LORRIRIA_CH.HSP_FORM_CD                  AS CH_HSP_FORM_CD" _
                & ",LORRIRIA_CH.INTRODUCED_CD " _
                & ",LORRIRIA_CH.INTRODUCED_NM " _
                & ",LORRIRIA_CH.INTRODUCED_DOCTOR_NM " _
                & ",LORRIRIA_CH.INTRODUCED_REMARKS " _
                & ",LORRIRIA_CH.REFERENCE_CD " _
                & ",LORRIRIA_CH.REFERENCE_NM " _
                & ",LORRIRIA_CH.REFERENCE_DOCTOR_NM " _
                & ",LORRIRIA_CH.REFERENCE_REMARKS " _
                & ",LORRIRIA_CH.START_CNL_CD " _
                & ",LORRIRIA_CH.START_DT " _
                & ",LORRIRIA_CH.START_TIME " _
                & ",LORRIRIA_CH.START_AGE " _
                & ",LORRIRIA_CH.START_MONTH_AGE " _
                & ",LORRIRIA_CH.START_DAY_AGE " _
                & ",LORRIRIA_CH.END_DT " _
                & ",LORRIRIA_CH.END_TIME " _
                & ",LORRIRIA_CH.END_AGE " _
                & ",LORRIRIA_CH.END_MONTH_AGE " _
                & ",LORRIRIA_CH.END_DAY_AGE " _
                & ",LORRIRIA_CH.HSP_DAYS                     AS CH_HSP_DAYS" _
                & ",LORRIRIA_CH.END_CNL_CD " _
                & ",LORRIRIA_CH.END_OUTCOME_CD " _
                & ",LORRIRIA_CH.STATURE                      AS CH_STATURE" _
                & ",LORRIRIA_CH.WEIGHT                       AS CH_WEIGHT" _
                & ",LORRIRIA_CH.INSURANCE_CD1 " _
                & ",LORRIRIA_CH.INSURANCE_CD2 " _
                & ",LORRIRIA_CH.INSURANCE_CD3 " _
                & ",LORRIRIA_CH.CURRENT_JOB_CD " _
                & ",LORRIRIA_CH.FIRST_DIAGNOSIS_DT " _
                & ",LORRIRIA_CH.OTHER_DEPT_CHK " _
                & ",LORRIRIA_CH.BLOOD_TRAN_CHK               AS CH_BLOOD_TRAN_CHK" _
                & ",LORRIRIA_CH.OPE_CHK " _
                & ",LORRIRIA_CH.DPC_CD " _
                & ",LORRIRIA_CH.TOTAL_MED_COST               AS CH_TOTAL_MED_COST" _
                & ",LORRIRIA_CH.INFECTION1 " _
                & ",LORRIRIA_CH.INFECTION2 " _
                & ",LORRIRIA_CH.INFECTION3 " _
                & ",LORRIRIA_CH.INFECTION4 " _
                & ",LORRIRIA_CH.INFECTION5 " _
                & ",LORRIRIA_CH.INFECTION6 " _
                & ",LORRIRIA_CH.OTHER_INFECTION " _
                & ",LORRIRIA_CH.ALLERGY1 " _
                & ",LORRIRIA_CH.ALLERGY2 " _
                & ",LORRIRIA_CH.ALLERGY3 " _
                & ",LORRIRIA_CH.ALLERGY4 " _
                & ",LORRIRIA_CH.ALLERGY5 " _
                & ",LORRIRIA_CH.ALLERGY6 " _
                & ",LORRIRIA_CH.OTHER_ALLERGY " _
                & ",LORRIRIA_CH.LAST_OUT_HSP_DT              AS CH_LAST_OUT_HSP_DT" _
                & ",LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV      AS CH_LAST_SELF_OTHER_HSP_DIV" _
                & ",LORRIRIA_CH.COMMENT " _
                & ",LORRIRIA_CH.EXCLUDE_STATISTICS_FLG       AS CH_EXCLUDE_STATISTICS_FLG" _
                & ",LORRIRIA_CH.REG_STATUS_CD " _
                & ",LORRIRIA_CH.REG_FINISHED_DT " _
                & ",LORRIRIA_CH.REG_PERSON_CD " _
                & ",LORRIRIA_CH.DISEASE_COUNT " _
                & ",LORRIRIA_CH.OPE_COUNT " _
                & ",LORRIRIA_CH.CARE_COUNT " _
                & ",LORRIRIA_CH.TEST_COUNT " _
                & ",LORRIRIA_CH.ASST_ITM1_COUNT " _
                & ",LORRIRIA_CH.ASST_ITM2_COUNT " _
                & ",LORRIRIA_CH.CB_COUNT " _
                & ",LORRIRIA_CH.EMERGENCY_COUNT " _
                & ",LORRIRIA_CH.OTHER_DEPT_COUNT " _
                & ",LORRIRIA_CH.MED_COST_COUNT               AS CH_MED_COST_COUNT" _
                & ",LORRIRIA_CH.HOUSEHOLDER_NM " _
                & ",LORRIRIA_CH.RELATION_CD " _
                & ",LORRIRIA_CH.TAKE_AMBULANCE_CHK           AS CH_TAKE_AMBULANCE_CHK" _
                & ",LORRIRIA_CH.PLAN_EMERGENCY_CD            AS CH_PLAN_EMERGENCY_CD" _
                & ",LORRIRIA_CH.CLINICAL_TRIAL_CHK           AS CH_CLINICAL_TRIAL_CHK" _
                & ",LORRIRIA_CH.CNR_REG_COUNT " _
                & ",LORRIRIA_CH.CNR_REG_EXPECTED_COUNT " _
                & ",LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT     AS CH_SAME_DISEASE_LAST_HSP_DT" _
                & ",LORRIRIA_CH.REMARKS                      AS CH_REMARKS" _
                & ",LORRIRIA_CH.HSP_INFECTION_CHK            AS CH_HSP_INFECTION_CHK" _
                & ",LORRIRIA_CH.DISEASE_READMISSION_FLG      AS CH_DISEASE_READMISSION_FLG" _
                & ",LORRIRIA_CH.PATH_COUNT " _
                & ",LORRIRIA_CH.PAST_JOB_CD " _
                & ",LORRIRIA_CH.LIVE_TOGETHER_STATE_CD " _
                & ",LORRIRIA_CH.INTRODUCTION_CHK " _
                & ",LORRIRIA_CH.TIME_OUT_FLG                 AS CH_TIME_OUT_FLG" _
                & " FROM " _
                & " (LORRIRIA_CH" _
                & " LEFT JOIN QUAVOTEC_BASICINFO" _
                & " ON " _
                & "        LORRIRIA_CH.PATIENT_NO       = QUAVOTEC_BASICINFO.PATIENT_NO) " _
                & " LEFT JOIN LORRIRIA_HSP" _
                & " ON " _
                & "         LORRIRIA_CH.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO" _
                & "      AND LORRIRIA_CH.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO " _
                & " WHERE" _
                & "      LORRIRIA_CH.PATIENT_NO   = @PATIENT_NO" _
                & " AND LORRIRIA_CH.DEPT_CD      = @DEPT_CD" _
                & " AND LORRIRIA_CH.END_DT       IS NULL " _
                & " ORDER BY " _
                & " LORRIRIA_CH.HSP_HISTORY_NO DESC" _
                & " ,LORRIRIA_CH.CH_NO DESC " _
                , False)
            ' Both values travel as bound parameters that fill the @PATIENT_NO and @DEPT_CD
            ' placeholders in the WHERE clause, not as text spliced into the SQL. Quotes or other
            ' characters in a patient number or department code therefore stay data and never
            ' alter the statement. Each placeholder is declared with setParamDa before setValDa
            ' binds its value, and the names must match the SQL text exactly, including the @
            ' prefix.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' The department filter applies to LORRIRIA_CH.DEPT_CD, the stay's department, not
            ' LORRIRIA_HSP.DEPT_CD. An admission that began in another department still matches if it
            ' has an open stay in deptCd.
            pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            'SQL設定
            pDb.setValDa("@PATIENT_NO", patientNo)
            ' Matching uses plain SQL equality. A stay whose DEPT_CD is NULL never matches,
            ' because comparing NULL with = is never true. patientNo and deptCd must be exactly as
            ' stored in LORRIRIA_CH. If no stay passes the filter, including the END_DT IS NULL
            ' test, the query simply yields no rows.
            pDb.setValDa("@DEPT_CD", deptCd)

            ' This method never executes the SQL itself, and the SQL text is not passed as an
            ' argument. The statement and bound values staged above reach setBasicHspCh_NEW only
            ' through pDb, so every setSQLDa, setParamDa and setValDa call must come before this
            ' line. deptCd is not passed on. Any department detail setBasicHspCh_NEW needs has to
            ' come from the returned columns, such as CH_DEPT_CD or HSP_DEPT_CD.
            Return setBasicHspCh_NEW(pDb, patientNo, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)

        Catch ex As Exception
            ' Throw with no operand rethrows the caught exception with its original stack trace. A
            ' failure while staging the query, or inside setBasicHspCh_NEW, therefore reaches the
            ' caller unchanged, and no Integer is returned on that path. The Catch adds no logging
            ' or cleanup of its own.
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Unlike the other overload, this one has no END_DT IS NULL condition. A stay in deptCd that
    ''' started on startDt matches whether or not it has ended. For example, if admissions 4 and 5
    ''' each hold a stay in deptCd with that START_DT, both rows come back, admission 5 first, even
    ''' if admission 4's stay already has an END_DT. The three target parameters are ByRef here, so
    ''' they refer to the caller's own variables rather than copies of their references.
    ''' </summary>
    Protected Function getBasicHspCh_NEW(pDb As TELREMEX.clsDB, patientNo As String, deptCd As String, startDt As String, ByRef cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, ByRef cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, ByRef cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Integer

        ' The "(1-1G)" suffix in the message is the only thing that tells this overload's log
        ' lines from the other's. Both log under the same method name, and the "Start" text is
        ' otherwise identical.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "入退院連携", "最新基本、入退院、科歴取得(1-1G) Start")

        ' The SELECT below must keep the same columns and AS aliases as the other overload's
        ' query, because both result sets go to the same setBasicHspCh_NEW. If a column or alias
        ' changes in only one of the two queries, the rows that method receives will differ
        ' depending on which overload ran.
        Try
            'SQL作成
            pDb.setSQLDa( _
                  " SELECT" _
                & " QUAVOTEC_BASICINFO.PATIENT_NO            AS BASIC_PATIENT_NO " _
                & ",QUAVOTEC_BASICINFO.PATIENT_NM " _
                & ",QUAVOTEC_BASICINFO.PATIENT_KNM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS1_NM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS1_KNM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS2_NM " _
                & ",QUAVOTEC_BASICINFO.PREVIOUS2_KNM " _
                & ",QUAVOTEC_BASICINFO.GENDER_CD " _
                & ",QUAVOTEC_BASICINFO.BIRTH_DT " _
                & ",QUAVOTEC_BASICINFO.BLOODTYPE_CD " _
                & ",QUAVOTEC_BASICINFO.RH_CD " _
                & ",QUAVOTEC_BASICINFO.BLOOD_TRAN_CHK        AS BASIC_BLOOD_TRAN_CHK" _
                & ",QUAVOTEC_BASICINFO.RELATION_PATIENT_NO " _
                & ",QUAVOTEC_BASICINFO.SMOKING_CHK " _
                & ",QUAVOTEC_BASICINFO.SMOKING_START_AGE " _
                & ",QUAVOTEC_BASICINFO.SMOKING_END_AGE " _
                & ",QUAVOTEC_BASICINFO.SMOKING_COUNT " _
                & ",QUAVOTEC_BASICINFO.SMOKING_AGE " _
                & ",QUAVOTEC_BASICINFO.DRINKING_CHK " _
                & ",QUAVOTEC_BASICINFO.PREGNANCY_CHK " _
                & ",QUAVOTEC_BASICINFO.PREGNANCY_COUNT " _
                & ",QUAVOTEC_BASICINFO.CB_CHK " _
                & ",QUAVOTEC_BASICINFO.CB_COUNT              AS BASIC_CB_COUNT" _
                & ",QUAVOTEC_BASICINFO.MENARCHE_AGE " _
                & ",QUAVOTEC_BASICINFO.MENOPAUSE_AGE " _
                & ",QUAVOTEC_BASICINFO.REMARKS               AS BASIC_REMARKS" _
                & ",QUAVOTEC_BASICINFO.FIRSTHSPVST_DT " _
                & ",QUAVOTEC_BASICINFO.LASTHSPVST_DT " _
                & ",QUAVOTEC_BASICINFO.LASTDEPT_CD " _
                & ",QUAVOTEC_BASICINFO.LASTLEFTHSP_DT " _
                & ",QUAVOTEC_BASICINFO.NATIONALITY_CD " _
                & ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD " _
                & ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS " _
                & ",QUAVOTEC_BASICINFO.CONTACT_PATIENT_NM " _
                & ",QUAVOTEC_BASICINFO.CONTACT_RELATION " _
                & ",QUAVOTEC_BASICINFO.CONTACT_ZIP_CD " _
                & ",QUAVOTEC_BASICINFO.CONTACT_TELNUMBER " _
                & ",QUAVOTEC_BASICINFO.CONTACT_ADDRESS " _
                & ",LORRIRIA_HSP.PATIENT_NO                  AS HSP_PATIENT_NO" _
                & ",LORRIRIA_HSP.HSP_HISTORY_NO              AS HSP_HSP_HISTORY_NO" _
                & ",LORRIRIA_HSP.BYOREKI_NO                  AS HSP_BYOREKI_NO" _
                & ",LORRIRIA_HSP.DEPT_CD                     AS HSP_DEPT_CD" _
                & ",LORRIRIA_HSP.WARD_CD                     AS HSP_WARD_CD" _
                & ",LORRIRIA_HSP.DOCTOR_CD                   AS HSP_DOCTOR_CD" _
                & ",LORRIRIA_HSP.HSP_CNL_CD " _
                & ",LORRIRIA_HSP.READMISSION_FLG             AS HSP_READMISSION_FLG" _
                & ",LORRIRIA_HSP.HSP_AIM_CD                  AS HSP_HSP_AIM_CD" _
                & ",LORRIRIA_HSP.HSP_FORM_CD                 AS HSP_HSP_FORM_CD" _
                & ",LORRIRIA_HSP.HSP_DT " _
                & ",LORRIRIA_HSP.HSP_TIME " _
                & ",LORRIRIA_HSP.HSP_AGE " _
                & ",LORRIRIA_HSP.HSP_MONTH_AGE " _
                & ",LORRIRIA_HSP.HSP_DAY_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_DT " _
                & ",LORRIRIA_HSP.OUT_HSP_TIME " _
                & ",LORRIRIA_HSP.OUT_HSP_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_MONTH_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_DAY_AGE " _
                & ",LORRIRIA_HSP.OUT_HSP_CNL_CD " _
                & ",LORRIRIA_HSP.OUT_HSP_OUTCOME_CD " _
                & ",LORRIRIA_HSP.HSP_DAYS                    AS HSP_HSP_DAYS" _
                & ",LORRIRIA_HSP.CHANGE_DEPT_CHK " _
                & ",LORRIRIA_HSP.HOLD_DEPT_CHK " _
                & ",LORRIRIA_HSP.TAKE_AMBULANCE_CHK          AS HSP_TAKE_AMBULANCE_CHK" _
                & ",LORRIRIA_HSP.PLAN_EMERGENCY_CD           AS HSP_PLAN_EMERGENCY_CD" _
                & ",LORRIRIA_HSP.CLINICAL_TRIAL_CHK          AS HSP_CLINICAL_TRIAL_CHK" _
                & ",LORRIRIA_HSP.LAST_SELF_OTHER_HSP_DIV     AS HSP_LAST_SELF_OTHER_HSP_DIV" _
                & ",LORRIRIA_HSP.LAST_OUT_HSP_DT             AS HSP_LAST_OUT_HSP_DT" _
                & ",LORRIRIA_HSP.DPC_NO " _
                & ",LORRIRIA_HSP.TOTAL_MED_COST              AS HSP_TOTAL_MED_COST" _
                & ",LORRIRIA_HSP.MED_COST_COUNT              AS HSP_MED_COST_COUNT" _
                & ",LORRIRIA_HSP.EXCLUDE_STATISTICS_FLG      AS HSP_EXCLUDE_STATISTICS_FLG" _
                & ",LORRIRIA_HSP.SAME_DISEASE_LAST_HSP_DT    AS HSP_SAME_DISEASE_LAST_HSP_DT" _
                & ",LORRIRIA_HSP.REMARKS                     AS HSP_REMARKS" _
                & ",LORRIRIA_HSP.HSP_INFECTION_CHK           AS HSP_HSP_INFECTION_CHK" _
                & ",LORRIRIA_HSP.HSP_FREEITEM1 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM2 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM3 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM4 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM5 " _
                & ",LORRIRIA_HSP.HSP_FREEITEM6 " _
                & ",LORRIRIA_HSP.DISEASE_READMISSION_FLG     AS HSP_DISEASE_READMISSION_FLG" _
                & ",LORRIRIA_HSP.STATURE                     AS HSP_STATURE" _
                & ",LORRIRIA_HSP.WEIGHT                      AS HSP_WEIGHT" _
                & ",LORRIRIA_HSP.TIME_OUT_FLG                AS HSP_TIME_OUT_FLG" _
                & ",LORRIRIA_CH.PATIENT_NO                   AS CH_PATIENT_NO" _
                & ",LORRIRIA_CH.HSP_HISTORY_NO               AS CH_HSP_HISTORY_NO" _
                & ",LORRIRIA_CH.CH_NO " _
                & ",LORRIRIA_CH.BYOREKI_NO                   AS CH_BYOREKI_NO" _
                & ",LORRIRIA_CH.DEPT_CD                      AS CH_DEPT_CD" _
                & ",LORRIRIA_CH.WARD_CD                      AS CH_WARD_CD" _
                & ",LORRIRIA_CH.DOCTOR_CD                    AS CH_DOCTOR_CD" _
                & ",LORRIRIA_CH.HSP_FLG " _
                & ",LORRIRIA_CH.OUT_HSP_FLG " _
                & ",LORRIRIA_CH.MAIN_DPM_FLG " _
                & ",LORRIRIA_CH.ZIP_CD " _
                & ",LORRIRIA_CH.AREA_CD " _
                & ",LORRIRIA_CH.ADDRESS_NM " _
                & ",LORRIRIA_CH.TELNUMBER " _
                & ",LORRIRIA_CH.READMISSION_FLG              AS CH_READMISSION_FLG" _
                & ",LORRIRIA_CH.HSP_AIM_CD                   AS CH_HSP_AIM_CD" _
                & ",LORRIRIA_CH.HSP_FORM_CD                  AS CH_HSP_FORM_CD" _
                & ",LORRIRIA_CH.INTRODUCED_CD " _
                & ",LORRIRIA_CH.INTRODUCED_NM " _
                & ",LORRIRIA_CH.INTRODUCED_DOCTOR_NM " _
                & ",LORRIRIA_CH.INTRODUCED_REMARKS " _
                & ",LORRIRIA_CH.REFERENCE_CD " _
                & ",LORRIRIA_CH.REFERENCE_NM " _
                & ",LORRIRIA_CH.REFERENCE_DOCTOR_NM " _
                & ",LORRIRIA_CH.REFERENCE_REMARKS " _
                & ",LORRIRIA_CH.START_CNL_CD " _
                & ",LORRIRIA_CH.START_DT " _
                & ",LORRIRIA_CH.START_TIME " _
                & ",LORRIRIA_CH.START_AGE " _
                & ",LORRIRIA_CH.START_MONTH_AGE " _
                & ",LORRIRIA_CH.START_DAY_AGE " _
                & ",LORRIRIA_CH.END_DT " _
                & ",LORRIRIA_CH.END_TIME " _
                & ",LORRIRIA_CH.END_AGE " _
                & ",LORRIRIA_CH.END_MONTH_AGE " _
                & ",LORRIRIA_CH.END_DAY_AGE " _
                & ",LORRIRIA_CH.HSP_DAYS                     AS CH_HSP_DAYS" _
                & ",LORRIRIA_CH.END_CNL_CD " _
                & ",LORRIRIA_CH.END_OUTCOME_CD " _
                & ",LORRIRIA_CH.STATURE                      AS CH_STATURE" _
                & ",LORRIRIA_CH.WEIGHT                       AS CH_WEIGHT" _
                & ",LORRIRIA_CH.INSURANCE_CD1 " _
                & ",LORRIRIA_CH.INSURANCE_CD2 " _
                & ",LORRIRIA_CH.INSURANCE_CD3 " _
                & ",LORRIRIA_CH.CURRENT_JOB_CD " _
                & ",LORRIRIA_CH.FIRST_DIAGNOSIS_DT " _
                & ",LORRIRIA_CH.OTHER_DEPT_CHK " _
                & ",LORRIRIA_CH.BLOOD_TRAN_CHK               AS CH_BLOOD_TRAN_CHK" _
                & ",LORRIRIA_CH.OPE_CHK " _
                & ",LORRIRIA_CH.DPC_CD " _
                & ",LORRIRIA_CH.TOTAL_MED_COST               AS CH_TOTAL_MED_COST" _
                & ",LORRIRIA_CH.INFECTION1 " _
                & ",LORRIRIA_CH.INFECTION2 " _
                & ",LORRIRIA_CH.INFECTION3 " _
                & ",LORRIRIA_CH.INFECTION4 " _
                & ",LORRIRIA_CH.INFECTION5 " _
                & ",LORRIRIA_CH.INFECTION6 " _
                & ",LORRIRIA_CH.OTHER_INFECTION " _
                & ",LORRIRIA_CH.ALLERGY1 " _
                & ",LORRIRIA_CH.ALLERGY2 " _
                & ",LORRIRIA_CH.ALLERGY3 " _
                & ",LORRIRIA_CH.ALLERGY4 " _
                & ",LORRIRIA_CH.ALLERGY5 " _
                & ",LORRIRIA_CH.ALLERGY6 " _
                & ",LORRIRIA_CH.OTHER_ALLERGY " _
                & ",LORRIRIA_CH.LAST_OUT_HSP_DT              AS CH_LAST_OUT_HSP_DT" _
                & ",LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV      AS CH_LAST_SELF_OTHER_HSP_DIV" _
                & ",LORRIRIA_CH.COMMENT " _
                & ",LORRIRIA_CH.EXCLUDE_STATISTICS_FLG       AS CH_EXCLUDE_STATISTICS_FLG" _
                & ",LORRIRIA_CH.REG_STATUS_CD " _
                & ",LORRIRIA_CH.REG_FINISHED_DT " _
                & ",LORRIRIA_CH.REG_PERSON_CD " _
                & ",LORRIRIA_CH.DISEASE_COUNT " _
                & ",LORRIRIA_CH.OPE_COUNT " _
                & ",LORRIRIA_CH.CARE_COUNT " _
                & ",LORRIRIA_CH.TEST_COUNT " _
                & ",LORRIRIA_CH.ASST_ITM1_COUNT " _
                & ",LORRIRIA_CH.ASST_ITM2_COUNT " _
                & ",LORRIRIA_CH.CB_COUNT " _
                & ",LORRIRIA_CH.EMERGENCY_COUNT " _
                & ",LORRIRIA_CH.OTHER_DEPT_COUNT " _
                & ",LORRIRIA_CH.MED_COST_COUNT               AS CH_MED_COST_COUNT" _
                & ",LORRIRIA_CH.HOUSEHOLDER_NM " _
                & ",LORRIRIA_CH.RELATION_CD " _
                & ",LORRIRIA_CH.TAKE_AMBULANCE_CHK           AS CH_TAKE_AMBULANCE_CHK" _
                & ",LORRIRIA_CH.PLAN_EMERGENCY_CD            AS CH_PLAN_EMERGENCY_CD" _
                & ",LORRIRIA_CH.CLINICAL_TRIAL_CHK           AS CH_CLINICAL_TRIAL_CHK" _
                & ",LORRIRIA_CH.CNR_REG_COUNT " _
                & ",LORRIRIA_CH.CNR_REG_EXPECTED_COUNT " _
                & ",LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT     AS CH_SAME_DISEASE_LAST_HSP_DT" _
                & ",LORRIRIA_CH.REMARKS                      AS CH_REMARKS" _
                & ",LORRIRIA_CH.HSP_INFECTION_CHK            AS CH_HSP_INFECTION_CHK" _
                & ",LORRIRIA_CH.DISEASE_READMISSION_FLG      AS CH_DISEASE_READMISSION_FLG" _
                & ",LORRIRIA_CH.PATH_COUNT " _
                & ",LORRIRIA_CH.PAST_JOB_CD " _
                & ",LORRIRIA_CH.LIVE_TOGETHER_STATE_CD " _
                & ",LORRIRIA_CH.INTRODUCTION_CHK " _
                & ",LORRIRIA_CH.TIME_OUT_FLG                 AS CH_TIME_OUT_FLG" _
                & " FROM " _
                & " (LORRIRIA_CH" _
                & " LEFT JOIN QUAVOTEC_BASICINFO" _
                & " ON " _
                & "        LORRIRIA_CH.PATIENT_NO       = QUAVOTEC_BASICINFO.PATIENT_NO) " _
                & " LEFT JOIN LORRIRIA_HSP" _
                & " ON " _
                & "         LORRIRIA_CH.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO" _
                & "      AND LORRIRIA_CH.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO " _
                & " WHERE" _
                & "      LORRIRIA_CH.PATIENT_NO   = @PATIENT_NO" _
                & " AND LORRIRIA_CH.DEPT_CD      = @DEPT_CD" _
                & " AND LORRIRIA_CH.START_DT     = @START_DT" _
                & " ORDER BY " _
                & " LORRIRIA_CH.HSP_HISTORY_NO DESC" _
                & " ,LORRIRIA_CH.CH_NO DESC " _
                , False)
            ' Same parameter as in the other overload, bound as dbNVarChar and compared with
            ' LORRIRIA_CH.PATIENT_NO.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' As in the other overload, this filters on the stay's own department in
            ' LORRIRIA_CH.DEPT_CD, not the admission's department in LORRIRIA_HSP.DEPT_CD.
            pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' START_DT is the only parameter declared as a date type; the other two are declared
            ' as dbNVarChar. The value bound to it below arrives as a String, so the @START_DT
            ' parameter, not the string itself, sets the type that the SQL comparison sees.
            pDb.setParamDa("@START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            'SQL設定
            pDb.setValDa("@PATIENT_NO", patientNo)
            ' deptCd is bound here exactly as passed in. Nothing in this method trims it or checks
            ' it for Nothing before it reaches the query.
            pDb.setValDa("@DEPT_CD", deptCd)
            ' The startDt string is handed to setValDa unchanged for a parameter declared as
            ' dbDateTime. Any parsing into a date happens inside clsDB, not here. The SQL uses
            ' plain equality on START_DT, so a stored value that includes a time of day matches
            ' only if the bound value carries that same time.
            pDb.setValDa("@START_DT", startDt)

            ' The ByRef parameters are passed straight through. Whatever cliBasicInfo_DB,
            ' cliHsp_DB and cliCh_DB hold when setBasicHspCh_NEW returns is what the caller's
            ' variables hold afterwards. The caller should read them again after this call rather
            ' than rely on references taken before it.
            Return setBasicHspCh_NEW(pDb, patientNo, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)

        Catch ex As Exception
            ' Rethrows the original exception unchanged, as in the other overload. The caller gets
            ' no return value, and the ByRef targets keep whatever setBasicHspCh_NEW had assigned
            ' before the failure.
            Throw
        End Try

    End Function

#End Region

End Class
