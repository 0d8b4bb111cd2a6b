' Validates that a performed date for surgery, test and care records falls inside the patient's
' stay, and looks up existing surgery and test rows that share the same keys. The three date
' checks share one shape: a configuration value chooses whether the bounds come from one ward move
' row in LORRIRIA_CH or from the whole admission in LORRIRIA_HSP. The first matching row supplies
' a start bound and an end bound, and the performed date fails only when it falls before the start
' or after the end. Each check creates and disposes its own clsDB and rethrows any exception to
' the caller. The two lookups either run on a clsDB the caller already holds, passed as pDb, or
' create and dispose their own, and they return matching serial numbers highest first.
Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4

#Region "存在チェック"

    ''' <summary>
    ''' 実施日が登録可能範囲かチェック[手術]
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">移動通番</param>
    ''' <param name="startDt">実施日(From)</param>
    ''' <returns>
    ''' True:エラーなし、False:エラーあり
    ''' </returns>
    Private Function chkStartDate_OPE(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal startDt As String) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "手術連携", "【手術】実施日が登録可能範囲かチェック[手術] Start")

        '入院年月日
        Dim startDtCH As String = String.Empty
        '退院年月日
        Dim endDtCH As String = String.Empty

        ' Any exception from the configuration read or the queries is rethrown unchanged, so a
        ' database failure reaches the caller as an exception rather than as a False result.
        Try
            ' An empty or unparseable performed date is not treated as an error here: the method
            ' returns True before reading configuration or touching the database.
            If Not IsDate(startDt) Then
                Return True
            End If

            Dim envVal As String
            ' The parameter picks the range checked. 0 checks against the ward move row in LORRIRIA_CH
            ' for chNo, and 1 checks against the whole admission in LORRIRIA_HSP. Any other value skips
            ' both queries, leaves both bounds empty, and the check passes.
            envVal = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00165)

            ' Unlike the test and care checks, this Select has no Case 2. A value of 2 therefore
            ' reaches the bound tests with both bounds still empty, and the method returns True,
            ' which is the same outcome those checks give.
            Select Case envVal
                Case 0
                    ' The Da variants of the clsDB calls are used on a clsDB created only for this
                    ' query. The Using block disposes it when the case ends, whether or not the
                    ' query throws.
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        'SQL作成
                        db.setSQLDa(" SELECT " _
                             & " PATIENT_NO,HSP_HISTORY_NO,CH_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD," _
                             & "HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG,ZIP_CD,AREA_CD,ADDRESS_NM,TELNUMBER," _
                             & "READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,INTRODUCED_CD,INTRODUCED_NM," _
                             & "INTRODUCED_DOCTOR_NM,INTRODUCED_REMARKS,REFERENCE_CD,REFERENCE_NM," _
                             & "REFERENCE_DOCTOR_NM,REFERENCE_REMARKS,START_CNL_CD,START_DT,START_TIME," _
                             & "START_AGE,START_MONTH_AGE,START_DAY_AGE,END_DT,END_TIME,END_AGE," _
                             & "END_MONTH_AGE,END_DAY_AGE,HSP_DAYS,END_CNL_CD,END_OUTCOME_CD,STATURE," _
                             & "WEIGHT,INSURANCE_CD1,INSURANCE_CD2,INSURANCE_CD3,CURRENT_JOB_CD," _
                             & "FIRST_DIAGNOSIS_DT,OTHER_DEPT_CHK,BLOOD_TRAN_CHK,OPE_CHK,DPC_CD," _
                             & "TOTAL_MED_COST,INFECTION1,INFECTION2,INFECTION3,INFECTION4,INFECTION5," _
                             & "INFECTION6,OTHER_INFECTION,ALLERGY1,ALLERGY2,ALLERGY3,ALLERGY4,ALLERGY5," _
                             & "ALLERGY6,OTHER_ALLERGY,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,COMMENT," _
                             & "EXCLUDE_STATISTICS_FLG,REG_STATUS_CD,REG_FINISHED_DT,REG_PERSON_CD," _
                             & "DISEASE_COUNT,OPE_COUNT,CARE_COUNT,TEST_COUNT,ASST_ITM1_COUNT," _
                             & "ASST_ITM2_COUNT,CB_COUNT,EMERGENCY_COUNT,OTHER_DEPT_COUNT,MED_COST_COUNT," _
                             & "HOUSEHOLDER_NM,RELATION_CD,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD," _
                             & "CLINICAL_TRIAL_CHK,CNR_REG_COUNT,CNR_REG_EXPECTED_COUNT,SAME_DISEASE_LAST_HSP_DT," _
                             & "REMARKS,HSP_INFECTION_CHK,DISEASE_READMISSION_FLG,PATH_COUNT," _
                             & "PAST_JOB_CD,LIVE_TOGETHER_STATE_CD,INTRODUCTION_CHK,TIME_OUT_FLG," _
                             & "DATA_CAPTURE_DT,NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT" _
                             & " FROM " _
                             & " LORRIRIA_CH " _
                             & " WHERE " _
                             & "     PATIENT_NO              = @PATIENT_NO" _
                             & " AND LORRIRIA_CH.HSP_HISTORY_NO   = @HSP_HISTORY_NO" _
                             & " AND LORRIRIA_CH.CH_NO            = @CH_NO", False)
                        ' Each parameter is declared with its type before its value is set. The
                        ' same declare-then-set order is followed in every query in this file.
                        db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        db.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        '値設定
                        db.setValDa("@PATIENT_NO", patientNo)
                        db.setValDa("@HSP_HISTORY_NO", hspHistoryNo)
                        db.setValDa("@CH_NO", chNo)

                        'SQL実行
                        Using dt As New System.Data.DataTable
                            db.execQueryDa(dt)

                            ' Only the first row is read. When no row matches the patient,
                            ' admission and move numbers, both bounds stay empty and the check
                            ' passes.
                            If dt.Rows.Count > 0 Then
                                ' ToString on a database null gives an empty string. A missing
                                ' START_DT or END_DT therefore switches off that side of the range
                                ' test below rather than failing it.
                                startDtCH = dt.Rows(0).Item("START_DT").ToString
                                endDtCH = dt.Rows(0).Item("END_DT").ToString
                            End If
                        End Using
                    End Using

                ' This branch filters by patient and admission number only, so chNo plays no part.
                ' The admission and discharge dates stand in as the bounds.
                Case 1 '処理利用可否バラメータが「HSP一括一覧のみ」の場合
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        'SQL作成
                        db.setSQLDa(" SELECT " _
                             & " PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD," _
                             & "HSP_CNL_CD,READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,HSP_DT,HSP_TIME," _
                             & "HSP_AGE,HSP_MONTH_AGE,HSP_DAY_AGE,OUT_HSP_DT,OUT_HSP_TIME,OUT_HSP_AGE," _
                             & "OUT_HSP_MONTH_AGE,OUT_HSP_DAY_AGE,OUT_HSP_CNL_CD,OUT_HSP_OUTCOME_CD," _
                             & "HSP_DAYS,CHANGE_DEPT_CHK,HOLD_DEPT_CHK,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD," _
                             & "CLINICAL_TRIAL_CHK,LAST_SELF_OTHER_HSP_DIV,LAST_OUT_HSP_DT,DPC_NO," _
                             & "TOTAL_MED_COST,MED_COST_COUNT,EXCLUDE_STATISTICS_FLG,SAME_DISEASE_LAST_HSP_DT," _
                             & "REMARKS,HSP_INFECTION_CHK,HSP_FREEITEM1,HSP_FREEITEM2,HSP_FREEITEM3," _
                             & "HSP_FREEITEM4,HSP_FREEITEM5,HSP_FREEITEM6,DISEASE_READMISSION_FLG,STATURE," _
                             & "WEIGHT,TIME_OUT_FLG,DATA_CAPTURE_DT,NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT" _
                             & " FROM " _
                             & " LORRIRIA_HSP " _
                             & " WHERE " _
                             & "     PATIENT_NO              = @PATIENT_NO" _
                             & " AND LORRIRIA_HSP.HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
                        db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        '値設定
                        db.setValDa("@PATIENT_NO", patientNo)
                        db.setValDa("@HSP_HISTORY_NO", hspHistoryNo)

                        'SQL実行
                        Using dt As New System.Data.DataTable
                            db.execQueryDa(dt)

                            If dt.Rows.Count > 0 Then
                                ' HSP_DT and OUT_HSP_DT go into the same two variables that the
                                ' ward move branch fills. The bound tests below therefore work the
                                ' same way whichever table supplied them.
                                startDtCH = dt.Rows(0).Item("HSP_DT").ToString
                                endDtCH = dt.Rows(0).Item("OUT_HSP_DT").ToString
                            End If
                        End Using
                    End Using

            End Select

            '(1)入院年月日
            If String.IsNullOrEmpty(startDtCH) Then
                '移動存在なしの場合、チェック処理終了
            Else
                ' Lower bound: the check fails when dateCompare of the start bound against the
                ' performed date is positive. For example, with the start bound on day 10 and the
                ' performed date on day 5 of the same month, the performed date lies before the
                ' stay and False is returned. A performed date on day 10 passes as long as
                ' dateCompare reports equal dates as zero.
                If dateCompare(startDtCH, startDt) > 0 Then '比較不当の場合

                    Return False
                End If
            End If
            '(2)退院年月日
            If String.IsNullOrEmpty(endDtCH) Then
                '移動存在なしの場合、チェック処理終了
            Else
                ' Upper bound: the check fails when dateCompare of the end bound against the
                ' performed date is negative, that is, when the performed date comes after the
                ' end. When the end bound is empty, as for a stay with no end date recorded, only
                ' the lower bound applies.
                If dateCompare(endDtCH, startDt) < 0 Then '比較不当の場合

                    Return False
                End If
            End If

            ' This is reached when both bounds are empty, or when each non-empty bound has passed
            ' its test.
            Return True
        Catch ex As Exception
            ' Throw without an argument rethrows the caught exception with its original stack
            ' trace.
            Throw '例外をスロー
        Finally
            startDtCH = Nothing
            endDtCH = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 実施日が登録可能範囲かチェック[検査]
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">移動通番</param>
    ''' <param name="startDt">実施日(From)</param>
    ''' <returns>
    ''' True:エラーなし、False:エラーあり
    ''' </returns>
    Private Function chkStartDate_TEST(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal startDt As String) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "手術連携", "【手術】実施日が登録可能範囲かチェック[検査] Start")

        '入院年月日
        Dim startDtCH As String = String.Empty
        '退院年月日
        Dim endDtCH As String = String.Empty

        ' The structure matches chkStartDate_OPE, so the same rethrow and cleanup rules apply to
        ' this check for test records.
        Try
            ' An invalid or empty performed date passes at once, with no configuration read and no
            ' query.
            If Not IsDate(startDt) Then
                Return True
            End If

            Dim envVal As String
            envVal = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00165)

            ' The branches are the same as in chkStartDate_OPE, except that Case 2 returns True
            ' before any query. Values that match no case still fall through with empty bounds and
            ' also pass.
            Select Case envVal
                ' Ward move range: the bounds are START_DT and END_DT of the single LORRIRIA_CH
                ' row for the given patient, admission and move numbers.
                Case 0
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        'SQL作成
                        db.setSQLDa(" SELECT " _
                             & " PATIENT_NO,HSP_HISTORY_NO,CH_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD," _
                             & "HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG,ZIP_CD,AREA_CD,ADDRESS_NM,TELNUMBER," _
                             & "READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,INTRODUCED_CD,INTRODUCED_NM," _
                             & "INTRODUCED_DOCTOR_NM,INTRODUCED_REMARKS,REFERENCE_CD,REFERENCE_NM," _
                             & "REFERENCE_DOCTOR_NM,REFERENCE_REMARKS,START_CNL_CD,START_DT,START_TIME," _
                             & "START_AGE,START_MONTH_AGE,START_DAY_AGE,END_DT,END_TIME,END_AGE," _
                             & "END_MONTH_AGE,END_DAY_AGE,HSP_DAYS,END_CNL_CD,END_OUTCOME_CD,STATURE," _
                             & "WEIGHT,INSURANCE_CD1,INSURANCE_CD2,INSURANCE_CD3,CURRENT_JOB_CD," _
                             & "FIRST_DIAGNOSIS_DT,OTHER_DEPT_CHK,BLOOD_TRAN_CHK,OPE_CHK,DPC_CD," _
                             & "TOTAL_MED_COST,INFECTION1,INFECTION2,INFECTION3,INFECTION4,INFECTION5," _
                             & "INFECTION6,OTHER_INFECTION,ALLERGY1,ALLERGY2,ALLERGY3,ALLERGY4,ALLERGY5," _
                             & "ALLERGY6,OTHER_ALLERGY,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,COMMENT," _
                             & "EXCLUDE_STATISTICS_FLG,REG_STATUS_CD,REG_FINISHED_DT,REG_PERSON_CD," _
                             & "DISEASE_COUNT,OPE_COUNT,CARE_COUNT,TEST_COUNT,ASST_ITM1_COUNT," _
                             & "ASST_ITM2_COUNT,CB_COUNT,EMERGENCY_COUNT,OTHER_DEPT_COUNT,MED_COST_COUNT," _
                             & "HOUSEHOLDER_NM,RELATION_CD,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD," _
                             & "CLINICAL_TRIAL_CHK,CNR_REG_COUNT,CNR_REG_EXPECTED_COUNT,SAME_DISEASE_LAST_HSP_DT," _
                             & "REMARKS,HSP_INFECTION_CHK,DISEASE_READMISSION_FLG,PATH_COUNT," _
                             & "PAST_JOB_CD,LIVE_TOGETHER_STATE_CD,INTRODUCTION_CHK,TIME_OUT_FLG," _
                             & "DATA_CAPTURE_DT,NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT" _
                             & " FROM " _
                             & " LORRIRIA_CH " _
                             & " WHERE " _
                             & "     PATIENT_NO              = @PATIENT_NO" _
                             & " AND LORRIRIA_CH.HSP_HISTORY_NO   = @HSP_HISTORY_NO" _
                             & " AND LORRIRIA_CH.CH_NO            = @CH_NO", False)
                        db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        db.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        '値設定
                        db.setValDa("@PATIENT_NO", patientNo)
                        db.setValDa("@HSP_HISTORY_NO", hspHistoryNo)
                        db.setValDa("@CH_NO", chNo)

                        'SQL実行
                        Using dt As New System.Data.DataTable
                            db.execQueryDa(dt)

                            ' With no matching move row, both bounds stay empty and the check
                            ' passes, so a missing row is not reported as an error.
                            If dt.Rows.Count > 0 Then
                                startDtCH = dt.Rows(0).Item("START_DT").ToString
                                endDtCH = dt.Rows(0).Item("END_DT").ToString
                            End If
                        End Using
                    End Using

                ' Admission range: LORRIRIA_HSP is filtered by patient and admission number only,
                ' so chNo is not used in this branch.
                Case 1 '「HSP一括一覧のみ」の場合
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        'SQL作成
                        db.setSQLDa(" SELECT " _
                             & " PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD," _
                             & "HSP_CNL_CD,READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,HSP_DT,HSP_TIME," _
                             & "HSP_AGE,HSP_MONTH_AGE,HSP_DAY_AGE,OUT_HSP_DT,OUT_HSP_TIME,OUT_HSP_AGE," _
                             & "OUT_HSP_MONTH_AGE,OUT_HSP_DAY_AGE,OUT_HSP_CNL_CD,OUT_HSP_OUTCOME_CD," _
                             & "HSP_DAYS,CHANGE_DEPT_CHK,HOLD_DEPT_CHK,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD," _
                             & "CLINICAL_TRIAL_CHK,LAST_SELF_OTHER_HSP_DIV,LAST_OUT_HSP_DT,DPC_NO," _
                             & "TOTAL_MED_COST,MED_COST_COUNT,EXCLUDE_STATISTICS_FLG,SAME_DISEASE_LAST_HSP_DT," _
                             & "REMARKS,HSP_INFECTION_CHK,HSP_FREEITEM1,HSP_FREEITEM2,HSP_FREEITEM3," _
                             & "HSP_FREEITEM4,HSP_FREEITEM5,HSP_FREEITEM6,DISEASE_READMISSION_FLG,STATURE," _
                             & "WEIGHT,TIME_OUT_FLG,DATA_CAPTURE_DT,NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT" _
                             & " FROM " _
                             & " LORRIRIA_HSP " _
                             & " WHERE " _
                             & "     PATIENT_NO              = @PATIENT_NO" _
                             & " AND LORRIRIA_HSP.HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
                        db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        '値設定
                        db.setValDa("@PATIENT_NO", patientNo)
                        db.setValDa("@HSP_HISTORY_NO", hspHistoryNo)

                        'SQL実行
                        Using dt As New System.Data.DataTable
                            db.execQueryDa(dt)

                            ' Admission and discharge dates are mapped onto the same bound
                            ' variables as the ward move branch, and a null discharge date becomes
                            ' empty.
                            If dt.Rows.Count > 0 Then
                                startDtCH = dt.Rows(0).Item("HSP_DT").ToString
                                endDtCH = dt.Rows(0).Item("OUT_HSP_DT").ToString
                            End If
                        End Using
                    End Using

                ' Returns True before any query is run, so no range check is applied for this
                ' value.
                Case 2
                    Return True

            End Select

            '(1)入院年月日
            If String.IsNullOrEmpty(startDtCH) Then
                '移動存在なしの場合、チェック処理終了
            Else
                ' Fails when the start bound is later than the performed date according to
                ' dateCompare. Equal dates are not rejected by this test.
                If dateCompare(startDtCH, startDt) > 0 Then '比較不当の場合

                    Return False
                End If
            End If
            '(2)退院年月日
            If String.IsNullOrEmpty(endDtCH) Then
                '移動存在なしの場合、チェック処理終了
            Else
                ' Fails when the end bound is earlier than the performed date, so a performed date
                ' on the end date itself passes.
                If dateCompare(endDtCH, startDt) < 0 Then '比較不当の場合

                    Return False
                End If
            End If

            ' Reached when every non-empty bound has passed, or when no bounds were found.
            Return True
        Catch ex As Exception
            Throw '例外をスロー
        Finally
            startDtCH = Nothing
            endDtCH = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 実施日が登録可能範囲かチェック[治療処置]
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">移動通番</param>
    ''' <param name="startDt">実施日(From)</param>
    ''' <returns>
    ''' True:エラーなし、False:エラーあり
    ''' </returns>
    Private Function chkStartDate_CARE(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal startDt As String) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "手術連携", "【手術】実施日が登録可能範囲かチェック[治療処置] Start")

        '入院年月日
        Dim startDtCH As String = String.Empty
        '退院年月日
        Dim endDtCH As String = String.Empty

        ' The logic is the same as the surgery and test checks, here applied to care records.
        ' Exceptions are rethrown as they are, and the Using blocks dispose each clsDB and
        ' DataTable on every path.
        Try
            If Not IsDate(startDt) Then
                Return True
            End If

            Dim envVal As String
            envVal = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00165)

            ' Case 0 takes its bounds from one ward move row and Case 1 from the whole admission.
            ' Case 2 passes at once, and any value that matches no case leaves both bounds empty,
            ' so the check also passes.
            Select Case envVal
                Case 0
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        'SQL作成
                        db.setSQLDa(" SELECT " _
                             & " PATIENT_NO,HSP_HISTORY_NO,CH_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD," _
                             & "HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG,ZIP_CD,AREA_CD,ADDRESS_NM,TELNUMBER," _
                             & "READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,INTRODUCED_CD,INTRODUCED_NM," _
                             & "INTRODUCED_DOCTOR_NM,INTRODUCED_REMARKS,REFERENCE_CD,REFERENCE_NM," _
                             & "REFERENCE_DOCTOR_NM,REFERENCE_REMARKS,START_CNL_CD,START_DT,START_TIME," _
                             & "START_AGE,START_MONTH_AGE,START_DAY_AGE,END_DT,END_TIME,END_AGE," _
                             & "END_MONTH_AGE,END_DAY_AGE,HSP_DAYS,END_CNL_CD,END_OUTCOME_CD,STATURE," _
                             & "WEIGHT,INSURANCE_CD1,INSURANCE_CD2,INSURANCE_CD3,CURRENT_JOB_CD," _
                             & "FIRST_DIAGNOSIS_DT,OTHER_DEPT_CHK,BLOOD_TRAN_CHK,OPE_CHK,DPC_CD," _
                             & "TOTAL_MED_COST,INFECTION1,INFECTION2,INFECTION3,INFECTION4,INFECTION5," _
                             & "INFECTION6,OTHER_INFECTION,ALLERGY1,ALLERGY2,ALLERGY3,ALLERGY4,ALLERGY5," _
                             & "ALLERGY6,OTHER_ALLERGY,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,COMMENT," _
                             & "EXCLUDE_STATISTICS_FLG,REG_STATUS_CD,REG_FINISHED_DT,REG_PERSON_CD," _
                             & "DISEASE_COUNT,OPE_COUNT,CARE_COUNT,TEST_COUNT,ASST_ITM1_COUNT," _
                             & "ASST_ITM2_COUNT,CB_COUNT,EMERGENCY_COUNT,OTHER_DEPT_COUNT,MED_COST_COUNT," _
                             & "HOUSEHOLDER_NM,RELATION_CD,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD," _
                             & "CLINICAL_TRIAL_CHK,CNR_REG_COUNT,CNR_REG_EXPECTED_COUNT,SAME_DISEASE_LAST_HSP_DT," _
                             & "REMARKS,HSP_INFECTION_CHK,DISEASE_READMISSION_FLG,PATH_COUNT," _
                             & "PAST_JOB_CD,LIVE_TOGETHER_STATE_CD,INTRODUCTION_CHK,TIME_OUT_FLG," _
                             & "DATA_CAPTURE_DT,NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT" _
                             & " FROM " _
                             & " LORRIRIA_CH " _
                             & " WHERE " _
                             & "     PATIENT_NO              = @PATIENT_NO" _
                             & " AND LORRIRIA_CH.HSP_HISTORY_NO   = @HSP_HISTORY_NO" _
                             & " AND LORRIRIA_CH.CH_NO            = @CH_NO", False)
                        db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        db.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        '値設定
                        db.setValDa("@PATIENT_NO", patientNo)
                        db.setValDa("@HSP_HISTORY_NO", hspHistoryNo)
                        db.setValDa("@CH_NO", chNo)

                        'SQL実行
                        Using dt As New System.Data.DataTable
                            db.execQueryDa(dt)

                            ' Only row 0 is used. An empty result leaves both bounds empty, and
                            ' the method then returns True.
                            If dt.Rows.Count > 0 Then
                                startDtCH = dt.Rows(0).Item("START_DT").ToString
                                endDtCH = dt.Rows(0).Item("END_DT").ToString
                            End If
                        End Using
                    End Using

                Case 1 '処理利用可否バラメータが「HSP一括一覧のみ」の場合
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        'SQL作成
                        db.setSQLDa(" SELECT " _
                             & " PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD," _
                             & "HSP_CNL_CD,READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,HSP_DT,HSP_TIME," _
                             & "HSP_AGE,HSP_MONTH_AGE,HSP_DAY_AGE,OUT_HSP_DT,OUT_HSP_TIME,OUT_HSP_AGE," _
                             & "OUT_HSP_MONTH_AGE,OUT_HSP_DAY_AGE,OUT_HSP_CNL_CD,OUT_HSP_OUTCOME_CD," _
                             & "HSP_DAYS,CHANGE_DEPT_CHK,HOLD_DEPT_CHK,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD," _
                             & "CLINICAL_TRIAL_CHK,LAST_SELF_OTHER_HSP_DIV,LAST_OUT_HSP_DT,DPC_NO," _
                             & "TOTAL_MED_COST,MED_COST_COUNT,EXCLUDE_STATISTICS_FLG,SAME_DISEASE_LAST_HSP_DT," _
                             & "REMARKS,HSP_INFECTION_CHK,HSP_FREEITEM1,HSP_FREEITEM2,HSP_FREEITEM3," _
                             & "HSP_FREEITEM4,HSP_FREEITEM5,HSP_FREEITEM6,DISEASE_READMISSION_FLG,STATURE," _
                             & "WEIGHT,TIME_OUT_FLG,DATA_CAPTURE_DT,NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT" _
                             & " FROM " _
                             & " LORRIRIA_HSP " _
                             & " WHERE " _
                             & "     PATIENT_NO              = @PATIENT_NO" _
                             & " AND LORRIRIA_HSP.HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
                        db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        '値設定
                        db.setValDa("@PATIENT_NO", patientNo)
                        db.setValDa("@HSP_HISTORY_NO", hspHistoryNo)

                        'SQL実行
                        Using dt As New System.Data.DataTable
                            db.execQueryDa(dt)

                            ' The discharge date may be null while the stay is open. ToString then
                            ' yields an empty string, and the upper bound test below is skipped.
                            If dt.Rows.Count > 0 Then
                                startDtCH = dt.Rows(0).Item("HSP_DT").ToString
                                endDtCH = dt.Rows(0).Item("OUT_HSP_DT").ToString
                            End If
                        End Using
                    End Using

                ' Returning here skips both bound tests entirely.
                Case 2 '処理利用可否バラメータが「利用しない」の場合
                    Return True

            End Select

            '(1)入院年月日
            If String.IsNullOrEmpty(startDtCH) Then
                '移動存在なしの場合、チェック処理終了
            Else
                ' The lower bound rejects a performed date that comes before the move start or
                ' admission date.
                If dateCompare(startDtCH, startDt) > 0 Then '比較不当の場合

                    Return False
                End If
            End If
            '(2)退院年月日
            If String.IsNullOrEmpty(endDtCH) Then
                '移動存在なしの場合、チェック処理終了
            Else
                ' The upper bound rejects a performed date that comes after the move end or
                ' discharge date. Both tests must pass for True.
                If dateCompare(endDtCH, startDt) < 0 Then '比較不当の場合

                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Throw '例外をスロー
        Finally
            startDtCH = Nothing
            endDtCH = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 手術取得
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">移動通番</param>
    ''' <param name="icd9Cmcd">ICD9CMコード</param>
    ''' <param name="opeDt">手術日</param>
    ''' <param name="opeDiv">手術区分</param>
    ''' <param name="pDb">すでにコネクションが開いているクラス</param>
    ''' <returns>結果コレクション</returns>
    ''' <remarks>手術テーブル データ取得</remarks>
    Private Function getLORRIRIA_OPE(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal icd9Cmcd As String, ByVal opeDt As String, ByVal opeDiv As String, Optional ByVal pDb As TELREMEX.clsDB = Nothing) As ArrayList
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "手術連携", "【手術】重複手術取得 Start")
        'DB操作クラス
        Dim db As TELREMEX.clsDB = Nothing
        '結果コレクション
        Dim rtList As ArrayList = Nothing

        Try

            ' Ownership decides disposal: a pDb supplied by the caller is borrowed and left open,
            ' while a clsDB created here is disposed in the Finally block. This lets a caller run
            ' this lookup on a connection it already holds.
            If Not pDb Is Nothing Then
                '既存のクラス継承
                db = pDb
            Else
                '新クラス定義
                db = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            End If

            'SQL作成
            db.setSQL(" SELECT " _
                 & " OPE_SERIAL_NO " _
                 & " FROM LORRIRIA_OPE " _
                 & " WHERE " _
                 & "     PATIENT_NO      = @PATIENT_NO" _
                 & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                 & " AND CH_NO           = @CH_NO" _
                 & " AND ICD9CM_CD       = @ICD9CM_CD" _
                 & " AND OPE_DT          = @OPE_DT" _
                 & " AND OPE_DIV         = @OPE_DIV" _
                 & " ORDER BY OPE_SERIAL_NO DESC ", False)
            ' Unlike the date checks, this method uses setSQL, setParam, setVal and execQuery
            ' rather than their Da variants, and the same calls are made whether the clsDB is
            ' borrowed or owned.
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@ICD9CM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@OPE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            db.setParam("@OPE_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setVal("@PATIENT_NO", patientNo)
            db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            db.setVal("@CH_NO", chNo)
            db.setVal("@ICD9CM_CD", icd9Cmcd)
            db.setVal("@OPE_DT", opeDt)
            db.setVal("@OPE_DIV", opeDiv)


            ' A new list is created on each call and passed to execQuery together with the datOPE
            ' type. Because the query orders by OPE_SERIAL_NO DESC, the highest serial is at index
            ' 0, and an empty list means no surgery row matches all six keys.
            rtList = New ArrayList
            'SQL実行
            db.execQuery(GetType(RALMEVO.datOPE), rtList, True)

            ' The Finally block still runs before the caller receives the list, so an owned clsDB
            ' is disposed only after the list has been filled.
            Return rtList
        Catch ex As Exception
            Throw '例外をスロー
        Finally
            ' Only a clsDB created in this method is disposed. A caller's pDb stays usable after
            ' the call, and setting the local to Nothing does not touch the caller's reference.
            If pDb Is Nothing AndAlso Not db Is Nothing Then
                db.Dispose()
            End If
            db = Nothing
        End Try

    End Function


    ''' <summary>
    ''' 検査取得
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">移動通番</param>
    ''' <param name="icd9Cmcd">ICD9CMコード</param>
    ''' <param name="testDt">検査日時</param>
    ''' <param name="testDiv">検査区分</param>
    ''' <param name="pDb">すでにコネクションが開いているクラス</param>
    ''' <returns>結果コレクション</returns>
    ''' <remarks>検査テーブル データ取得</remarks>
    Private Function getLORRIRIA_TEST(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal icd9Cmcd As String, ByVal testDt As String, ByVal testDiv As String, Optional ByVal pDb As TELREMEX.clsDB = Nothing) As ArrayList
        ' Same contract as getLORRIRIA_OPE for test rows: all six keys must match, only TEST_SERIAL_NO
        ' is selected, and results come highest serial first. An empty list means no matching test
        ' row exists.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "手術連携", "【手術】重複検査取得 Start")
        'DB操作クラス
        Dim db As TELREMEX.clsDB = Nothing
        '結果コレクション
        Dim rtList As ArrayList = Nothing

        Try

            ' A caller that passes pDb keeps ownership of it: it is used for the query but not
            ' disposed here. Without pDb, a new clsDB is created and then released in Finally.
            If Not pDb Is Nothing Then
                '既存のクラス継承
                db = pDb
            Else
                '新クラス定義
                db = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            End If

            'SQL作成
            db.setSQL(" SELECT " _
                     & " TEST_SERIAL_NO " _
                     & " FROM LORRIRIA_TEST " _
                     & " WHERE" _
                     & "     PATIENT_NO      = @PATIENT_NO" _
                     & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                     & " AND CH_NO           = @CH_NO" _
                     & " AND ICD9CM_CD       = @ICD9CM_CD" _
                     & " AND TEST_DT         = @TEST_DT" _
                     & " AND TEST_DIV        = @TEST_DIV" _
                     & " ORDER BY " _
                     & " TEST_SERIAL_NO DESC ", False)
            ' The non-Da calls are used here, matching getLORRIRIA_OPE. Each parameter is declared
            ' with its type before its value is set.
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@ICD9CM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@TEST_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            db.setParam("@TEST_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setVal("@PATIENT_NO", patientNo)
            db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            db.setVal("@CH_NO", chNo)
            db.setVal("@ICD9CM_CD", icd9Cmcd)
            db.setVal("@TEST_DT", testDt)
            db.setVal("@TEST_DIV", testDiv)

            ' A new list is filled by execQuery with datTEST items. Index 0 holds the highest
            ' TEST_SERIAL_NO when any rows exist.
            rtList = New ArrayList
            'SQL実行
            db.execQuery(GetType(RALMEVO.datTEST), rtList, True)

            ' Returning from inside Try still runs the Finally block, so an owned clsDB is
            ' disposed after the list is complete.
            Return rtList
        Catch ex As Exception
            Throw '例外をスロー
        Finally
            ' Disposal happens only when this method created the clsDB. A borrowed pDb stays open
            ' for the caller's further statements.
            If pDb Is Nothing AndAlso Not db Is Nothing Then
                db.Dispose()
            End If
            db = Nothing
        End Try

    End Function

#End Region

End Class
