' Handles one discharge row of the admission/discharge CSV import (the kind marked B).
' chkDataPattern1_1_B checks the row against the patient's death-link record, hospitalization
' record and course record. At the first failure it writes an error flag, code and message onto
' the row and returns False. setWardPattern1_1B closes, extends or adds the patient's ward-stay
' rows. It compares the row's discharge date and ward code with the rows from getWardData, then
' queues delete, update or insert parameters through setSqlParam_LORRIRIA_WARD on the same pDb.
' Both methods share the CSV row object, and only chkDataPattern1_1_B writes error fields onto it.
Option Explicit On

Imports XCM.clsCaption

Partial Public Class clsRALMEVO_BT4KJNY1

    Inherits clsRALMEVO_BT4

#Region "1)管理表機能"
    '--------------------------------------------------------------------------------
    '  病棟情報テーブルへの登録
    '
    '  引数
    '       pDb                     (I/-)DBオブジェクト
    '       cliOneCsvData           (I/—) CSV 1行分 データオブジェクト
    '  返り値
    '
    '  機能説明
    '   病棟情報テーブル(LORRIRIA_WARD)への登録を行う。
    '--------------------------------------------------------------------------------
    Private Sub setWardPattern1_1B(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                   , ByVal cliCh As clsRALMEVO_LORRIRIA_CH _
                                   , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH)

        ' Debug-level log only; it records entry into ward registration and changes no data.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name _
                            , "システム連携" _
                            , "入退院連携" _
                            , "病棟情報登録(入院・退院　重複なし)データ種別B Start")

        ' True only when the CSV OUT_HSP_FLG is exactly "1". It becomes the third argument of
        ' every getDiffHspDays call in the ward-code branch, so the day count depends on whether
        ' this is a final discharge.
        Dim sOutHspFlg As Boolean = False       '出力対象

        Try

            '途中・完治退院が「完治」図は「死亡」で退院する場合
            If cliOneCsvData.OUT_HSP_FLG = "1" Then
                '患者位置情報用データを出力する
                sOutHspFlg = True
            End If

            ' Two paths. If the CSV row carries a ward code, it is compared with the stored ward
            ' rows. Otherwise the latest stored row is closed at the discharge date, but only if
            ' the stored course record has a ward code. When both codes are empty, nothing is
            ' queued.
            If Not String.IsNullOrEmpty(cliOneCsvData.WARD_CD) Then

                Dim arrWard As ArrayList = Nothing
                Dim datWard_DB As datWard

                Try
                    ' The lookup keys (patient, hospitalization history and course numbers) come
                    ' from cliCh, not cliCh_DB. Every branch below treats Item(0) as the current
                    ' stay and builds new serial numbers from it.
                    arrWard = getWardData(cliCh.PATIENT_NO, cliCh.HSP_HISTORY_NO, cliCh.CH_NO, pDb)

                    ' Select Case True runs only the first case whose condition is True, tested in
                    ' order. The four conditions together cover every list size and end-date
                    ' state. AndAlso stops evaluation before Item(0) is read when the list is
                    ' empty.
                    Select Case True

                        'DBにデータが存在し、病棟終了日が未設定の場合
                        Case arrWard.Count > 0 AndAlso CType(arrWard.Item(0), datWard).WARD_END_DT = Nothing

                            'DB上の値を格納
                            datWard_DB = CType(arrWard.Item(0), datWard)

                            'A．病棟終了日を更新
                            Dim cliWard_UPD As clsRALMEVO_LORRIRIA_WARD
                            ' First case: the current stay is still open. It gets the CSV
                            ' discharge date as its end date, and a second row is added if the
                            ' ward has changed.
                            cliWard_UPD = New clsRALMEVO_LORRIRIA_WARD

                            Try

                                cliWard_UPD.PATIENT_NO = datWard_DB.PATIENT_NO                              '患者番号
                                cliWard_UPD.HSP_HISTORY_NO = datWard_DB.HSP_HISTORY_NO.ToString             '診療履歴番号
                                cliWard_UPD.CH_NO = datWard_DB.CH_NO.ToString                               '科歴番号
                                cliWard_UPD.WARD_SERIAL_NO = datWard_DB.WARD_SERIAL_NO.ToString             '病棟シリアル番号
                                ' The key fields are copied from the stored row so that the update
                                ' targets that same row; only the end date and day count change.
                                cliWard_UPD.WARD_END_DT = cliOneCsvData.OUT_HSP_DT                          '病棟終了日

                                '病棟日数を取得（退院は退院日も日数に含む　最終時以外）
                                '病棟日数が0日以上ならUPDは行われる
                                cliWard_UPD.WARD_DAYS = getDiffHspDays(datWard_DB.WARD_START_DT.ToString, cliWard_UPD.WARD_END_DT, sOutHspFlg).ToString

                                ' If getDiffHspDays returns -1 or less, no update is queued. The
                                ' ward-change insert below still runs in that case.
                                If Integer.Parse(cliWard_UPD.WARD_DAYS) > -1 Then
                                    '病棟情報（1レコード）
                                    setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, cliWard_UPD)
                                End If

                            Finally
                                ' Disposal sits in Finally, so the record object is released even
                                ' if queueing the parameters throws.
                                If Not cliWard_UPD Is Nothing Then
                                    cliWard_UPD.Dispose()
                                End If
                            End Try

                            '病棟が異動する場合
                            If CType(arrWard.Item(0), datWard).WARD_CD <> cliOneCsvData.WARD_CD Then

                                'B．病棟情報を新規追加
                                Dim cliWard_INS_TS As clsRALMEVO_LORRIRIA_WARD
                                ' On a ward change at discharge, a one-day sub-ward row is added:
                                ' its start and end are both the CSV discharge date, so its day
                                ' count comes from a same-day range.
                                cliWard_INS_TS = New clsRALMEVO_LORRIRIA_WARD

                                Try

                                    cliWard_INS_TS.PATIENT_NO = CType(arrWard.Item(0), datWard).PATIENT_NO                              '患者番号
                                    cliWard_INS_TS.HSP_HISTORY_NO = CType(arrWard.Item(0), datWard).HSP_HISTORY_NO.ToString             '診療履歴番号
                                    cliWard_INS_TS.CH_NO = CType(arrWard.Item(0), datWard).CH_NO.ToString                               '科歴番号
                                    ' The new serial is the stored serial plus one; for example, a
                                    ' current row with serial 3 yields an inserted row with serial
                                    ' 4.
                                    cliWard_INS_TS.WARD_SERIAL_NO = (CType(arrWard.Item(0), datWard).WARD_SERIAL_NO + 1).ToString       '病棟シリアル番号
                                    cliWard_INS_TS.MAIN_WARD_FLG = CStr(cDeciArea.eMainWardFlg.G_SUB)                                   '主病棟フラグ
                                    cliWard_INS_TS.WARD_CD = cliOneCsvData.WARD_CD                                                      '病棟コード(入力値)
                                    cliWard_INS_TS.WARD_START_DT = cliOneCsvData.OUT_HSP_DT                                             '病棟開始日(退院日)
                                    cliWard_INS_TS.WARD_END_DT = cliOneCsvData.OUT_HSP_DT                                               '病棟終了日(退院日)
                                    '病棟日数を取得(病棟開始・終了日が同日なので0)
                                    cliWard_INS_TS.WARD_DAYS = getDiffHspDays(cliWard_INS_TS.WARD_START_DT, cliWard_INS_TS.WARD_END_DT, sOutHspFlg).ToString

                                    '病棟情報（1レコード）
                                    setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliWard_INS_TS)

                                Finally
                                    If Not cliWard_INS_TS Is Nothing Then
                                        cliWard_INS_TS.Dispose()
                                    End If
                                End Try

                            End If

                        '退院処理が完了していて、病棟が同じ場合
                        Case arrWard.Count > 0 AndAlso CType(arrWard.Item(0), datWard).WARD_END_DT <> Nothing AndAlso CType(arrWard.Item(0), datWard).WARD_CD = cliOneCsvData.WARD_CD

                            '退院日が異なれば退院日を更新
                            If dateCompare(CType(arrWard.Item(0), datWard).WARD_END_DT.ToString, cliOneCsvData.OUT_HSP_DT) <> 0 Then

                                '更新
                                Dim cliWard_UPD As clsRALMEVO_LORRIRIA_WARD
                                ' Second case: the stay is already closed and the ward is the
                                ' same. Only the end date moves, and only when it differs from the
                                ' CSV discharge date; no row is inserted.
                                cliWard_UPD = New clsRALMEVO_LORRIRIA_WARD

                                Try
                                    cliWard_UPD.PATIENT_NO = CType(arrWard.Item(0), datWard).PATIENT_NO                              '患者番号
                                    cliWard_UPD.HSP_HISTORY_NO = CType(arrWard.Item(0), datWard).HSP_HISTORY_NO.ToString             '診療履歴番号
                                    cliWard_UPD.CH_NO = CType(arrWard.Item(0), datWard).CH_NO.ToString                               '科歴番号
                                    cliWard_UPD.WARD_SERIAL_NO = CType(arrWard.Item(0), datWard).WARD_SERIAL_NO.ToString             '病棟シリアル番号
                                    cliWard_UPD.WARD_END_DT = cliOneCsvData.OUT_HSP_DT                                               '病棟終了日
                                    '病棟日数を取得（退院は退院日も日数に含む　最終時以外）
                                    cliWard_UPD.WARD_DAYS = getDiffHspDays(CType(arrWard.Item(0), datWard).WARD_START_DT.ToString, cliWard_UPD.WARD_END_DT, sOutHspFlg).ToString

                                    '病棟日数が0日以上ならUPDは行われる
                                    If Integer.Parse(cliWard_UPD.WARD_DAYS) > -1 Then
                                        '病棟情報更新
                                        setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, cliWard_UPD)
                                    End If
                                Finally
                                    If Not cliWard_UPD Is Nothing Then
                                        cliWard_UPD.Dispose()
                                    End If
                                End Try
                            End If

                        'DB.病棟コードと入力.病棟コードが異なる場合
                        Case arrWard.Count > 0 AndAlso CType(arrWard.Item(0), datWard).WARD_END_DT <> Nothing AndAlso CType(arrWard.Item(0), datWard).WARD_CD <> cliOneCsvData.WARD_CD

                            'A.DB.退院日＞入力退院日の場合、退院日の差の病棟日数を加算する
                            If dateCompare(CType(arrWard.Item(0), datWard).WARD_END_DT.ToString, cliOneCsvData.OUT_HSP_DT) > 0 Then
                                'DB.退院日とCSV.退院日が異なる場合
                                If dateCompare(CType(arrWard.Item(0), datWard).WARD_END_DT.ToString, cliOneCsvData.OUT_HSP_DT) <> 0 Then
                                    '退院日の差の病棟日数を加算する
                                    Dim cliWard_UPD As clsRALMEVO_LORRIRIA_WARD
                                    ' Third case: the stay is already closed and the ward differs.
                                    ' The stored row is first shortened, but only when its end
                                    ' date is later than the CSV discharge date.
                                    cliWard_UPD = New clsRALMEVO_LORRIRIA_WARD

                                    Try
                                        cliWard_UPD.PATIENT_NO = CType(arrWard.Item(0), datWard).PATIENT_NO                              '患者番号
                                        cliWard_UPD.HSP_HISTORY_NO = CType(arrWard.Item(0), datWard).HSP_HISTORY_NO.ToString             '診療履歴番号
                                        cliWard_UPD.CH_NO = CType(arrWard.Item(0), datWard).CH_NO.ToString                               '科歴番号
                                        cliWard_UPD.WARD_SERIAL_NO = CType(arrWard.Item(0), datWard).WARD_SERIAL_NO.ToString             '病棟シリアル番号
                                        cliWard_UPD.WARD_END_DT = cliOneCsvData.OUT_HSP_DT                                               '病棟終了日
                                        '病棟日数を取得（退院は退院日も日数に含む　最終時以外）
                                        cliWard_UPD.WARD_DAYS = getDiffHspDays(CType(arrWard.Item(0), datWard).WARD_START_DT.ToString, cliWard_UPD.WARD_END_DT, sOutHspFlg).ToString
                                        '病棟日数が0日以上ならUPDは行われる
                                        If Integer.Parse(cliWard_UPD.WARD_DAYS) > -1 Then
                                            '病棟情報（1レコード）
                                            setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, cliWard_UPD)
                                        End If

                                    Finally
                                        If Not cliWard_UPD Is Nothing Then
                                            cliWard_UPD.Dispose()
                                        End If
                                    End Try

                                End If
                            End If

                            'B. 新しい病棟情報として1レコード追加
                            Dim cliWard_INS As clsRALMEVO_LORRIRIA_WARD
                            ' The new row is inserted in every run of this case, whether or not
                            ' the shortening update above was queued.
                            cliWard_INS = New clsRALMEVO_LORRIRIA_WARD

                            Try
                                cliWard_INS.PATIENT_NO = CType(arrWard.Item(0), datWard).PATIENT_NO                              '患者番号
                                cliWard_INS.HSP_HISTORY_NO = CType(arrWard.Item(0), datWard).HSP_HISTORY_NO.ToString             '診療履歴番号
                                cliWard_INS.CH_NO = CType(arrWard.Item(0), datWard).CH_NO.ToString                               '科歴番号
                                cliWard_INS.WARD_SERIAL_NO = (CType(arrWard.Item(0), datWard).WARD_SERIAL_NO + 1).ToString       '病棟シリアル番号
                                cliWard_INS.MAIN_WARD_FLG = CStr(cDeciArea.eMainWardFlg.G_SUB)                                   '主病棟フラグ
                                cliWard_INS.WARD_CD = cliOneCsvData.WARD_CD                                                      '病棟コード(入力値)

                                '病棟開始日 営業日付開始設定
                                Const cStart As String = "0"        'システム日付が営業日付
                                Const cEnd As String = "1"          'システム日付の翌日が営業日付

                                ' The start date of the new row follows environment setting
                                ' ENV_00029. Value "0" starts it on the stored end date; value "1"
                                ' starts it the next day. For example, a stored end of the 10th
                                ' gives a start of the 10th or the 11th. Any other value leaves
                                ' WARD_START_DT unset.
                                Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00029)
                                    'システム日付が営業日付
                                    Case cStart
                                        cliWard_INS.WARD_START_DT = CType(arrWard.Item(0), datWard).WARD_END_DT.ToString                 '病棟開始日(退院日)
                                    'システム日付の翌日が営業日付
                                    Case cEnd
                                        cliWard_INS.WARD_START_DT = CType(arrWard.Item(0), datWard).WARD_END_DT.AddDays(1).ToString      '病棟開始日(退院日の翌日)
                                End Select

                                cliWard_INS.WARD_END_DT = cliOneCsvData.OUT_HSP_DT                               '病棟終了日(退院日)

                                ' This keeps the range from being inverted. Example: with a start
                                ' of the 11th (from setting "1") and a CSV discharge of the 10th,
                                ' dateCompare is positive, so the end becomes the 11th as well.
                                If (dateCompare(cliWard_INS.WARD_START_DT, cliWard_INS.WARD_END_DT) > 0) Then
                                    cliWard_INS.WARD_END_DT = cliWard_INS.WARD_START_DT
                                End If

                                '病棟日数を取得
                                cliWard_INS.WARD_DAYS = getDiffHspDays(cliWard_INS.WARD_START_DT, cliWard_INS.WARD_END_DT, sOutHspFlg).ToString

                                '病棟情報（1レコード）
                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliWard_INS)

                            Finally
                                If Not cliWard_INS Is Nothing Then
                                    cliWard_INS.Dispose()
                                End If
                            End Try

                        '病棟情報が0件の場合(初回入力時)
                        Case arrWard.Count = 0

                            If Not String.IsNullOrEmpty(cliCh.WARD_CD) Then

                                'データ生成
                                Dim cliWard_DEL_INS As clsRALMEVO_LORRIRIA_WARD
                                ' Fourth case: no ward rows are stored. This runs only when cliCh
                                ' has a ward code, although the ward code written comes from the
                                ' CSV row.
                                cliWard_DEL_INS = New clsRALMEVO_LORRIRIA_WARD

                                Try
                                    cliWard_DEL_INS.PATIENT_NO = cliCh.PATIENT_NO                        '患者番号
                                    cliWard_DEL_INS.HSP_HISTORY_NO = cliCh.HSP_HISTORY_NO                '診療履歴番号
                                    cliWard_DEL_INS.CH_NO = cliCh.CH_NO                                  '科歴番号
                                    ' Serial "1" with the main-ward flag makes this the first stay
                                    ' of the course. It runs from the stored admission date
                                    ' (cliCh_DB.START_DT) to the CSV discharge date.
                                    cliWard_DEL_INS.WARD_SERIAL_NO = "1"                                 '病棟シリアル番号
                                    cliWard_DEL_INS.MAIN_WARD_FLG = CStr(cDeciArea.eMainWardFlg.G_MAIN)  '主病棟フラグ
                                    cliWard_DEL_INS.WARD_CD = cliOneCsvData.WARD_CD                      '病棟コード
                                    cliWard_DEL_INS.WARD_START_DT = cliCh_DB.START_DT                    '病棟開始日(入院日)
                                    cliWard_DEL_INS.WARD_END_DT = cliOneCsvData.OUT_HSP_DT               '病棟終了日(退院日)
                                    '病棟日数を取得
                                    cliWard_DEL_INS.WARD_DAYS = getDiffHspDays(cliWard_DEL_INS.WARD_START_DT, cliWard_DEL_INS.WARD_END_DT, sOutHspFlg).ToString

                                    '病棟情報を削除
                                    setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliWard_DEL_INS)

                                    '削除した病棟コードを登録
                                    setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliWard_DEL_INS)
                                Finally
                                    If Not cliWard_DEL_INS Is Nothing Then
                                        cliWard_DEL_INS.Dispose()
                                    End If
                                End Try

                            End If

                    End Select

                Finally

                    ' The list is cleared and released in Finally on every path, including when a
                    ' queued call throws.
                    If Not arrWard Is Nothing Then
                        arrWard.Clear()
                    End If
                    arrWard = Nothing

                End Try


            '入力病棟コードがない場合
            ElseIf Not String.IsNullOrEmpty(cliCh_DB.WARD_CD) Then

                'データ生成
                Dim arrWard As ArrayList = Nothing
                Try

                    ' No ward code came in the CSV, but the stored course record has one. Here the
                    ' current stored row only gets its end date and day count updated.
                    arrWard = getWardData(cliCh.PATIENT_NO, cliCh.HSP_HISTORY_NO, cliCh.CH_NO, pDb)

                    If arrWard.Count > 0 Then

                        Dim cliWard_UPD As clsRALMEVO_LORRIRIA_WARD

                        cliWard_UPD = New clsRALMEVO_LORRIRIA_WARD

                        Try

                            cliWard_UPD.PATIENT_NO = CType(arrWard.Item(0), datWard).PATIENT_NO                    '患者番号
                            cliWard_UPD.HSP_HISTORY_NO = CType(arrWard.Item(0), datWard).HSP_HISTORY_NO.ToString   '診療履歴番号
                            cliWard_UPD.CH_NO = CType(arrWard.Item(0), datWard).CH_NO.ToString                     '科歴番号
                            cliWard_UPD.WARD_SERIAL_NO = CType(arrWard.Item(0), datWard).WARD_SERIAL_NO.ToString   '病棟シリアル番号
                            cliWard_UPD.WARD_END_DT = cliOneCsvData.OUT_HSP_DT                                     '病棟終了日

                            '病棟日数を取得（退院は退院日も日数に含む　最終時以外）
                            cliWard_UPD.WARD_DAYS = getDiffHspDays(CType(arrWard.Item(0), datWard).WARD_START_DT.ToString, cliWard_UPD.WARD_END_DT, cliOneCsvData.OUT_HSP_FLG = "1").ToString

                            '病棟日数が0日以上ならUPDは行われる
                            If Integer.Parse(cliWard_UPD.WARD_DAYS) > -1 Then
                                ' Nothing is inserted on this path, and an empty list leaves the
                                ' table unchanged.
                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, cliWard_UPD)
                            End If

                        Finally
                            If Not cliWard_UPD Is Nothing Then
                                cliWard_UPD.Dispose()
                            End If
                        End Try

                    End If

                Finally
                    If Not arrWard Is Nothing Then
                        arrWard.Clear()
                    End If
                    arrWard = Nothing
                End Try

            End If

        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace, so the caller
            ' sees any database or parsing failure unchanged.
            Throw
        End Try

    End Sub
