' Validates and applies rows from an admission/discharge import. chkDataPattern2_2_B checks a type
' B discharge row against the patient's death record, the stored admission record and the latest
' department history. setDataPattern3_A loads the patient's stored basic, admission and
' department-history records and passes them to chkDataPattern3_A. If that check passes, it writes
' basic info, a new department history with its ward and doctor rows, a new admission row and the
' lending status inside one transaction. A failed check sets ERR_FLG, ERR_CD and MESSAGE on the
' import row and returns False at once, so only the first failing check is reported.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL
Imports BRIVIVEL.BRIVIVEL010F010
Imports KhsmCls


Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' 整合性チェック(退院　重複あり)データ種別B
    ''' </summary> 
    ''' <param name="pDb">ＤＢクラス</param>
    ''' <param name="cliOneCsvData">処理対象のデータ</param>
    ''' <param name="cliBasicInfo_DB">対象患者の基本情報</param>
    ''' <param name="cliHsp_DB">対象患者の入院情報</param>
    ''' <param name="cliCh_DB">対象患者の科歴情報</param> 
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Private Function chkDataPattern2_2_B(ByVal pDb As clsDB, _
                                         ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, _
                                         ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, _
                                         ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, _
                                         ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean

        ' Logs the start at normal level so that each type B discharge check can be traced in the
        ' system log before any check runs.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "入退院連携", "整合性チェック(退院　重複あり)データ種別B Start")

        Try
            '死亡者のデータチェック
            Using cliDeath As New clsLORRIRIA_DEATH
                ' Any death record for the patient rejects the row before the admission or history
                ' checks run. Message E0023 is built without arguments.
                If cliDeath.getDeathOneRec(pDb, cliOneCsvData.PATIENT_NO) IsNot Nothing Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0023"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                    Return (False)
                End If
            End Using

            '最後の件が終了済みかチェックする
            If cliCh_DB.CH_NO <> "0" Then
                ' These two checks run only when CH_NO is not "0". If the latest department
                ' history has no END_DT, it is still open, and the discharge is refused.
                If String.IsNullOrEmpty(cliCh_DB.END_DT) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"終了していない科歴がある", "退院（終了）", Nothing})
                    Return (False)
                ElseIf String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DT) = False AndAlso 0 < dateCompare(cliHsp_DB.HSP_DT, cliOneCsvData.OUT_HSP_DT) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"退院日", "入院日より過去の日付", Nothing})
                    Return (False)
                End If
            End If

            ' Branches on the row's HSP_FLG. Values other than "0" or "1" skip this whole block
            ' and go straight to the OUT_HSP_FLG check below.
            Select Case cliOneCsvData.HSP_FLG
                'データ上の退院中フラグが0（在院中）の場合
                Case "0"
                    '在院折り返しの時、退院中フラグが何かチェック
                    If (String.IsNullOrEmpty(cliHsp_DB.HSP_DT)) Then
                        ' With HSP_FLG "0", the stored admission must have a date. Without one
                        ' there is no admission to continue, so the row is refused.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"入院中でない", "「転科」「兼科」を開始", Nothing})
                        Return (False)
                    End If

                    ' The nested branch on the row's OUT_HSP_FLG decides which stored dates the
                    ' row must fall within.
                    Select Case cliOneCsvData.OUT_HSP_FLG
                        Case "0"
                            '終了日が未来の日付かチェック
                            If (String.IsNullOrEmpty(cliHsp_DB.HSP_DT) = False) AndAlso 0 < dateCompare(cliHsp_DB.HSP_DT, cliOneCsvData.HSP_DT) Then
                                ' The row's HSP_DT is treated as a start date and must not come
                                ' before the stored admission date, the same comparison pattern
                                ' used for the discharge date above.
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                cliOneCsvData.ERR_CD = "E0031"
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"開始日", "入院日より過去の日付", Nothing})
                                Return (False)

                            ElseIf (String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) = False) AndAlso 0 > dateCompare(cliHsp_DB.OUT_HSP_DT, cliOneCsvData.OUT_HSP_DT) Then
                                ' A negative dateCompare result, with the stored discharge date as
                                ' the first argument, means the row's OUT_HSP_DT lies after the
                                ' stored discharge. This is checked only when a stored discharge
                                ' date exists.
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                cliOneCsvData.ERR_CD = "E0031"
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"終了日", "退院日より未来の日付", Nothing})
                                Return (False)
                            End If

                        ' OUT_HSP_FLG "1" requires the stored admission to be still open, so an
                        ' existing stored discharge date rejects the row.
                        Case "1"
                            '未退院状態
                            'データとして終了している
                            If (String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) = False) Then
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                cliOneCsvData.ERR_CD = "E0003"
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"入院中でない", "「転科」「兼科」を開始", Nothing})
                                Return (False)
                            End If
                    End Select

                'データ上の退院中フラグが1（入院中未退院）の場合
                Case "1"
                    '未退院（入院中）かどうか
                    If (cliCh_DB.CH_NO <> "0" AndAlso String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT)) Then
                        ' With HSP_FLG "1", the row is refused when a department history exists
                        ' (CH_NO not "0") and the stored admission has no discharge date.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"まだ退院していない", "入院", Nothing})
                        Return (False)
                    End If
            End Select

            ' This second branch on OUT_HSP_FLG runs after the checks above pass. Only "1" adds a
            ' database check; "0" and other values add nothing.
            Select Case cliOneCsvData.OUT_HSP_FLG
                Case "0"

                Case "1"
                    '科歴エラーチェック
                    pDb.setSQLDa(" SELECT " _
                               & " PATIENT_NO" _
                               & " FROM LORRIRIA_CH" _
                               & " WHERE" _
                               & "     PATIENT_NO          = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO      = @HSP_HISTORY_NO" _
                               & " AND END_DT              IS NULL", False)

                    ' The call order setSQLDa, setParamDa, setValDa, execQueryDa is the order this
                    ' class uses for a query. Parameters must be declared before their values are
                    ' set.
                    pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbInt)
                    pDb.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

                    ' Both keys come from the stored department history, so the search covers the
                    ' same admission as the latest history record.
                    pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                    pDb.setValDa("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)

                    Using datAllData As New DataTable
                        pDb.execQueryDa(datAllData)

                        ' One or more rows means at least one department history in this admission
                        ' has no END_DT, so the discharge cannot be recorded.
                        If datAllData.Rows.Count > 0 Then
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"終了していない科歴がある", "退院", Nothing})
                            Return (False)
                        End If
                    End Using

            End Select


            ' Reached only when no applicable check returned early. The row's error fields are
            ' then left as they were.
            Return (True)

        Catch ex As Exception
            ' Rethrows with the original stack, so the caller handles database or conversion
            ' failures from any check.
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 更新(入院・退院・移動)データ種別A
    ''' </summary> 
    ''' <param name="pDb">ＤＢクラス</param>
    ''' <param name="cliOneCsvData">処理対象のデータ</param>
    ''' <remarks></remarks>
    Private Sub setDataPattern3_A(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)

        ' Logs the start of the combined check and update for type A rows.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院・移動)データ種別A Start")

        Try
            ' The three objects receive the patient's current stored records through
            ' getBasicHspCh_NEW and are disposed when the method ends.
            Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO, cliHsp_DB As New clsRALMEVO_LORRIRIA_HSP, cliCh_DB As New clsRALMEVO_LORRIRIA_CH

                'ユニーク取得
                getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)

                ' On a failed check the method exits before any transaction opens, so nothing is
                ' written. The import row already carries the error code and message.
                If (chkDataPattern3_A(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB) = False) Then
                    Exit Sub
                End If

                Try
                    ' These objects hold the values being written. BasicInfo_DB_New is filled by
                    ' setBasicInfo, and the age calculations below read from it.
                    Using BasicInfo_DB_New As New clsRALMEVO_QUAVOTEC_BASICINFO, Ch_New As New clsRALMEVO_LORRIRIA_CH, Hsp_New As New clsRALMEVO_LORRIRIA_HSP
                        Dim ageWk As Object = Nothing
                        Dim year As Integer, month As Integer, day As Integer

                        'データベースと更新前に戻す(Start)***************************************
                        pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        '基本情報更新
                        setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, cliBasicInfo_DB, BasicInfo_DB_New)

                        '科歴------------------------
                        'CH_NOセット
                        Ch_New.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        ' The new admission number is the stored HSP_HISTORY_NO plus one, so a
                        ' stored "3" gives "4". The same arithmetic further down gives Hsp_New the
                        ' same number, which keeps the history and admission rows linked.
                        Ch_New.HSP_HISTORY_NO = (CType(cliHsp_DB.HSP_HISTORY_NO, Long) + 1).ToString()
                        ' CH_NO "1" makes this the first department history of the new admission.
                        ' The ward and doctor rows below are keyed to it.
                        Ch_New.CH_NO = "1"
                        'データ種別A処理
                        Ch_New.HSP_FLG = CStr(-1)
                        ' An empty route code in the row falls back to the system environment
                        ' value ENV_00135. The admission row applies the same rule.
                        If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                            'システムマスタ.入院経路 = データ上の経路区分
                            Ch_New.START_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00135)
                        Else
                            'データ上の経路区分
                            Ch_New.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                        End If
                        ' The illness-history number is worked out from the patient number and the
                        ' row's BYOREKI_NO by getByorekiNo.
                        Ch_New.BYOREKI_NO = getByorekiNo(Ch_New.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                        Ch_New.DEPT_CD = cliOneCsvData.DEPT_CD
                        Ch_New.WARD_CD = cliOneCsvData.WARD_CD
                        '科歴管理(病棟 入院時)
                        If (Not String.IsNullOrEmpty(Ch_New.WARD_CD)) Then
                            ' A ward row is written only when a ward code was supplied. It gets
                            ' serial "1", main flag "-1" and starts on the admission date. Its
                            ' delete call comes before its insert call with the same keys.
                            Using ward As New clsRALMEVO_LORRIRIA_WARD
                                ward.PATIENT_NO = Ch_New.PATIENT_NO
                                ward.HSP_HISTORY_NO = Ch_New.HSP_HISTORY_NO
                                ward.CH_NO = Ch_New.CH_NO
                                ward.WARD_SERIAL_NO = "1"
                                ward.MAIN_WARD_FLG = CStr(-1)
                                ward.WARD_CD = cliOneCsvData.WARD_CD
                                ward.WARD_START_DT = cliOneCsvData.HSP_DT
                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, ward)
                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, ward)
                            End Using
                        End If
                        Ch_New.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                        '主治医管理(入院時)
                        If (Not String.IsNullOrEmpty(Ch_New.DOCTOR_CD)) Then
                            ' A doctor row follows the same pattern as the ward row: serial "1",
                            ' main flag "-1", and the delete call before the insert call. Its
                            ' attending start and end dates are copied from the row.
                            Using Doctor As New clsRALMEVO_LORRIRIA_DOCTOR
                                Doctor.PATIENT_NO = Ch_New.PATIENT_NO
                                Doctor.HSP_HISTORY_NO = Ch_New.HSP_HISTORY_NO
                                Doctor.CH_NO = Ch_New.CH_NO
                                Doctor.DOCTOR_SERIAL_NO = "1"
                                Doctor.MAIN_DOCTOR_FLG = CStr(-1)
                                Doctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                Doctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                Doctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT
                                Doctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT
                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, Doctor)
                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, Doctor)
                            End Using
                        End If

                        Ch_New.START_DT = cliOneCsvData.HSP_DT
                        Ch_New.START_TIME = cliOneCsvData.HSP_TIME
                        ' The outputs are reset before getDiffYearMonth fills them by reference.
                        ' The age is measured from the birth date just set by setBasicInfo to the
                        ' admission date, so this step must run after setBasicInfo.
                        ageWk = Nothing
                        year = 0
                        month = 0
                        day = 0
                        getDiffYearMonth(BasicInfo_DB_New.BIRTH_DT, cliOneCsvData.HSP_DT, year, month, day)
                        Ch_New.START_AGE = year.ToString()
                        Ch_New.START_MONTH_AGE = month.ToString()
                        Ch_New.START_DAY_AGE = day.ToString()

                        ageWk = Nothing
                        ' The registration status is set to the fixed code for admission taken
                        ' from the RALMEVO010F010 code table.
                        Ch_New.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)
                        Ch_New.ZIP_CD = cliOneCsvData.ZIP_CD
                        ' When the row has no area code, one is derived from the postal code.
                        If (String.IsNullOrEmpty(cliOneCsvData.AREA_CD)) Then
                            Ch_New.AREA_CD = getAreaCd(Ch_New.ZIP_CD)
                        Else
                            Ch_New.AREA_CD = cliOneCsvData.AREA_CD
                        End If
                        Ch_New.ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                        Ch_New.TELNUMBER = cliOneCsvData.TELNUMBER

                        Ch_New.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                        Ch_New.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                        Ch_New.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3

                        Ch_New.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                        Ch_New.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                        Ch_New.RELATION_CD = cliOneCsvData.RELATION_CD
                        '未入力の場合
                        Ch_New.OUT_HSP_FLG = CStr(0)
                        Ch_New.MAIN_DPM_FLG = CStr(0)
                        Ch_New.READMISSION_FLG = CStr(0)
                        Ch_New.END_AGE = "0"
                        Ch_New.END_MONTH_AGE = "0"
                        Ch_New.END_DAY_AGE = "0"
                        Ch_New.HSP_DAYS = "0"
                        Ch_New.STATURE = "0"
                        Ch_New.WEIGHT = "0"
                        Ch_New.TOTAL_MED_COST = "0"
                        Ch_New.EXCLUDE_STATISTICS_FLG = CStr(0)
                        Ch_New.DISEASE_COUNT = "0"
                        Ch_New.OPE_COUNT = "0"
                        Ch_New.CARE_COUNT = "0"
                        Ch_New.TEST_COUNT = "0"
                        Ch_New.ASST_ITM1_COUNT = "0"
                        Ch_New.ASST_ITM2_COUNT = "0"
                        Ch_New.CB_COUNT = "0"
                        Ch_New.EMERGENCY_COUNT = "0"
                        Ch_New.OTHER_DEPT_COUNT = "0"
                        Ch_New.MED_COST_COUNT = "0"
                        Ch_New.CNR_REG_COUNT = "0"
                        Ch_New.CNR_REG_EXPECTED_COUNT = "0"
                        Ch_New.DISEASE_READMISSION_FLG = CStr(0)
                        Ch_New.PATH_COUNT = "0"
                        ' The ambulance and referral checks are converted by changeOnOff before
                        ' they are stored.
                        Ch_New.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                        Ch_New.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)

                        'ＤＢ更新(LORRIRIA_CH)
                        setInsSql_LORRIRIA_CH(pDb, False, Ch_New)

                        '入院------------------------
                        'HSP_HISTORY_NO設定
                        Hsp_New.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        ' Gives the same result as the history number above, but converts through
                        ' Integer instead of Long.
                        Hsp_New.HSP_HISTORY_NO = (CType(cliHsp_DB.HSP_HISTORY_NO, Integer) + 1).ToString()
                        ' This is the same route-code fallback the department history uses, so
                        ' both rows record the same route.
                        If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                            'システムマスタ.入院経路 = データ上の経路区分
                            Hsp_New.HSP_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00135)
                        Else
                            Hsp_New.HSP_CNL_CD = cliOneCsvData.HSP_CNL_CD
                        End If
                        Hsp_New.HSP_DT = cliOneCsvData.HSP_DT
                        Hsp_New.HSP_TIME = cliOneCsvData.HSP_TIME

                        ageWk = Nothing
                        year = 0
                        month = 0
                        day = 0
                        ' The admission age is computed exactly as the history start age, from the
                        ' new birth date to the row's admission date.
                        getDiffYearMonth(BasicInfo_DB_New.BIRTH_DT, cliOneCsvData.HSP_DT, year, month, day)
                        Hsp_New.HSP_AGE = year.ToString()
                        Hsp_New.HSP_MONTH_AGE = month.ToString()
                        Hsp_New.HSP_DAY_AGE = day.ToString()
                        ageWk = Nothing

                        Hsp_New.CHANGE_DEPT_CHK = CStr(0)
                        Hsp_New.HOLD_DEPT_CHK = CStr(0)
                        Hsp_New.READMISSION_FLG = CStr(0)
                        Hsp_New.OUT_HSP_AGE = "0"
                        Hsp_New.OUT_HSP_MONTH_AGE = "0"
                        Hsp_New.OUT_HSP_DAY_AGE = "0"
                        Hsp_New.HSP_DAYS = "0"
                        Hsp_New.TOTAL_MED_COST = "0"
                        Hsp_New.MED_COST_COUNT = "0"
                        Hsp_New.EXCLUDE_STATISTICS_FLG = CStr(0)
                        Hsp_New.DISEASE_READMISSION_FLG = CStr(0)

                        ' The DPC number is taken from the row's DPC_HSP field.
                        Hsp_New.DPC_NO = cliOneCsvData.DPC_HSP

                        '同期日管理の更新値 (hsp_mainとhsp_outの両方)
                        setHspMainHspOutHsp(pDb, Hsp_New)

                        'DB更新(LORRIRIA_HSP)
                        setInsSql_LORRIRIA_HSP(pDb, False, Hsp_New)

                        '貸出状況の変更ケース１です。
                        setLendMngPattern1(pDb, enum_HspIndex.hsp, Ch_New.PATIENT_NO, Ch_New.HSP_HISTORY_NO, Ch_New.CH_NO, Hsp_New.HSP_DT, _
                                           Hsp_New.OUT_HSP_DT, Ch_New.END_DT, Ch_New.OUT_HSP_FLG)

                        ' Commit comes after the basic info, history, ward, doctor, admission and
                        ' lending writes. Nothing in this transaction is kept unless every step
                        ' before it succeeds.
                        pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)
                        'DB更新処理(End)*******************************************************

                    End Using
                Catch cli_sqlEx As SqlException                                                         'SQLエラー
                    ' The rollback runs only while a transaction is open, so an error raised after
                    ' commit or before begin does not try to roll back.
                    If (pDb.statTran() = True) Then
                        pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)                                'ロールバック
                    End If

                    ' A SQL error is reported through ErrorProc and the row is flagged, but the
                    ' exception is not rethrown, so the caller can move on to the next row. No
                    ' ERR_CD is set on this path.
                    cliRALMEVO010F010.ErrorProc(cli_sqlEx, True)
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                Catch ex As Exception
                    ' Any other failure undoes the open transaction and is then rethrown to the
                    ' caller, unlike the SQL path.
                    If (pDb.statTran() = True) Then
                        pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)                                'ロールバック
                    End If
                    Throw
                End Try
            End Using

        Catch ex As Exception
            ' Rethrows failures from loading the stored records, from the check, or from the inner
            ' handler.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 整合性チェック(入院・退院・移動)データ種別A
    ''' </summary> 
    ''' <param name="pDb">ＤＢクラス</param>
    ''' <param name="cliOneCsvData">処理対象のデータ</param>
    ''' <param name="cliBasicInfo_DB">対象患者の基本情報</param>
    ''' <param name="cliHsp_DB">対象患者の入院情報</param>
    ''' <param name="cliCh_DB">対象患者の科歴情報</param> 
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Private Function chkDataPattern3_A(ByVal pDb As clsDB, _
                                       ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, _
                                       ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, _
                                       ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, _
                                       ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean

        ' Logs the start of the type A check.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "入退院連携", "整合性チェック(入院・退院・移動)データ種別A Start")

        Try
            '死亡者のデータチェック
            Using cliDeath As New clsLORRIRIA_DEATH
                ' A patient with any death record cannot be admitted. This check comes first, so
                ' E0023 wins over all other errors.
                If cliDeath.getDeathOneRec(pDb, cliOneCsvData.PATIENT_NO) IsNot Nothing Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0023"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                    Return (False)
                End If
            End Using

            '退院経路（死亡）のみの時は入院処理ができない。
            '入院時はEND_DT,END_OUTCOME_CDはありえないのに値を持つのが存在するので退院経路のみをチェック対象とする。
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliCh_DB.END_OUTCOME_CD) Then
                ' Only the latest history's discharge outcome code is tested against the set of
                ' death outcomes. Its END_DT is not used.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"退院経路が「死亡」になっている", "入院", Nothing})
                Return (False)
            End If

            ' The overlap checks run only when a stored admission exists, which is taken as a
            ' non-empty PATIENT_NO. A first admission passes straight to True.
            If (Not String.IsNullOrEmpty(cliHsp_DB.PATIENT_NO)) Then
                '入院期間重複チェック
                If (String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT)) Then
                    '未退院（入院中）
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    ' A stored admission without a discharge date is still open, so a new
                    ' admission cannot start.
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"「退院」していない", "入院", Nothing})
                    Return (False)
                ElseIf (0 < dateCompare(cliHsp_DB.OUT_HSP_DT, cliOneCsvData.HSP_DT)) Then
                    ' The stored discharge must not fall after the new admission date. A discharge
                    ' and admission on the same day give 0 and go on to the same-day time check
                    ' below.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0037"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"入院期間", Nothing})
                    Return (False)

                Else
                    '同じ診療科で退院していない時同じ日に入院してないかチェック
                    pDb.setSQLDa(" SELECT " _
                               & " HSP_TIME " _
                               & " FROM  LORRIRIA_HSP" _
                               & " WHERE" _
                               & "     PATIENT_NO  = @PATIENT_NO" _
                               & " AND DEPT_CD     = @DEPT_CD" _
                               & " AND HSP_DT      = @HSP_DT" _
                               & " ORDER BY  HSP_TIME DESC", False)


                    ' The query is parameterised by patient, department and admission date.
                    ' HSP_TIME DESC makes row 0 the latest stored admission time on that day.
                    pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbInt)
                    pDb.setParamDa("@DEPT_CD", clsDB.Enum_dbType.dbInt)
                    pDb.setParamDa("@HSP_DT", clsDB.Enum_dbType.dbDateTime)

                    pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                    pDb.setValDa("@DEPT_CD", cliOneCsvData.DEPT_CD)
                    pDb.setValDa("@HSP_DT", cliOneCsvData.HSP_DT)

                    Using Result_Db As New DataTable
                        pDb.execQueryDa(Result_Db)
                        ' No stored admission on the same date in the same department means no
                        ' conflict, and the check passes.
                        If 0 < Result_Db.Rows.Count Then
                            '時刻が入力されている
                            '入院時刻比較　同一日に入院しているかどうか
                            If String.IsNullOrEmpty(Result_Db.Rows(0)("HSP_TIME").ToString()) = False AndAlso String.IsNullOrEmpty(cliOneCsvData.HSP_TIME) = False Then
                                ' With both times present, the row fails when the stored time is
                                ' at or after the new one. For example, a stored 10:00 rejects a
                                ' new 09:00 or 10:00 but allows 11:00.
                                If 0 <= dateCompare(cliOneCsvData.HSP_DT, Result_Db.Rows(0)("HSP_TIME").ToString(), cliOneCsvData.HSP_DT, cliOneCsvData.HSP_TIME) Then
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0037"
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"入院期間", Nothing})
                                    Return (False)
                                End If
                            Else
                                'どちらかの入院時刻が入力されていない
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                ' If either admission time is missing, the two same-day admissions
                                ' cannot be put in order, so the row is refused with E0033.
                                cliOneCsvData.ERR_CD = "E0033"
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"同一入院日、同一診療科の入院歴", Nothing})
                                Return (False)
                            End If
                        End If
                    End Using

                End If
            End If

            ' Reached when the patient has no stored admission or every overlap check passed.
            Return (True)

        Catch ex As Exception
            ' Rethrows query or comparison failures to setDataPattern3_A, which lets them pass
            ' before any transaction opens.
            Throw
        End Try

    End Function


End Class
