' Validates and stores one imported admission or discharge record, reporting failures by writing
' ERR_FLG, ERR_CD and MESSAGE onto that record. chkDataPattern1_1_A rejects a record when the
' patient has a death record, when the current department history already ends in death, or when
' the stored stay and department history do not fit the requested transfer or new admission.
' setDataPattern1_1_B loads the stored basic info, stay and department history for the patient,
' runs the pattern-B check, and then writes every table update inside one transaction on the
' shared pDb connection. That transaction is committed only after all writes succeed; any
' exception rolls it back.
Imports TELREMEX

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits RALMEVO.clsRALMEVO_BT4

    '**************************************************
    ' 機能：データ種別毎の整合性チェック 種別A(入院・退院　重複なし)
    ' 引数：
    '　　　pDb - データベース
    '　　　cliOneCsvData - 取込認識番号レコード
    '　　　cliBasicInfo_DB - 基本情報
    '　　　cliHsp_DB - 入院歴
    '　　　cliCh_DB - 科歴
    ' 戻値：boolean 
    ' 機能説明：同一入院歴時に必要なデータは取得されていること(重複エラー)
    '　　　　：同一入院歴が登録されていないこと　エラー時に、エラーコードをセットすること
    ' 備考：
    '**************************************************
    Private Function chkDataPattern1_1_A(pDb As TELREMEX.clsDB _
                                         , cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                         , cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                                         , cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                                         , cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean
        ' Each call logs a start entry at normal level, so the log shows which pattern each
        ' imported record went through.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "システム連携", "入退院連携", "整合性チェック(入院・退院　重複なし)データ種別A Start")
        Try
            ' The Using block disposes the death-master helper even when the Return inside it
            ' exits early.
            Using brivivelDeathMst As New BRIVIVEL.clsLORRIRIA_DEATH
                '[LORRIRIA_DEATH]死亡情報マスタ存在チェック "E0023"
                Dim recDeath = brivivelDeathMst.getDeathOneRec(pDb, cliOneCsvData.PATIENT_NO)
                ' Any non-Nothing record means the patient is already registered as deceased, so
                ' nothing further for this patient is accepted. This check runs first, before the
                ' stored histories are examined.
                If Not recDeath Is Nothing Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0023"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                    Return False
                End If
            End Using
            '現在の科歴の退院状況は"死亡”以外ならない "E0003"
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliCh_DB.END_OUTCOME_CD) Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"退院経路が「死亡」になっている", "入院", Nothing})
                Return False
            End If

            ' HSP_FLG "0" is a department transfer or joint department within the current stay,
            ' and "1" is a new admission. Any other value skips both branches and reaches Return
            ' True with no further checks.
            Select Case cliOneCsvData.HSP_FLG
                Case "0"
                    '転科・兼科
                    If String.IsNullOrEmpty(cliHsp_DB.HSP_DT) Then  '入院歴がないとエラー
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院中でない", "「転科」「兼科」を開始", Nothing})
                        Return False
                    End If
                    ' A filled discharge date means the stay is closed, so there is no open stay
                    ' to transfer within. The message arguments are the same as in the previous
                    ' check.
                    If Not String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) Then  '入院歴は終了であると、エラー
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院中でない", "「転科」「兼科」を開始", Nothing})
                        Return False
                    End If
                    ' The latest department history must already be closed with an end channel
                    ' from the change-department group. Any other end channel, including an empty
                    ' one, is rejected.
                    If Not cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept_ALL, cliCh_DB.END_CNL_CD) Then
                        '「転科」以外の場合 エラー
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"最新の科歴が終了していない", "「転科」", Nothing})
                        Return False
                    End If
                    ' A positive dateCompare result between the closing date of the previous
                    ' department history and the incoming start date is rejected as E0031.
                    If dateCompare(cliCh_DB.END_DT, cliOneCsvData.HSP_DT) > 0 Then  '前科歴の終了日と新科歴の入院日とチェック
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0031"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"開始日", "終了日より過去の日付", Nothing})
                        Return False
                    End If
                    ' Both values are compared as plain strings, so only an exact match of the
                    ' department codes is rejected.
                    If cliCh_DB.DEPT_CD = cliOneCsvData.DEPT_CD Then  '転科前と転科後の診療科が同じならばエラー
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0031"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"転科前と転科後の診療科", "同じに", Nothing})
                        Return False
                    End If

                ' The new-admission checks apply only when a stored stay exists, which is detected
                ' by a non-empty PATIENT_NO. A first admission passes straight to Return True.
                Case "1"
                    If Not String.IsNullOrEmpty(cliHsp_DB.PATIENT_NO) Then
                        ' An earlier stay that is still open (no discharge date) cannot be
                        ' followed by a new admission.
                        If String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) Then  '入院歴が終了していないとエラー
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"「退院」していない", "入院", Nothing})
                            Return False
                        End If
                        ' A positive dateCompare of the previous discharge date against the new
                        ' admission date is reported as overlapping stay periods (E0037).
                        If dateCompare(cliHsp_DB.OUT_HSP_DT, cliOneCsvData.HSP_DT) > 0 Then ' 前入院歴の退院日と新入院歴の入院日とチェック
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0037"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院期間", Nothing})
                            Return False
                        End If
                        '同一入院日、同一診療科の場合は
                        pDb.setSQLDa(" SELECT  HSP_TIME " _
                                   & " FROM  LORRIRIA_HSP" _
                                   & " WHERE     PATIENT_NO  = @PATIENT_NO" _
                                   & " AND DEPT_CD     = @DEPT_CD" _
                                   & " AND HSP_DT      = @HSP_DT" _
                                   & " ORDER BY  HSP_TIME DESC")
                        ' Parameters are declared and then given values through the Da variants,
                        ' which go with the setSQLDa query above and the execQueryDa call below.
                        pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParamDa("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                        pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                        pDb.setValDa("@DEPT_CD", cliOneCsvData.DEPT_CD)
                        pDb.setValDa("@HSP_DT", cliOneCsvData.HSP_DT)
                        ' The query is sorted by HSP_TIME descending, so Rows(0) holds the latest
                        ' admission time already stored for this patient, department and date.
                        ' When no rows are returned, the record passes.
                        Using dtHspTime As New DataTable
                            pDb.execQueryDa(dtHspTime)
                            If dtHspTime.Rows.Count > 0 Then
                                ' Both times must be present to order two admissions on the same
                                ' day. If either time is missing, the duplicate cannot be resolved
                                ' and E0033 is reported instead.
                                If Not String.IsNullOrEmpty(dtHspTime.Rows(0)("HSP_TIME").ToString) _
                                    AndAlso Not String.IsNullOrEmpty(cliOneCsvData.HSP_TIME) Then
                                    ' Both sides use the incoming date, so only the times are
                                    ' effectively compared. Because the test is >= 0, an incoming
                                    ' time equal to the latest stored time is also rejected as an
                                    ' overlap.
                                    If dateCompare(cliOneCsvData.HSP_DT, dtHspTime.Rows(0)("HSP_TIME").ToString _
                                                   , cliOneCsvData.HSP_DT, cliOneCsvData.HSP_TIME) >= 0 Then
                                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                        cliOneCsvData.ERR_CD = "E0037"
                                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院期間", Nothing})
                                        Return False
                                    End If
                                Else
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0033"
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"同一入院日、同一診療科の入院歴", Nothing})
                                    Return False
                                End If
                            End If
                        End Using
                    End If
            End Select
            ' True is reached only when no branch set an error. The caller reads the error fields
            ' on cliOneCsvData for the details of any failure.
            Return True
        Catch ex As Exception
            Throw
        Finally

        End Try
    End Function

    ''' <summary>
    ''' チェックOKである場合、データ種別毎のDB格納処理
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliLOG_PATIENT_NM"></param>
    ''' <remarks></remarks>
    Private Sub setDataPattern1_1_B(pDb As TELREMEX.clsDB, cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)
        ' Pattern B closes the current department history. It either ends that department history
        ' for a transfer or discharges the whole stay, and it updates death, stay and lending
        ' records to match.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院　重複なし)データ種別B Start")

        Try
            ' The three stored-state objects are filled by getBasicHspCh_NEW. They remain
            ' available for the whole method so that later steps can read the old values, such as
            ' dates, keys and the previous doctor.
            Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
                Using cliHsp_DB As New clsRALMEVO_LORRIRIA_HSP
                    Using cliCh_DB As New clsRALMEVO_LORRIRIA_CH
                        getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)
                        '整合性チェック
                        If Not chkDataPattern1_1_B(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB) Then
                            Return
                        End If

                        Try
                            Using cliBasicInfo_New As New clsRALMEVO_QUAVOTEC_BASICINFO
                                Using cliCh_New As New clsRALMEVO_LORRIRIA_CH
                                    ' The *_New objects collect the values to write. They are
                                    ' built inside the transaction and stay separate from the *_DB
                                    ' objects, which keep the stored state for comparisons.
                                    Using cliHsp_New As New clsRALMEVO_LORRIRIA_HSP
                                        'トランザクション開始
                                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)

                                        '基本情報
                                        setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM _
                                                     , cliBasicInfo_DB, cliBasicInfo_New)

                                        ' The key fields come from the stored department history,
                                        ' so the later update targets the existing current row
                                        ' rather than creating a new one.
                                        cliCh_New.PATIENT_NO = cliCh_DB.PATIENT_NO
                                        cliCh_New.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO
                                        cliCh_New.CH_NO = cliCh_DB.CH_NO
                                        cliCh_New.BYOREKI_NO = getByorekiNo(cliCh_New.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                                        ' This converted value is kept for transfers. The
                                        ' discharge branch below overwrites it with -1.
                                        cliCh_New.OUT_HSP_FLG = changeFlg(cliOneCsvData.OUT_HSP_FLG)
                                        '前科歴の退院処理
                                        Select Case cliOneCsvData.OUT_HSP_FLG
                                            ' For a transfer, the end channel is forced to the
                                            ' change-department code whatever the import supplied.
                                            ' Only the outcome code is taken from the record.
                                            Case "0"
                                                '退院区分(X) = 0
                                                '転科
                                                cliCh_New.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept)
                                                cliCh_New.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD
                                            Case "1"
                                                '退院区分(X=1)
                                                '新科の診療科が主治医か主診療科でない ⇒主診フラグ更新
                                                '急変対応
                                                '主治医と主診療科を取得する（SPの引数で主治医を主診にするか決定する）
                                                Dim listDoctor As System.Collections.ArrayList = Nothing
                                                ' When getMainDpm returns an empty list,
                                                ' MAIN_DPM_FLG is set to -1. The Finally block
                                                ' clears and releases the list whether or not the
                                                ' call throws.
                                                Try
                                                    listDoctor = getMainDpm(cliCh_New.PATIENT_NO _
                                                                            , cliCh_New.HSP_HISTORY_NO _
                                                                            , pDb)
                                                    If listDoctor.Count = 0 Then
                                                        cliCh_New.MAIN_DPM_FLG = -1
                                                    End If
                                                Finally
                                                    If listDoctor IsNot Nothing Then
                                                        listDoctor.Clear()
                                                    End If
                                                    listDoctor = Nothing
                                                End Try
                                                ' -1 marks the department history as discharged.
                                                ' Later steps test for this value: the hospital-day
                                                ' calculation, death division and stay-day count.
                                                cliCh_New.OUT_HSP_FLG = -1
                                                cliCh_New.END_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD
                                                cliCh_New.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD

                                                '死亡の場合
                                                If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) _
                                                OrElse cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                                                    ' When either code is in a decease group, the other
                                                    ' code is forced to its decease counterpart so that
                                                    ' both agree. Example: the channel is in the decease
                                                    ' group but the outcome is not, so the outcome
                                                    ' becomes the fixed decease outcome code.
                                                    If Not cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) Then '移送
                                                        cliCh_New.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease)
                                                    End If
                                                    If Not cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then '死亡
                                                        cliCh_New.END_OUTCOME_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease)
                                                    End If

                                                Else
                                                    '退院区分を"不詳"とする
                                                    If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) Then
                                                        ' A non-death discharge with no channel code takes
                                                        ' its channel from environment setting ENV_00134
                                                        ' instead of staying empty.
                                                        cliCh_New.END_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00134)
                                                    End If
                                                End If
                                            Case Else
                                                ' The assert fires only in debug builds. In a
                                                ' release build an unexpected flag continues with
                                                ' the key fields set above and no end codes.
                                                System.Diagnostics.Debug.Assert(False, "bug")
                                        End Select

                                        '病棟
                                        cliCh_New.WARD_CD = cliOneCsvData.WARD_CD
                                        ' The ward helper receives both the new and the stored
                                        ' department history, so it can compare the incoming ward
                                        ' with the previous one.
                                        setWardPattern1_1B(pDb, cliOneCsvData, cliCh_New, cliCh_DB)

                                        '主治医
                                        'Imp新規主治医すでに存在の場合、主診フラグを更新追加をする。
                                        cliCh_New.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                        ' The doctor row is written only when the import supplies
                                        ' a doctor code. Otherwise the stored doctor rows are left
                                        ' untouched.
                                        If Not String.IsNullOrEmpty(cliCh_New.DOCTOR_CD) Then
                                            Using recDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                                                recDoctor.PATIENT_NO = cliCh_New.PATIENT_NO
                                                recDoctor.HSP_HISTORY_NO = cliCh_New.HSP_HISTORY_NO
                                                recDoctor.CH_NO = cliCh_New.CH_NO
                                                ' The imported doctor is always written as serial
                                                ' number 1 with MAIN_DOCTOR_FLG -1.
                                                recDoctor.DOCTOR_SERIAL_NO = "1"
                                                '急変対応 2015/1/12
                                                recDoctor.MAIN_DOCTOR_FLG = -1
                                                recDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                                recDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                                recDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT
                                                recDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT
                                                ' The delete runs only when the stored department
                                                ' history has a doctor. It runs before the insert,
                                                ' so the new row replaces the existing one instead
                                                ' of being added next to it.
                                                If Not String.IsNullOrEmpty(cliCh_DB.DOCTOR_CD) Then
                                                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, recDoctor)
                                                End If
                                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, recDoctor)
                                            End Using
                                        End If
                                        '科歴の退院処理
                                        cliCh_New.END_DT = cliOneCsvData.OUT_HSP_DT
                                        ' The end date and time of the department history are
                                        ' copied directly from the import's discharge date and
                                        ' time, for both transfers and discharges.
                                        cliCh_New.END_TIME = cliOneCsvData.OUT_HSP_TIME
                                        Dim dteWork As Object = Nothing

                                        ' These counters start at zero and are filled by
                                        ' getDiffYearMonth. The results are stored as strings in
                                        ' END_AGE, END_MONTH_AGE and END_DAY_AGE.
                                        Dim year As Integer = 0 '年数
                                        Dim monthAge As Integer = 0  '月数
                                        Dim dayAge As Integer = 0    '日数

                                        ' The age is taken from the birth date in
                                        ' cliBasicInfo_New, which setBasicInfo filled from the
                                        ' import, not from the stored basic info.
                                        getDiffYearMonth(cliBasicInfo_New.BIRTH_DT, cliOneCsvData.OUT_HSP_DT, year, monthAge, dayAge) '2015.4.1 月齢日数取得
                                        cliCh_New.END_AGE = year.ToString '年齢
                                        cliCh_New.END_MONTH_AGE = monthAge.ToString '月齢
                                        cliCh_New.END_DAY_AGE = dayAge.ToString '日齢

                                        dteWork = Nothing
                                        ' The department-history day count runs from the stored
                                        ' START_DT to the import's discharge date. The boolean
                                        ' argument is True only when the history was marked
                                        ' discharged (-1).
                                        cliCh_New.HSP_DAYS = getDiffHspDays(cliCh_DB.START_DT, cliOneCsvData.OUT_HSP_DT, _
                                                                            cliCh_New.OUT_HSP_FLG = -1).ToString
                                        Select Case cliOneCsvData.OUT_HSP_FLG
                                            Case "0" '転科 入院中
                                                ' When ENV_00186 is 2, even a transfer marks the
                                                ' closed department history with discharge status.
                                                ' Any other value keeps it at hospitalised status.
                                                If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00186) = 2 Then
                                                    '2)全ユーザの制御用_入院ステータスを参照する
                                                    cliCh_New.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)
                                                Else
                                                    '1)ログインした病棟
                                                    cliCh_New.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)
                                                End If
                                            Case "1" '退院
                                                ' The current row receives discharge status through
                                                ' the department-history update below. When
                                                ' ENV_00186 is not 2, the UPDATE also moves every
                                                ' other department history of the same stay that is
                                                ' still at hospitalised status to discharge status,
                                                ' excluding the current CH_NO.
                                                cliCh_New.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)
                                                '全ユーザの制御用_入院ステータスを参照しない場合
                                                If Not clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00186) = 2 Then
                                                    '同一患者ID、入院歴のステータス更新 2014/08/07
                                                    'Imp、同一入院歴時　更新する
                                                    pDb.setSQL(" UPDATE LORRIRIA_CH" _
                                                           & " SET " _
                                                           & " REG_STATUS_CD   = @REG_STATUS_CD," _
                                                           & "LASTUPDUSER_CD  = @LASTUPDUSER_CD," _
                                                           & "LASTUPD_DT      = @LASTUPD_DT" _
                                                           & " WHERE      PATIENT_NO      = @PATIENT_NO" _
                                                           & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                                           & " AND CH_NO          <> @CH_NO" _
                                                           & " AND REG_STATUS_CD   = @prmWhereREG_STATUS_CD")
                                                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                                    pDb.setParam("@REG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@prmWhereREG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                                                    pDb.setVal("@PATIENT_NO", cliCh_New.PATIENT_NO)
                                                    pDb.setVal("@HSP_HISTORY_NO", cliCh_New.HSP_HISTORY_NO)
                                                    pDb.setVal("@CH_NO", cliCh_New.CH_NO)
                                                    pDb.setVal("@REG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge))
                                                    pDb.setVal("@prmWhereREG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp))
                                                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                                    pDb.setVal("@LASTUPD_DT", Date.Now)
                                                    ' This statement runs on pDb inside the open
                                                    ' transaction, so a later failure rolls it back
                                                    ' together with the other writes.
                                                    pDb.execNonQuery()
                                                End If
                                        End Select
                                        '郵便番号
                                        cliCh_New.ZIP_CD = cliOneCsvData.ZIP_CD
                                        ' An imported area code takes priority. Only when it is
                                        ' empty is the area code derived from the zip code through
                                        ' getAreaCd.
                                        If String.IsNullOrEmpty(cliOneCsvData.AREA_CD) Then
                                            cliCh_New.AREA_CD = getAreaCd(cliCh_New.ZIP_CD)
                                        Else
                                            cliCh_New.AREA_CD = cliOneCsvData.AREA_CD
                                        End If

                                        cliCh_New.ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                                        cliCh_New.TELNUMBER = cliOneCsvData.TELNUMBER
                                        cliCh_New.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                                        cliCh_New.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                                        cliCh_New.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3
                                        cliCh_New.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                                        cliCh_New.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                                        cliCh_New.RELATION_CD = cliOneCsvData.RELATION_CD
                                        '救急搬送
                                        If Not String.IsNullOrEmpty(cliOneCsvData.TAKE_AMBULANCE_CHK) Then
                                            ' The ambulance and referral flags are converted only
                                            ' when the import provides a value. An empty value
                                            ' leaves the field as the new object holds it.
                                            cliCh_New.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                                        End If
                                        If Not String.IsNullOrEmpty(cliOneCsvData.INTRODUCTION_CHK) Then
                                            cliCh_New.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)
                                        End If
                                        ' eChange updates the existing department-history row
                                        ' identified by the key fields copied from cliCh_DB.
                                        setUpdSql_LORRIRIA_CH(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, _
                                                         cliCh_New, True)

                                        '２科歴目～死亡者処理（LORRIRIA_DEATH、LORRIRIA_DEATH_ADDL）
                                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) _
                                        OrElse cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then

                                            ' The death record takes its date, time and age from
                                            ' the department history that was just closed. The
                                            ' place code is fixed to the in-hospital code.
                                            Using cliDeath_New As New clsRALMEVO_LORRIRIA_DEATH
                                                cliDeath_New.PATIENT_NO = cliCh_New.PATIENT_NO
                                                cliDeath_New.DEATH_DT = cliCh_New.END_DT
                                                cliDeath_New.DEATH_TIME = cliCh_New.END_TIME
                                                cliDeath_New.DEATH_AGE = cliCh_New.END_AGE
                                                cliDeath_New.DEATH_MONTH_AGE = cliCh_New.END_MONTH_AGE
                                                cliDeath_New.DEATH_DAY_AGE = cliCh_New.END_DAY_AGE
                                                cliDeath_New.DEATH_LCT_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseLctHsp)
                                                '「入院中か」
                                                If cliCh_New.OUT_HSP_FLG = -1 Then
                                                    ' The death division is derived from the stored
                                                    ' admission date and time and the death date and
                                                    ' time, but only when the history was marked
                                                    ' discharged (-1).
                                                    cliDeath_New.DEATH_DIV = getDeathDiv(cliHsp_DB.HSP_DT, cliHsp_DB.HSP_TIME _
                                                                                         , cliDeath_New.DEATH_DT, cliDeath_New.DEATH_TIME)
                                                End If
                                                ' The delete runs before the insert, so at most one
                                                ' death record is written per patient by this step,
                                                ' replacing any existing one.
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliDeath_New)
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDeath_New)
                                            End Using
                                        End If

                                        'LORRIRIA_HSP
                                        cliHsp_New.PATIENT_NO = cliOneCsvData.PATIENT_NO
                                        ' The stay key comes from the stored stay, so the update
                                        ' changes the current stay rather than adding a new one.
                                        cliHsp_New.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO
                                        cliHsp_New.DPC_NO = cliOneCsvData.DPC_HSP
                                        '退院処理
                                        Select Case cliOneCsvData.OUT_HSP_FLG
                                            Case "0" '転科
                                            Case "1" '退院
                                                '入院期間日数
                                                Dim calcHspDayFlg As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00126)
                                                Select Case calcHspDayFlg
                                                    Case 0 '退院日と入院日の差分を表示
                                                        cliHsp_New.HSP_DAYS = getDiffHspDays(cliHsp_DB.HSP_DT, cliOneCsvData.OUT_HSP_DT, _
                                                                                             cliCh_New.OUT_HSP_FLG = -1).ToString
                                                    Case 1 '当科入院日と退院日の差分を表示
                                                        cliHsp_New.HSP_DAYS = getHspDays(cliHsp_New.PATIENT_NO, cliHsp_New.HSP_HISTORY_NO, pDb).ToString
                                                    Case Else
                                                        System.Diagnostics.Debug.Assert(False, "bug")
                                                End Select
                                        End Select
                                        ' The main-stay and discharge fields are filled by
                                        ' setHspMainHspOutHsp before the row is updated, so the
                                        ' update writes them together with the day count.
                                        setHspMainHspOutHsp(pDb, cliHsp_New)
                                        ' eChange rewrites the stay row in the same transaction as
                                        ' the department-history and death writes.
                                        setUpdSql_LORRIRIA_HSP(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, _
                                                          cliHsp_New, True)

                                        '貸出処理
                                        Select Case cliOneCsvData.OUT_HSP_FLG
                                            ' The lending helper receives the stored admission
                                            ' date and the new department-history end date. The
                                            ' index argument (ChangeDept or outHsp) tells it
                                            ' whether the event is a transfer or a discharge.
                                            Case "0"
                                                'パラメータは入院処理時の入院日、退院処理時の入院日、退院日
                                                setLendMngPattern1(pDb, enum_HspIndex.ChangeDept _
                                                                   , cliCh_New.PATIENT_NO, cliCh_New.HSP_HISTORY_NO, cliCh_New.CH_NO _
                                                                   , cliHsp_DB.HSP_DT, cliHsp_New.OUT_HSP_DT _
                                                                   , cliCh_New.END_DT, cliCh_New.OUT_HSP_FLG)
                                            Case "1"
                                                'パラメータは入院処理時の入院日、退院処理時の入院日、退院日
                                                setLendMngPattern1(pDb, enum_HspIndex.outHsp _
                                                                   , cliCh_New.PATIENT_NO, cliCh_New.HSP_HISTORY_NO, cliCh_New.CH_NO _
                                                                   , cliHsp_DB.HSP_DT, cliHsp_New.OUT_HSP_DT _
                                                                   , cliCh_New.END_DT, cliCh_New.OUT_HSP_FLG)
                                        End Select
                                        '整合性チェックOK ⇒明示的コミット
                                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)
                                    End Using
                                End Using
                            End Using
                        Catch sqlex As SqlClient.SqlException
                            'RollBack 明示的コミット
                            If pDb.statTran Then
                                ' Rollback runs only while a transaction is still open, since the
                                ' failure may occur before ctlTran(Begin) or after the commit.
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                            End If
                            '排他エラー
                            cliRALMEVO010F010.ErrorProc(sqlex, True)
                            ' A SQL error is rolled back, passed to ErrorProc, and recorded on the
                            ' row through ERR_FLG. It is not rethrown, so the caller can go on to
                            ' the next imported record.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        Catch ex As Exception
                            'RollBack 明示的コミット
                            If pDb.statTran Then
                                ' Any other failure is rolled back in the same way but rethrown,
                                ' so it stops the caller instead of only marking the row.
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                            End If
                            Throw
                        Finally

                        End Try

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' This outer handler also receives exceptions from loading the stored state and from
            ' the check, which happen before the transaction begins. It only rethrows them.
            Throw
        End Try

    End Sub


End Class
