' Fills an admission/discharge record (cliHsp) from the department-history rows (LORRIRIA_CH) of
' one hospitalization, and clears the main-department flag on that hospitalization's other history
' rows. setHspMainHspOutHsp reads every row for the patient and hospitalization number, highest
' CH_NO first, and copies fields by flag. Rows with the admission flag set supply admission data,
' and rows with the discharge flag set supply discharge data. The main-department row supplies
' department, ward and doctor, but the highest-CH_NO row's values replace them when no row has the
' discharge flag. Setting ENV_00173 decides which row supplies readmission fields.
' setSqlUpdParam_Ch_MainDpmFlg issues an UPDATE through the same shared pDb.
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

#Region "入退院連携処理"
    '入退院連携処理
#Region "入退院における連携保守情報の設定"
    '入退院における連携保守情報の設定

#Region "入退院に主科科歴、入院科歴、退院科歴から値を設定"
    '入退院に主科科歴、入院科歴、退院科歴から値を設定
    Private Sub setHspMainHspOutHsp(pDb As clsDB, cliHsp As clsRALMEVO_LORRIRIA_HSP)

        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                         "RALMEVO",
                         Me.GetType.Name,
                         System.Reflection.MethodBase.GetCurrentMethod.Name,
                         "システム連携",
                         "入退院連携",
                         "入退院に主科科歴、入院科歴、退院科歴から値を設定 Start")
        ' Holds the datCH rows returned by the query. The Finally block clears it whether the
        ' method succeeds or throws.
        Dim al As ArrayList = Nothing
        ' The bak_* values keep department data from the first row read, which is the highest
        ' CH_NO because of the descending sort. They are used only when no row carries the
        ' discharge flag.
        Dim bak_byoreki_no As String = String.Empty
        Dim bak_dept_cd As String = String.Empty
        Dim bak_doctor_cd As String = String.Empty
        Dim bak_ward_cd As String = String.Empty

        ' Ensures only the first row is captured into the bak_* values. Later rows skip that
        ' block.
        Dim bakup_flg As Boolean = False

        ' Becomes True once any row has OUT_HSP_FLG = -1. While it stays False, the fallback after
        ' the loop overwrites the main-department values.
        Dim outhsp_flg As Boolean = False


        Try

            ' The descending CH_NO order matters because later rows overwrite fields set by
            ' earlier ones, so the lowest CH_NO among rows sharing a flag wins. For example, with
            ' CH_NO 3, 2, 1 and HSP_FLG set on 3 and 1, the admission fields end up from row 1. An
            ' empty result leaves cliHsp untouched except for the fallback, which then writes
            ' empty strings.
            pDb.setSQL(" SELECT " & _
                " PATIENT_NO" _
                & ",HSP_HISTORY_NO" _
                & ",CH_NO" _
                & ",BYOREKI_NO" _
                & ",DEPT_CD" _
                & ",WARD_CD" _
                & ",DOCTOR_CD" _
                & ",HSP_FLG" _
                & ",OUT_HSP_FLG" _
                & ",MAIN_DPM_FLG" _
                & ",ZIP_CD" _
                & ",AREA_CD" _
                & ",ADDRESS_NM" _
                & ",TELNUMBER" _
                & ",READMISSION_FLG" _
                & ",HSP_AIM_CD" _
                & ",HSP_FORM_CD" _
                & ",INTRODUCED_CD" _
                & ",INTRODUCED_NM" _
                & ",INTRODUCED_DOCTOR_NM" _
                & ",INTRODUCED_REMARKS" _
                & ",REFERENCE_CD" _
                & ",REFERENCE_NM" _
                & ",REFERENCE_DOCTOR_NM" _
                & ",REFERENCE_REMARKS" _
                & ",START_CNL_CD" _
                & ",START_DT" _
                & ",START_TIME" _
                & ",START_AGE" _
                & ",START_MONTH_AGE" _
                & ",START_DAY_AGE" _
                & ",END_DT" _
                & ",END_TIME" _
                & ",END_AGE" _
                & ",END_MONTH_AGE" _
                & ",END_DAY_AGE" _
                & ",HSP_DAYS" _
                & ",END_CNL_CD" _
                & ",END_OUTCOME_CD" _
                & ",STATURE" _
                & ",WEIGHT" _
                & ",INSURANCE_CD1" _
                & ",INSURANCE_CD2" _
                & ",INSURANCE_CD3" _
                & ",CURRENT_JOB_CD" _
                & ",FIRST_DIAGNOSIS_DT" _
                & ",OTHER_DEPT_CHK" _
                & ",BLOOD_TRAN_CHK" _
                & ",OPE_CHK" _
                & ",DPC_CD" _
                & ",TOTAL_MED_COST" _
                & ",INFECTION1" _
                & ",INFECTION2" _
                & ",INFECTION3" _
                & ",INFECTION4" _
                & ",INFECTION5" _
                & ",INFECTION6" _
                & ",OTHER_INFECTION" _
                & ",ALLERGY1" _
                & ",ALLERGY2" _
                & ",ALLERGY3" _
                & ",ALLERGY4" _
                & ",ALLERGY5" _
                & ",ALLERGY6" _
                & ",OTHER_ALLERGY" _
                & ",LAST_OUT_HSP_DT" _
                & ",LAST_SELF_OTHER_HSP_DIV" _
                & ",COMMENT" _
                & ",EXCLUDE_STATISTICS_FLG" _
                & ",REG_STATUS_CD" _
                & ",REG_FINISHED_DT" _
                & ",REG_PERSON_CD" _
                & ",DISEASE_COUNT" _
                & ",OPE_COUNT" _
                & ",CARE_COUNT" _
                & ",TEST_COUNT" _
                & ",ASST_ITM1_COUNT" _
                & ",ASST_ITM2_COUNT" _
                & ",CB_COUNT" _
                & ",EMERGENCY_COUNT" _
                & ",OTHER_DEPT_COUNT" _
                & ",MED_COST_COUNT" _
                & ",HOUSEHOLDER_NM" _
                & ",RELATION_CD" _
                & ",TAKE_AMBULANCE_CHK" _
                & ",PLAN_EMERGENCY_CD" _
                & ",CLINICAL_TRIAL_CHK" _
                & ",CNR_REG_COUNT" _
                & ",CNR_REG_EXPECTED_COUNT" _
                & ",SAME_DISEASE_LAST_HSP_DT" _
                & ",REMARKS" _
                & ",HSP_INFECTION_CHK" _
                & ",DISEASE_READMISSION_FLG" _
                & ",PATH_COUNT" _
                & ",PAST_JOB_CD" _
                & ",LIVE_TOGETHER_STATE_CD" _
                & ",INTRODUCTION_CHK" _
                & ",TIME_OUT_FLG" _
                & ",DATA_CAPTURE_DT" _
                & ",NEW_REG_DT" _
                & ",LASTUPDUSER_CD" _
                & ",LASTUPD_DT" _
                & " FROM LORRIRIA_CH" _
                & " WHERE" _
                & "     PATIENT_NO      = @PATIENT_NO" _
                & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                & " ORDER BY CH_NO DESC", False)

            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            pDb.setVal("@PATIENT_NO", cliHsp.PATIENT_NO)

            pDb.setVal("@HSP_HISTORY_NO", cliHsp.HSP_HISTORY_NO)

            al = New ArrayList
            ' Fills al with one datCH object per returned row, which the loop below casts each
            ' element to.
            pDb.execQuery(GetType(datCH), al, True)

            ' The flags are tested independently, so a single row can supply admission, discharge
            ' and main-department fields in the same pass.
            For Each CH As datCH In al

                '代表の科歴優先
                If bakup_flg = False Then

                    bak_byoreki_no = CH.BYOREKI_NO
                    bak_dept_cd = CH.DEPT_CD
                    bak_ward_cd = CH.WARD_CD
                    bak_doctor_cd = CH.DOCTOR_CD
                    bakup_flg = True

                End If

                '入院科フラグ
                If CH.HSP_FLG = -1 Then

                    '外部入力は医科システムと介護では項目名が異なる
                    Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00173)
                        ' With ENV_00173 = "2", readmission fields come from the admission row.
                        ' With "1" they come from the main-department row instead. With any other
                        ' value these fields are not set by this method at all.
                        Case "2"
                            cliHsp.READMISSION_FLG = CH.READMISSION_FLG
                            ' The previous-discharge date and division are overwritten only when
                            ' the flag is "-1". Otherwise cliHsp keeps whatever those fields
                            ' already held.
                            If cliHsp.READMISSION_FLG = CStr(-1) Then
                                '入退院区分(再入院)が「真」の場合更新
                                '前回退院日
                                If CH.LAST_OUT_HSP_DT = Nothing Then
                                    cliHsp.LAST_OUT_HSP_DT = String.Empty
                                Else
                                    cliHsp.LAST_OUT_HSP_DT = CH.LAST_OUT_HSP_DT.ToString
                                End If

                                '前回退院時の医療機関区分
                                If String.IsNullOrEmpty(CH.LAST_SELF_OTHER_HSP_DIV) Then
                                    cliHsp.LAST_SELF_OTHER_HSP_DIV = String.Empty
                                Else
                                    cliHsp.LAST_SELF_OTHER_HSP_DIV = CH.LAST_SELF_OTHER_HSP_DIV.ToString
                                End If
                            End If

                            '疾患再入院フラグ
                            cliHsp.DISEASE_READMISSION_FLG = CH.DISEASE_READMISSION_FLG

                            '入退院区分(再入院)が「真」の場合更新
                            If cliHsp.DISEASE_READMISSION_FLG = CStr(-1) Then

                                '前回退院日
                                If CH.SAME_DISEASE_LAST_HSP_DT = Nothing Then
                                    cliHsp.SAME_DISEASE_LAST_HSP_DT = String.Empty
                                Else
                                    cliHsp.SAME_DISEASE_LAST_HSP_DT = CH.SAME_DISEASE_LAST_HSP_DT.ToString
                                End If

                            End If
                    End Select

                    '救急搬送
                    cliHsp.TAKE_AMBULANCE_CHK = CH.TAKE_AMBULANCE_CHK

                    '救急受入れ計画
                    cliHsp.PLAN_EMERGENCY_CD = CH.PLAN_EMERGENCY_CD

                    '身長
                    cliHsp.STATURE = CStr(CH.STATURE)

                    '体重
                    cliHsp.WEIGHT = CStr(CH.WEIGHT)

                    'タイムアウト実施フラグ
                    cliHsp.TIME_OUT_FLG = CStr(CH.TIME_OUT_FLG)

                End If

                '退院科フラグ
                If CH.OUT_HSP_FLG = -1 Then

                    ' Records that a discharge row was found, which suppresses the fallback to the
                    ' first row's department data.
                    outhsp_flg = True
                    '退院日
                    If CH.END_DT = Nothing Then
                        cliHsp.OUT_HSP_DT = String.Empty
                    Else
                        cliHsp.OUT_HSP_DT = CH.END_DT.ToString
                    End If

                    '退院時間
                    cliHsp.OUT_HSP_TIME = CH.END_TIME

                    '退院時年齢
                    cliHsp.OUT_HSP_AGE = CStr(CH.END_AGE)

                    '退院時月齢
                    cliHsp.OUT_HSP_MONTH_AGE = CStr(CH.END_MONTH_AGE)

                    '退院時日齢
                    cliHsp.OUT_HSP_DAY_AGE = CStr(CH.END_DAY_AGE)

                    '退院区分
                    cliHsp.OUT_HSP_CNL_CD = CH.END_CNL_CD

                    '退院時転帰
                    cliHsp.OUT_HSP_OUTCOME_CD = CH.END_OUTCOME_CD

                End If

                '主科フラグ
                If CH.MAIN_DPM_FLG = -1 Then

                    ' These values survive only if some row also carried the discharge flag.
                    ' Otherwise the block after the loop replaces them.
                    cliHsp.BYOREKI_NO = CH.BYOREKI_NO
                    cliHsp.DEPT_CD = CH.DEPT_CD
                    cliHsp.WARD_CD = CH.WARD_CD
                    cliHsp.DOCTOR_CD = CH.DOCTOR_CD

                    '外部入力は医科システムと介護では項目名が異なる
                    Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00173)
                        ' Mirrors the "2" branch above but reads from the main-department row, so
                        ' exactly one of the two branches applies per setting value.
                        Case "1"
                            cliHsp.READMISSION_FLG = CH.READMISSION_FLG
                            If cliHsp.READMISSION_FLG = CStr(-1) Then
                                '入退院区分(再入院)が「真」の場合更新
                                '前回退院日
                                If CH.LAST_OUT_HSP_DT = Nothing Then
                                    cliHsp.LAST_OUT_HSP_DT = String.Empty
                                Else
                                    cliHsp.LAST_OUT_HSP_DT = CH.LAST_OUT_HSP_DT.ToString
                                End If

                                '前回退院時の医療機関区分
                                If String.IsNullOrEmpty(CH.LAST_SELF_OTHER_HSP_DIV) Then
                                    cliHsp.LAST_SELF_OTHER_HSP_DIV = String.Empty
                                Else
                                    cliHsp.LAST_SELF_OTHER_HSP_DIV = CH.LAST_SELF_OTHER_HSP_DIV.ToString
                                End If
                            End If

                            '疾患再入院フラグ
                            cliHsp.DISEASE_READMISSION_FLG = CH.DISEASE_READMISSION_FLG

                            '入退院区分(再入院)が「真」の場合更新
                            If cliHsp.DISEASE_READMISSION_FLG = CStr(-1) Then

                                '前回退院日
                                If CH.SAME_DISEASE_LAST_HSP_DT = Nothing Then
                                    cliHsp.SAME_DISEASE_LAST_HSP_DT = String.Empty
                                Else
                                    cliHsp.SAME_DISEASE_LAST_HSP_DT = CH.SAME_DISEASE_LAST_HSP_DT.ToString
                                End If

                            End If
                    End Select

                End If

                '治験への参加フラグ
                If CH.CLINICAL_TRIAL_CHK = "1" Then
                    cliHsp.CLINICAL_TRIAL_CHK = "1"
                ElseIf String.IsNullOrEmpty(cliHsp.CLINICAL_TRIAL_CHK) Then
                    'スペースならば、OFFにする
                    cliHsp.CLINICAL_TRIAL_CHK = "0"
                End If

                '感染マーク
                If CH.HSP_INFECTION_CHK = "1" Then
                    cliHsp.HSP_INFECTION_CHK = "1"
                ElseIf String.IsNullOrEmpty(cliHsp.HSP_INFECTION_CHK) Then
                    'スペースならば、OFFにする
                    cliHsp.HSP_INFECTION_CHK = "0"
                End If

            Next

            '退院科フラグが設定されてない
            If outhsp_flg = False Then
                cliHsp.BYOREKI_NO = bak_byoreki_no
                cliHsp.DEPT_CD = bak_dept_cd
                cliHsp.WARD_CD = bak_ward_cd
                cliHsp.DOCTOR_CD = bak_doctor_cd
            End If

        Catch ex As Exception
            ' Rethrows with the original stack. The Finally block still runs before the exception
            ' leaves the method.
            Throw
        Finally
            If al Is Nothing = False Then
                al.Clear()
            End If
            al = Nothing

            bak_byoreki_no = Nothing
            bak_dept_cd = Nothing
            bak_ward_cd = Nothing
            bak_doctor_cd = Nothing

        End Try

    End Sub
