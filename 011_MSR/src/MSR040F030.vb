''' <summary>
''' A Windows form that applies bulk updates to patient admission records (LORRIRIA_HSP, and
''' LORRIRIA_CH for the day counts), limited to the patients in the grid passed to its constructor.
''' RunProc drives the flow: ChkData validates the check boxes, the user confirms, the grid's
''' patients go into MTW_SEARCH_WORK under this terminal's host name, and UpdProc runs one
''' transaction per checked box. For each box, setSql builds the SQL and binds its parameters.
''' Environment settings choose both the label text shown at load and the SQL variant used, so the
''' screen and the update logic stay in step.
''' </summary>
Public Class MSR040F030
    Inherits MSR000F010

    '参照元のデータグリッドビューの保持用変数
    Protected pDgvList As DataGridView

    '/ <summary>
    '/ コンストラクタ
    '/ </summary>
    '/ <remarks></remarks>
    Sub New(ByVal pDgv As DataGridView)
        ' コンポーネント デザイナでサポートされています。
        Call InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '
        '参照元のデータグリッドビューの保持
        pDgvList = pDgv
    End Sub

    '/ <summary>
    '/ フォームロードイベント
    '/ </summary>
    '/ <param name="sender"></param>
    '/ <param name="e"></param>
    '/ <remarks></remarks>
    Private Sub MSR040F030_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'ロギング
        log(TELREMEX.clsSysMst.logLevel.DBG, "MSR040F030_Load", "フォームロード START")

        Try
            '統計対象外コンボボックス
            With cmb002MSR040F030
                ' The closing handler casts this DataSource to DataTable and disposes it, so
                ' whatever is bound here must stay a DataTable.
                .DataSource = TELREMEX.clsConst.getOnYseNo(False)
                .setDropDownWidth()
            End With

            ' The setting is read as a String but compared with the integers 1 and 2, so VB
            ' converts it before comparing. For any other value both labels keep their design-time
            ' text. setSql uses the same setting to pick its re-admission SQL, so the label
            ' describes the rule that will actually run.
            Dim lgReNyuinSikaKbn As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00173)
            Select Case lgReNyuinSikaKbn
                Case 1
                    lbl005MSR040F030.Text = "（主科より）"
                    lbl007MSR040F030.Text = "（主科より）"
                Case 2
                    lbl005MSR040F030.Text = "（入院科歴より）"
                    lbl007MSR040F030.Text = "（入院科歴より）"
            End Select

            'チェックボックスのテキストラベル
            With lbl005MSR040F030
                ' The label is placed directly after its check box's right edge and keeps its own
                ' Y. For example, a check box at X 20 with width 110 puts the label at X 130,
                ' which keeps it aligned whatever text the check box holds.
                .Location = New Point(Me.chk004MSR040F030.Location.X + Me.chk004MSR040F030.Width, _
                                      .Location.Y)
            End With
            ' Same placement rule as above, for the same-disease re-admission check box and its
            ' label.
            With lbl007MSR040F030
                .Location = New Point(Me.chk006MSR040F030.Location.X + Me.chk006MSR040F030.Width, _
                                      .Location.Y)
            End With
        Catch ex As Exception
            ' A failure while loading is logged through ErrorProc, and then CancelProc is called
            ' instead of leaving the form half set up.
            ErrorProc(ex)
            CancelProc()
        End Try
    End Sub

    '/ <summary>
    ' フォームクローズイベント
    '/ </summary>
    '/ <param name="sender"></param>
    '/ <param name="e"></param>
    '/ <remarks></remarks>
    Private Sub MSR040F030_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'ロギング
        log(TELREMEX.clsSysMst.logLevel.DBG, "MSR040F030_FormClosing", "フォームクローズ START")
        ' The Finally block runs even when FormClosingProc throws, so the grid reference and the
        ' combo's table are always released.
        Try
            'フォーム終了処理
            Call FormClosingProc()
        Catch ex As Exception
            ErrorProc(ex)
        Finally
            '参照元のデータグリッドビューの開放
            pDgvList = Nothing

            With cmb002MSR040F030
                ' The guard lets the cleanup run without error when the combo was never bound, for
                ' example because loading failed before the DataSource line.
                If (Not .DataSource Is Nothing) Then
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End If
            End With
        End Try
    End Sub

    '/ <summary>
    '/ チェックデータ
    '/ </summary>
    '/ <returns></returns>
    '/ <remarks></remarks>
    Private Function ChkData() As Boolean
        'ロギング
        log(TELREMEX.clsSysMst.logLevel.DBG, "ChkData", "入力チェック START")

        ' Both checks add to the error list rather than stopping at the first problem, so one pass
        ' can report a missing target and a missing combo choice together.
        Try
            '更新項目を選択されていない場合
            If Me.chk001MSR040F030.Checked OrElse _
                Me.chk003MSR040F030.Checked OrElse _
                Me.chk004MSR040F030.Checked OrElse _
                Me.chk006MSR040F030.Checked Then
            Else
                'エラーリストに追加 E0014=更新対象が指定されていません。
                addErrList("E0014", Me.chk001MSR040F030.Name, "更新対象", "更新対象", Nothing)
            End If

            '統計対象外の更新指定が行われている場合、選択が行われていないとき
            If Me.chk001MSR040F030.Checked = True AndAlso _
                Me.cmb002MSR040F030.SelectedIndex = -1 Then
                'エラーリストに追加 E0001＝指定されていません(必須)。
                addErrList("E0001", Me.cmb002MSR040F030.Name, Me.chk001MSR040F030.Text, Nothing)
            End If

            ' When any error has been recorded, nextErrForm presents the list and False stops
            ' RunProc before the confirmation prompt.
            If getErrCount() > 0 Then
                'エラーリスト順次処理
                Call nextErrForm()
                '入力チェック終了(戻り値：False)
                Return False
            End If

            '入力チェック終了(戻り値：True)
            Return True

        Catch ex As Exception
            ' Rethrowing keeps the original stack and leaves handling to RunProc's caller.
            Throw
        End Try
    End Function

    '/ <summary>
    '/ 更新処理
    '/ </summary>
    '/ <param name="db"></param>
    '/ <returns></returns>
    '/ <remarks></remarks>
    Private Function UpdProc(ByVal db As TELREMEX.clsDB) As Boolean
        'ロギング
        log(TELREMEX.clsSysMst.logLevel.DBG, "UpdProc", "更新処理 START")

        'エラーメッセージ
        Dim lgWorkMsg As String = Nothing

        ' Each checked box commits in its own transaction. If chk001 and chk004 are checked and
        ' the chk004 statement raises a SqlException, the chk001 update stays committed, chk004 is
        ' rolled back, and the function returns False.
        Try
            'チェックボックスごとに処理(順不同)
            For Each aChk As TELREMEX.BT_CheckBox In {Me.chk001MSR040F030, _
                                                 Me.chk003MSR040F030, _
                                                 Me.chk004MSR040F030, _
                                                 Me.chk006MSR040F030}
                ' Unchecked boxes are skipped entirely: no message, no transaction and no SQL.
                If aChk.Checked Then
                    ' The label is stored before any SQL runs so the E0013 message in the catch
                    ' can name the item that was being processed.
                    lgWorkMsg = aChk.Text & "を処理中、更新"
                    '処理中メッセージ
                    showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, aChk.Text, Nothing)

                    'トランザクション開始
                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)

                    '処理統合
                    If aChk.Name = Me.chk003MSR040F030.Name Then
                        '在院日数
                        Call setSql(db, aChk.Name & "C")
                        ' The "C" step must run before the "H" step and inside the same
                        ' transaction. The 記録方法 = 1 statement sums the LORRIRIA_CH.HSP_DAYS values that
                        ' the "C" step has just written.
                        db.execNonQuery()
                        ' The same check-box name with an "H" suffix sends setSql to the
                        ' LORRIRIA_HSP statement, which is chosen there by the recording-method
                        ' setting.
                        Call setSql(db, aChk.Name & "H")
                        db.execNonQuery()
                    Else
                        ' For the other check boxes the key is the plain name, which setSql
                        ' matches by equality.
                        Call setSql(db, aChk.Name)
                        db.execNonQuery()
                    End If

                    'トランザクション終了
                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)
                End If
            Next
            '処理 OK
            Return True
        Catch ex As SqlClient.SqlException
            'DBエラーコードの判定
            If db.statTran() = True Then
                'ロールバック
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
            End If
            'エラーログ出力(UALOGは出力しない)
            ErrorProc(ex, False)

            '更新処理に失敗しました<<処理名>>：<<内容>>
            showMsg("E0013", lgWorkMsg, ex.Message)

            '処理 False
            Return False
        Catch ex As Exception
            ' Non-SQL exceptions are passed upward; the Finally block still clears the message bar
            ' and rolls back any transaction left open.
            Throw
        Finally
            'メッセージバーの解除
            clearMsgBar()

            '実行中の場合、ロールバック
            If db.statTran() = True Then
                'ロールバック
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
            End If

            '次処理で使用しない場合、ワークの使用済み
            lgWorkMsg = Nothing
        End Try
    End Function

    '/ <summary>
    '/ SQL設定
    '/ </summary>
    '/ <param name="db"></param>
    '/ <param name="key"></param>
    '/ <remarks></remarks>
    Private Sub setSql(ByVal db As TELREMEX.clsDB, ByVal key As String)
        'ロギング
        log(TELREMEX.clsSysMst.logLevel.DBG, "setSql", "SQL設定 START")

        ' Select Case True takes the first case whose condition holds. The key is either a check
        ' box name or, for the stay-days box, that name with "C" or "H" appended, which the Like
        ' patterns separate.
        Try
            Select Case True
                '統計対象外
                Case key = Me.chk001MSR040F030.Name
                    ' The join with MTW_SEARCH_WORK limits the update to the patient and history
                    ' pairs that setWorkData stored for this host. Other terminals' work rows are
                    ' untouched.
                    Call db.setSQL("UPDATE LORRIRIA_HSP " & _
                                   "   SET EXCLUDE_STATISTICS_FLG = @EXCLUDE_STATISTICS_FLG" & _
                                   "      ,LASTUPD_DT = @LASTUPD_DT " & _
                                   "      ,LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                   "  FROM MTW_SEARCH_WORK " & _
                                   " INNER JOIN LORRIRIA_HSP " & _
                                   "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_HSP.PATIENT_NO " & _
                                   "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                   " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM")
                    ' ChkData rejects a SelectedIndex of -1 when this box is checked, so a value
                    ' is selected by the time this runs.
                    db.setParam("@EXCLUDE_STATISTICS_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                    db.setVal("@EXCLUDE_STATISTICS_FLG", Me.cmb002MSR040F030.SelectedValue)
                    '在院日数の再計算
                Case key Like Me.chk003MSR040F030.Name & "*"
                    '処理判定
                    Select Case True
                        '在科日数(LORRIRIA_CH)を更新する場合
                        Case key Like "*C"
                            ' Worked example with START_DT and END_DT four days apart: when
                            ' @NISUU_PLUS is 2, the result is 5 if OUT_HSP_FLG equals @FLG_ON (-1)
                            ' and 4 otherwise. For any other @NISUU_PLUS value, that value is
                            ' added, so 0 gives 4 and 1 gives 5. Equal dates take @NISUU_INIT.
                            ' Rows with a NULL END_DT keep their current value.
                            Call db.setSQL("UPDATE LORRIRIA_CH " & _
                                                " SET HSP_DAYS = " & _
                                                " CASE " & _
                                                "      WHEN START_DT = END_DT THEN @NISUU_INIT " & _
                                                "      ELSE DATEDIFF(day,START_DT,END_DT) " & _
                                                "         + CASE @NISUU_PLUS " & _
                                                "           WHEN 2 " & _
                                                "           THEN CASE WHEN OUT_HSP_FLG = @FLG_ON THEN 1 ELSE 0 END " & _
                                                "           ELSE @NISUU_PLUS " & _
                                                "           END " & _
                                                " END " & _
                                                ",LASTUPD_DT = @LASTUPD_DT " & _
                                                ",LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                                " FROM MTW_SEARCH_WORK " & _
                                                " INNER JOIN LORRIRIA_CH " & _
                                                "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_CH.PATIENT_NO " & _
                                                "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " & _
                                                " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM " & _
                                                "  AND LORRIRIA_CH.END_DT IS NOT NULL")

                            '在科日数(LORRIRIA_HSP)を更新する場合
                        Case key Like "*H"
                            ' The recording-method setting is a String compared with 0 and 1 after
                            ' conversion. It decides whether the admission days are computed from
                            ' the admission dates or summed from the LORRIRIA_CH rows.
                            Dim lgKirokuHoho As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00204)
                            Select Case lgKirokuHoho
                                Case 0
                                    ' Uses the same formula as the LORRIRIA_CH step, but with
                                    ' admission and discharge dates. When @NISUU_PLUS is 2,
                                    ' exactly 1 is added without looking at any flag, so dates
                                    ' four days apart give 5.
                                    Call db.setSQL("UPDATE LORRIRIA_HSP " & _
                                                   " SET HSP_DAYS = " & _
                                                   " CASE " & _
                                                   "      WHEN HSP_DT = OUT_HSP_DT THEN @NISUU_INIT " & _
                                                   "      ELSE DATEDIFF(day,HSP_DT,OUT_HSP_DT) " & _
                                                   "         + CASE @NISUU_PLUS " & _
                                                   "           WHEN 2 " & _
                                                   "           THEN 1 " & _
                                                   "           ELSE @NISUU_PLUS " & _
                                                   "           END " & _
                                                   " END " & _
                                                   ",LASTUPD_DT = @LASTUPD_DT " & _
                                                   ",LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                                   " FROM MTW_SEARCH_WORK " & _
                                                   " INNER JOIN LORRIRIA_HSP " & _
                                                   "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_HSP.PATIENT_NO " & _
                                                   "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO " & _
                                                   " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM " & _
                                                   "  AND LORRIRIA_HSP.OUT_HSP_DT IS NOT NULL")
                                Case 1
                                    ' Sums HSP_DAYS per patient and history over LORRIRIA_CH,
                                    ' counting 0 for rows whose START_CNL_CD matches an
                                    ' MTM_HSP_CNL row with FIXED_CD2 = @FIXED_CD. For example,
                                    ' rows of 3, 4 and 2 days with the 4-day row matched give 5.
                                    ' Only admissions with a discharge date are written.
                                    Call db.setSQL("UPDATE LORRIRIA_HSP " & _
                                                   "SET HSP_DAYS =  r.HSP_DAYS" & _
                                                   ",LASTUPD_DT = @LASTUPD_DT" & _
                                                   ",LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                                   " FROM (SELECT " & _
                                                   " LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO" & _
                                                   ",SUM( CASE WHEN MTM_HSP_CNL.HSP_CNL_CD IS NOT NULL " & _
                                                   "      THEN 0 " & _
                                                   "      ELSE LORRIRIA_CH.HSP_DAYS END) AS HSP_DAYS " & _
                                                   " FROM MTW_SEARCH_WORK " & _
                                                   " INNER JOIN LORRIRIA_CH " & _
                                                   "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_CH.PATIENT_NO " & _
                                                   "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " & _
                                                   " LEFT JOIN MTM_HSP_CNL " & _
                                                   "    ON LORRIRIA_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD " & _
                                                   "  AND @FIXED_CD = MTM_HSP_CNL.FIXED_CD2" & _
                                                   " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM" & _
                                                   " GROUP BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO " & _
                                                   ") AS r " & _
                                                   "INNER JOIN LORRIRIA_HSP " & _
                                                   "    ON r.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO " & _
                                                   "  AND r.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                                   " WHERE LORRIRIA_HSP.OUT_HSP_DT IS NOT NULL")
                                    ' @FIXED_CD is declared as NVarChar and given the integer 9,
                                    ' so it is sent as text to compare with FIXED_CD2.
                                    db.setParam("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                    db.setVal("@FIXED_CD", 9)

                                ' Returning here also skips the day-count and shared parameters
                                ' below, so no statement is prepared for this key.
                                Case Else
                                    '記録方法がCH、簡易入力、詳細入力以外の場合、処理しない
                                    Exit Sub
                            End Select
                    End Select

                    '2012.02.17 計算方法の設定追加
                    '在院日数=初期値
                    db.setParam("@NISUU_INIT", TELREMEX.clsDB.Enum_dbType.dbInt)
                    ' These two parameters are bound after the inner Select, so both the
                    ' LORRIRIA_CH and LORRIRIA_HSP statements get them. The "H" variant for
                    ' setting value 1 does not refer to them.
                    db.setVal("@NISUU_INIT", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00006))
                    '在院日数日上限=加算値
                    db.setParam("@NISUU_PLUS", TELREMEX.clsDB.Enum_dbType.dbInt)
                    ' @NISUU_PLUS has the value 2 as a special case in the SQL, and every other
                    ' value is added to the date difference as it is.
                    db.setVal("@NISUU_PLUS", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00004))

                    '再入院の再チェック
                Case key = Me.chk004MSR040F030.Name
                    '変数 GLV_READMISSION_CHK_MAIN_DPM_CHG_HSP_FLG=“１：主担当科のみで判定する”又は “０：入院持たない転科の時は直前の主診療科で再入院判定する”場合
                    Dim lgReNyuinHandan As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00173)
                    ' Setting value 1 copies the re-admission fields from the LORRIRIA_CH rows
                    ' flagged as main department. Value 2 copies them from the rows whose HSP_FLG
                    ' is set. Both compare against @FLG_ON (-1).
                    Select Case lgReNyuinHandan
                        '再入院の主診療科フラグチェックが"主科のみ処理"の場合
                        Case 1
                            Call db.setSQL("UPDATE LORRIRIA_HSP " & _
                                            "SET READMISSION_FLG = LORRIRIA_CH.READMISSION_FLG" & _
                                            ",LAST_SELF_OTHER_HSP_DIV = LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV" & _
                                            ",LAST_OUT_HSP_DT = LORRIRIA_CH.LAST_OUT_HSP_DT" & _
                                            ",LASTUPD_DT = @LASTUPD_DT" & _
                                            ",LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                            " FROM MTW_SEARCH_WORK " & _
                                            " INNER JOIN LORRIRIA_HSP " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_HSP.PATIENT_NO " & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                            " INNER JOIN LORRIRIA_CH " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_CH.PATIENT_NO" & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                            " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM" & _
                                            " AND LORRIRIA_CH.MAIN_DPM_FLG = @FLG_ON")
                            '再入院の主診療科フラグチェックが"転科元"の場合
                        Case 2
                            Call db.setSQL("UPDATE LORRIRIA_HSP " & _
                                            "SET READMISSION_FLG = LORRIRIA_CH.READMISSION_FLG" & _
                                            ",LAST_SELF_OTHER_HSP_DIV = LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV" & _
                                            ",LAST_OUT_HSP_DT = LORRIRIA_CH.LAST_OUT_HSP_DT" & _
                                            ",LASTUPD_DT = @LASTUPD_DT" & _
                                            ",LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                            " FROM MTW_SEARCH_WORK " & _
                                            " INNER JOIN LORRIRIA_HSP " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_HSP.PATIENT_NO " & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                            " INNER JOIN LORRIRIA_CH " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_CH.PATIENT_NO" & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                            " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM" & _
                                            " AND LORRIRIA_CH.HSP_FLG = @FLG_ON")
                        ' Any other setting value returns before SQL or parameters are set for the
                        ' re-admission check box.
                        Case Else
                            Exit Sub
                    End Select

                    '同一疾病自院再入院の再チェック
                Case key = Me.chk006MSR040F030.Name
                    ' Uses the same setting and the same two row-selection rules as the
                    ' re-admission check box above, but copies the same-disease fields instead.
                    Dim lgReNyuinHandan As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00173)
                    Select Case lgReNyuinHandan
                        '再入院の主診療科フラグチェックが"主科のみ処理"の場合
                        Case 1
                            Call db.setSQL("UPDATE LORRIRIA_HSP " & _
                                            "SET DISEASE_READMISSION_FLG = LORRIRIA_CH.DISEASE_READMISSION_FLG" & _
                                            ",SAME_DISEASE_LAST_HSP_DT = LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT" & _
                                            ",LASTUPD_DT = @LASTUPD_DT" & _
                                            ",LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                            " FROM MTW_SEARCH_WORK " & _
                                            " INNER JOIN LORRIRIA_HSP " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_HSP.PATIENT_NO " & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                            " INNER JOIN LORRIRIA_CH " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_CH.PATIENT_NO" & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                            " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM" & _
                                            " AND LORRIRIA_CH.MAIN_DPM_FLG = @FLG_ON")
                            '再入院の主診療科フラグチェックが"転科元"の場合
                        Case 2
                            Call db.setSQL("UPDATE LORRIRIA_HSP " & _
                                            "SET DISEASE_READMISSION_FLG = LORRIRIA_CH.DISEASE_READMISSION_FLG" & _
                                            ",SAME_DISEASE_LAST_HSP_DT = LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT" & _
                                            ",LASTUPD_DT = @LASTUPD_DT" & _
                                            ",LASTUPDUSER_CD = @LASTUPDUSER_CD " & _
                                            " FROM MTW_SEARCH_WORK " & _
                                            " INNER JOIN LORRIRIA_HSP " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_HSP.PATIENT_NO " & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                            " INNER JOIN LORRIRIA_CH " & _
                                            "    ON MTW_SEARCH_WORK.PATIENT_NO = LORRIRIA_CH.PATIENT_NO" & _
                                            "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                            " WHERE MTW_SEARCH_WORK.HOST_NM = @HOST_NM" & _
                                            " AND LORRIRIA_CH.HSP_FLG = @FLG_ON")
                        ' Any other setting value returns without preparing SQL for the
                        ' same-disease check box.
                        Case Else
                            Exit Sub
                    End Select
                ' A key that matches no check box returns without touching db.
                Case Else
                    Exit Sub
            End Select

            'フラグ
            db.setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' These four parameters are bound for every statement that reaches this point, whether
            ' or not its text refers to them. @FLG_ON is always -1.
            db.setVal("@FLG_ON", -1)

            '端末名
            db.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' The host-name constant is the key that ties each statement to the work rows
            ' setWorkData wrote for this terminal.
            db.setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)

            'ログインIDを設定
            db.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())

            '更新日時を設定
            db.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            ' The timestamp is taken on the client each time setSql runs, so the "C" and "H"
            ' statements of one stay-days update can carry slightly different LASTUPD_DT values.
            db.setVal("@LASTUPD_DT", DateTime.Now)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '/ <summary>
    '/ 実行処理
    '/ </summary>
    '/ <remarks></remarks>
    Protected Overrides Sub RunProc()
        'ロギング
        log(TELREMEX.clsSysMst.logLevel.DBG, CST_RUNPROC_NAME, "実行処理 START")
        ' Holds the result of chkStartStatus and is passed to setWorkData to decide which rows go
        ' into the work table.
        Dim lgParam As System.Collections.ArrayList = Nothing

        ' The order matters: validate, confirm, mark the grid's patients as in progress, fill the
        ' work table, then update. UpdProc's SQL reads only the work table, so it must be filled
        ' first.
        Try
            '入力チェック
            If Not ChkData() Then
                ' Leaves before any connection is opened or status is changed; ChkData has already
                ' shown the errors.
                Exit Sub
            End If

            '処理確認
            If confMsg("Q0005", "更新", Nothing) <> MsgBoxResult.Yes Then
                ' Any answer other than Yes cancels with nothing written.
                Exit Sub
            End If

            '処理状態管理を開始
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)

                '処理中状態
                lgParam = chkStartStatus(clsMSRCOMMON.getUpdPatient(pDgvList).ToArray, String.Empty, "処理中")

                '処理対象データをワークに展開
                If clsMSRCOMMON.setWorkData(db, pDgvList, lgParam, clsMSRCOMMON.ENUM_SEARCH_WORK_KEY.AUTO) = False Then
                    '展開できなかった場合、更新処理を行わない
                Else
                    '自動更新メソッド
                    If UpdProc(db) AndAlso getErrCount() = 0 Then
                        ' The completion message appears only when UpdProc returned True and no
                        ' error was listed. A SQL failure shows E0013 from UpdProc instead.
                        showMsg("I0006", "更新", Nothing)
                    End If
                End If

                'エラーリスト順次処理
                If getErrCount() > 0 Then nextErrForm(CST_RUNPROC_NAME)
            End Using
        Catch ex As Exception
            ' Rethrown as it is; the Using block has already disposed the connection object.
            Throw
        End Try
    End Sub
End Class
