' Applies two kinds of hospital admission/discharge import records to the database: one kind
' discharges the patient's current department stay, and the other moves a stay to another
' department or ward. Each entry routine reads the patient's basic info, admission row and stay
' row through getBasicHspCh_NEW, then runs its check function, and only opens a transaction on the
' shared pDb if the check passes. The discharge routine writes basic info, ward, doctor, stay,
' death, admission and lending-management data in a fixed order and commits once. Validation
' failures and SQL errors are recorded on the import record's ERR_FLG, while other exceptions are
' rolled back and rethrown.
Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

#Region " データパターン3の処理(入退院の場合 条件 詳細は下記): 退院 : 他にCHが存在しないときの退院の場合、科歴データ、病棟データ、医師データ削除、CHにその時のデータを入れて退院とする。 "

#Region " データパターン3-B(入退院の場合 条件 詳細は下記)"
    ''' <summary>入退院の場合 条件 詳細は下記</summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliLOG_PATIENT_NM"></param>
    ''' <remarks></remarks>
    Private Sub setDataPattern3_B(ByVal pDb As TELREMEX.clsDB _
                                 , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                 , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)
        '入退院の場合 条件 詳細は下記
        'CHから取得したデータで ＝ CSVの内容と整合性チェック
        '入院フラグ（IN_HSP_FLG）が 1：入院 
        '(移動フラグ（MOVE_FLG）が 0 または Null)
        '終了日（END_DT）が Null

        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name _
                      , System.Reflection.MethodBase.GetCurrentMethod.Name _
                      , "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院・移動)データ種別B Start")

        ' The outer handler only rethrows. Errors from the lookup or the check reach the caller
        ' unchanged, and no rollback is attempted here because no transaction has been started at
        ' that point.
        Try
            Using _BasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
                Using _Hsp As New clsRALMEVO_LORRIRIA_HSP
                    Using _Ch As New clsRALMEVO_LORRIRIA_CH
                        'データPt_NOを元に CH HSPデータを取得
                        Call getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, _BasicInfo, _Hsp, _Ch)
                        '整合性チェック
                        If chkDataPattern3_B(pDb, cliOneCsvData, _BasicInfo, _Hsp, _Ch) = False Then
                            ' chkDataPattern3_B has already filled ERR_FLG, ERR_CD and MESSAGE on
                            ' the import record, so leaving here writes nothing and still reports
                            ' the reason for the rejection.
                            Exit Sub
                        End If

                        ' A SqlException is rolled back, passed to ErrorProc and marked on the
                        ' record, but it is not rethrown, so the caller sees a normal return. Any
                        ' other exception is rolled back and then propagated.
                        Try
                            Using _BasicInfo_NEW As New clsRALMEVO_QUAVOTEC_BASICINFO
                                Using _Ch_NEW As New clsRALMEVO_LORRIRIA_CH
                                    Using _Hsp_NEW As New clsRALMEVO_LORRIRIA_HSP

                                        ' Everything from here to the commit at ctlTran(Commit) is
                                        ' one transaction. The stay, ward, doctor, death and
                                        ' admission writes either all land or all roll back.
                                        ' The consistency check runs before it opens, so a
                                        ' rejected record never leaves a transaction open.
                                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                                        ' 基本情報更新
                                        Call setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, _BasicInfo, _BasicInfo_NEW)

                                        'CH退院処理
                                        _Ch_NEW.PATIENT_NO = _Ch.PATIENT_NO
                                        ' The patient, admission-history and stay numbers are
                                        ' copied from the stored stay. This makes the later CH
                                        ' update, and every ward, doctor and lending write keyed
                                        ' on _Ch_NEW, target the same existing row.
                                        _Ch_NEW.HSP_HISTORY_NO = _Ch.HSP_HISTORY_NO
                                        _Ch_NEW.CH_NO = _Ch.CH_NO
                                        ' The history number is worked out from the patient and
                                        ' the CSV value rather than copied from the stored stay,
                                        ' so it can differ from what the row held before.
                                        _Ch_NEW.BYOREKI_NO = getByorekiNo(_Ch_NEW.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                                        ' Stay number "1" is always marked as the main department.
                                        ' For any other stay number, the main flag is set only
                                        ' when getMainDpm finds no main department for this
                                        ' admission. Example: discharging stay 2 when stay 1 is
                                        ' still main leaves the flag unassigned here, but if no
                                        ' main stay exists, stay 2 takes over the role.
                                        If _Ch_NEW.CH_NO = "1" Then
                                            '主科の場合 主科フラグを設定
                                            _Ch_NEW.MAIN_DPM_FLG = -1
                                        Else
                                            '副科の場合より現在主科があるかチェック
                                            Dim mainDpmList As ArrayList = Nothing
                                            ' The list is emptied and released in Finally, so this
                                            ' happens whether or not the lookup throws.
                                            Try
                                                mainDpmList = getMainDpm(_Ch_NEW.PATIENT_NO, _Ch_NEW.HSP_HISTORY_NO, pDb)
                                                If mainDpmList.Count = 0 Then
                                                    _Ch_NEW.MAIN_DPM_FLG = -1     '取得できない場合引き継ぐ
                                                End If
                                            Finally
                                                If mainDpmList IsNot Nothing Then
                                                    mainDpmList.Clear()
                                                End If
                                                mainDpmList = Nothing
                                            End Try
                                        End If

                                        ' This discharged marker is compared with CStr(-1) again
                                        ' when the stay and admission day counts are computed
                                        ' further down. If the value is changed here, those counts
                                        ' will be computed differently.
                                        _Ch_NEW.OUT_HSP_FLG = -1
                                        _Ch_NEW.END_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD
                                        _Ch_NEW.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD

                                        '【新規チェック】
                                        '終了事由が 死亡 or 終了結果が 死亡のときのチェック
                                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                                           cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then

                                            '終了事由が死亡以外の場合、死亡の終了事由で上書きする。
                                            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) = False Then
                                                ' Only the field that is not already a death code
                                                ' gets overwritten, so a specific death code sent in
                                                ' the CSV is kept as it is.
                                                _Ch_NEW.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease)
                                            End If
                                            '終了結果が死亡以外の場合、死亡の終了結果で上書きする。
                                            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) = False Then
                                                _Ch_NEW.END_OUTCOME_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease)
                                            End If

                                        Else
                                            'CSVの退院先が入っていない場合 既定の退院先を入れる
                                            If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) = True Then
                                                ' The environment default is used only for a
                                                ' non-death discharge with no end reason in the CSV.
                                                ' A non-empty non-death reason stays as copied from
                                                ' the CSV above.
                                                _Ch_NEW.END_CNL_CD = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00134)
                                            End If

                                        End If

                                        ' The stay's ward is taken from the CSV even when it is
                                        ' empty.
                                        _Ch_NEW.WARD_CD = cliOneCsvData.WARD_CD
                                        'CHに病棟コードが無く、CSVに病棟コードがある場合は病棟データを置き換える
                                        If String.IsNullOrEmpty(_Ch.WARD_CD) = True AndAlso String.IsNullOrEmpty(cliOneCsvData.WARD_CD) = False Then

                                            ' The check function has already required the stored
                                            ' and CSV departments to be equal, so this assignment
                                            ' restates the same department. It is only made in
                                            ' this branch.
                                            _Ch_NEW.DEPT_CD = cliOneCsvData.DEPT_CD

                                            '最新の病棟コードを変更する（RALMEVO_LORRIRIA_WARD）
                                            '"※今回の入院中で今までに異動作業がない場合
                                            '　過去の病棟コードが1レコードだけ存在する。"
                                            Using wData_Ret As New clsRALMEVO_LORRIRIA_WARD
                                                ' The rebuilt row is always serial "1" and marked as
                                                ' the main ward. It runs from the stay start date to
                                                ' the discharge date.
                                                wData_Ret.PATIENT_NO = _Ch_NEW.PATIENT_NO
                                                wData_Ret.HSP_HISTORY_NO = _Ch_NEW.HSP_HISTORY_NO
                                                wData_Ret.CH_NO = _Ch_NEW.CH_NO
                                                wData_Ret.WARD_SERIAL_NO = "1"
                                                wData_Ret.MAIN_WARD_FLG = -1
                                                wData_Ret.WARD_CD = cliOneCsvData.WARD_CD
                                                wData_Ret.WARD_START_DT = _Ch.START_DT
                                                wData_Ret.WARD_END_DT = cliOneCsvData.OUT_HSP_DT
                                                ' The third argument True makes the day count use
                                                ' the same discharge-mode calculation as the stay
                                                ' and admission day counts.
                                                wData_Ret.WARD_DAYS = getDiffHspDays(wData_Ret.WARD_START_DT, wData_Ret.WARD_END_DT, True).ToString
                                                ' Deleting before inserting lets a re-import replace
                                                ' a serial-1 row that already exists, instead of
                                                ' failing on a duplicate key.
                                                Call setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, wData_Ret)
                                                Call setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, wData_Ret)
                                            End Using

                                        Else
                                            '過去病棟の全てを有効終了させる
                                            If String.IsNullOrEmpty(_Ch.WARD_CD) = False Then
                                                Dim wardList As ArrayList = Nothing
                                                Try
                                                    wardList = getWardData(_Ch.PATIENT_NO _
                                                                         , _Ch.HSP_HISTORY_NO _
                                                                         , _Ch.CH_NO, pDb)
                                                    For Each wData As datWard In wardList
                                                        ' A DateTime.MinValue end date is treated as a
                                                        ' database null, meaning the ward period is still
                                                        ' open.
                                                        If wData.WARD_END_DT = DateTime.MinValue Then
                                                            'NULL の場のみ更新する
                                                            Using wData_Ret As New clsRALMEVO_LORRIRIA_WARD
                                                                wData_Ret.PATIENT_NO = wData.PATIENT_NO
                                                                wData_Ret.HSP_HISTORY_NO = wData.HSP_HISTORY_NO.ToString
                                                                wData_Ret.CH_NO = wData.CH_NO.ToString
                                                                wData_Ret.WARD_SERIAL_NO = wData.WARD_SERIAL_NO.ToString
                                                                wData_Ret.WARD_END_DT = cliOneCsvData.OUT_HSP_DT
                                                                ' When the start date is also MinValue, an empty
                                                                ' string is passed as the start. The day count then
                                                                ' comes from whatever getDiffHspDays does with an
                                                                ' empty start.
                                                                If wData.WARD_START_DT = DateTime.MinValue Then
                                                                    wData_Ret.WARD_DAYS = getDiffHspDays(String.Empty, wData_Ret.WARD_END_DT, True).ToString
                                                                Else
                                                                    wData_Ret.WARD_DAYS = getDiffHspDays(wData.WARD_START_DT.ToString, wData_Ret.WARD_END_DT, True).ToString
                                                                End If
                                                                ' The update object carries only the row key, the
                                                                ' end date and the day count. The ward code and
                                                                ' start date are not assigned on it.
                                                                Call setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, wData_Ret)
                                                            End Using
                                                        End If
                                                    Next
                                                Finally
                                                    ' The list is cleared in Finally, so it is released
                                                    ' even if one of the updates throws partway through
                                                    ' the loop.
                                                    If wardList IsNot Nothing Then
                                                        wardList.Clear()
                                                    End If
                                                    wardList = Nothing
                                                End Try
                                            End If

                                        End If

                                        ' If the CSV has no doctor code, the doctor table is left
                                        ' as it is. An empty code is still carried into the stay
                                        ' update.
                                        _Ch_NEW.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                        '医師が設定されていない場合は更新しない
                                        If String.IsNullOrEmpty(_Ch_NEW.DOCTOR_CD) = False Then
                                            Using dData As New clsRALMEVO_LORRIRIA_DOCTOR
                                                dData.PATIENT_NO = _Ch_NEW.PATIENT_NO
                                                dData.HSP_HISTORY_NO = _Ch_NEW.HSP_HISTORY_NO
                                                dData.CH_NO = _Ch_NEW.CH_NO
                                                ' Like the ward rebuild, the doctor is written as a
                                                ' single main row with serial "1".
                                                dData.DOCTOR_SERIAL_NO = "1"
                                                dData.MAIN_DOCTOR_FLG = -1
                                                dData.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                                dData.DOCTOR_CD = cliOneCsvData.DOCTOR_CD

                                                ' The old doctor rows are deleted only when the
                                                ' stored stay had a doctor. Otherwise the insert
                                                ' runs on its own.
                                                If String.IsNullOrEmpty(_Ch.DOCTOR_CD) = False Then
                                                    Call setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, dData)
                                                End If
                                                Call setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, dData)
                                            End Using

                                        End If

                                        _Ch_NEW.END_DT = cliOneCsvData.OUT_HSP_DT
                                        _Ch_NEW.END_TIME = cliOneCsvData.OUT_HSP_TIME
                                        Dim tmp As Object = Nothing
                                        Dim Year As Integer = 0
                                        Dim Month As Integer = 0
                                        Dim Day As Integer = 0
                                        ' The age at discharge is split into years, months and
                                        ' days. It reads BIRTH_DT from _BasicInfo_NEW, the object
                                        ' handed to setBasicInfo above, so this call must stay
                                        ' after setBasicInfo.
                                        Call getDiffYearMonth(_BasicInfo_NEW.BIRTH_DT, cliOneCsvData.OUT_HSP_DT, Year, Month, Day)

                                        _Ch_NEW.END_AGE = Year.ToString
                                        _Ch_NEW.END_MONTH_AGE = Month.ToString
                                        _Ch_NEW.END_DAY_AGE = Day.ToString

                                        '科在院日数  : 入院フラグ=1の時 退院日(END_DT) - 入院日(START_DT)をセット
                                        tmp = Nothing
                                        ' The stay's day count runs from the stored stay start
                                        ' date to the CSV discharge date, and is computed in
                                        ' discharge mode because OUT_HSP_FLG was set to -1 above.
                                        _Ch_NEW.HSP_DAYS = getDiffHspDays(_Ch.START_DT, cliOneCsvData.OUT_HSP_DT, _Ch_NEW.OUT_HSP_FLG = CStr(-1)).ToString

                                        '2階建てデータがほんの稀にあるので 整合性を取る
                                        _Ch_NEW.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)

                                        'パイロット病院の設定が2以外の場合には、下記処理を実行
                                        If TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00186) <> CStr(2) Then
                                            ' Unless ENV_00186 is "2", the other stays of the same
                                            ' admission that are still in the in-hospital status
                                            ' are switched to discharged as well. Example:
                                            ' discharging stay 1 while stay 2 is in-hospital and
                                            ' stay 3 has another status changes stay 2 only.
                                            pDb.setSQL(" UPDATE LORRIRIA_CH" & _
                                                       " SET  REG_STATUS_CD   = @REG_STATUS_CD" & _
                                                       ",LASTUPDUSER_CD  = @LASTUPDUSER_CD" & _
                                                       ",LASTUPD_DT      = @LASTUPD_DT" & _
                                                       " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                                                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                                       " AND CH_NO          <> @CH_NO" & _
                                                       " AND REG_STATUS_CD   = @prmWhereREG_STATUS_CD", False)
                                            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                                            pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                                            pDb.setParam("@REG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                                            pDb.setParam("@prmWhereREG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                                            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                                            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                                            pDb.setVal("@PATIENT_NO", _Ch_NEW.PATIENT_NO)
                                            pDb.setVal("@HSP_HISTORY_NO", _Ch_NEW.HSP_HISTORY_NO)
                                            pDb.setVal("@CH_NO", _Ch_NEW.CH_NO)
                                            pDb.setVal("@REG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge))
                                            pDb.setVal("@prmWhereREG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp))
                                            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                            pDb.setVal("@LASTUPD_DT", DateTime.Now)
                                            ' This runs inside the open transaction, so a later
                                            ' failure also undoes this status change.
                                            pDb.execNonQuery(False)
                                        End If

                                        '郵便番号と地区コードのセット
                                        _Ch_NEW.ZIP_CD = cliOneCsvData.ZIP_CD
                                        ' An area code sent in the CSV wins. Otherwise it is
                                        ' looked up from the ZIP code just assigned, so the ZIP
                                        ' assignment must come first.
                                        If String.IsNullOrEmpty(cliOneCsvData.AREA_CD) = True Then
                                            '地区CDが設定されていない場合
                                            '郵便番号をキーに地区CDへ振り替える
                                            _Ch_NEW.AREA_CD = getAreaCd(_Ch_NEW.ZIP_CD)
                                        Else
                                            '地区CDが設定されている場合はそのままセット
                                            _Ch_NEW.AREA_CD = cliOneCsvData.AREA_CD
                                        End If
                                        ' Address, phone, insurance and family fields are
                                        ' overwritten from the CSV as they come, including when
                                        ' they are empty.
                                        _Ch_NEW.ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                                        _Ch_NEW.TELNUMBER = cliOneCsvData.TELNUMBER
                                        _Ch_NEW.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                                        _Ch_NEW.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                                        _Ch_NEW.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3

                                        _Ch_NEW.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                                        _Ch_NEW.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                                        _Ch_NEW.RELATION_CD = cliOneCsvData.RELATION_CD

                                        '救急車を使用したかチェックボックスがONの場合にのみ上書きする
                                        If String.IsNullOrEmpty(cliOneCsvData.TAKE_AMBULANCE_CHK) = False Then
                                            _Ch_NEW.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                                        End If

                                        '紹介・初診区分
                                        If String.IsNullOrEmpty(cliOneCsvData.INTRODUCTION_CHK) = False Then
                                            _Ch_NEW.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)
                                        End If

                                        ' The stay row is written only after every _Ch_NEW field
                                        ' has been set. The death record and admission update
                                        ' below read END_DT, END_AGE and the end codes from this
                                        ' object.
                                        Call setUpdSql_LORRIRIA_CH(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, _Ch_NEW, True)


                                        '【新規チェック】
                                        '終了事由が 死亡 or 終了結果が 死亡のときのチェック
                                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                                           cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then

                                            '登録情報が死亡情報の場合死亡日を設定
                                            Using deathData As New clsRALMEVO_LORRIRIA_DEATH
                                                ' The death record copies the stay's end date, time
                                                ' and age, so it matches the stay row just written.
                                                deathData.PATIENT_NO = _Ch_NEW.PATIENT_NO    'LORRIRIA_CHに設定されている値を登録する
                                                deathData.DEATH_DT = _Ch_NEW.END_DT
                                                deathData.DEATH_TIME = _Ch_NEW.END_TIME
                                                deathData.DEATH_AGE = _Ch_NEW.END_AGE
                                                deathData.DEATH_MONTH_AGE = _Ch_NEW.END_MONTH_AGE
                                                deathData.DEATH_DAY_AGE = _Ch_NEW.END_DAY_AGE
                                                ' The place of death is always set to the
                                                ' in-hospital code. DEATH_DIV comes from the
                                                ' admission date and time compared with the death
                                                ' date and time.
                                                deathData.DEATH_LCT_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseLctHsp)
                                                deathData.DEATH_DIV = getDeathDiv(_Hsp.HSP_DT, _Hsp.HSP_TIME, deathData.DEATH_DT, deathData.DEATH_TIME)
                                                ' Delete-then-insert keeps a single death record per
                                                ' patient when a discharge is imported again.
                                                Call setSqlParam_LORRIRIA_DEATH(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, deathData)
                                                Call setSqlParam_LORRIRIA_DEATH(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, deathData)
                                            End Using
                                        End If

                                        ' The admission row takes its end codes from _Ch_NEW after
                                        ' the death override, so the admission and the stay always
                                        ' carry the same reason and outcome.
                                        _Hsp_NEW.PATIENT_NO = cliOneCsvData.PATIENT_NO
                                        _Hsp_NEW.HSP_HISTORY_NO = _Hsp.HSP_HISTORY_NO
                                        _Hsp_NEW.DPC_NO = cliOneCsvData.DPC_HSP
                                        _Hsp_NEW.OUT_HSP_DT = cliOneCsvData.OUT_HSP_DT
                                        _Hsp_NEW.OUT_HSP_TIME = cliOneCsvData.OUT_HSP_TIME
                                        _Hsp_NEW.OUT_HSP_AGE = _Ch_NEW.END_AGE
                                        _Hsp_NEW.OUT_HSP_MONTH_AGE = _Ch_NEW.END_MONTH_AGE
                                        _Hsp_NEW.OUT_HSP_DAY_AGE = _Ch_NEW.END_DAY_AGE
                                        _Hsp_NEW.OUT_HSP_CNL_CD = _Ch_NEW.END_CNL_CD
                                        _Hsp_NEW.OUT_HSP_OUTCOME_CD = _Ch_NEW.END_OUTCOME_CD

                                        ' If ENV_00126 is "0", the admission days run from the
                                        ' admission date to the discharge date. If it is "1",
                                        ' getHspDays reads them through pDb. For any other value,
                                        ' HSP_DAYS is not assigned here.
                                        Dim param_HspDays_Pattern4 As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00126)
                                        If param_HspDays_Pattern4 = "0" Then
                                            _Hsp_NEW.HSP_DAYS = getDiffHspDays(_Hsp.HSP_DT, cliOneCsvData.OUT_HSP_DT, _Ch_NEW.OUT_HSP_FLG = CStr(-1)).ToString
                                        ElseIf param_HspDays_Pattern4 = "1" Then
                                            '環境設定=１のときの処理
                                            _Hsp_NEW.HSP_DAYS = getHspDays(_Hsp_NEW.PATIENT_NO, _Hsp_NEW.HSP_HISTORY_NO, pDb).ToString
                                        End If

                                        ' This receives the completed _Hsp_NEW before the
                                        ' admission row is written, so it runs before the update
                                        ' below.
                                        Call setHspMainHspOutHsp(pDb, _Hsp_NEW)

                                        '入院データのupdate
                                        Call setUpdSql_LORRIRIA_HSP(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, _Hsp_NEW, True)
                                        ' The lending-management step gets the out-of-hospital
                                        ' index together with the admission date, discharge date,
                                        ' stay end date and discharged flag. It runs last, after
                                        ' the stay and admission rows have been updated.
                                        Call setLendMngPattern1(pDb _
                                                               , enum_HspIndex.outHsp _
                                                               , _Ch_NEW.PATIENT_NO _
                                                               , _Ch_NEW.HSP_HISTORY_NO _
                                                               , _Ch_NEW.CH_NO _
                                                               , _Hsp.HSP_DT _
                                                               , _Hsp_NEW.OUT_HSP_DT _
                                                               , _Ch_NEW.END_DT _
                                                               , _Ch_NEW.OUT_HSP_FLG _
                                                               )

                                        'コミット
                                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                                    End Using
                                End Using
                            End Using

                        Catch sqlex As SqlClient.SqlException
                            '更新処理失敗時ロールバック
                            If pDb.statTran Then
                                ' The rollback happens only while a transaction is still open, so
                                ' a failure after the commit does not try to roll back.
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            End If
                            Call cliRALMEVO010F010.ErrorProc(sqlex, True)
                            ' Flagging the record lets the caller see that the record failed even
                            ' though the exception is not rethrown.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

                        Catch ex As Exception
                            '更新処理失敗時ロールバック
                            If pDb.statTran Then
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' Non-SQL failures are rolled back and then propagated, and the import
                            ' record is left unflagged.
                            Throw

                        End Try
                    End Using
                End Using
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>入退院の場合 条件 詳細は下記</summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <remarks></remarks>
    Private Function chkDataPattern3_B(ByVal pDb As TELREMEX.clsDB _
                                     , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                     , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                                     , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                                     , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH _
                                     ) As Boolean

        '共通処理
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name _
                   , System.Reflection.MethodBase.GetCurrentMethod.Name _
                   , "システム連携", "入退院連携", "整合性チェック(入院・退院・移動)データ種別B Start")

        ' The checks run in a fixed order and stop at the first failure. Each failure sets the
        ' flag, a code and a message on the import record, then returns False.
        Try
            '登録状況が完成の場合はエラー
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD) Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                Return False
            End If

            '科歴開始日がnullの場合エラー
            If String.IsNullOrEmpty(cliCh_DB.START_DT) Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0015"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"終了させる科歴", Nothing})
                Return False
            End If

            '科歴終了日が設定されていた場合はエラー
            If String.IsNullOrEmpty(cliCh_DB.END_DT) = False Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"既に退院（終了）済みの", "退院（終了）", Nothing})
                Return False
            End If
            '診療科が一致しない場合はエラー
            If cliCh_DB.DEPT_CD <> cliOneCsvData.DEPT_CD Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"診療科が不一致の", "退院", Nothing})
                Return False
            End If

            '入院日より前日付ならエラー
            If dateCompare(cliCh_DB.START_DT, cliOneCsvData.OUT_HSP_DT) > 0 Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0031"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"退院日", "入院日より過去の日付", Nothing})
                Return False
            End If

            '【新規チェック】
            '同一診療科に退院歴が無いかチェックし有ればエラーを返す

            pDb.setSQLDa(" SELECT  PATIENT_NO" & _
                         " FROM LORRIRIA_CH" & _
                         " WHERE     PATIENT_NO          = @PATIENT_NO" & _
                         " AND DEPT_CD             = @DEPT_CD" & _
                         " AND OUT_HSP_FLG         = @OUT_HSP_FLG" & _
                         " AND END_DT              = @END_DT", False)
            pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParamDa("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParamDa("@OUT_HSP_FLG", clsDB.Enum_dbType.dbInt)
            pDb.setParamDa("@END_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
            pDb.setValDa("@DEPT_CD", cliOneCsvData.DEPT_CD)
            pDb.setValDa("@OUT_HSP_FLG", CStr(-1))
            pDb.setValDa("@END_DT", cliOneCsvData.OUT_HSP_DT)

            ' Finding even one matching row rejects the record as a duplicate discharge.
            Using dTable As New DataTable
                pDb.execQueryDa(dTable)
                If dTable.Rows.Count > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0033"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"同一退院日、同一診療科の退院歴", Nothing})
                    Return False
                End If
            End Using

            ' Only a record that passes every check above reaches this point and lets the
            ' discharge writes run.
            Return True

        Catch ex As Exception
            ' Query errors are rethrown to setDataPattern3_B. They happen before its transaction
            ' starts, so nothing needs to be rolled back.
            Throw
        End Try
    End Function
#End Region

#Region " データパターン3-C(入退院の場合 条件 詳細は下記)"
    ''' <summary>入退院の場合 条件 詳細は下記</summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliLOG_PATIENT_NM"></param>
    ''' <remarks></remarks>
    Private Sub setDataPattern3_C(ByVal pDb As TELREMEX.clsDB _
                                 , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                 , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)
        '入院フラグ（IN_HSP_FLG）が 1：入院 
        '(移動フラグ（MOVE_FLG）が 0 または Null)
        '終了日（END_DT）が Null

        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name _
                      , System.Reflection.MethodBase.GetCurrentMethod.Name _
                      , "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院・移動)データ種別C Start")

        ' The flow matches the discharge routine: read the data, check it, then write inside one
        ' transaction. The actual changes are left to the department-change and ward-change
        ' helpers.
        Try
            Using _BasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
                Using _Hsp As New clsRALMEVO_LORRIRIA_HSP
                    Using _Ch As New clsRALMEVO_LORRIRIA_CH
                        'データPt_NOを元に CH HSPデータを取得
                        Call getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, _BasicInfo, _Hsp, _Ch)

                        '整合性チェック
                        If chkDataPattern3_C(pDb, cliOneCsvData, _BasicInfo, _Hsp, _Ch) = False Then
                            ' chkDataPattern3_C has already recorded the rejection reason on the
                            ' import record.
                            Exit Sub
                        End If

                        Try
                            ' Either helper runs entirely inside this transaction, so its writes
                            ' commit together or roll back together.
                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                            '科が異なる場合科の置き換え処理（移動処理が行われた場合）
                            If String.IsNullOrEmpty(cliOneCsvData.DEPT_CD) = False AndAlso _Ch.DEPT_CD <> cliOneCsvData.DEPT_CD Then
                                Call setDataPattern3_C_ChangeDept(pDb, cliOneCsvData, cliLOG_PATIENT_NM, _BasicInfo, _Hsp, _Ch)

                            Else
                                '病棟の置き換え
                                Call setDataPattern3_C_ChangeWard(pDb, cliOneCsvData, cliLOG_PATIENT_NM, _Ch)

                            End If
                            'コミット
                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                        Catch sqlex As SqlClient.SqlException
                            '更新処理失敗時ロールバック
                            If pDb.statTran Then
                                ' As in the discharge routine, a rollback is attempted only while
                                ' the transaction is still open.
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            End If
                            Call cliRALMEVO010F010.ErrorProc(sqlex, True)
                            ' An SQL failure is recorded on the import record and swallowed, so
                            ' the caller returns normally.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

                        Catch ex As Exception
                            '更新処理失敗時ロールバック
                            If pDb.statTran Then
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' Any other error is rolled back and rethrown, leaving ERR_FLG
                            ' unchanged.
                            Throw

                        End Try
                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' Errors from the lookup or the check are propagated unchanged, with no transaction to
            ' undo.
            Throw
        End Try
    End Sub
#End Region

#End Region

End Class
