' Applies one type-B admission/discharge import record to a patient's stay (HSP) and change (CH)
' tables, for the case where the record overlaps an existing admission. getBasicHspCh_NEW loads
' the current basic info, HSP and CH rows, and chkDataPattern1_2_B can stop the import before
' anything is written. After that, one transaction writes basic info, the CH row, ward, doctor and
' death rows, the HSP row and a setLendMngPattern log entry, then commits. The record's
' OUT_HSP_FLG drives most branches: with "1" the discharge date, ages, codes and day count are
' also put on the HSP row, and with "0" they are not. A SQL failure is rolled back, reported and
' marked on the record without propagating; any other failure is rolled back and rethrown.
Option Explicit On
Option Strict On

Imports TELREMEX
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' 入院・退院　データ種別B・重複時パターン
    ''' </summary>
    Private Sub setDataPattern1_2_B(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)
        ' Logged at normal level with Me.GetType.Name, so the entry names the concrete class that
        ' runs it.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院　重複あり)データ種別B Start")

        ' This outer Try only rethrows. Failures in loading or in the consistency check happen
        ' before the transaction begins, so they propagate with nothing to roll back.
        Try
            ' Key returned by getBasicHspCh_NEW; here it is only passed on to chkDataPattern1_2_B.
            Dim _BasicKey As Integer

            ' o_BasicInfo, _LORRIRIA_HSP and _LORRIRIA_CH hold the state before this import and are not
            ' overwritten below. Updated values go into separate objects, so tests such as the
            ' earlier discharge date check still see the old data.
            Using o_BasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
                Using _LORRIRIA_HSP As New clsRALMEVO_LORRIRIA_HSP
                    Using _LORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH
                        '基本情報
                        _BasicKey = getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, o_BasicInfo, _LORRIRIA_HSP, _LORRIRIA_CH)

                        '更新前処理でチェックしていないパターンは、ここでチェックする。再度違うデータが来たらエラー
                        If chkDataPattern1_2_B(pDb, cliOneCsvData, o_BasicInfo, _LORRIRIA_HSP, _LORRIRIA_CH, _BasicKey) = False Then
                            ' Leaving here disposes the three Using objects and writes nothing. No
                            ' transaction has begun yet, so there is nothing to undo.
                            Exit Sub
                        End If

                        ' This inner Try spans everything from the transaction start to the
                        ' commit, so its handlers are the only place a rollback can happen.
                        Try
                            '基本情報を取得
                            Using _LORRIRIA_QUAVOTEC_BASIC As New clsRALMEVO_QUAVOTEC_BASICINFO
                                ' Starts empty and receives only the fields assigned below. It is
                                ' keyed to the existing change, so the CH write targets that row.
                                Using _LORRIRIA_CH_UPD As New clsRALMEVO_LORRIRIA_CH
                                    ' Also starts empty. It gets the stay key and DPC number in
                                    ' every case, and discharge fields only when OUT_HSP_FLG is
                                    ' "1".
                                    Using _LORRIRIA_HSP_OUT As New clsRALMEVO_LORRIRIA_HSP

                                        'トランザクション開始
                                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)

                                        '基本情報
                                        setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, o_BasicInfo, _LORRIRIA_QUAVOTEC_BASIC)

                                        ' Every write from setBasicInfo down to the commit runs
                                        ' inside the transaction begun above, so a failure
                                        ' part-way leaves none of them applied.
                                        ' _LORRIRIA_QUAVOTEC_BASIC was passed to setBasicInfo, and
                                        ' its BIRTH_DT is read later for the age at discharge.
                                        With _LORRIRIA_CH_UPD
                                            '共通
                                            .PATIENT_NO = cliOneCsvData.PATIENT_NO
                                            ' The stay and change numbers come from the pre-import
                                            ' rows, so the record updates the current change of
                                            ' the current stay.
                                            .HSP_HISTORY_NO = _LORRIRIA_HSP.HSP_HISTORY_NO
                                            .CH_NO = _LORRIRIA_CH.CH_NO
                                            ' The disease history number is resolved through
                                            ' getByorekiNo from the patient number and the
                                            ' record's value. It is resolved again the same way in
                                            ' the "0" branch further down.
                                            .BYOREKI_NO = getByorekiNo(.PATIENT_NO, cliOneCsvData.BYOREKI_NO)

                                            '全パターン共通
                                            '退院フラグ
                                            Select Case cliOneCsvData.OUT_HSP_FLG
                                                'ハード仕様の0,1判定でなく、退院フラグで判断。 2016/10/13
                                                Case "0"
                                                    '"停止"の場合．フラグが立っていない場合は、デフォルトコードを追加
                                                    If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) Then
                                                        ' With "0", an empty cancel code falls back to
                                                        ' environment setting ENV_00134 and a supplied code
                                                        ' is kept. The outcome code on the next line is
                                                        ' copied with no fallback.
                                                        .END_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00134)
                                                    Else
                                                        .END_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD
                                                    End If
                                                    .END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD

                                                    ' In the "0" case the main-department flag comes
                                                    ' from the record through changeFlg; the "1" case
                                                    ' decides it below instead.
                                                    .MAIN_DPM_FLG = changeFlg(cliOneCsvData.MAIN_DPM_FLG)

                                                    '退院CH
                                                    .OUT_HSP_FLG = CStr(0)

                                                ' In the "1" case the flag becomes "-1" when this is
                                                ' change "1", when the record's flag is "1", or when
                                                ' getMainDpm finds nothing for the stay. Otherwise
                                                ' it stays as the new object left it. Example: CH_NO
                                                ' "2", record flag "0", getMainDpm returns one row,
                                                ' so MAIN_DPM_FLG is not set here.
                                                Case "1"
                                                    '"継続"の場合．主科フラグを立てる．※外部から主科が送られてこないため
                                                    'デフォルト値を追加する　20130417 
                                                    If _LORRIRIA_CH.CH_NO = "1" Then
                                                        .MAIN_DPM_FLG = "-1"
                                                    Else
                                                        If cliOneCsvData.MAIN_DPM_FLG = "1" Then
                                                            .MAIN_DPM_FLG = "-1"
                                                        Else
                                                            Dim outMainDpm As Object = Nothing
                                                            Dim hspMainDpm As ArrayList = Nothing
                                                            Try
                                                                ' The lookup uses the same pDb, so it runs inside
                                                                ' the transaction opened above.
                                                                hspMainDpm = getMainDpm(.PATIENT_NO, .HSP_HISTORY_NO, pDb)
                                                                '科特定を行ったためﾌﾗｸﾞ再設定
                                                                If hspMainDpm.Count = 0 Then
                                                                    .MAIN_DPM_FLG = "-1"
                                                                End If
                                                            Finally
                                                                ' The list is cleared and released in Finally
                                                                ' whether or not the lookup or the Count test
                                                                ' throws.
                                                                If hspMainDpm IsNot Nothing Then
                                                                    hspMainDpm.Clear()
                                                                End If
                                                                hspMainDpm = Nothing
                                                            End Try
                                                            outMainDpm = Nothing

                                                        End If

                                                    End If

                                                    '退院CH
                                                    .OUT_HSP_FLG = CStr(clnHspFlg.outHspChnag)

                                                    ' In the "1" case both codes are first copied from
                                                    ' the record. The decease check that follows may
                                                    ' replace one of them.
                                                    .END_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD
                                                    .END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD

                                                    'DPC　死亡の場合は変更
                                                    If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                                                        cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                                                        ' When either code is a decease code, the other one
                                                        ' is forced to the single decease code so the pair
                                                        ' agrees. Example: cancel code in
                                                        ' DiscchargeCannelDecease_ALL, outcome not in
                                                        ' DiscchargeOutcomeDecease_ALL. END_CNL_CD keeps the
                                                        ' record's code and END_OUTCOME_CD becomes
                                                        ' fixCode(DiscchargeOutcomeDecease).
                                                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) = False Then
                                                            'DPC側　DPC:全台帳生存者以外　かどうか
                                                            .END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease)
                                                        End If
                                                        ' This mirrors the test above for the outcome side.
                                                        ' If both codes are already decease codes, neither
                                                        ' is replaced.
                                                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) = False Then
                                                            'DPC側　DPC:全台帳生存者以外　かどうか
                                                            .END_OUTCOME_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease)
                                                        End If
                                                    Else
                                                        'HISポーティング。値があるのにコードがなかった場合にエラー発生。2014.01.10.オンだけ修正
                                                        'デフォルトコード
                                                        If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) Then
                                                            ' For a non-decease "1" discharge, only an empty
                                                            ' cancel code falls back to ENV_00134. The outcome
                                                            ' code is kept even when empty.
                                                            .END_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00134)
                                                        End If
                                                        'DPCは死亡は入れるが、それ以外はデフォルト値を追加
                                                        '2014.01.10. OFFもデフォルト値を入れる
                                                    End If
                                            End Select

                                            'DPC病棟コード
                                            .WARD_CD = cliOneCsvData.WARD_CD
                                            '転科前の病棟に対して、退院日を設定する
                                            If String.IsNullOrEmpty(.WARD_CD) = False Then
                                                ' When the record carries a ward code, the serial-1 main
                                                ' ward row of this change is deleted and then
                                                ' inserted again, so it is replaced rather than
                                                ' duplicated. It spans the change's start date to
                                                ' the discharge date.
                                                Using wkWard As New clsRALMEVO_LORRIRIA_WARD
                                                    With wkWard
                                                        .PATIENT_NO = _LORRIRIA_CH_UPD.PATIENT_NO
                                                        .HSP_HISTORY_NO = _LORRIRIA_CH_UPD.HSP_HISTORY_NO
                                                        .CH_NO = _LORRIRIA_CH_UPD.CH_NO
                                                        ' Serial "1" with the main flag is the key the
                                                        ' delete below matches. Any ward rows with other
                                                        ' serial numbers are left as they are.
                                                        .WARD_SERIAL_NO = "1"
                                                        .MAIN_WARD_FLG = CStr(clnMainFlg.main)
                                                        .WARD_CD = cliOneCsvData.WARD_CD
                                                        ' The start date is the pre-import change's start,
                                                        ' not a date from the record. The end date is the
                                                        ' record's discharge date.
                                                        .WARD_START_DT = _LORRIRIA_CH.START_DT
                                                        .WARD_END_DT = cliOneCsvData.OUT_HSP_DT
                                                        ' The day count runs from START_DT to the discharge
                                                        ' date, with the third argument of getDiffHspDays
                                                        ' fixed at True in this branch.
                                                        .WARD_DAYS = getDiffHspDays(.WARD_START_DT, .WARD_END_DT, True).ToString

                                                        '引渡し管理へのログ出力
                                                        setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eDel, wkWard)
                                                        ' The delete and the insert use the same object, so
                                                        ' the delete removes exactly the key the insert then
                                                        ' writes.
                                                        setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eIns, wkWard)
                                                    End With
                                                End Using
                                            ElseIf String.IsNullOrEmpty(_LORRIRIA_CH.WARD_CD) = False Then
                                                ' The record has no ward code but the current change
                                                ' has one. The existing ward row is closed at the
                                                ' discharge date instead of being replaced.
                                                Dim arlWkWard As ArrayList = Nothing

                                                Try
                                                    ' Ward rows for this patient, stay and change, read
                                                    ' through the same connection and transaction.
                                                    arlWkWard = getWardData(.PATIENT_NO, .HSP_HISTORY_NO, .CH_NO, pDb)
                                                    ' Only the first row returned is updated; any
                                                    ' further rows are left unchanged. An empty list
                                                    ' skips the update.
                                                    If arlWkWard.Count > 0 Then

                                                        Using wkWardUpd As New clsRALMEVO_LORRIRIA_WARD
                                                            With wkWardUpd
                                                                'キー
                                                                .PATIENT_NO = CType(arlWkWard.Item(0), datWard).PATIENT_NO
                                                                .HSP_HISTORY_NO = CType(arlWkWard.Item(0), datWard).HSP_HISTORY_NO.ToString
                                                                .CH_NO = CType(arlWkWard.Item(0), datWard).CH_NO.ToString
                                                                ' The row's own key and start date are reused. The
                                                                ' day count's third argument is True only when the
                                                                ' record's OUT_HSP_FLG is "1". A negative result
                                                                ' such as -1 means the update is skipped and the
                                                                ' stored row stays as it was. WARD_DAYS comes from
                                                                ' an integer's ToString, so Integer.Parse always
                                                                ' gets a number.
                                                                .WARD_SERIAL_NO = CType(arlWkWard.Item(0), datWard).WARD_SERIAL_NO.ToString
                                                                '退院日時
                                                                .WARD_END_DT = cliOneCsvData.OUT_HSP_DT
                                                                '在棟期間
                                                                .WARD_DAYS = getDiffHspDays(CType(arlWkWard.Item(0), datWard).WARD_START_DT.ToString, .WARD_END_DT, cliOneCsvData.OUT_HSP_FLG = "1").ToString

                                                                '0以上のデータのみ更新する
                                                                If Integer.Parse(.WARD_DAYS) > -1 Then

                                                                    'タテヨコログに出力するためWard一行の情報が必要なので　2014/01/19.
                                                                    setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eUpd, wkWardUpd)
                                                                End If

                                                            End With
                                                        End Using
                                                    End If
                                                Finally
                                                    ' The list is released in Finally even if the lookup
                                                    ' or the update throws.
                                                    If arlWkWard IsNot Nothing Then
                                                        arlWkWard.Clear()
                                                    End If
                                                    arlWkWard = Nothing
                                                End Try


                                            End If
                                            '転科後のDrが入っていて、転科前にDrが無い場合はDrが切り替わっている事を意味している。
                                            '従って、転科前のドクターに対して、退院日を付与する
                                            .DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                            ' A doctor code in the record rewrites the serial-1
                                            ' main doctor row from the record's attendance dates.
                                            ' When the code is empty, no doctor row is touched,
                                            ' although the empty code is still carried on the CH
                                            ' object.
                                            If String.IsNullOrEmpty(.DOCTOR_CD) = False Then

                                                Using wkDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                                                    With wkDoctor
                                                        .PATIENT_NO = _LORRIRIA_CH_UPD.PATIENT_NO
                                                        .HSP_HISTORY_NO = _LORRIRIA_CH_UPD.HSP_HISTORY_NO
                                                        .CH_NO = _LORRIRIA_CH_UPD.CH_NO
                                                        .DOCTOR_SERIAL_NO = "1"
                                                        .MAIN_DOCTOR_FLG = CStr(clnMainFlg.main)
                                                        .DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                                        .DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                                        .ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT
                                                        .ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT
                                                        '既に入院してるDr出ある場合は削除する
                                                        If String.IsNullOrEmpty(_LORRIRIA_CH.DOCTOR_CD) = False Then
                                                            ' The old serial-1 row is deleted only when the
                                                            ' pre-import change had a doctor. Otherwise the new
                                                            ' row is inserted directly.
                                                            setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eDel, wkDoctor)
                                                        End If
                                                        setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eIns, wkDoctor)
                                                    End With
                                                End Using

                                            End If
                                            '退院日時
                                            .END_DT = cliOneCsvData.OUT_HSP_DT
                                            ' The end date and time come from the record for both
                                            ' flag values. The death row and the HSP row later
                                            ' copy them from here.
                                            .END_TIME = cliOneCsvData.OUT_HSP_TIME
                                            '6ヶ月以内を初期化
                                            Dim cWk As Object = Nothing
                                            Dim in_year As Integer = 0
                                            Dim in_month As Integer = 0
                                            Dim in_day As Integer = 0
                                            ' Age at discharge is split into years, months and
                                            ' days between BIRTH_DT and the discharge date. The
                                            ' three values are stored as strings on the change.
                                            getDiffYearMonth(_LORRIRIA_QUAVOTEC_BASIC.BIRTH_DT, cliOneCsvData.OUT_HSP_DT, in_year, in_month, in_day)
                                            .END_AGE = in_year.ToString
                                            .END_MONTH_AGE = in_month.ToString
                                            .END_DAY_AGE = in_day.ToString
                                            cWk = Nothing
                                            ' The change's day count runs from the pre-import
                                            ' change start to the discharge date. The third
                                            ' argument is True when the flag set above equals
                                            ' clnHspFlg.outHspChnag.
                                            .HSP_DAYS = getDiffHspDays(_LORRIRIA_CH.START_DT, cliOneCsvData.OUT_HSP_DT, .OUT_HSP_FLG = CStr(clnHspFlg.outHspChnag)).ToString

                                            Select Case cliOneCsvData.OUT_HSP_FLG
                                                ' With "0", ENV_00186 decides the status:
                                                ' SHOW_DISCCHARGE gives the discharged code, and any
                                                ' other value gives the admitted code.
                                                Case "0"
                                                    'start 2016.09.01 DPC不具合対応
                                                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00186) = CStr(optREG_STATUS_SHOW_DPC.SHOW_DISCCHARGE) Then
                                                        'end 2016.09.01 DPC不具合対応
                                                        .REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)
                                                    Else
                                                        .REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)
                                                    End If
                                                Case "1"
                                                    ' With "1" this change is always given the
                                                    ' discharged status code.
                                                    .REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)

                                                    '2016.09.01 DPC不具合対応
                                                    '既存のCHで’1’退院済のCHがあったら2に更新する
                                                    If Not clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00186) = CStr(optREG_STATUS_SHOW_DPC.SHOW_DISCCHARGE) Then
                                                        ' When ENV_00186 is not SHOW_DISCCHARGE, the other
                                                        ' changes of the same stay that still have the
                                                        ' admitted code are moved to discharged. This change
                                                        ' is excluded by CH_NO and is written by the CH
                                                        ' update below. Example: changes 1, 2 and 3 with 3
                                                        ' current; rows 1 and 2 at the admitted code become
                                                        ' discharged, and a row with any other code is
                                                        ' unchanged.
                                                        pDb.setSQL(" UPDATE LORRIRIA_CH SET " &
                                                                   " REG_STATUS_CD   = @REG_STATUS_CD," &
                                                                   "LASTUPDUSER_CD  = @LASTUPDUSER_CD," &
                                                                   "LASTUPD_DT      = @LASTUPD_DT " &
                                                                   "WHERE      PATIENT_NO      = @PATIENT_NO " &
                                                                   "AND HSP_HISTORY_NO  = @HSP_HISTORY_NO " &
                                                                   "AND CH_NO          <> @CH_NO " &
                                                                   "AND REG_STATUS_CD   = @prmWhereREG_STATUS_CD", False)
                                                        ' Each placeholder in the SQL is declared with its
                                                        ' type before any value is set. The names must match
                                                        ' the text above exactly.
                                                        pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                        pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                                        pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                                        pDb.setParam("@REG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                        pDb.setParam("@prmWhereREG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                        pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                        pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                                                        pDb.setVal("@PATIENT_NO", .PATIENT_NO)
                                                        pDb.setVal("@HSP_HISTORY_NO", .HSP_HISTORY_NO)
                                                        pDb.setVal("@CH_NO", .CH_NO)
                                                        ' The new status and the WHERE status are both
                                                        ' resolved through fixCode, so they follow the same
                                                        ' code table as the status set on this change.
                                                        pDb.setVal("@REG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge))
                                                        pDb.setVal("@prmWhereREG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp))
                                                        pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                                        ' The update is stamped with the current user ID and
                                                        ' the local time.
                                                        pDb.setVal("@LASTUPD_DT", DateTime.Now)

                                                        ' The statement executes immediately, inside the
                                                        ' open transaction, so a rollback undoes it too.
                                                        pDb.execNonQuery()
                                                    End If

                                            End Select

                                            .ZIP_CD = cliOneCsvData.ZIP_CD
                                            ' When the record has no area code, one is derived
                                            ' from the zip code through getAreaCd; a supplied code
                                            ' is used as is.
                                            If String.IsNullOrEmpty(cliOneCsvData.AREA_CD) Then
                                                .AREA_CD = getAreaCd(.ZIP_CD)
                                            Else
                                                .AREA_CD = cliOneCsvData.AREA_CD
                                            End If
                                            .ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                                            .TELNUMBER = cliOneCsvData.TELNUMBER


                                            .INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                                            .INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                                            .INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3

                                            .FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                                            .HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                                            .RELATION_CD = cliOneCsvData.RELATION_CD

                                            ' The ambulance and introduction flags are converted
                                            ' and set only when the record carries a value.
                                            ' Otherwise they stay unset on the update object.
                                            If String.IsNullOrEmpty(cliOneCsvData.TAKE_AMBULANCE_CHK) = False Then
                                                .TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                                            End If
                                            If String.IsNullOrEmpty(cliOneCsvData.INTRODUCTION_CHK) = False Then
                                                .INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)
                                            End If

                                            '退院CHへデータ更新
                                            setUpdSql_LORRIRIA_CH(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, _LORRIRIA_CH_UPD, True)
                                            '支援連携の際、保険と同じく1しか更新されないため、退院情報にセットしておく
                                            '20130307
                                            If .MAIN_DPM_FLG = "-1" Then
                                                ' After the CH update, a change marked "-1" as main
                                                ' department also goes through
                                                ' setSqlUpdParam_Ch_MainDpmFlg for the same key.
                                                setSqlUpdParam_Ch_MainDpmFlg(pDb, False, .PATIENT_NO, .HSP_HISTORY_NO, .CH_NO)
                                            End If

                                            '2015/05/14　DPC連携項目対応
                                            '---treatment
                                            '死亡していた場合、死亡情報を生成する
                                            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                                                       cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                                                ' A death record is written when either code is a
                                                ' decease code. The existing record for the patient,
                                                ' read first, decides between update and insert.
                                                Using wkDeathMst As New clsLORRIRIA_DEATH
                                                    Dim sp As datLORRIRIA_DEATH_OneRec = wkDeathMst.getDeathOneRec(pDb, cliOneCsvData.PATIENT_NO)
                                                    Using wkDeath As New clsRALMEVO_LORRIRIA_DEATH
                                                        With wkDeath
                                                            .PATIENT_NO = _LORRIRIA_CH_UPD.PATIENT_NO
                                                            ' The death date, time and ages are copied from the
                                                            ' change's discharge values computed above, so both
                                                            ' rows carry the same moment and age.
                                                            .DEATH_DT = _LORRIRIA_CH_UPD.END_DT
                                                            .DEATH_TIME = _LORRIRIA_CH_UPD.END_TIME
                                                            .DEATH_AGE = _LORRIRIA_CH_UPD.END_AGE
                                                            .DEATH_MONTH_AGE = _LORRIRIA_CH_UPD.END_MONTH_AGE
                                                            .DEATH_DAY_AGE = _LORRIRIA_CH_UPD.END_DAY_AGE
                                                            ' The place of death is always the hospital code
                                                            ' from fixCode.
                                                            .DEATH_LCT_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseLctHsp)
                                                            If _LORRIRIA_CH_UPD.OUT_HSP_FLG = CStr(clnHspFlg.outHspChnag) Then
                                                                ' DEATH_DIV is computed only when the change's
                                                                ' OUT_HSP_FLG equals clnHspFlg.outHspChnag, from the
                                                                ' pre-import stay's admission date and time.
                                                                ' Otherwise it is left unset.
                                                                .DEATH_DIV = getDeathDiv(_LORRIRIA_HSP.HSP_DT, _LORRIRIA_HSP.HSP_TIME, .DEATH_DT, .DEATH_TIME)
                                                            End If
                                                            ' When getDeathOneRec returns Nothing, a new row is
                                                            ' inserted; otherwise the existing row is updated.
                                                            If sp IsNot Nothing Then
                                                                '-->変更
                                                                setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eUpd, wkDeath)
                                                            Else
                                                                '-->新規
                                                                setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eIns, wkDeath)
                                                            End If
                                                        End With
                                                    End Using
                                                End Using
                                            End If
                                            '---treatment
                                        End With

                                        '退院CH、退院HSPの更新
                                        With _LORRIRIA_HSP_OUT
                                            '共通
                                            .PATIENT_NO = cliOneCsvData.PATIENT_NO
                                            ' The stay key comes from the pre-import stay. The DPC
                                            ' number from the record is set for both flag values.
                                            .HSP_HISTORY_NO = _LORRIRIA_HSP.HSP_HISTORY_NO

                                            '2015/05/14　DPC連携項目対応
                                            .DPC_NO = cliOneCsvData.DPC_HSP
                                            '---treatment

                                            Select Case cliOneCsvData.OUT_HSP_FLG
                                                ' With "0", the stay object keeps only its key and
                                                ' DPC number, so no discharge data is placed on it.
                                                ' The assignments in this branch go to the change
                                                ' object, and each one falls back to the pre-import
                                                ' change's value when the record field is empty.
                                                Case "0"
                                                    '退院CH
                                                    _LORRIRIA_CH_UPD.DEPT_CD = cliOneCsvData.DEPT_CD
                                                    _LORRIRIA_CH_UPD.BYOREKI_NO = getByorekiNo(cliOneCsvData.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                                                    If String.IsNullOrEmpty(_LORRIRIA_CH_UPD.BYOREKI_NO) Then
                                                        ' Example: getByorekiNo yields an empty string, so
                                                        ' the pre-import change's BYOREKI_NO is kept.
                                                        _LORRIRIA_CH_UPD.BYOREKI_NO = _LORRIRIA_CH.BYOREKI_NO
                                                    End If
                                                    If String.IsNullOrEmpty(cliOneCsvData.WARD_CD) = False Then
                                                        _LORRIRIA_CH_UPD.WARD_CD = cliOneCsvData.WARD_CD
                                                    Else
                                                        _LORRIRIA_CH_UPD.WARD_CD = _LORRIRIA_CH.WARD_CD
                                                    End If

                                                    If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD) = False Then
                                                        _LORRIRIA_CH_UPD.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                                    Else
                                                        _LORRIRIA_CH_UPD.DOCTOR_CD = _LORRIRIA_CH.DOCTOR_CD
                                                    End If
                                                Case "1"
                                                    ' When this change is the main department, the stay
                                                    ' takes its disease history, department, ward and
                                                    ' doctor from the change object. Otherwise
                                                    ' setHspMainHspOutHsp fills the stay object.
                                                    If _LORRIRIA_CH_UPD.MAIN_DPM_FLG = "-1" Then
                                                        .BYOREKI_NO = _LORRIRIA_CH_UPD.BYOREKI_NO
                                                        .DEPT_CD = _LORRIRIA_CH_UPD.DEPT_CD
                                                        .WARD_CD = _LORRIRIA_CH_UPD.WARD_CD
                                                        .DOCTOR_CD = _LORRIRIA_CH_UPD.DOCTOR_CD
                                                    Else
                                                        'モード３は主科が退院の場合変える
                                                        setHspMainHspOutHsp(pDb, _LORRIRIA_HSP_OUT)
                                                    End If

                                                    ' The discharge date, time, ages and codes are
                                                    ' copied so that the stay and the change agree,
                                                    ' including any decease adjustment made above.
                                                    .OUT_HSP_DT = cliOneCsvData.OUT_HSP_DT
                                                    .OUT_HSP_TIME = cliOneCsvData.OUT_HSP_TIME
                                                    .OUT_HSP_AGE = _LORRIRIA_CH_UPD.END_AGE
                                                    .OUT_HSP_MONTH_AGE = _LORRIRIA_CH_UPD.END_MONTH_AGE
                                                    .OUT_HSP_DAY_AGE = _LORRIRIA_CH_UPD.END_DAY_AGE

                                                    .OUT_HSP_CNL_CD = _LORRIRIA_CH_UPD.END_CNL_CD
                                                    .OUT_HSP_OUTCOME_CD = _LORRIRIA_CH_UPD.END_OUTCOME_CD
                                                    '2013/01/08 主科退院　２重計算の為修正
                                                    Dim wBaseMode As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00126)
                                                    ' ENV_00126 chooses how the stay's day count is
                                                    ' derived. Pattern 1 counts from the stay's
                                                    ' admission date to the discharge date, and pattern
                                                    ' 2 asks getHspDays for this stay. Any other value
                                                    ' leaves HSP_DAYS unset.
                                                    Select Case wBaseMode
                                                        Case CStr(cPatternNo1)   'パターン1
                                                            .HSP_DAYS = getDiffHspDays(_LORRIRIA_HSP.HSP_DT, cliOneCsvData.OUT_HSP_DT, _LORRIRIA_CH_UPD.OUT_HSP_FLG = CStr(clnHspFlg.outHspChnag)).ToString
                                                        Case CStr(cPatternNo2) 'パターン2
                                                            .HSP_DAYS = getHspDays(.PATIENT_NO, .HSP_HISTORY_NO, pDb).ToString
                                                    End Select
                                            End Select
                                            '退院HSPへデータ更新
                                            setUpdSql_LORRIRIA_HSP(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, _LORRIRIA_HSP_OUT, True)

                                            'ログ用データ作成
                                            If String.IsNullOrEmpty(_LORRIRIA_HSP.OUT_HSP_DT) Then
                                                ' If the pre-import stay had no discharge date,
                                                ' setLendMngPattern1 is called with ChangeDept for
                                                ' "0" or outHsp for "1"; any other flag value writes
                                                ' no entry. A stay that already had a discharge date
                                                ' goes to setLendMngPattern2 with empty strings in
                                                ' place of the dates.
                                                Select Case cliOneCsvData.OUT_HSP_FLG
                                                    Case "0"
                                                        'パターンC
                                                        setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.ChangeDept, _LORRIRIA_CH_UPD.PATIENT_NO, _LORRIRIA_CH_UPD.HSP_HISTORY_NO, _LORRIRIA_CH_UPD.CH_NO, _LORRIRIA_HSP.HSP_DT, _LORRIRIA_HSP_OUT.OUT_HSP_DT, _LORRIRIA_CH_UPD.END_DT, _LORRIRIA_CH_UPD.OUT_HSP_FLG)
                                                    Case "1"
                                                        'パターンB
                                                        setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.outHsp, _LORRIRIA_CH_UPD.PATIENT_NO, _LORRIRIA_CH_UPD.HSP_HISTORY_NO, _LORRIRIA_CH_UPD.CH_NO, _LORRIRIA_HSP.HSP_DT, _LORRIRIA_HSP_OUT.OUT_HSP_DT, _LORRIRIA_CH_UPD.END_DT, _LORRIRIA_CH_UPD.OUT_HSP_FLG)
                                                End Select
                                            Else
                                                'パターン2
                                                setLendMngPattern2(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.outHsp, _LORRIRIA_CH_UPD.PATIENT_NO, _LORRIRIA_CH_UPD.HSP_HISTORY_NO, _LORRIRIA_CH_UPD.CH_NO, _LORRIRIA_CH_UPD.START_DT, "", _LORRIRIA_CH_UPD.END_DT, "")
                                            End If

                                            'ｺﾐｯﾄ
                                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)
                                        End With
                                    End Using
                                End Using
                            End Using

                        Catch SQLex As SqlClient.SqlException
                            ' Rolls back only while a transaction is open, so an error raised
                            ' before ctlTran(Begin) does not attempt a rollback.
                            If pDb.statTran Then
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                            End If

                            ' A SQL error is reported through ErrorProc and the record is marked
                            ' with cstERR_FLG_ERR. The method then returns normally, so the caller
                            ' can carry on with the next record.
                            cliRALMEVO010F010.ErrorProc(SQLex, True)
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        Catch ex As Exception
                            If pDb.statTran Then
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                            End If
                            ' Any other error is rethrown after the rollback, without ERR_FLG
                            ' being set on the record.
                            Throw
                        Finally
                        End Try
                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' Rethrows unchanged, keeping the original stack trace, whether the failure came from
            ' loading, checking or the inner handler.
            Throw
        End Try

    End Sub

End Class
