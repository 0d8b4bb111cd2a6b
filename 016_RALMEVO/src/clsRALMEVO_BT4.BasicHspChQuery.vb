' Looks up one clinical visit by patient, department and start date, and copies it into three
' objects the caller supplies, together with the patient master record and the linked admission
' record. The function is part of clsRALMEVO_BT4, and all its database work goes through the clsDB
' instance it is given. It sets the SQL text, declares and fills three parameters, runs the query
' into a DataTable, and reads the first row by column name. It returns False when nothing matches,
' and True once every field of all three objects has been assigned. The objects are filled in
' place, so the caller must create them before the call and read them afterwards.
Option Strict Off
Option Explicit On
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4
    Implements IDisposable

#Region "DBアクセス"

    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     科歴基本情報を取得する[転送元一覧]
    ''' </summary>
    ''' <param name="pDb">(I)DB接続クラス</param>
    ''' <param name="patientNo">(I)個人総合ID</param>
    ''' <param name="deptCd">(I)診療科細別コード</param>
    ''' <param name="startDate">(I)診療開始日</param>
    ''' <returns>取得有無</returns>
    ''' --------------------------------------------------------------------
    Protected Function getSqlParam_BasicHspCh(ByVal pDb As clsDB, ByVal patientNo As String,
                                              ByVal deptCd As String, ByVal startDate As String,
                                              ByVal cliBasicInfo_DB As RALMEVO.clsRALMEVO_QUAVOTEC_BASICINFO,
                                              ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean

        ' The start entry is written at debug level before any database call, so it is logged even
        ' when the query later throws. The method name comes from reflection at run time, so the
        ' log follows any rename of this function.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name,
                                System.Reflection.MethodBase.GetCurrentMethod().Name,
                                "システム連携", "連携共通",
                                "科歴情報取得 Start")

        ' An exception from pDb reaches the caller, and so does an ArgumentException from a column
        ' name that is not in the result. This function returns False only when no visit matches,
        ' never because of an error.
        Try
            ' The Using block disposes tblData on every exit, including the early Return False and
            ' any exception. Every value is copied out as a string, so the filled objects keep no
            ' reference to the table or its rows.
            Using tblData As DataTable = New DataTable
                ' Holds True when the query returned no rows, which is the condition for the early
                ' return below. It is not used after that test.
                Dim blnDataExists As Boolean                '---<データ存在チェック用>------------------------

                ' LORRIRIA_CH drives the query. A row is returned only when a visit matches the
                ' patient, department and start date. QUAVOTEC_BASICINFO and LORRIRIA_HSP are LEFT JOINed,
                ' so a visit with no patient master row or no admission row is still returned,
                ' with DBNull in those columns. LORRIRIA_HSP must match on both PATIENT_NO and
                ' HSP_HISTORY_NO, so it links to the same admission as the visit. Columns whose
                ' names occur in more than one table carry a BASIC_, HSP_ or CH_ alias, and the
                ' reads below use those aliases. Renaming or adding a column here means changing
                ' the matching read, or the lookup by name fails at run time. The fragments are
                ' joined with no separator, so each one must end in a space or the next must begin
                ' with a comma. For example, "CH_TIME_OUT_FLG " needs its trailing space before
                ' "FROM ". The ORDER BY puts the highest HSP_HISTORY_NO first, and within it the
                ' highest CH_NO. When several visits share the same department and start date,
                ' only that first row is copied and the rest are ignored.
                Call pDb.setSQLDa(" SELECT " &
                                  "QUAVOTEC_BASICINFO.PATIENT_NO            AS BASIC_PATIENT_NO " &
                                  ",QUAVOTEC_BASICINFO.PATIENT_NM " &
                                  ",QUAVOTEC_BASICINFO.PATIENT_KNM " &
                                  ",QUAVOTEC_BASICINFO.PREVIOUS1_NM " &
                                  ",QUAVOTEC_BASICINFO.PREVIOUS1_KNM " &
                                  ",QUAVOTEC_BASICINFO.PREVIOUS2_NM " &
                                  ",QUAVOTEC_BASICINFO.PREVIOUS2_KNM " &
                                  ",QUAVOTEC_BASICINFO.GENDER_CD " &
                                  ",QUAVOTEC_BASICINFO.BIRTH_DT " &
                                  ",QUAVOTEC_BASICINFO.BLOODTYPE_CD " &
                                  ",QUAVOTEC_BASICINFO.RH_CD " &
                                  ",QUAVOTEC_BASICINFO.BLOOD_TRAN_CHK        AS BASIC_BLOOD_TRAN_CHK" &
                                  ",QUAVOTEC_BASICINFO.RELATION_PATIENT_NO " &
                                  ",QUAVOTEC_BASICINFO.SMOKING_CHK " &
                                  ",QUAVOTEC_BASICINFO.SMOKING_START_AGE " &
                                  ",QUAVOTEC_BASICINFO.SMOKING_END_AGE " &
                                  ",QUAVOTEC_BASICINFO.SMOKING_COUNT " &
                                  ",QUAVOTEC_BASICINFO.SMOKING_AGE " &
                                  ",QUAVOTEC_BASICINFO.DRINKING_CHK " &
                                  ",QUAVOTEC_BASICINFO.PREGNANCY_CHK " &
                                  ",QUAVOTEC_BASICINFO.PREGNANCY_COUNT " &
                                  ",QUAVOTEC_BASICINFO.CB_CHK " &
                                  ",QUAVOTEC_BASICINFO.CB_COUNT              AS BASIC_CB_COUNT" &
                                  ",QUAVOTEC_BASICINFO.MENARCHE_AGE " &
                                  ",QUAVOTEC_BASICINFO.MENOPAUSE_AGE " &
                                  ",QUAVOTEC_BASICINFO.REMARKS               AS BASIC_REMARKS" &
                                  ",QUAVOTEC_BASICINFO.FIRSTHSPVST_DT " &
                                  ",QUAVOTEC_BASICINFO.LASTHSPVST_DT " &
                                  ",QUAVOTEC_BASICINFO.LASTDEPT_CD " &
                                  ",QUAVOTEC_BASICINFO.LASTLEFTHSP_DT " &
                                  ",QUAVOTEC_BASICINFO.NATIONALITY_CD " &
                                  ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD " &
                                  ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS " &
                                  ",QUAVOTEC_BASICINFO.CONTACT_PATIENT_NM " &
                                  ",QUAVOTEC_BASICINFO.CONTACT_RELATION " &
                                  ",QUAVOTEC_BASICINFO.CONTACT_ZIP_CD " &
                                  ",QUAVOTEC_BASICINFO.CONTACT_TELNUMBER " &
                                  ",QUAVOTEC_BASICINFO.CONTACT_ADDRESS " &
                                  ",LORRIRIA_HSP.PATIENT_NO                  AS HSP_PATIENT_NO" &
                                  ",LORRIRIA_HSP.HSP_HISTORY_NO              AS HSP_HSP_HISTORY_NO" &
                                  ",LORRIRIA_HSP.BYOREKI_NO                  AS HSP_BYOREKI_NO" &
                                  ",LORRIRIA_HSP.DEPT_CD                     AS HSP_DEPT_CD" &
                                  ",LORRIRIA_HSP.WARD_CD                     AS HSP_WARD_CD" &
                                  ",LORRIRIA_HSP.DOCTOR_CD                   AS HSP_DOCTOR_CD" &
                                  ",LORRIRIA_HSP.HSP_CNL_CD " &
                                  ",LORRIRIA_HSP.READMISSION_FLG             AS HSP_READMISSION_FLG" &
                                  ",LORRIRIA_HSP.HSP_AIM_CD                  AS HSP_HSP_AIM_CD" &
                                  ",LORRIRIA_HSP.HSP_FORM_CD                 AS HSP_HSP_FORM_CD" &
                                  ",LORRIRIA_HSP.HSP_DT " &
                                  ",LORRIRIA_HSP.HSP_TIME " &
                                  ",LORRIRIA_HSP.HSP_AGE " &
                                  ",LORRIRIA_HSP.HSP_MONTH_AGE " &
                                  ",LORRIRIA_HSP.HSP_DAY_AGE " &
                                  ",LORRIRIA_HSP.OUT_HSP_DT " &
                                  ",LORRIRIA_HSP.OUT_HSP_TIME " &
                                  ",LORRIRIA_HSP.OUT_HSP_AGE " &
                                  ",LORRIRIA_HSP.OUT_HSP_MONTH_AGE " &
                                  ",LORRIRIA_HSP.OUT_HSP_DAY_AGE " &
                                  ",LORRIRIA_HSP.OUT_HSP_CNL_CD " &
                                  ",LORRIRIA_HSP.OUT_HSP_OUTCOME_CD " &
                                  ",LORRIRIA_HSP.HSP_DAYS                    AS HSP_HSP_DAYS" &
                                  ",LORRIRIA_HSP.CHANGE_DEPT_CHK " &
                                  ",LORRIRIA_HSP.HOLD_DEPT_CHK " &
                                  ",LORRIRIA_HSP.TAKE_AMBULANCE_CHK          AS HSP_TAKE_AMBULANCE_CHK" &
                                  ",LORRIRIA_HSP.PLAN_EMERGENCY_CD           AS HSP_PLAN_EMERGENCY_CD" &
                                  ",LORRIRIA_HSP.CLINICAL_TRIAL_CHK          AS HSP_CLINICAL_TRIAL_CHK" &
                                  ",LORRIRIA_HSP.LAST_SELF_OTHER_HSP_DIV     AS HSP_LAST_SELF_OTHER_HSP_DIV" &
                                  ",LORRIRIA_HSP.LAST_OUT_HSP_DT             AS HSP_LAST_OUT_HSP_DT" &
                                  ",LORRIRIA_HSP.DPC_NO " &
                                  ",LORRIRIA_HSP.TOTAL_MED_COST              AS HSP_TOTAL_MED_COST" &
                                  ",LORRIRIA_HSP.MED_COST_COUNT              AS HSP_MED_COST_COUNT" &
                                  ",LORRIRIA_HSP.EXCLUDE_STATISTICS_FLG      AS HSP_EXCLUDE_STATISTICS_FLG" &
                                  ",LORRIRIA_HSP.SAME_DISEASE_LAST_HSP_DT    AS HSP_SAME_DISEASE_LAST_HSP_DT" &
                                  ",LORRIRIA_HSP.REMARKS                     AS HSP_REMARKS" &
                                  ",LORRIRIA_HSP.HSP_INFECTION_CHK           AS HSP_HSP_INFECTION_CHK" &
                                  ",LORRIRIA_HSP.HSP_FREEITEM1 " &
                                  ",LORRIRIA_HSP.HSP_FREEITEM2 " &
                                  ",LORRIRIA_HSP.HSP_FREEITEM3 " &
                                  ",LORRIRIA_HSP.HSP_FREEITEM4 " &
                                  ",LORRIRIA_HSP.HSP_FREEITEM5 " &
                                  ",LORRIRIA_HSP.HSP_FREEITEM6 " &
                                  ",LORRIRIA_HSP.DISEASE_READMISSION_FLG     AS HSP_DISEASE_READMISSION_FLG" &
                                  ",LORRIRIA_HSP.STATURE                     AS HSP_STATURE" &
                                  ",LORRIRIA_HSP.WEIGHT                      AS HSP_WEIGHT" &
                                  ",LORRIRIA_HSP.TIME_OUT_FLG                AS HSP_TIME_OUT_FLG" &
                                  ",LORRIRIA_CH.PATIENT_NO                   AS CH_PATIENT_NO" &
                                  ",LORRIRIA_CH.HSP_HISTORY_NO               AS CH_HSP_HISTORY_NO" &
                                  ",LORRIRIA_CH.CH_NO " &
                                  ",LORRIRIA_CH.BYOREKI_NO                   AS CH_BYOREKI_NO" &
                                  ",LORRIRIA_CH.DEPT_CD                      AS CH_DEPT_CD" &
                                  ",LORRIRIA_CH.WARD_CD                      AS CH_WARD_CD" &
                                  ",LORRIRIA_CH.DOCTOR_CD                    AS CH_DOCTOR_CD" &
                                  ",LORRIRIA_CH.HSP_FLG " &
                                  ",LORRIRIA_CH.OUT_HSP_FLG " &
                                  ",LORRIRIA_CH.MAIN_DPM_FLG " &
                                  ",LORRIRIA_CH.ZIP_CD " &
                                  ",LORRIRIA_CH.AREA_CD " &
                                  ",LORRIRIA_CH.ADDRESS_NM " &
                                  ",LORRIRIA_CH.TELNUMBER " &
                                  ",LORRIRIA_CH.READMISSION_FLG              AS CH_READMISSION_FLG" &
                                  ",LORRIRIA_CH.HSP_AIM_CD                   AS CH_HSP_AIM_CD" &
                                  ",LORRIRIA_CH.HSP_FORM_CD                  AS CH_HSP_FORM_CD" &
                                  ",LORRIRIA_CH.INTRODUCED_CD " &
                                  ",LORRIRIA_CH.INTRODUCED_NM " &
                                  ",LORRIRIA_CH.INTRODUCED_DOCTOR_NM " &
                                  ",LORRIRIA_CH.INTRODUCED_REMARKS " &
                                  ",LORRIRIA_CH.REFERENCE_CD " &
                                  ",LORRIRIA_CH.REFERENCE_NM " &
                                  ",LORRIRIA_CH.REFERENCE_DOCTOR_NM " &
                                  ",LORRIRIA_CH.REFERENCE_REMARKS " &
                                  ",LORRIRIA_CH.START_CNL_CD " &
                                  ",LORRIRIA_CH.START_DT " &
                                  ",LORRIRIA_CH.START_TIME " &
                                  ",LORRIRIA_CH.START_AGE " &
                                  ",LORRIRIA_CH.START_MONTH_AGE " &
                                  ",LORRIRIA_CH.START_DAY_AGE " &
                                  ",LORRIRIA_CH.END_DT " &
                                  ",LORRIRIA_CH.END_TIME " &
                                  ",LORRIRIA_CH.END_AGE " &
                                  ",LORRIRIA_CH.END_MONTH_AGE " &
                                  ",LORRIRIA_CH.END_DAY_AGE " &
                                  ",LORRIRIA_CH.HSP_DAYS                     AS CH_HSP_DAYS" &
                                  ",LORRIRIA_CH.END_CNL_CD " &
                                  ",LORRIRIA_CH.END_OUTCOME_CD " &
                                  ",LORRIRIA_CH.STATURE                      AS CH_STATURE" &
                                  ",LORRIRIA_CH.WEIGHT                       AS CH_WEIGHT" &
                                  ",LORRIRIA_CH.INSURANCE_CD1 " &
                                  ",LORRIRIA_CH.INSURANCE_CD2 " &
                                  ",LORRIRIA_CH.INSURANCE_CD3 " &
                                  ",LORRIRIA_CH.CURRENT_JOB_CD " &
                                  ",LORRIRIA_CH.FIRST_DIAGNOSIS_DT " &
                                  ",LORRIRIA_CH.OTHER_DEPT_CHK " &
                                  ",LORRIRIA_CH.BLOOD_TRAN_CHK               AS CH_BLOOD_TRAN_CHK" &
                                  ",LORRIRIA_CH.OPE_CHK " &
                                  ",LORRIRIA_CH.DPC_CD " &
                                  ",LORRIRIA_CH.TOTAL_MED_COST               AS CH_TOTAL_MED_COST" &
                                  ",LORRIRIA_CH.INFECTION1 " &
                                  ",LORRIRIA_CH.INFECTION2 " &
                                  ",LORRIRIA_CH.INFECTION3 " &
                                  ",LORRIRIA_CH.INFECTION4 " &
                                  ",LORRIRIA_CH.INFECTION5 " &
                                  ",LORRIRIA_CH.INFECTION6 " &
                                  ",LORRIRIA_CH.OTHER_INFECTION " &
                                  ",LORRIRIA_CH.ALLERGY1 " &
                                  ",LORRIRIA_CH.ALLERGY2 " &
                                  ",LORRIRIA_CH.ALLERGY3 " &
                                  ",LORRIRIA_CH.ALLERGY4 " &
                                  ",LORRIRIA_CH.ALLERGY5 " &
                                  ",LORRIRIA_CH.ALLERGY6 " &
                                  ",LORRIRIA_CH.OTHER_ALLERGY " &
                                  ",LORRIRIA_CH.LAST_OUT_HSP_DT              AS CH_LAST_OUT_HSP_DT" &
                                  ",LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV      AS CH_LAST_SELF_OTHER_HSP_DIV" &
                                  ",LORRIRIA_CH.COMMENT " &
                                  ",LORRIRIA_CH.EXCLUDE_STATISTICS_FLG       AS CH_EXCLUDE_STATISTICS_FLG" &
                                  ",LORRIRIA_CH.REG_STATUS_CD " &
                                  ",LORRIRIA_CH.REG_FINISHED_DT " &
                                  ",LORRIRIA_CH.REG_PERSON_CD " &
                                  ",LORRIRIA_CH.DISEASE_COUNT " &
                                  ",LORRIRIA_CH.OPE_COUNT " &
                                  ",LORRIRIA_CH.CARE_COUNT " &
                                  ",LORRIRIA_CH.TEST_COUNT " &
                                  ",LORRIRIA_CH.ASST_ITM1_COUNT " &
                                  ",LORRIRIA_CH.ASST_ITM2_COUNT " &
                                  ",LORRIRIA_CH.CB_COUNT " &
                                  ",LORRIRIA_CH.EMERGENCY_COUNT " &
                                  ",LORRIRIA_CH.OTHER_DEPT_COUNT " &
                                  ",LORRIRIA_CH.MED_COST_COUNT               AS CH_MED_COST_COUNT" &
                                  ",LORRIRIA_CH.HOUSEHOLDER_NM " &
                                  ",LORRIRIA_CH.RELATION_CD " &
                                  ",LORRIRIA_CH.TAKE_AMBULANCE_CHK           AS CH_TAKE_AMBULANCE_CHK" &
                                  ",LORRIRIA_CH.PLAN_EMERGENCY_CD            AS CH_PLAN_EMERGENCY_CD" &
                                  ",LORRIRIA_CH.CLINICAL_TRIAL_CHK           AS CH_CLINICAL_TRIAL_CHK" &
                                  ",LORRIRIA_CH.CNR_REG_COUNT " &
                                  ",LORRIRIA_CH.CNR_REG_EXPECTED_COUNT " &
                                  ",LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT     AS CH_SAME_DISEASE_LAST_HSP_DT" &
                                  ",LORRIRIA_CH.REMARKS                      AS CH_REMARKS" &
                                  ",LORRIRIA_CH.HSP_INFECTION_CHK            AS CH_HSP_INFECTION_CHK" &
                                  ",LORRIRIA_CH.DISEASE_READMISSION_FLG      AS CH_DISEASE_READMISSION_FLG" &
                                  ",LORRIRIA_CH.PATH_COUNT " &
                                  ",LORRIRIA_CH.PAST_JOB_CD " &
                                  ",LORRIRIA_CH.LIVE_TOGETHER_STATE_CD " &
                                  ",LORRIRIA_CH.INTRODUCTION_CHK " &
                                  ",LORRIRIA_CH.TIME_OUT_FLG                 AS CH_TIME_OUT_FLG " &
                                  "FROM " &
                                  " (LORRIRIA_CH" & " LEFT JOIN QUAVOTEC_BASICINFO" & " ON " &
                                            "        LORRIRIA_CH.PATIENT_NO       = QUAVOTEC_BASICINFO.PATIENT_NO) " &
                                  " LEFT JOIN LORRIRIA_HSP" & " ON " &
                                            "         LORRIRIA_CH.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO " &
                                    "     AND LORRIRIA_CH.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO " &
                                  " WHERE " &
                                        "     LORRIRIA_CH.PATIENT_NO   = @PATIENT_NO" &
                                    " AND LORRIRIA_CH.DEPT_CD      = @DEPT_CD" &
                                    " AND LORRIRIA_CH.START_DT     = @START_DT" &
                                  " ORDER BY " &
                                        " LORRIRIA_CH.HSP_HISTORY_NO DESC " &
                                        ",LORRIRIA_CH.CH_NO DESC ", False)

                ' The three names must be spelled exactly as the placeholders in the WHERE clause.
                ' Each one is declared with its type here before its value is set below.
                Call pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' deptCd is matched against LORRIRIA_CH.DEPT_CD only, never against the
                ' admission's department column.
                Call pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' START_DT is declared as a date-time parameter although startDate is a String, so
                ' the text must be something pDb and the provider can turn into a date. The WHERE
                ' uses "=", so the stored START_DT must equal that value exactly, time of day
                ' included. A stored value whose time part differs from the parameter's is not
                ' found.
                Call pDb.setParamDa("@START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                ' The values are passed on as received. This function does no trimming, checking
                ' or reformatting of patientNo, deptCd or startDate.
                Call pDb.setValDa("@PATIENT_NO", patientNo)
                Call pDb.setValDa("@DEPT_CD", deptCd)
                Call pDb.setValDa("@START_DT", startDate)

                ' The DataTable takes its column names from the SELECT list: the alias where one
                ' is given, the bare column name otherwise. Every read below looks columns up by
                ' those names. For example, if the patient has matching visits with history and
                ' visit numbers (2,1), (3,1) and (3,2), the rows arrive in the order (3,2), (3,1),
                ' (2,1).
                Call pDb.execQueryDa(tblData)

                ' Zero rows gives True and the early return. One row or more gives False, and then
                ' only row 0 is read, which is row (3,2) in the example above.
                blnDataExists = (tblData.Rows.Count = 0)
                If blnDataExists Then
                    ' The return comes before any assignment, so on no match all three objects
                    ' keep whatever values they held before the call. A caller must use the return
                    ' value, not the objects, to learn whether a visit was found.
                    Return False
                End If

                ' Every field is copied with ToString. A DBNull from a LEFT JOIN with no match
                ' becomes an empty string, not Nothing. Date and numeric columns arrive as the
                ' text their ToString gives under the current culture. When no QUAVOTEC_BASICINFO row
                ' exists, this whole block, including PATIENT_NO, is empty strings even though a
                ' visit was found. The visit's patient number is always in cliCh_DB.PATIENT_NO.
                cliBasicInfo_DB.PATIENT_NO = tblData.Rows(0)("BASIC_PATIENT_NO").ToString()
                ' The names, kana names and previous names are read without an alias because no
                ' other table in the query selects columns with these names.
                cliBasicInfo_DB.PATIENT_NM = tblData.Rows(0)("PATIENT_NM").ToString()
                cliBasicInfo_DB.PATIENT_KNM = tblData.Rows(0)("PATIENT_KNM").ToString()
                cliBasicInfo_DB.PREVIOUS1_NM = tblData.Rows(0)("PREVIOUS1_NM").ToString()
                cliBasicInfo_DB.PREVIOUS1_KNM = tblData.Rows(0)("PREVIOUS1_KNM").ToString()
                cliBasicInfo_DB.PREVIOUS2_NM = tblData.Rows(0)("PREVIOUS2_NM").ToString()
                cliBasicInfo_DB.PREVIOUS2_KNM = tblData.Rows(0)("PREVIOUS2_KNM").ToString()
                ' GENDER_CD, BLOODTYPE_CD and RH_CD are copied as stored codes, with no lookup of
                ' their meaning here.
                cliBasicInfo_DB.GENDER_CD = tblData.Rows(0)("GENDER_CD").ToString()
                ' BIRTH_DT is kept as text on cliBasicInfo_DB. A caller that needs it as a date
                ' must parse it again with the same culture that produced the text.
                cliBasicInfo_DB.BIRTH_DT = tblData.Rows(0)("BIRTH_DT").ToString()
                cliBasicInfo_DB.BLOODTYPE_CD = tblData.Rows(0)("BLOODTYPE_CD").ToString()
                cliBasicInfo_DB.RH_CD = tblData.Rows(0)("RH_CD").ToString()
                ' Read through the BASIC_ alias, because LORRIRIA_CH also has a BLOOD_TRAN_CHK column.
                cliBasicInfo_DB.BLOOD_TRAN_CHK = tblData.Rows(0)("BASIC_BLOOD_TRAN_CHK").ToString()
                ' RELATION_PATIENT_NO is only copied. The query fetches no record for that related
                ' patient.
                cliBasicInfo_DB.RELATION_PATIENT_NO = tblData.Rows(0)("RELATION_PATIENT_NO").ToString()
                ' The smoking, drinking and pregnancy fields use their plain names because, within
                ' this SELECT, they come only from QUAVOTEC_BASICINFO.
                cliBasicInfo_DB.SMOKING_CHK = tblData.Rows(0)("SMOKING_CHK").ToString()
                cliBasicInfo_DB.SMOKING_START_AGE = tblData.Rows(0)("SMOKING_START_AGE").ToString()
                cliBasicInfo_DB.SMOKING_END_AGE = tblData.Rows(0)("SMOKING_END_AGE").ToString()
                cliBasicInfo_DB.SMOKING_COUNT = tblData.Rows(0)("SMOKING_COUNT").ToString()
                cliBasicInfo_DB.SMOKING_AGE = tblData.Rows(0)("SMOKING_AGE").ToString()
                cliBasicInfo_DB.DRINKING_CHK = tblData.Rows(0)("DRINKING_CHK").ToString()
                cliBasicInfo_DB.PREGNANCY_CHK = tblData.Rows(0)("PREGNANCY_CHK").ToString()
                cliBasicInfo_DB.PREGNANCY_COUNT = tblData.Rows(0)("PREGNANCY_COUNT").ToString()
                cliBasicInfo_DB.CB_CHK = tblData.Rows(0)("CB_CHK").ToString()
                ' BASIC_CB_COUNT is the patient master value. The unaliased CB_COUNT read further
                ' down belongs to LORRIRIA_CH.
                cliBasicInfo_DB.CB_COUNT = tblData.Rows(0)("BASIC_CB_COUNT").ToString()
                cliBasicInfo_DB.MENARCHE_AGE = tblData.Rows(0)("MENARCHE_AGE").ToString()
                cliBasicInfo_DB.MENOPAUSE_AGE = tblData.Rows(0)("MENOPAUSE_AGE").ToString()
                ' REMARKS exists in all three tables, so each copy is read under its own alias:
                ' BASIC_REMARKS here, and HSP_REMARKS and CH_REMARKS below.
                cliBasicInfo_DB.REMARKS = tblData.Rows(0)("BASIC_REMARKS").ToString()
                ' FIRSTHSPVST_DT and LASTHSPVST_DT come from the patient master row, not from the
                ' visit, so they need not equal the START_DT of the visit that matched.
                cliBasicInfo_DB.FIRSTHSPVST_DT = tblData.Rows(0)("FIRSTHSPVST_DT").ToString()
                cliBasicInfo_DB.LASTHSPVST_DT = tblData.Rows(0)("LASTHSPVST_DT").ToString()
                ' LASTDEPT_CD is the master's own column and is unrelated to the deptCd filter,
                ' which applies only to LORRIRIA_CH.DEPT_CD.
                cliBasicInfo_DB.LASTDEPT_CD = tblData.Rows(0)("LASTDEPT_CD").ToString()
                cliBasicInfo_DB.LASTLEFTHSP_DT = tblData.Rows(0)("LASTLEFTHSP_DT").ToString()
                cliBasicInfo_DB.NATIONALITY_CD = tblData.Rows(0)("NATIONALITY_CD").ToString()
                cliBasicInfo_DB.DOMICILE_ADDRESS_CD = tblData.Rows(0)("DOMICILE_ADDRESS_CD").ToString()
                cliBasicInfo_DB.DOMICILE_ADDRESS = tblData.Rows(0)("DOMICILE_ADDRESS").ToString()
                ' The contact fields come from the master. The visit's own address and phone are
                ' read separately into cliCh_DB from ZIP_CD, AREA_CD, ADDRESS_NM and TELNUMBER.
                cliBasicInfo_DB.CONTACT_PATIENT_NM = tblData.Rows(0)("CONTACT_PATIENT_NM").ToString()
                cliBasicInfo_DB.CONTACT_RELATION = tblData.Rows(0)("CONTACT_RELATION").ToString()
                cliBasicInfo_DB.CONTACT_ZIP_CD = tblData.Rows(0)("CONTACT_ZIP_CD").ToString()
                cliBasicInfo_DB.CONTACT_TELNUMBER = tblData.Rows(0)("CONTACT_TELNUMBER").ToString()
                cliBasicInfo_DB.CONTACT_ADDRESS = tblData.Rows(0)("CONTACT_ADDRESS").ToString()

                ' When no LORRIRIA_HSP row has the same patient and history number, every field in this
                ' block is an empty string. That includes PATIENT_NO and HSP_HISTORY_NO, so they
                ' cannot be used to tell whether an admission row existed.
                cliHsp_DB.PATIENT_NO = tblData.Rows(0)("HSP_PATIENT_NO").ToString()
                ' The admission row joined is the one whose PATIENT_NO and HSP_HISTORY_NO equal
                ' the visit's. When such a row exists, these two values match cliCh_DB.PATIENT_NO
                ' and cliCh_DB.HSP_HISTORY_NO.
                cliHsp_DB.HSP_HISTORY_NO = tblData.Rows(0)("HSP_HSP_HISTORY_NO").ToString()
                ' BYOREKI_NO, DEPT_CD, WARD_CD and DOCTOR_CD appear in both LORRIRIA_HSP and
                ' LORRIRIA_CH. The admission's values are therefore read through HSP_ aliases, and
                ' the visit's through CH_ aliases.
                cliHsp_DB.BYOREKI_NO = tblData.Rows(0)("HSP_BYOREKI_NO").ToString()
                ' Only the visit's department is filtered by deptCd. The admission's DEPT_CD is
                ' copied as stored and can hold a different department.
                cliHsp_DB.DEPT_CD = tblData.Rows(0)("HSP_DEPT_CD").ToString()
                cliHsp_DB.WARD_CD = tblData.Rows(0)("HSP_WARD_CD").ToString()
                cliHsp_DB.DOCTOR_CD = tblData.Rows(0)("HSP_DOCTOR_CD").ToString()
                ' HSP_CNL_CD has no alias because it is unique in the SELECT. The READMISSION_FLG,
                ' HSP_AIM_CD and HSP_FORM_CD that follow are supplied by both tables and so are
                ' aliased.
                cliHsp_DB.HSP_CNL_CD = tblData.Rows(0)("HSP_CNL_CD").ToString()
                cliHsp_DB.READMISSION_FLG = tblData.Rows(0)("HSP_READMISSION_FLG").ToString()
                cliHsp_DB.HSP_AIM_CD = tblData.Rows(0)("HSP_HSP_AIM_CD").ToString()
                cliHsp_DB.HSP_FORM_CD = tblData.Rows(0)("HSP_HSP_FORM_CD").ToString()
                ' The admission and discharge date, time and age columns have no alias because
                ' LORRIRIA_CH uses different names for its own (START_ and END_), so the plain names
                ' are unique in the result.
                cliHsp_DB.HSP_DT = tblData.Rows(0)("HSP_DT").ToString()
                ' HSP_TIME stays separate from HSP_DT, as in the table. This function does not
                ' combine a date with its time.
                cliHsp_DB.HSP_TIME = tblData.Rows(0)("HSP_TIME").ToString()
                cliHsp_DB.HSP_AGE = tblData.Rows(0)("HSP_AGE").ToString()
                cliHsp_DB.HSP_MONTH_AGE = tblData.Rows(0)("HSP_MONTH_AGE").ToString()
                cliHsp_DB.HSP_DAY_AGE = tblData.Rows(0)("HSP_DAY_AGE").ToString()
                ' Each discharge column is copied on its own, so a NULL in any one of them becomes
                ' an empty string while the others keep their values.
                cliHsp_DB.OUT_HSP_DT = tblData.Rows(0)("OUT_HSP_DT").ToString()
                cliHsp_DB.OUT_HSP_TIME = tblData.Rows(0)("OUT_HSP_TIME").ToString()
                cliHsp_DB.OUT_HSP_AGE = tblData.Rows(0)("OUT_HSP_AGE").ToString()
                cliHsp_DB.OUT_HSP_MONTH_AGE = tblData.Rows(0)("OUT_HSP_MONTH_AGE").ToString()
                cliHsp_DB.OUT_HSP_DAY_AGE = tblData.Rows(0)("OUT_HSP_DAY_AGE").ToString()
                cliHsp_DB.OUT_HSP_CNL_CD = tblData.Rows(0)("OUT_HSP_CNL_CD").ToString()
                cliHsp_DB.OUT_HSP_OUTCOME_CD = tblData.Rows(0)("OUT_HSP_OUTCOME_CD").ToString()
                ' Both tables have HSP_DAYS, so the admission's copy puts the HSP_ prefix in front
                ' of its own name, giving HSP_HSP_DAYS. The visit's copy is CH_HSP_DAYS.
                cliHsp_DB.HSP_DAYS = tblData.Rows(0)("HSP_HSP_DAYS").ToString()
                ' CHANGE_DEPT_CHK and HOLD_DEPT_CHK appear only on the admission side, so their
                ' plain names are unique.
                cliHsp_DB.CHANGE_DEPT_CHK = tblData.Rows(0)("CHANGE_DEPT_CHK").ToString()
                cliHsp_DB.HOLD_DEPT_CHK = tblData.Rows(0)("HOLD_DEPT_CHK").ToString()
                ' The five fields from TAKE_AMBULANCE_CHK to LAST_OUT_HSP_DT exist in both tables
                ' and are aliased on each side. cliCh_DB reads the CH_ forms of the same names
                ' further down.
                cliHsp_DB.TAKE_AMBULANCE_CHK = tblData.Rows(0)("HSP_TAKE_AMBULANCE_CHK").ToString()
                cliHsp_DB.PLAN_EMERGENCY_CD = tblData.Rows(0)("HSP_PLAN_EMERGENCY_CD").ToString()
                cliHsp_DB.CLINICAL_TRIAL_CHK = tblData.Rows(0)("HSP_CLINICAL_TRIAL_CHK").ToString()
                cliHsp_DB.LAST_SELF_OTHER_HSP_DIV = tblData.Rows(0)("HSP_LAST_SELF_OTHER_HSP_DIV").ToString()
                cliHsp_DB.LAST_OUT_HSP_DT = tblData.Rows(0)("HSP_LAST_OUT_HSP_DT").ToString()
                ' DPC_NO is the admission's column. The visit supplies a differently named DPC_CD,
                ' so neither needs an alias.
                cliHsp_DB.DPC_NO = tblData.Rows(0)("DPC_NO").ToString()
                ' The cost and count values are copied as text like every other field. A caller
                ' that adds or compares them must parse them first.
                cliHsp_DB.TOTAL_MED_COST = tblData.Rows(0)("HSP_TOTAL_MED_COST").ToString()
                cliHsp_DB.MED_COST_COUNT = tblData.Rows(0)("HSP_MED_COST_COUNT").ToString()
                cliHsp_DB.EXCLUDE_STATISTICS_FLG = tblData.Rows(0)("HSP_EXCLUDE_STATISTICS_FLG").ToString()
                cliHsp_DB.SAME_DISEASE_LAST_HSP_DT = tblData.Rows(0)("HSP_SAME_DISEASE_LAST_HSP_DT").ToString()
                cliHsp_DB.REMARKS = tblData.Rows(0)("HSP_REMARKS").ToString()
                cliHsp_DB.HSP_INFECTION_CHK = tblData.Rows(0)("HSP_HSP_INFECTION_CHK").ToString()
                ' The six free items are copied one to one. This function gives them no meaning.
                cliHsp_DB.HSP_FREEITEM1 = tblData.Rows(0)("HSP_FREEITEM1").ToString()
                cliHsp_DB.HSP_FREEITEM2 = tblData.Rows(0)("HSP_FREEITEM2").ToString()
                cliHsp_DB.HSP_FREEITEM3 = tblData.Rows(0)("HSP_FREEITEM3").ToString()
                cliHsp_DB.HSP_FREEITEM4 = tblData.Rows(0)("HSP_FREEITEM4").ToString()
                cliHsp_DB.HSP_FREEITEM5 = tblData.Rows(0)("HSP_FREEITEM5").ToString()
                cliHsp_DB.HSP_FREEITEM6 = tblData.Rows(0)("HSP_FREEITEM6").ToString()
                cliHsp_DB.DISEASE_READMISSION_FLG = tblData.Rows(0)("HSP_DISEASE_READMISSION_FLG").ToString()
                ' STATURE and WEIGHT are read separately from each table, so cliHsp_DB and
                ' cliCh_DB can hold different values for the same patient.
                cliHsp_DB.STATURE = tblData.Rows(0)("HSP_STATURE").ToString()
                cliHsp_DB.WEIGHT = tblData.Rows(0)("HSP_WEIGHT").ToString()
                cliHsp_DB.TIME_OUT_FLG = tblData.Rows(0)("HSP_TIME_OUT_FLG").ToString()

                ' This is the column the WHERE clause compares with @PATIENT_NO, so it cannot be
                ' NULL in a returned row. That is why this copy, and not the master or admission
                ' copy, reliably carries the patient number.
                cliCh_DB.PATIENT_NO = tblData.Rows(0)("CH_PATIENT_NO").ToString()
                ' This history number is the one used to join LORRIRIA_HSP. It is blank only if the
                ' visit row itself holds NULL there, in which case the admission block above is
                ' also empty.
                cliCh_DB.HSP_HISTORY_NO = tblData.Rows(0)("CH_HSP_HISTORY_NO").ToString()
                ' Together with HSP_HISTORY_NO, this identifies the copied visit. With matches
                ' (3,1) and (3,2) under history number 3, it is 2.
                cliCh_DB.CH_NO = tblData.Rows(0)("CH_NO").ToString()
                cliCh_DB.BYOREKI_NO = tblData.Rows(0)("CH_BYOREKI_NO").ToString()
                ' This DEPT_CD passed the deptCd filter, so it equals deptCd under the database's
                ' comparison rules.
                cliCh_DB.DEPT_CD = tblData.Rows(0)("CH_DEPT_CD").ToString()
                cliCh_DB.WARD_CD = tblData.Rows(0)("CH_WARD_CD").ToString()
                ' WARD_CD and DOCTOR_CD here are the visit's values. The admission's copies above
                ' may name a different ward or doctor.
                cliCh_DB.DOCTOR_CD = tblData.Rows(0)("CH_DOCTOR_CD").ToString()
                ' HSP_FLG, OUT_HSP_FLG and MAIN_DPM_FLG belong only to the visit and are read
                ' under their plain names.
                cliCh_DB.HSP_FLG = tblData.Rows(0)("HSP_FLG").ToString()
                cliCh_DB.OUT_HSP_FLG = tblData.Rows(0)("OUT_HSP_FLG").ToString()
                cliCh_DB.MAIN_DPM_FLG = tblData.Rows(0)("MAIN_DPM_FLG").ToString()
                ' The visit carries its own address and phone columns, separate from the master's
                ' CONTACT_ columns read above.
                cliCh_DB.ZIP_CD = tblData.Rows(0)("ZIP_CD").ToString()
                cliCh_DB.AREA_CD = tblData.Rows(0)("AREA_CD").ToString()
                cliCh_DB.ADDRESS_NM = tblData.Rows(0)("ADDRESS_NM").ToString()
                cliCh_DB.TELNUMBER = tblData.Rows(0)("TELNUMBER").ToString()
                cliCh_DB.READMISSION_FLG = tblData.Rows(0)("CH_READMISSION_FLG").ToString()
                cliCh_DB.HSP_AIM_CD = tblData.Rows(0)("CH_HSP_AIM_CD").ToString()
                cliCh_DB.HSP_FORM_CD = tblData.Rows(0)("CH_HSP_FORM_CD").ToString()
                ' The introduction and reference fields are unique to LORRIRIA_CH and need no
                ' alias.
                cliCh_DB.INTRODUCED_CD = tblData.Rows(0)("INTRODUCED_CD").ToString()
                cliCh_DB.INTRODUCED_NM = tblData.Rows(0)("INTRODUCED_NM").ToString()
                cliCh_DB.INTRODUCED_DOCTOR_NM = tblData.Rows(0)("INTRODUCED_DOCTOR_NM").ToString()
                cliCh_DB.INTRODUCED_REMARKS = tblData.Rows(0)("INTRODUCED_REMARKS").ToString()
                cliCh_DB.REFERENCE_CD = tblData.Rows(0)("REFERENCE_CD").ToString()
                cliCh_DB.REFERENCE_NM = tblData.Rows(0)("REFERENCE_NM").ToString()
                cliCh_DB.REFERENCE_DOCTOR_NM = tblData.Rows(0)("REFERENCE_DOCTOR_NM").ToString()
                cliCh_DB.REFERENCE_REMARKS = tblData.Rows(0)("REFERENCE_REMARKS").ToString()
                ' The START_ and END_ columns are the visit's counterparts of the admission's HSP_
                ' and OUT_HSP_ columns. Their names differ, so they are read without aliases.
                cliCh_DB.START_CNL_CD = tblData.Rows(0)("START_CNL_CD").ToString()
                ' START_DT is the column the WHERE compared with @START_DT, but it comes back as
                ' ToString text. That text need not match the startDate string the caller passed,
                ' so a direct string comparison of the two can fail for the same date.
                cliCh_DB.START_DT = tblData.Rows(0)("START_DT").ToString()
                cliCh_DB.START_TIME = tblData.Rows(0)("START_TIME").ToString()
                cliCh_DB.START_AGE = tblData.Rows(0)("START_AGE").ToString()
                cliCh_DB.START_MONTH_AGE = tblData.Rows(0)("START_MONTH_AGE").ToString()
                cliCh_DB.START_DAY_AGE = tblData.Rows(0)("START_DAY_AGE").ToString()
                ' The end columns are copied even when empty. An empty END_DT means the row held
                ' NULL there.
                cliCh_DB.END_DT = tblData.Rows(0)("END_DT").ToString()
                cliCh_DB.END_TIME = tblData.Rows(0)("END_TIME").ToString()
                cliCh_DB.END_AGE = tblData.Rows(0)("END_AGE").ToString()
                cliCh_DB.END_MONTH_AGE = tblData.Rows(0)("END_MONTH_AGE").ToString()
                cliCh_DB.END_DAY_AGE = tblData.Rows(0)("END_DAY_AGE").ToString()
                ' CH_HSP_DAYS is the visit's day count, distinct from the admission's HSP_HSP_DAYS
                ' copied above.
                cliCh_DB.HSP_DAYS = tblData.Rows(0)("CH_HSP_DAYS").ToString()
                cliCh_DB.END_CNL_CD = tblData.Rows(0)("END_CNL_CD").ToString()
                cliCh_DB.END_OUTCOME_CD = tblData.Rows(0)("END_OUTCOME_CD").ToString()
                cliCh_DB.STATURE = tblData.Rows(0)("CH_STATURE").ToString()
                cliCh_DB.WEIGHT = tblData.Rows(0)("CH_WEIGHT").ToString()
                ' The three insurance codes are copied as stored, in their column order.
                cliCh_DB.INSURANCE_CD1 = tblData.Rows(0)("INSURANCE_CD1").ToString()
                cliCh_DB.INSURANCE_CD2 = tblData.Rows(0)("INSURANCE_CD2").ToString()
                cliCh_DB.INSURANCE_CD3 = tblData.Rows(0)("INSURANCE_CD3").ToString()
                cliCh_DB.CURRENT_JOB_CD = tblData.Rows(0)("CURRENT_JOB_CD").ToString()
                ' FIRST_DIAGNOSIS_DT is another date column that reaches the object only as text.
                cliCh_DB.FIRST_DIAGNOSIS_DT = tblData.Rows(0)("FIRST_DIAGNOSIS_DT").ToString()
                cliCh_DB.OTHER_DEPT_CHK = tblData.Rows(0)("OTHER_DEPT_CHK").ToString()
                ' This is read through the CH_ alias because QUAVOTEC_BASICINFO also has
                ' BLOOD_TRAN_CHK. The master's copy went into cliBasicInfo_DB.BLOOD_TRAN_CHK
                ' above.
                cliCh_DB.BLOOD_TRAN_CHK = tblData.Rows(0)("CH_BLOOD_TRAN_CHK").ToString()
                cliCh_DB.OPE_CHK = tblData.Rows(0)("OPE_CHK").ToString()
                cliCh_DB.DPC_CD = tblData.Rows(0)("DPC_CD").ToString()
                cliCh_DB.TOTAL_MED_COST = tblData.Rows(0)("CH_TOTAL_MED_COST").ToString()
                ' The six infection slots, the six allergy slots and their OTHER_ fields are
                ' copied position for position. Nothing here reorders, merges or skips blank
                ' slots.
                cliCh_DB.INFECTION1 = tblData.Rows(0)("INFECTION1").ToString()
                cliCh_DB.INFECTION2 = tblData.Rows(0)("INFECTION2").ToString()
                cliCh_DB.INFECTION3 = tblData.Rows(0)("INFECTION3").ToString()
                cliCh_DB.INFECTION4 = tblData.Rows(0)("INFECTION4").ToString()
                cliCh_DB.INFECTION5 = tblData.Rows(0)("INFECTION5").ToString()
                cliCh_DB.INFECTION6 = tblData.Rows(0)("INFECTION6").ToString()
                cliCh_DB.OTHER_INFECTION = tblData.Rows(0)("OTHER_INFECTION").ToString()
                cliCh_DB.ALLERGY1 = tblData.Rows(0)("ALLERGY1").ToString()
                cliCh_DB.ALLERGY2 = tblData.Rows(0)("ALLERGY2").ToString()
                cliCh_DB.ALLERGY3 = tblData.Rows(0)("ALLERGY3").ToString()
                cliCh_DB.ALLERGY4 = tblData.Rows(0)("ALLERGY4").ToString()
                cliCh_DB.ALLERGY5 = tblData.Rows(0)("ALLERGY5").ToString()
                cliCh_DB.ALLERGY6 = tblData.Rows(0)("ALLERGY6").ToString()
                cliCh_DB.OTHER_ALLERGY = tblData.Rows(0)("OTHER_ALLERGY").ToString()
                ' These two are the visit's copies. The admission's LAST_OUT_HSP_DT and
                ' LAST_SELF_OTHER_HSP_DIV went into cliHsp_DB through their HSP_ aliases.
                cliCh_DB.LAST_OUT_HSP_DT = tblData.Rows(0)("CH_LAST_OUT_HSP_DT").ToString()
                cliCh_DB.LAST_SELF_OTHER_HSP_DIV = tblData.Rows(0)("CH_LAST_SELF_OTHER_HSP_DIV").ToString()
                ' COMMENT is selected only from LORRIRIA_CH, so its plain name is unique in the
                ' result.
                cliCh_DB.COMMENT = tblData.Rows(0)("COMMENT").ToString()
                cliCh_DB.EXCLUDE_STATISTICS_FLG = tblData.Rows(0)("CH_EXCLUDE_STATISTICS_FLG").ToString()
                ' The registration status, finish date and person code are copied as stored. This
                ' function neither checks nor changes them.
                cliCh_DB.REG_STATUS_CD = tblData.Rows(0)("REG_STATUS_CD").ToString()
                cliCh_DB.REG_FINISHED_DT = tblData.Rows(0)("REG_FINISHED_DT").ToString()
                cliCh_DB.REG_PERSON_CD = tblData.Rows(0)("REG_PERSON_CD").ToString()
                ' The count columns from DISEASE_COUNT to OTHER_DEPT_COUNT are read under plain
                ' names. Among them, only CB_COUNT also has a master copy, which is read as
                ' BASIC_CB_COUNT.
                cliCh_DB.DISEASE_COUNT = tblData.Rows(0)("DISEASE_COUNT").ToString()
                cliCh_DB.OPE_COUNT = tblData.Rows(0)("OPE_COUNT").ToString()
                cliCh_DB.CARE_COUNT = tblData.Rows(0)("CARE_COUNT").ToString()
                cliCh_DB.TEST_COUNT = tblData.Rows(0)("TEST_COUNT").ToString()
                cliCh_DB.ASST_ITM1_COUNT = tblData.Rows(0)("ASST_ITM1_COUNT").ToString()
                cliCh_DB.ASST_ITM2_COUNT = tblData.Rows(0)("ASST_ITM2_COUNT").ToString()
                ' Unaliased CB_COUNT here is LORRIRIA_CH's column. Giving it an alias in the query
                ' would require changing this name too.
                cliCh_DB.CB_COUNT = tblData.Rows(0)("CB_COUNT").ToString()
                cliCh_DB.EMERGENCY_COUNT = tblData.Rows(0)("EMERGENCY_COUNT").ToString()
                cliCh_DB.OTHER_DEPT_COUNT = tblData.Rows(0)("OTHER_DEPT_COUNT").ToString()
                ' MED_COST_COUNT comes from both tables, so the visit's value is read as
                ' CH_MED_COST_COUNT.
                cliCh_DB.MED_COST_COUNT = tblData.Rows(0)("CH_MED_COST_COUNT").ToString()
                cliCh_DB.HOUSEHOLDER_NM = tblData.Rows(0)("HOUSEHOLDER_NM").ToString()
                cliCh_DB.RELATION_CD = tblData.Rows(0)("RELATION_CD").ToString()
                cliCh_DB.TAKE_AMBULANCE_CHK = tblData.Rows(0)("CH_TAKE_AMBULANCE_CHK").ToString()
                cliCh_DB.PLAN_EMERGENCY_CD = tblData.Rows(0)("CH_PLAN_EMERGENCY_CD").ToString()
                cliCh_DB.CLINICAL_TRIAL_CHK = tblData.Rows(0)("CH_CLINICAL_TRIAL_CHK").ToString()
                ' CNR_REG_COUNT and CNR_REG_EXPECTED_COUNT are copied independently. No relation
                ' between them is checked here.
                cliCh_DB.CNR_REG_COUNT = tblData.Rows(0)("CNR_REG_COUNT").ToString()
                cliCh_DB.CNR_REG_EXPECTED_COUNT = tblData.Rows(0)("CNR_REG_EXPECTED_COUNT").ToString()
                cliCh_DB.SAME_DISEASE_LAST_HSP_DT = tblData.Rows(0)("CH_SAME_DISEASE_LAST_HSP_DT").ToString()
                ' This is the third of the three REMARKS columns, taken from the visit.
                cliCh_DB.REMARKS = tblData.Rows(0)("CH_REMARKS").ToString()
                cliCh_DB.HSP_INFECTION_CHK = tblData.Rows(0)("CH_HSP_INFECTION_CHK").ToString()
                cliCh_DB.DISEASE_READMISSION_FLG = tblData.Rows(0)("CH_DISEASE_READMISSION_FLG").ToString()
                cliCh_DB.PATH_COUNT = tblData.Rows(0)("PATH_COUNT").ToString()
                cliCh_DB.PAST_JOB_CD = tblData.Rows(0)("PAST_JOB_CD").ToString()
                cliCh_DB.LIVE_TOGETHER_STATE_CD = tblData.Rows(0)("LIVE_TOGETHER_STATE_CD").ToString()
                cliCh_DB.INTRODUCTION_CHK = tblData.Rows(0)("INTRODUCTION_CHK").ToString()
                ' Every read is by name, so the order of these assignments does not depend on the
                ' order of the SELECT list.
                cliCh_DB.TIME_OUT_FLG = tblData.Rows(0)("CH_TIME_OUT_FLG").ToString()

                ' True is returned only after every assignment above has run. If one lookup throws
                ' partway, the objects stay partly filled: fields before the failing one hold new
                ' values, and fields after it keep their old ones.
                Return True
            End Using
        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its stack trace intact. By
            ' the time the Catch runs, the Using block has already disposed tblData.
            Throw
        End Try
    End Function

#End Region

End Class
