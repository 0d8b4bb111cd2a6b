' Writes single rows of the LORRIRIA_CH table for clsRALMEVO_BT4. One routine updates an existing
' row, either overwriting every column or keeping stored values where a parameter is NULL, and the
' other inserts a new row. Both drive the same clsDB object in one fixed order: log a Start entry,
' load the statement with setSQL, bind values from a clsRALMEVO_LORRIRIA_CH through
' setSqlParam_LORRIRIA_CH, then call execNonQuery with the caller's tran flag. PATIENT_NO,
' HSP_HISTORY_NO and CH_NO identify the row and are never changed by an update. Failures are
' rethrown unchanged, so error handling and transaction outcome stay with the caller.
Option Strict Off
Option Explicit On

Imports TELREMEX
Imports XCM.clsLibrary
Imports XCM.clsReadConfig
Imports TELREMEX.clsDB
Imports XCM.clsUtil
Imports TELREMEX.clsSysMst
Imports BRIVIVEL
Imports BRIVIVEL.clsStackTrace

Partial Public Class clsRALMEVO_BT4
	Implements IDisposable

#Region " <変数群> "

#End Region

#Region " ●科歴情報"

    ''' <summary>
    ''' 科歴情報(LORRIRIA_CH)の新規・更新
    ''' </summary>
    ''' <param name="pDb">エラー発生時のDB操作オブジェクト</param>
    ''' <param name="tran">トランザクション処理用変数</param>
    ''' <param name="eUpd">登録種別</param>
    ''' <param name="cliCh">処理対象データ</param>
    ''' <remarks></remarks>
    Protected Sub setUpdSql_LORRIRIA_CH(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal eUpd As Enum_Upd, ByVal cliCh As clsRALMEVO_LORRIRIA_CH, ByVal bCaptureDateUpd As Boolean)

        ' Updates one LORRIRIA_CH row. eUpd chooses between a full overwrite and a NULL-preserving
        ' partial update. The entry is logged before the Try block, and the method name is taken
        ' by reflection, which is what tells this entry apart from the insert's, since the message
        ' text is the same. Only a Start entry is written and no completion entry follows.
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[科歴情報] Start")

        ' The Catch below only rethrows, so this Try adds no handling of its own. An exception
        ' from setSQL, from parameter binding or from execution leaves the method exactly as it
        ' was raised. Nothing here undoes work the caller has already sent through pDb, and no
        ' failure entry is logged to match the Start entry written above.
        Try
            ' Only Enum_Upd.eNomal and Enum_Upd.eChange set a statement here, and new rows are
            ' written by setInsSql_LORRIRIA_CH instead. The parameter binding and execution below run
            ' after the Select for every eUpd value, including values with no Case branch. Callers
            ' should therefore pass only one of these two values.
            Select Case eUpd
                ' Full overwrite: each of the 95 data columns takes its parameter exactly as
                ' bound, so a NULL parameter clears the column. For example, a stored WARD_CD of
                ' 'A' with @WARD_CD bound to NULL ends as NULL, where the eChange branch would
                ' keep 'A'. DATA_CAPTURE_DT is not in this SET list, so this branch keeps the
                ' stored capture date whatever bCaptureDateUpd is. NEW_REG_DT and the three key
                ' columns are likewise never assigned here.
                Case Enum_Upd.eNomal
                    ' The SET list has 97 assignments: the 95 data columns, in the same order as
                    ' the eChange branch and the insert column list, then LASTUPDUSER_CD and
                    ' LASTUPD_DT. The WHERE clause is an equality match on all three key columns
                    ' and must stay identical to the one in the eChange branch. Under standard SQL
                    ' comparison, a key parameter bound to NULL matches no row. A key that matches
                    ' nothing makes the UPDATE change zero rows without raising an error.
                    pDb.setSQL("UPDATE LORRIRIA_CH SET  " & _
                                      "BYOREKI_NO                   = @BYOREKI_NO," & _
                                      "DEPT_CD                      = @DEPT_CD," & _
                                      "WARD_CD                      = @WARD_CD," & _
                                      "DOCTOR_CD                    = @DOCTOR_CD," & _
                                      "HSP_FLG                      = @HSP_FLG," & _
                                      "OUT_HSP_FLG                  = @OUT_HSP_FLG," & _
                                      "MAIN_DPM_FLG                 = @MAIN_DPM_FLG," & _
                                      "ZIP_CD                       = @ZIP_CD," & _
                                      "AREA_CD                      = @AREA_CD," & _
                                      "ADDRESS_NM                   = @ADDRESS_NM," & _
                                      "TELNUMBER                    = @TELNUMBER," & _
                                      "READMISSION_FLG              = @READMISSION_FLG," & _
                                      "HSP_AIM_CD                   = @HSP_AIM_CD," & _
                                      "HSP_FORM_CD                  = @HSP_FORM_CD," & _
                                      "INTRODUCED_CD                = @INTRODUCED_CD," & _
                                      "INTRODUCED_NM                = @INTRODUCED_NM," & _
                                      "INTRODUCED_DOCTOR_NM         = @INTRODUCED_DOCTOR_NM," & _
                                      "INTRODUCED_REMARKS           = @INTRODUCED_REMARKS," & _
                                      "REFERENCE_CD                 = @REFERENCE_CD," & _
                                      "REFERENCE_NM                 = @REFERENCE_NM," & _
                                      "REFERENCE_DOCTOR_NM          = @REFERENCE_DOCTOR_NM," & _
                                      "REFERENCE_REMARKS            = @REFERENCE_REMARKS," & _
                                      "START_CNL_CD                 = @START_CNL_CD," & _
                                      "START_DT                     = @START_DT," & _
                                      "START_TIME                   = @START_TIME," & _
                                      "START_AGE                    = @START_AGE," & _
                                      "START_MONTH_AGE              = @START_MONTH_AGE," & _
                                      "START_DAY_AGE                = @START_DAY_AGE," & _
                                      "END_DT                       = @END_DT," & _
                                      "END_TIME                     = @END_TIME," & _
                                      "END_AGE                      = @END_AGE," & _
                                      "END_MONTH_AGE                = @END_MONTH_AGE," & _
                                      "END_DAY_AGE                  = @END_DAY_AGE," & _
                                      "HSP_DAYS                     = @HSP_DAYS," & _
                                      "END_CNL_CD                   = @END_CNL_CD," & _
                                      "END_OUTCOME_CD               = @END_OUTCOME_CD," & _
                                      "STATURE                      = @STATURE," & _
                                      "WEIGHT                       = @WEIGHT," & _
                                      "INSURANCE_CD1                = @INSURANCE_CD1," & _
                                      "INSURANCE_CD2                = @INSURANCE_CD2," & _
                                      "INSURANCE_CD3                = @INSURANCE_CD3," & _
                                      "CURRENT_JOB_CD               = @CURRENT_JOB_CD," & _
                                      "FIRST_DIAGNOSIS_DT           = @FIRST_DIAGNOSIS_DT," & _
                                      "OTHER_DEPT_CHK               = @OTHER_DEPT_CHK," & _
                                      "BLOOD_TRAN_CHK               = @BLOOD_TRAN_CHK," & _
                                      "OPE_CHK                      = @OPE_CHK," & _
                                      "DPC_CD                       = @DPC_CD," & _
                                      "TOTAL_MED_COST               = @TOTAL_MED_COST," & _
                                      "INFECTION1                   = @INFECTION1," & _
                                      "INFECTION2                   = @INFECTION2," & _
                                      "INFECTION3                   = @INFECTION3," & _
                                      "INFECTION4                   = @INFECTION4," & _
                                      "INFECTION5                   = @INFECTION5," & _
                                      "INFECTION6                   = @INFECTION6," & _
                                      "OTHER_INFECTION              = @OTHER_INFECTION," & _
                                      "ALLERGY1                     = @ALLERGY1," & _
                                      "ALLERGY2                     = @ALLERGY2," & _
                                      "ALLERGY3                     = @ALLERGY3," & _
                                      "ALLERGY4                     = @ALLERGY4," & _
                                      "ALLERGY5                     = @ALLERGY5," & _
                                      "ALLERGY6                     = @ALLERGY6," & _
                                      "OTHER_ALLERGY                = @OTHER_ALLERGY," & _
                                      "LAST_OUT_HSP_DT              = @LAST_OUT_HSP_DT," & _
                                      "LAST_SELF_OTHER_HSP_DIV      = @LAST_SELF_OTHER_HSP_DIV," & _
                                      "COMMENT                      = @COMMENT," & _
                                      "EXCLUDE_STATISTICS_FLG       = @EXCLUDE_STATISTICS_FLG," & _
                                      "REG_STATUS_CD                = @REG_STATUS_CD," & _
                                      "REG_FINISHED_DT              = @REG_FINISHED_DT," & _
                                      "REG_PERSON_CD                = @REG_PERSON_CD," & _
                                      "DISEASE_COUNT                = @DISEASE_COUNT," & _
                                      "OPE_COUNT                    = @OPE_COUNT," & _
                                      "CARE_COUNT                   = @CARE_COUNT," & _
                                      "TEST_COUNT                   = @TEST_COUNT," & _
                                      "ASST_ITM1_COUNT              = @ASST_ITM1_COUNT," & _
                                      "ASST_ITM2_COUNT              = @ASST_ITM2_COUNT," & _
                                      "CB_COUNT                     = @CB_COUNT," & _
                                      "EMERGENCY_COUNT              = @EMERGENCY_COUNT," & _
                                      "OTHER_DEPT_COUNT             = @OTHER_DEPT_COUNT," & _
                                      "MED_COST_COUNT               = @MED_COST_COUNT," & _
                                      "HOUSEHOLDER_NM               = @HOUSEHOLDER_NM," & _
                                      "RELATION_CD                  = @RELATION_CD," & _
                                      "TAKE_AMBULANCE_CHK           = @TAKE_AMBULANCE_CHK," & _
                                      "PLAN_EMERGENCY_CD            = @PLAN_EMERGENCY_CD," & _
                                      "CLINICAL_TRIAL_CHK           = @CLINICAL_TRIAL_CHK," & _
                                      "CNR_REG_COUNT                = @CNR_REG_COUNT," & _
                                      "CNR_REG_EXPECTED_COUNT       = @CNR_REG_EXPECTED_COUNT," & _
                                      "SAME_DISEASE_LAST_HSP_DT     = @SAME_DISEASE_LAST_HSP_DT," & _
                                      "REMARKS                      = @REMARKS," & _
                                      "HSP_INFECTION_CHK            = @HSP_INFECTION_CHK," & _
                                      "DISEASE_READMISSION_FLG      = @DISEASE_READMISSION_FLG," & _
                                      "PATH_COUNT                   = @PATH_COUNT," & _
                                      "PAST_JOB_CD                  = @PAST_JOB_CD," & _
                                      "LIVE_TOGETHER_STATE_CD       = @LIVE_TOGETHER_STATE_CD," & _
                                      "INTRODUCTION_CHK             = @INTRODUCTION_CHK," & _
                                      "TIME_OUT_FLG                 = @TIME_OUT_FLG," & _
                                      "LASTUPDUSER_CD               = @LASTUPDUSER_CD," & _
                                      "LASTUPD_DT                   = @LASTUPD_DT" & _
                                 " WHERE " & _
                                      "     PATIENT_NO      = @PATIENT_NO" & _
                                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                      " AND CH_NO           = @CH_NO", False)

                ' Each CASE tests the parameter, not the stored column, so a stored NULL is filled
                ' whenever a value is supplied. For example, a stored TIME_OUT_FLG of NULL with
                ' @TIME_OUT_FLG bound to '1' becomes '1'. Each line names its column in three
                ' places: the target, the THEN value and the parameter. A copied line that changes
                ' only one of those names would silently write one column's value into another, or
                ' leave a column unchanged. When a column is added, it must go into this list, the
                ' eChange list above it and both insert lists.
                Case Enum_Upd.eChange
                    ' Partial update. A NULL parameter keeps the stored value and any non-NULL
                    ' parameter replaces it. For example, a stored WARD_CD of 'A' stays 'A' when
                    ' @WARD_CD is NULL and becomes 'B' when @WARD_CD is 'B'. Because of this, no
                    ' column in this list can be cleared to NULL through this path; that takes the
                    ' Update branch. Only a real NULL counts as "not supplied", so any other
                    ' value, such as an empty string or zero, overwrites the stored one.
                    ' DATA_CAPTURE_DT appears here but not in the Update branch. Its value comes
                    ' from setSqlParam_LORRIRIA_CH, which receives bCaptureDateUpd, so the stored
                    ' capture date changes only when that routine binds a non-NULL
                    ' @DATA_CAPTURE_DT. LASTUPDUSER_CD and LASTUPD_DT are outside the CASE pattern
                    ' and are overwritten on every call, even when every other parameter is NULL.
                    ' The result is 98 assignments: 95 data columns and DATA_CAPTURE_DT under
                    ' CASE, plus the two audit columns.
                    pDb.setSQL("UPDATE LORRIRIA_CH SET  " & _
                                      "BYOREKI_NO                   = CASE WHEN @BYOREKI_NO                 IS NULL THEN BYOREKI_NO                ELSE @BYOREKI_NO               END ," & _
                                      "DEPT_CD                      = CASE WHEN @DEPT_CD                    IS NULL THEN DEPT_CD                   ELSE @DEPT_CD                  END ," & _
                                      "WARD_CD                      = CASE WHEN @WARD_CD                    IS NULL THEN WARD_CD                   ELSE @WARD_CD                  END ," & _
                                      "DOCTOR_CD                    = CASE WHEN @DOCTOR_CD                  IS NULL THEN DOCTOR_CD                 ELSE @DOCTOR_CD                END ," & _
                                      "HSP_FLG                      = CASE WHEN @HSP_FLG                    IS NULL THEN HSP_FLG                   ELSE @HSP_FLG                  END ," & _
                                      "OUT_HSP_FLG                  = CASE WHEN @OUT_HSP_FLG                IS NULL THEN OUT_HSP_FLG               ELSE @OUT_HSP_FLG              END ," & _
                                      "MAIN_DPM_FLG                 = CASE WHEN @MAIN_DPM_FLG               IS NULL THEN MAIN_DPM_FLG              ELSE @MAIN_DPM_FLG             END ," & _
                                      "ZIP_CD                       = CASE WHEN @ZIP_CD                     IS NULL THEN ZIP_CD                    ELSE @ZIP_CD                   END ," & _
                                      "AREA_CD                      = CASE WHEN @AREA_CD                    IS NULL THEN AREA_CD                   ELSE @AREA_CD                  END ," & _
                                      "ADDRESS_NM                   = CASE WHEN @ADDRESS_NM                 IS NULL THEN ADDRESS_NM                ELSE @ADDRESS_NM               END ," & _
                                      "TELNUMBER                    = CASE WHEN @TELNUMBER                  IS NULL THEN TELNUMBER                 ELSE @TELNUMBER                END ," & _
                                      "READMISSION_FLG              = CASE WHEN @READMISSION_FLG            IS NULL THEN READMISSION_FLG           ELSE @READMISSION_FLG          END ," & _
                                      "HSP_AIM_CD                   = CASE WHEN @HSP_AIM_CD                 IS NULL THEN HSP_AIM_CD                ELSE @HSP_AIM_CD               END ," & _
                                      "HSP_FORM_CD                  = CASE WHEN @HSP_FORM_CD                IS NULL THEN HSP_FORM_CD               ELSE @HSP_FORM_CD              END ," & _
                                      "INTRODUCED_CD                = CASE WHEN @INTRODUCED_CD              IS NULL THEN INTRODUCED_CD             ELSE @INTRODUCED_CD            END ," & _
                                      "INTRODUCED_NM                = CASE WHEN @INTRODUCED_NM              IS NULL THEN INTRODUCED_NM             ELSE @INTRODUCED_NM            END ," & _
                                      "INTRODUCED_DOCTOR_NM         = CASE WHEN @INTRODUCED_DOCTOR_NM       IS NULL THEN INTRODUCED_DOCTOR_NM      ELSE @INTRODUCED_DOCTOR_NM     END ," & _
                                      "INTRODUCED_REMARKS           = CASE WHEN @INTRODUCED_REMARKS         IS NULL THEN INTRODUCED_REMARKS        ELSE @INTRODUCED_REMARKS       END ," & _
                                      "REFERENCE_CD                 = CASE WHEN @REFERENCE_CD               IS NULL THEN REFERENCE_CD              ELSE @REFERENCE_CD             END ," & _
                                      "REFERENCE_NM                 = CASE WHEN @REFERENCE_NM               IS NULL THEN REFERENCE_NM              ELSE @REFERENCE_NM             END ," & _
                                      "REFERENCE_DOCTOR_NM          = CASE WHEN @REFERENCE_DOCTOR_NM        IS NULL THEN REFERENCE_DOCTOR_NM       ELSE @REFERENCE_DOCTOR_NM      END ," & _
                                      "REFERENCE_REMARKS            = CASE WHEN @REFERENCE_REMARKS          IS NULL THEN REFERENCE_REMARKS         ELSE @REFERENCE_REMARKS        END ," & _
                                      "START_CNL_CD                 = CASE WHEN @START_CNL_CD               IS NULL THEN START_CNL_CD              ELSE @START_CNL_CD             END ," & _
                                      "START_DT                     = CASE WHEN @START_DT                   IS NULL THEN START_DT                  ELSE @START_DT                 END ," & _
                                      "START_TIME                   = CASE WHEN @START_TIME                 IS NULL THEN START_TIME                ELSE @START_TIME               END ," & _
                                      "START_AGE                    = CASE WHEN @START_AGE                  IS NULL THEN START_AGE                 ELSE @START_AGE                END ," & _
                                      "START_MONTH_AGE              = CASE WHEN @START_MONTH_AGE            IS NULL THEN START_MONTH_AGE           ELSE @START_MONTH_AGE          END ," & _
                                      "START_DAY_AGE                = CASE WHEN @START_DAY_AGE              IS NULL THEN START_DAY_AGE             ELSE @START_DAY_AGE            END ," & _
                                      "END_DT                       = CASE WHEN @END_DT                     IS NULL THEN END_DT                    ELSE @END_DT                   END ," & _
                                      "END_TIME                     = CASE WHEN @END_TIME                   IS NULL THEN END_TIME                  ELSE @END_TIME                 END ," & _
                                      "END_AGE                      = CASE WHEN @END_AGE                    IS NULL THEN END_AGE                   ELSE @END_AGE                  END ," & _
                                      "END_MONTH_AGE                = CASE WHEN @END_MONTH_AGE              IS NULL THEN END_MONTH_AGE             ELSE @END_MONTH_AGE            END ," & _
                                      "END_DAY_AGE                  = CASE WHEN @END_DAY_AGE                IS NULL THEN END_DAY_AGE               ELSE @END_DAY_AGE              END ," & _
                                      "HSP_DAYS                     = CASE WHEN @HSP_DAYS                   IS NULL THEN HSP_DAYS                  ELSE @HSP_DAYS                 END ," & _
                                      "END_CNL_CD                   = CASE WHEN @END_CNL_CD                 IS NULL THEN END_CNL_CD                ELSE @END_CNL_CD               END ," & _
                                      "END_OUTCOME_CD               = CASE WHEN @END_OUTCOME_CD             IS NULL THEN END_OUTCOME_CD            ELSE @END_OUTCOME_CD           END ," & _
                                      "STATURE                      = CASE WHEN @STATURE                    IS NULL THEN STATURE                   ELSE @STATURE                  END ," & _
                                      "WEIGHT                       = CASE WHEN @WEIGHT                     IS NULL THEN WEIGHT                    ELSE @WEIGHT                   END ," & _
                                      "INSURANCE_CD1                = CASE WHEN @INSURANCE_CD1              IS NULL THEN INSURANCE_CD1             ELSE @INSURANCE_CD1            END ," & _
                                      "INSURANCE_CD2                = CASE WHEN @INSURANCE_CD2              IS NULL THEN INSURANCE_CD2             ELSE @INSURANCE_CD2            END ," & _
                                      "INSURANCE_CD3                = CASE WHEN @INSURANCE_CD3              IS NULL THEN INSURANCE_CD3             ELSE @INSURANCE_CD3            END ," & _
                                      "CURRENT_JOB_CD               = CASE WHEN @CURRENT_JOB_CD             IS NULL THEN CURRENT_JOB_CD            ELSE @CURRENT_JOB_CD           END ," & _
                                      "FIRST_DIAGNOSIS_DT           = CASE WHEN @FIRST_DIAGNOSIS_DT         IS NULL THEN FIRST_DIAGNOSIS_DT        ELSE @FIRST_DIAGNOSIS_DT       END ," & _
                                      "OTHER_DEPT_CHK               = CASE WHEN @OTHER_DEPT_CHK             IS NULL THEN OTHER_DEPT_CHK            ELSE @OTHER_DEPT_CHK           END ," & _
                                      "BLOOD_TRAN_CHK               = CASE WHEN @BLOOD_TRAN_CHK             IS NULL THEN BLOOD_TRAN_CHK            ELSE @BLOOD_TRAN_CHK           END ," & _
                                      "OPE_CHK                      = CASE WHEN @OPE_CHK                    IS NULL THEN OPE_CHK                   ELSE @OPE_CHK                  END ," & _
                                      "DPC_CD                       = CASE WHEN @DPC_CD                     IS NULL THEN DPC_CD                    ELSE @DPC_CD                   END ," & _
                                      "TOTAL_MED_COST               = CASE WHEN @TOTAL_MED_COST             IS NULL THEN TOTAL_MED_COST            ELSE @TOTAL_MED_COST           END ," & _
                                      "INFECTION1                   = CASE WHEN @INFECTION1                 IS NULL THEN INFECTION1                ELSE @INFECTION1               END ," & _
                                      "INFECTION2                   = CASE WHEN @INFECTION2                 IS NULL THEN INFECTION2                ELSE @INFECTION2               END ," & _
                                      "INFECTION3                   = CASE WHEN @INFECTION3                 IS NULL THEN INFECTION3                ELSE @INFECTION3               END ," & _
                                      "INFECTION4                   = CASE WHEN @INFECTION4                 IS NULL THEN INFECTION4                ELSE @INFECTION4               END ," & _
                                      "INFECTION5                   = CASE WHEN @INFECTION5                 IS NULL THEN INFECTION5                ELSE @INFECTION5               END ," & _
                                      "INFECTION6                   = CASE WHEN @INFECTION6                 IS NULL THEN INFECTION6                ELSE @INFECTION6               END ," & _
                                      "OTHER_INFECTION              = CASE WHEN @OTHER_INFECTION            IS NULL THEN OTHER_INFECTION           ELSE @OTHER_INFECTION          END ," & _
                                      "ALLERGY1                     = CASE WHEN @ALLERGY1                   IS NULL THEN ALLERGY1                  ELSE @ALLERGY1                 END ," & _
                                      "ALLERGY2                     = CASE WHEN @ALLERGY2                   IS NULL THEN ALLERGY2                  ELSE @ALLERGY2                 END ," & _
                                      "ALLERGY3                     = CASE WHEN @ALLERGY3                   IS NULL THEN ALLERGY3                  ELSE @ALLERGY3                 END ," & _
                                      "ALLERGY4                     = CASE WHEN @ALLERGY4                   IS NULL THEN ALLERGY4                  ELSE @ALLERGY4                 END ," & _
                                      "ALLERGY5                     = CASE WHEN @ALLERGY5                   IS NULL THEN ALLERGY5                  ELSE @ALLERGY5                 END ," & _
                                      "ALLERGY6                     = CASE WHEN @ALLERGY6                   IS NULL THEN ALLERGY6                  ELSE @ALLERGY6                 END ," & _
                                      "OTHER_ALLERGY                = CASE WHEN @OTHER_ALLERGY              IS NULL THEN OTHER_ALLERGY             ELSE @OTHER_ALLERGY            END ," & _
                                      "LAST_OUT_HSP_DT              = CASE WHEN @LAST_OUT_HSP_DT            IS NULL THEN LAST_OUT_HSP_DT           ELSE @LAST_OUT_HSP_DT          END ," & _
                                      "LAST_SELF_OTHER_HSP_DIV      = CASE WHEN @LAST_SELF_OTHER_HSP_DIV    IS NULL THEN LAST_SELF_OTHER_HSP_DIV   ELSE @LAST_SELF_OTHER_HSP_DIV  END ," & _
                                      "COMMENT                      = CASE WHEN @COMMENT                    IS NULL THEN COMMENT                   ELSE @COMMENT                  END ," & _
                                      "EXCLUDE_STATISTICS_FLG       = CASE WHEN @EXCLUDE_STATISTICS_FLG     IS NULL THEN EXCLUDE_STATISTICS_FLG    ELSE @EXCLUDE_STATISTICS_FLG   END ," & _
                                      "REG_STATUS_CD                = CASE WHEN @REG_STATUS_CD              IS NULL THEN REG_STATUS_CD             ELSE @REG_STATUS_CD            END ," & _
                                      "REG_FINISHED_DT              = CASE WHEN @REG_FINISHED_DT            IS NULL THEN REG_FINISHED_DT           ELSE @REG_FINISHED_DT          END ," & _
                                      "REG_PERSON_CD                = CASE WHEN @REG_PERSON_CD              IS NULL THEN REG_PERSON_CD             ELSE @REG_PERSON_CD            END ," & _
                                      "DISEASE_COUNT                = CASE WHEN @DISEASE_COUNT              IS NULL THEN DISEASE_COUNT             ELSE @DISEASE_COUNT            END ," & _
                                      "OPE_COUNT                    = CASE WHEN @OPE_COUNT                  IS NULL THEN OPE_COUNT                 ELSE @OPE_COUNT                END ," & _
                                      "CARE_COUNT                   = CASE WHEN @CARE_COUNT                 IS NULL THEN CARE_COUNT                ELSE @CARE_COUNT               END ," & _
                                      "TEST_COUNT                   = CASE WHEN @TEST_COUNT                 IS NULL THEN TEST_COUNT                ELSE @TEST_COUNT               END ," & _
                                      "ASST_ITM1_COUNT              = CASE WHEN @ASST_ITM1_COUNT            IS NULL THEN ASST_ITM1_COUNT           ELSE @ASST_ITM1_COUNT          END ," & _
                                      "ASST_ITM2_COUNT              = CASE WHEN @ASST_ITM2_COUNT            IS NULL THEN ASST_ITM2_COUNT           ELSE @ASST_ITM2_COUNT          END ," & _
                                      "CB_COUNT                     = CASE WHEN @CB_COUNT                   IS NULL THEN CB_COUNT                  ELSE @CB_COUNT                 END ," & _
                                      "EMERGENCY_COUNT              = CASE WHEN @EMERGENCY_COUNT            IS NULL THEN EMERGENCY_COUNT           ELSE @EMERGENCY_COUNT          END ," & _
                                      "OTHER_DEPT_COUNT             = CASE WHEN @OTHER_DEPT_COUNT           IS NULL THEN OTHER_DEPT_COUNT          ELSE @OTHER_DEPT_COUNT         END ," & _
                                      "MED_COST_COUNT               = CASE WHEN @MED_COST_COUNT             IS NULL THEN MED_COST_COUNT            ELSE @MED_COST_COUNT           END ," & _
                                      "HOUSEHOLDER_NM               = CASE WHEN @HOUSEHOLDER_NM             IS NULL THEN HOUSEHOLDER_NM            ELSE @HOUSEHOLDER_NM           END ," & _
                                      "RELATION_CD                  = CASE WHEN @RELATION_CD                IS NULL THEN RELATION_CD               ELSE @RELATION_CD              END ," & _
                                      "TAKE_AMBULANCE_CHK           = CASE WHEN @TAKE_AMBULANCE_CHK         IS NULL THEN TAKE_AMBULANCE_CHK        ELSE @TAKE_AMBULANCE_CHK       END ," & _
                                      "PLAN_EMERGENCY_CD            = CASE WHEN @PLAN_EMERGENCY_CD          IS NULL THEN PLAN_EMERGENCY_CD         ELSE @PLAN_EMERGENCY_CD        END ," & _
                                      "CLINICAL_TRIAL_CHK           = CASE WHEN @CLINICAL_TRIAL_CHK         IS NULL THEN CLINICAL_TRIAL_CHK        ELSE @CLINICAL_TRIAL_CHK       END ," & _
                                      "CNR_REG_COUNT                = CASE WHEN @CNR_REG_COUNT              IS NULL THEN CNR_REG_COUNT             ELSE @CNR_REG_COUNT            END ," & _
                                      "CNR_REG_EXPECTED_COUNT       = CASE WHEN @CNR_REG_EXPECTED_COUNT     IS NULL THEN CNR_REG_EXPECTED_COUNT    ELSE @CNR_REG_EXPECTED_COUNT   END ," & _
                                      "SAME_DISEASE_LAST_HSP_DT     = CASE WHEN @SAME_DISEASE_LAST_HSP_DT   IS NULL THEN SAME_DISEASE_LAST_HSP_DT  ELSE @SAME_DISEASE_LAST_HSP_DT END ," & _
                                      "REMARKS                      = CASE WHEN @REMARKS                    IS NULL THEN REMARKS                   ELSE @REMARKS                  END ," & _
                                      "HSP_INFECTION_CHK            = CASE WHEN @HSP_INFECTION_CHK          IS NULL THEN HSP_INFECTION_CHK         ELSE @HSP_INFECTION_CHK        END ," & _
                                      "DISEASE_READMISSION_FLG      = CASE WHEN @DISEASE_READMISSION_FLG    IS NULL THEN DISEASE_READMISSION_FLG   ELSE @DISEASE_READMISSION_FLG  END ," & _
                                      "PATH_COUNT                   = CASE WHEN @PATH_COUNT                 IS NULL THEN PATH_COUNT                ELSE @PATH_COUNT               END ," & _
                                      "PAST_JOB_CD                  = CASE WHEN @PAST_JOB_CD                IS NULL THEN PAST_JOB_CD               ELSE @PAST_JOB_CD              END ," & _
                                      "LIVE_TOGETHER_STATE_CD       = CASE WHEN @LIVE_TOGETHER_STATE_CD     IS NULL THEN LIVE_TOGETHER_STATE_CD    ELSE @LIVE_TOGETHER_STATE_CD   END ," & _
                                      "INTRODUCTION_CHK             = CASE WHEN @INTRODUCTION_CHK           IS NULL THEN INTRODUCTION_CHK          ELSE @INTRODUCTION_CHK         END ," & _
                                      "TIME_OUT_FLG                 = CASE WHEN @TIME_OUT_FLG               IS NULL THEN TIME_OUT_FLG              ELSE @TIME_OUT_FLG             END ," & _
                                      "DATA_CAPTURE_DT              = CASE WHEN @DATA_CAPTURE_DT            IS NULL THEN DATA_CAPTURE_DT           ELSE @DATA_CAPTURE_DT          END ," & _
                                      "LASTUPDUSER_CD               = @LASTUPDUSER_CD," & _
                                      "LASTUPD_DT                   = @LASTUPD_DT" & _
                                 " WHERE " & _
                                      "     PATIENT_NO      = @PATIENT_NO" & _
                                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                      " AND CH_NO           = @CH_NO", False)

            End Select

            ' Binding must come after the statement text is set and before execution. Calling
            ' execNonQuery first would send a statement whose placeholders have no values. One
            ' binding routine serves both update statements and the insert, so the names it binds
            ' must cover every placeholder in whichever text was set. That includes
            ' @DATA_CAPTURE_DT, which only the eChange text and the insert use. bCaptureDateUpd is
            ' passed straight through, and this method never reads it itself.
            setSqlParam_LORRIRIA_CH(pDb, cliCh, bCaptureDateUpd)
            ' tran is forwarded untouched, and neither method in this file begins, commits or
            ' rolls back anything itself. Any value execNonQuery returns is discarded, so the
            ' affected-row count is never checked. An update whose three keys match no row
            ' therefore ends normally, and through this method the caller cannot tell it apart
            ' from one that changed a row.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, whereas
            ' Throw ex would restart the trace at this line. ex itself is never read. The caller
            ' receives the same exception type that setSQL, the binding routine or execNonQuery
            ' raised.
            Throw
        End Try

    End Sub

    ''' <summary>
    '''  科歴情報(LORRIRIA_CH)の新規
    ''' </summary>
    ''' <param name="pDb">エラー発生時のDB操作オブジェクト</param>
    ''' <param name="tran">トランザクション処理用変数</param>
    ''' <param name="cliCh">処理対象データ</param>
    ''' <remarks></remarks>
    Protected Sub setInsSql_LORRIRIA_CH(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal cliCh As clsRALMEVO_LORRIRIA_CH)

        ' Inserts one LORRIRIA_CH row from cliCh. This is logged with the same message text as the
        ' update method, and only the reflected method name tells the two apart.
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[科歴情報] Start")

        ' Follows the same sequence as the update method: set the statement, bind, execute, and
        ' rethrow any failure unchanged. There is no mode choice here, so each of the 102 columns
        ' is written from its own parameter. Because every column is named explicitly, a parameter
        ' bound to NULL is inserted as NULL, or rejected by a NOT NULL column, rather than falling
        ' back to a column default.
        Try
            ' The column list and the VALUES list pair up by position and must stay the same
            ' length and order. They hold 3 key columns, 95 data columns, then DATA_CAPTURE_DT,
            ' NEW_REG_DT, LASTUPDUSER_CD and LASTUPD_DT, which makes 102 columns and 102
            ' placeholders. A new column has to be added to both lists at the same position and
            ' also bound in setSqlParam_LORRIRIA_CH. NEW_REG_DT is written only by this statement,
            ' because neither update touches it. The row is keyed by PATIENT_NO, HSP_HISTORY_NO
            ' and CH_NO, so inserting an existing key is whatever error the database raises, and
            ' that error is rethrown below.
            pDb.setSQL("INSERT INTO LORRIRIA_CH(" & _
                                  " PATIENT_NO," & _
                                  "HSP_HISTORY_NO," & _
                                  "CH_NO," & _
                                  "BYOREKI_NO," & _
                                  "DEPT_CD," & _
                                  "WARD_CD," & _
                                  "DOCTOR_CD," & _
                                  "HSP_FLG," & _
                                  "OUT_HSP_FLG," & _
                                  "MAIN_DPM_FLG," & _
                                  "ZIP_CD," & _
                                  "AREA_CD," & _
                                  "ADDRESS_NM," & _
                                  "TELNUMBER," & _
                                  "READMISSION_FLG," & _
                                  "HSP_AIM_CD," & _
                                  "HSP_FORM_CD," & _
                                  "INTRODUCED_CD," & _
                                  "INTRODUCED_NM," & _
                                  "INTRODUCED_DOCTOR_NM," & _
                                  "INTRODUCED_REMARKS," & _
                                  "REFERENCE_CD," & _
                                  "REFERENCE_NM," & _
                                  "REFERENCE_DOCTOR_NM," & _
                                  "REFERENCE_REMARKS," & _
                                  "START_CNL_CD," & _
                                  "START_DT," & _
                                  "START_TIME," & _
                                  "START_AGE," & _
                                  "START_MONTH_AGE," & _
                                  "START_DAY_AGE," & _
                                  "END_DT," & _
                                  "END_TIME," & _
                                  "END_AGE," & _
                                  "END_MONTH_AGE," & _
                                  "END_DAY_AGE," & _
                                  "HSP_DAYS," & _
                                  "END_CNL_CD," & _
                                  "END_OUTCOME_CD," & _
                                  "STATURE," & _
                                  "WEIGHT," & _
                                  "INSURANCE_CD1," & _
                                  "INSURANCE_CD2," & _
                                  "INSURANCE_CD3," & _
                                  "CURRENT_JOB_CD," & _
                                  "FIRST_DIAGNOSIS_DT," & _
                                  "OTHER_DEPT_CHK," & _
                                  "BLOOD_TRAN_CHK," & _
                                  "OPE_CHK," & _
                                  "DPC_CD," & _
                                  "TOTAL_MED_COST," & _
                                  "INFECTION1," & _
                                  "INFECTION2," & _
                                  "INFECTION3," & _
                                  "INFECTION4," & _
                                  "INFECTION5," & _
                                  "INFECTION6," & _
                                  "OTHER_INFECTION," & _
                                  "ALLERGY1," & _
                                  "ALLERGY2," & _
                                  "ALLERGY3," & _
                                  "ALLERGY4," & _
                                  "ALLERGY5," & _
                                  "ALLERGY6," & _
                                  "OTHER_ALLERGY," & _
                                  "LAST_OUT_HSP_DT," & _
                                  "LAST_SELF_OTHER_HSP_DIV," & _
                                  "COMMENT," & _
                                  "EXCLUDE_STATISTICS_FLG," & _
                                  "REG_STATUS_CD," & _
                                  "REG_FINISHED_DT," & _
                                  "REG_PERSON_CD," & _
                                  "DISEASE_COUNT," & _
                                  "OPE_COUNT," & _
                                  "CARE_COUNT," & _
                                  "TEST_COUNT," & _
                                  "ASST_ITM1_COUNT," & _
                                  "ASST_ITM2_COUNT," & _
                                  "CB_COUNT," & _
                                  "EMERGENCY_COUNT," & _
                                  "OTHER_DEPT_COUNT," & _
                                  "MED_COST_COUNT," & _
                                  "HOUSEHOLDER_NM," & _
                                  "RELATION_CD," & _
                                  "TAKE_AMBULANCE_CHK," & _
                                  "PLAN_EMERGENCY_CD," & _
                                  "CLINICAL_TRIAL_CHK," & _
                                  "CNR_REG_COUNT," & _
                                  "CNR_REG_EXPECTED_COUNT," & _
                                  "SAME_DISEASE_LAST_HSP_DT," & _
                                  "REMARKS," & _
                                  "HSP_INFECTION_CHK," & _
                                  "DISEASE_READMISSION_FLG," & _
                                  "PATH_COUNT," & _
                                  "PAST_JOB_CD," & _
                                  "LIVE_TOGETHER_STATE_CD," & _
                                  "INTRODUCTION_CHK," & _
                                  "TIME_OUT_FLG," & _
                                  "DATA_CAPTURE_DT," & _
                                  "NEW_REG_DT," & _
                                  "LASTUPDUSER_CD," & _
                                  "LASTUPD_DT" & _
                               ") VALUES(" & _
                                  " @PATIENT_NO," & _
                                  "@HSP_HISTORY_NO," & _
                                  "@CH_NO," & _
                                  "@BYOREKI_NO," & _
                                  "@DEPT_CD," & _
                                  "@WARD_CD," & _
                                  "@DOCTOR_CD," & _
                                  "@HSP_FLG," & _
                                  "@OUT_HSP_FLG," & _
                                  "@MAIN_DPM_FLG," & _
                                  "@ZIP_CD," & _
                                  "@AREA_CD," & _
                                  "@ADDRESS_NM," & _
                                  "@TELNUMBER," & _
                                  "@READMISSION_FLG," & _
                                  "@HSP_AIM_CD," & _
                                  "@HSP_FORM_CD," & _
                                  "@INTRODUCED_CD," & _
                                  "@INTRODUCED_NM," & _
                                  "@INTRODUCED_DOCTOR_NM," & _
                                  "@INTRODUCED_REMARKS," & _
                                  "@REFERENCE_CD," & _
                                  "@REFERENCE_NM," & _
                                  "@REFERENCE_DOCTOR_NM," & _
                                  "@REFERENCE_REMARKS," & _
                                  "@START_CNL_CD," & _
                                  "@START_DT," & _
                                  "@START_TIME," & _
                                  "@START_AGE," & _
                                  "@START_MONTH_AGE," & _
                                  "@START_DAY_AGE," & _
                                  "@END_DT," & _
                                  "@END_TIME," & _
                                  "@END_AGE," & _
                                  "@END_MONTH_AGE," & _
                                  "@END_DAY_AGE," & _
                                  "@HSP_DAYS," & _
                                  "@END_CNL_CD," & _
                                  "@END_OUTCOME_CD," & _
                                  "@STATURE," & _
                                  "@WEIGHT," & _
                                  "@INSURANCE_CD1," & _
                                  "@INSURANCE_CD2," & _
                                  "@INSURANCE_CD3," & _
                                  "@CURRENT_JOB_CD," & _
                                  "@FIRST_DIAGNOSIS_DT," & _
                                  "@OTHER_DEPT_CHK," & _
                                  "@BLOOD_TRAN_CHK," & _
                                  "@OPE_CHK," & _
                                  "@DPC_CD," & _
                                  "@TOTAL_MED_COST," & _
                                  "@INFECTION1," & _
                                  "@INFECTION2," & _
                                  "@INFECTION3," & _
                                  "@INFECTION4," & _
                                  "@INFECTION5," & _
                                  "@INFECTION6," & _
                                  "@OTHER_INFECTION," & _
                                  "@ALLERGY1," & _
                                  "@ALLERGY2," & _
                                  "@ALLERGY3," & _
                                  "@ALLERGY4," & _
                                  "@ALLERGY5," & _
                                  "@ALLERGY6," & _
                                  "@OTHER_ALLERGY," & _
                                  "@LAST_OUT_HSP_DT," & _
                                  "@LAST_SELF_OTHER_HSP_DIV," & _
                                  "@COMMENT," & _
                                  "@EXCLUDE_STATISTICS_FLG," & _
                                  "@REG_STATUS_CD," & _
                                  "@REG_FINISHED_DT," & _
                                  "@REG_PERSON_CD," & _
                                  "@DISEASE_COUNT," & _
                                  "@OPE_COUNT," & _
                                  "@CARE_COUNT," & _
                                  "@TEST_COUNT," & _
                                  "@ASST_ITM1_COUNT," & _
                                  "@ASST_ITM2_COUNT," & _
                                  "@CB_COUNT," & _
                                  "@EMERGENCY_COUNT," & _
                                  "@OTHER_DEPT_COUNT," & _
                                  "@MED_COST_COUNT," & _
                                  "@HOUSEHOLDER_NM," & _
                                  "@RELATION_CD," & _
                                  "@TAKE_AMBULANCE_CHK," & _
                                  "@PLAN_EMERGENCY_CD," & _
                                  "@CLINICAL_TRIAL_CHK," & _
                                  "@CNR_REG_COUNT," & _
                                  "@CNR_REG_EXPECTED_COUNT," & _
                                  "@SAME_DISEASE_LAST_HSP_DT," & _
                                  "@REMARKS," & _
                                  "@HSP_INFECTION_CHK," & _
                                  "@DISEASE_READMISSION_FLG," & _
                                  "@PATH_COUNT," & _
                                  "@PAST_JOB_CD," & _
                                  "@LIVE_TOGETHER_STATE_CD," & _
                                  "@INTRODUCTION_CHK," & _
                                  "@TIME_OUT_FLG," & _
                                  "@DATA_CAPTURE_DT," & _
                                  "@NEW_REG_DT," & _
                                  "@LASTUPDUSER_CD," & _
                                  "@LASTUPD_DT" & _
                               ")", False)
            ' Always passes True for the capture-date flag, so a new row is bound with whatever
            ' setSqlParam_LORRIRIA_CH gives @DATA_CAPTURE_DT in that case. There is no caller choice
            ' here as there is on the update path.
            setSqlParam_LORRIRIA_CH(pDb, cliCh, True)
            ' Runs the insert with the caller's tran value, the same way the update path does, and
            ' discards any returned count. A duplicate key, or a value the table rejects, surfaces
            ' as the exception rethrown below. By then the Start entry has already been logged,
            ' and no end entry follows it.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' The bare Throw keeps the original stack trace, and ex goes unused. Whether a failed
            ' insert also undoes other work the caller sent through pDb under the same tran is up
            ' to the caller, because this method only passes the exception on.
            Throw
        End Try

    End Sub

#End Region

End Class