#End Region

#Region "入力チェック・整合性チェック"

#Region "入力整合性を行うサブルーチン"

    '--------------------------------------------------------------------------------
    '  入力チェック処理
    '
    '  引数
    '       pDb                      (I/O)DBオブジェクト
    '       cliOneCsvData            (I/-) CSV 1行分 データオブジェクト
    '       clsRALMEVO_QUAVOTEC_BASICINFO     (I/-) LORRIRIA_BASICINFOレコードオブジェクト
    '       clsRALMEVO_LORRIRIA_HSP           (I/O) LORRIRIA_HSPレコードオブジェクト
    '       clsRALMEVO_MTT_CH         (I/O) LORRIRIA_CHレコードオブジェクト
    '  返り値
    '       True                    正常
    '       False                   異常、警告 
    '
    '  機能説明
    '
    '--------------------------------------------------------------------------------
    Private Function chkDataPattern1_1_B(ByVal pDb As TELREMEX.clsDB _
                                         , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                         , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                                         , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                                         , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean

        ' Debug-level log only; it records entry into the consistency check.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name _
                            , "システム連携" _
                            , "入退院連携" _
                            , "整合性チェック(入院・退院　重複なし)データ種別B Start")

        Try
            ' Using disposes the death-link object when the block ends, including on the early
            ' Return inside it.
            Using cliLORRIRIA_DEATH As New BRIVIVEL.clsLORRIRIA_DEATH
                '患者の死亡連携情報を取得
                Dim datLORRIRIA_DEATH_OneRec As BRIVIVEL.datLORRIRIA_DEATH_OneRec = cliLORRIRIA_DEATH.getDeathOneRec(pDb, cliOneCsvData.PATIENT_NO)

                ' Any death-link record for the patient blocks the import with E0023. Because this
                ' check comes first, its error wins over every later check.
                If Not datLORRIRIA_DEATH_OneRec Is Nothing Then
                    '死亡処理情報連携エラー ※死亡処理エラーまたは死亡処理待ちの場合
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0023"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)

                    '整合性チェックエラー用    戻り値設定
                    Return False
                End If
            End Using

            ' An empty HSP_DT on the stored hospitalization record is treated as having nothing to
            ' close, and the row is rejected with E0015.
            If String.IsNullOrEmpty(cliHsp_DB.HSP_DT) Then
                '科歴が存在しない場合
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0015"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"終了させる科歴", Nothing})

                '整合性チェックエラー用    戻り値設定
                Return False
            End If

            '科歴の登録状況が「完成」の場合、アップロードできない。（仮登録、不完全のみ 更新可）
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD) Then
                ' The stored registration status is tested against the code set
                ' regStatusImpNonUpd_ALL. A match rejects the row, and the message arguments fill
                ' the placeholders of E0003.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"                              '一般エラー
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})

                '整合性チェックエラー用    戻り値設定
                Return False
            End If

            '既に退院(終了）している場合はエラー
            If Not String.IsNullOrEmpty(cliCh_DB.END_DT) Then
                ' A non-empty stored END_DT means the course is already closed, so a second
                ' discharge for it is refused.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"                              '一般エラー
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"既に退院（終了）済みの", "退院（終了）", Nothing})

                '整合性チェックエラー用    戻り値設定
                Return False
            End If

            '診療科コードの不一致チェック
            If cliCh_DB.DEPT_CD <> cliOneCsvData.DEPT_CD Then
                ' The stored and incoming department codes are compared as strings. Any difference
                ' rejects the discharge.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"                              '一般エラー
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"診療科が不一致の", "退院", Nothing})

                '整合性チェックエラー用    戻り値設定
                Return False
            End If

            '入院日<退院日のチェック(アップロードリストの入院日≦退院日とする)
            If dateCompare(cliCh_DB.START_DT, cliOneCsvData.OUT_HSP_DT) > 0 Then
                ' A positive dateCompare means the admission date is later than the discharge
                ' date. Example: admission on the 5th with discharge on the 5th compares as 0 and
                ' passes; discharge on the 4th fails with E0031.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0031"                              '一般エラー
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"退院日", "入院日より過去の日付", Nothing})

                '整合性チェックエラー用    戻り値設定
                Return False
            End If

            '★同一退院日，同一診療科の退院歴が存在している場合：E0033

            '退院登録の場合
            If cliOneCsvData.OUT_HSP_FLG = "1" Then

                ' The duplicate check runs only for final-discharge rows (OUT_HSP_FLG "1"). Any
                ' stored course with the same patient and department, OUT_HSP_FLG -1 and an END_DT
                ' equal to the CSV discharge date rejects the row.
                pDb.setSQLDa(" SELECT  PATIENT_NO FROM LORRIRIA_CH WHERE     PATIENT_NO          = @PATIENT_NO AND DEPT_CD             = @DEPT_CD AND OUT_HSP_FLG         = @OUT_HSP_FLG AND END_DT              = @END_DT" _
                        , False)

                '患者番号
                pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                '診療科コード
                pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                '退院先コード
                pDb.setParamDa("@OUT_HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                '医科的な終了日
                pDb.setParamDa("@END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                '患者番号
                pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                '診療科コード
                pDb.setValDa("@DEPT_CD", cliOneCsvData.DEPT_CD)
                '退院先コード
                pDb.setValDa("@OUT_HSP_FLG", CStr(-1))
                '退院日
                pDb.setValDa("@END_DT", cliOneCsvData.OUT_HSP_DT)

                ' The DataTable is disposed by Using even when the duplicate branch returns early.
                Using dt As New System.Data.DataTable

                    pDb.execQueryDa(dt)
                    ' A single matching row is enough to raise E0033; the returned column itself
                    ' is never read.
                    If dt.Rows.Count > 0 Then
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0033"                              '一般エラー
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"同一退院日、同一診療科の退院歴", Nothing})
                        '整合性チェックエラー用    戻り値設定
                        Return False
                    End If

                End Using

            End If    '退院登録の場合 END

            ' True is returned only when every check above has passed; in that case the error
            ' fields on the row are left as they were.
            Return True

        Catch ex As Exception
            ' Exceptions from the lookups or the query are rethrown unchanged instead of becoming
            ' an error code on the row.
            Throw
        End Try

    End Function
#End Region

#End Region

End Class