#End Region

#Region "科歴における連携保守情報の設定"
    '科歴における連携保守情報の設定

#Region "chNoで指定した科歴以外の主科フラグをOFFで更新"
    'chNoで指定した科歴以外の主科フラグをOFFで更新
    Private Sub setSqlUpdParam_Ch_MainDpmFlg(ByVal pDb As clsDB, _
                                   ByVal tran As Boolean, _
                                   ByVal patientNo As String, _
                                   ByVal hspHistoryNo As String, _
                                   ByVal chNo As String)

        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "chNoで指定した科歴以外の主科フラグをOFFで更新する Start")


        ' The update matches every row with the same patient and hospitalization number except
        ' chNo. It may change zero rows when chNo is the only history row.
        Try

            '科歴(LORRIRIA_CH)
            pDb.setSQL(" UPDATE LORRIRIA_CH SET " & _
                    " MAIN_DPM_FLG    = @MAIN_DPM_FLG" & _
                    ",LASTUPDUSER_CD  = @LASTUPDUSER_CD" & _
                    ",LASTUPD_DT      = @LASTUPD_DT" & _
                    " WHERE" & _
                    "      PATIENT_NO      = @PATIENT_NO" & _
                    " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                    " AND CH_NO           <> @CH_NO", False)

            ' Each parameter is declared with its database type before any value is assigned with
            ' setVal.
            pDb.setParam("@MAIN_DPM_FLG", clsDB.Enum_dbType.dbInt)

            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)


            ' 0 marks the flag as off, as opposed to the -1 that the read method treats as on.
            pDb.setVal("@MAIN_DPM_FLG", "0")

            pDb.setVal("@PATIENT_NO", patientNo)

            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            ' hspHistoryNo and chNo arrive as strings but are bound to integer parameters.
            pDb.setVal("@CH_NO", chNo)


            ' The audit columns record the user ID from cliRALMEVO010F010 and the local time of
            ' this call.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", Date.Now)

            ' The tran argument is passed through unchanged to execNonQuery.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' Rethrows unchanged, so the caller sees the database error directly.
            Throw
        End Try

    End Sub
#End Region

#End Region

#End Region

#End Region
End Class
