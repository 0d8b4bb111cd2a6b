' Drives a dashboard form that counts hospital record categories and opens list screens for them.
' When the form is shown it fills empty date fields with defaults and runs ExecProc, which resets
' every count button and counts only the checked items through getCnt. A count button click reruns
' getCnt in insert mode for that one button, which fills the result table under the button's
' search number, and then opens the list form that reads that search number. Buttons, check boxes
' and search numbers are shared through dicCntItems, keyed by button name. Closing the form may
' save input values, delete the start status and release the shared objects.
Imports TELREMEX

Partial Public Class MSS010F010
    Inherits MSS000F010

    ''' <summary>
    ''' フォームが開いた時のイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub MSS010F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Runs when the form is first displayed. setLastValueCtl is called here with False and on
        ' closing with True. Only dates still at Date.MinValue get a default, so values already in
        ' the controls are kept. ExecProc is called without a completion message, and anything it
        ' rethrows is shown by ErrorProc.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームが開いた時のイベント Start")
        Dim dtmNow As DateTime
        Try
            Me.Cursor = Cursors.WaitCursor

            '最新情報で開始するかを判定
            setLastValueCtl(False)

            ' The clock is read once so the three date defaults below come from the same instant.
            dtmNow = DateTime.Now

            ' A DateValue of Date.MinValue is treated as empty. The base date then defaults to one
            ' day before now.
            If dte005MSS010F010.DateValue.Equals(Date.MinValue) Then
                dte005MSS010F010.DateValue = dtmNow.AddDays(-1)
            End If
            lbl014MSS010F010.Text = DateTime.Now.ToString("yyyy/MM/dd")

            ' The period defaults to one month back through now. AddMonths clamps to the last day
            ' of a shorter month instead of overflowing.
            If dte023MSS010F010.DateValue.Equals(Date.MinValue) Then
                dte023MSS010F010.DateValue = dtmNow.AddMonths(-1)
            End If
            If dte025MSS010F010.DateValue.Equals(Date.MinValue) Then
                dte025MSS010F010.DateValue = dtmNow
            End If
            If dte036MSS010F010.DateValue.Equals(Date.MinValue) Then
                dte036MSS010F010.DateValue = dtmNow
            End If

            ' Repaints the defaults before the counting in ExecProc runs, which may take a while.
            Me.Refresh()

            '各件数取得処理
            ExecProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            dtmNow = Nothing
            ' Restored in Finally so the wait cursor is cleared even when ExecProc fails.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' フォームを閉じるイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub MSS010F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' setLastValueCtl runs before delStartStatus, and both are skipped when pbExclusive is
        ' True. The Finally block drops cliCom, cliXTM_User and dicCntItems. No handler on this
        ' instance can count or check authority after closing, because clearCnt, ExecProc and
        ' setButtonCondition all use them.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームを閉じるイベント Start")
        Try
            '状態保存設定がTrueの場合、入力値を前回値として保持する
            If cancelFlg = False And pbExclusive = False Then
                setLastValueCtl(True)
            End If
            '開始時のフロー状況を削除
            If pbExclusive = False Then
                Call delStartStatus()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            'インスタンス開放
            cliCom = Nothing
            cliXTM_User = Nothing
            ' Guarded because Finally also runs when the dictionary was never created.
            If dicCntItems IsNot Nothing Then
                dicCntItems.Clear()
            End If
            dicCntItems = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 最新化ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn005MSS000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn005MSS000F010.Click
        ' Runs the same count refresh as on startup, but passes True so the I0006 completion
        ' message is shown.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "最新化ボタンクリック Start")
        Try
            Me.Cursor = Cursors.WaitCursor

            '各件数取得処理
            ExecProc(True)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 先月退院上位3疾病ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn002MSS010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn002MSS010F010.Click
        ' Opens MSS010F030 in Enum_Mode.Ope mode through nextForm. The local reference is cleared
        ' in Finally.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "先月退院上位３疾病ボタンクリック START")
        Dim cliF3 As MSS010F030 = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor

            cliF3 = New MSS010F030(MSS010F030.Enum_Mode.Ope)
            Call nextForm(cliF3)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
            cliF3 = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 先月退院上位3手術ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn001MSS010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn001MSS010F010.Click
        ' Opens MSS010F030 in Enum_Mode.Disease mode through nextForm.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "先月退院上位３手術ボタンクリック START")
        Dim cliF3 As MSS010F030 = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor

            cliF3 = New MSS010F030(MSS010F030.Enum_Mode.Disease)
            Call nextForm(cliF3)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
            cliF3 = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 件数ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btnCnt_Click(sender As System.Object, e As System.EventArgs) _
                        Handles btn007MSS010F010.Click _
                              , btn011MSS010F010.Click _
                              , btn009MSS010F010.Click _
                              , btn040MSS010F010.Click _
                              , btn038MSS010F010.Click _
                              , btn046MSS010F010.Click _
                              , btn044MSS010F010.Click _
                              , btn042MSS010F010.Click _
                              , btn031MSS010F010.Click _
                              , btn033MSS010F010.Click _
                              , btn029MSS010F010.Click _
                              , btn027MSS010F010.Click _
                              , btn020MSS010F010.Click _
                              , btn016MSS010F010.Click _
                              , btn018MSS010F010.Click
        ' One handler is shared by fifteen count buttons. It recounts only the clicked button in
        ' insert mode. This fills the result table rows for that button's search number, updates
        ' the button's text and state, and then opens the list form that reads that search number.
        ' The list form opens only when CanInput ends up True.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "件数ボタンクリック Start")
        Try
            Me.Cursor = Cursors.WaitCursor

            '入力チェック
            If chkInput() = False Then
                Exit Sub
            End If

            ' sender is cast directly. Every handled control is a BT_Button, and any other sender
            ' would raise an exception that the Catch block reports.
            Dim objBtn As TELREMEX.BT_Button = DirectCast(sender, TELREMEX.BT_Button)

            ' The connection is disposed at the end of the Using block, before any list form is
            ' opened.
            Using clsDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                '照会結果テーブルのデータを全て削除
                sqlDel_MTT_SEARCH_RESULT(clsDB, dicCntItems(objBtn.Name).searchNo)

                '件数取得＆画面表示
                objBtn.ButtonText = getCnt(clsDB, objBtn, Enum_Action.insData).ToString("#,##0")

            End Using

            'ボタンテキストの判定
            setButtonCondition(objBtn)

            If objBtn.CanInput = True Then
                ' Select Case True takes the first Case whose condition is True. Each of the
                ' fifteen handled buttons falls in exactly one group, so Case Else is not reached
                ' from this handler. MSR160F010 receives 1 for btn027 and btn040, and 2 for btn029
                ' and btn042.
                Select Case True
                    Case objBtn.Equals(btn007MSS010F010), objBtn.Equals(btn009MSS010F010) _
                        , objBtn.Equals(btn011MSS010F010), objBtn.Equals(btn016MSS010F010) _
                        , objBtn.Equals(btn018MSS010F010)   '人数系・科歴系
                        Dim frmList As New MSR.MSR040F010(dicCntItems(objBtn.Name).searchNo, MSR.MSR000F020.ENUM_OWNERTYPE.MSS)
                        Call nextForm(frmList)                                                'MSR040F010：科歴一覧

                    Case objBtn.Equals(btn031MSS010F010), objBtn.Equals(btn033MSS010F010) _
                     , objBtn.Equals(btn038MSS010F010)      'サマリ系
                        Dim frmList As New MSR.MSR050F010(dicCntItems(objBtn.Name).searchNo, MSR.MSR000F020.ENUM_OWNERTYPE.MSS)
                        Call nextForm(frmList)

                    Case objBtn.Equals(btn020MSS010F010), objBtn.Equals(btn044MSS010F010) _
                        , objBtn.Equals(btn046MSS010F010)   '診療録（１件目のみ）系
                        Dim frmList As New MSR.MSR170F010(dicCntItems(objBtn.Name).searchNo, "1", MSR.MSR000F020.ENUM_OWNERTYPE.MSS)
                        Call nextForm(frmList)

                    Case objBtn.Equals(btn027MSS010F010), objBtn.Equals(btn040MSS010F010)   '診療録（退院数×２）
                        Dim frmList As New MSR.MSR160F010(dicCntItems(objBtn.Name).searchNo, 1, MSR.MSR000F020.ENUM_OWNERTYPE.MSS)
                        Call nextForm(frmList)

                    Case objBtn.Equals(btn029MSS010F010), objBtn.Equals(btn042MSS010F010)   '診療録（入院数×２＋1）
                        Dim frmList As New MSR.MSR160F010(dicCntItems(objBtn.Name).searchNo, 2, MSR.MSR000F020.ENUM_OWNERTYPE.MSS)
                        Call nextForm(frmList)

                    Case Else       'ありえない
                        Exit Select
                End Select
            Else
                ' A zero or disabled count does not open a list screen. Error E0003 is shown
                ' instead, and focus returns to the base date field.
                showMsg("E0003", {"件数が0件の", "一覧画面に遷移", Nothing})
                Call dte005MSS010F010.Select()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 基準日Leave
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dte005MSS010F010_Leave(sender As System.Object, e As System.EventArgs) Handles dte005MSS010F010.Leave
        ' ValidateChildren validates every child control, not just this field, and stops here if
        ' any of them fails. A blank base date becomes the current date and time here. On startup
        ' it defaulted to one day earlier.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "基準日１Leave Start")
        Try
            If Me.ValidateChildren() = False Then
                Exit Sub
            End If

            If String.IsNullOrEmpty(dte005MSS010F010.Text) Then
                dte005MSS010F010.DateValue = DateTime.Now
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the base date Leave handler, applied to the period To field.
    ''' </summary>
    Private Sub dte025MSS010F010_Leave(sender As System.Object, e As System.EventArgs) Handles dte025MSS010F010.Leave
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "基準日３To Leave Start")
        Try
            If Me.ValidateChildren() = False Then
                Exit Sub
            End If

            If String.IsNullOrEmpty(dte025MSS010F010.Text) Then
                dte025MSS010F010.DateValue = DateTime.Now
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the base date Leave handler, applied to the date used by the completed,
    ''' receipt, summary, lend and return counts.
    ''' </summary>
    Private Sub dte036MSS010F010_Leave(sender As System.Object, e As System.EventArgs) Handles dte036MSS010F010.Leave
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "基準日４Leave Start")
        Try
            If Me.ValidateChildren() = False Then
                Exit Sub
            End If

            If String.IsNullOrEmpty(dte036MSS010F010.Text) Then
                dte036MSS010F010.DateValue = DateTime.Now
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>
    ''' True:エラーなし,False:エラーあり
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    Private Function chkInput() As Boolean
        ' Returns False only when ValidateChildren fails. Otherwise it fills blank dates with the
        ' current time and returns True. The period From field is not filled here, and getCnt
        ' substitutes clsConst.DATE_MIN when it does not parse.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "入力チェック Start")
        Try
            If ValidateChildren() = False Then
                Return False
            End If

            If String.IsNullOrEmpty(dte005MSS010F010.Text) Then
                dte005MSS010F010.DateValue = DateTime.Now
            End If
            If String.IsNullOrEmpty(dte025MSS010F010.Text) Then
                dte025MSS010F010.DateValue = DateTime.Now
            End If
            If String.IsNullOrEmpty(dte036MSS010F010.Text) Then
                dte036MSS010F010.DateValue = DateTime.Now
            End If

            Return True
        Catch ex As Exception
            ' Rethrows with the original stack, so the calling event handler's ErrorProc reports
            ' the error.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 画面初期化
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub clearCnt()
        ' Resets every entry in dicCntItems, not just the checked ones. Unchecked items therefore
        ' stay at "0", grey and disabled after ExecProc.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "画面初期化 Start")
        Try
            For Each clsCntItem As KeyValuePair(Of String, clsCntItems) In dicCntItems
                clsCntItem.Value.btn.BackColor = clsConst.CST_INACTIVE_BACK_COLOR      '非アクティブカラー（LightGray）
                clsCntItem.Value.btn.ButtonText = "0"
                clsCntItem.Value.btn.CanInput = False

            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 最新化処理
    ''' </summary>
    Private Sub ExecProc(Optional msgFlg As Boolean = False)
        ' Called from Shown and from the refresh button. It validates the input, clears all
        ' buttons, then opens one connection shared by every checked item. Each count runs in
        ' getCnt mode, so only the count is read and nothing is inserted. Exceptions are rethrown
        ' to the caller's ErrorProc.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "最新化処理 Start")
        Try
            '入力チェック
            If chkInput() = False Then
                Exit Sub
            End If

            '件数ボタン初期化実行
            Call clearCnt()

            Using clsDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                For Each kvc As KeyValuePair(Of String, clsCntItems) In dicCntItems
                    '件数取得チェックが入っている場合、処理を実行する
                    If kvc.Value.chk.Checked = True Then
                        '件数取得＆画面表示
                        kvc.Value.btn.ButtonText = getCnt(clsDB, kvc.Value.btn, Enum_Action.getCnt).ToString("#,##0")
                        'ボタンテキストの判定
                        setButtonCondition(kvc.Value.btn)
                    End If
                Next
            End Using

            ' Only the refresh button passes True. The startup call stays silent.
            If msgFlg = True Then
                showMsg("I0006", {"最新化処理", Nothing})
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ボタンテキストにより設定変更処理
    ''' </summary>
    ''' <param name="btn">件数ボタン</param>
    Private Sub setButtonCondition(btn As TELREMEX.BT_Button)
        ' Without PRD1_Touroku authority the button is left untouched. Otherwise a text of exactly
        ' "0" disables the button and greys it out, and any other text enables it. This relies on
        ' "#,##0" formatting a zero count as "0".
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ボタンテキストにより設定変更 Start")
        Try
            '起動者権限が、更新権限を持っていない場合、処理を抜ける
            If cliXTM_User.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Touroku) = False Then
                Exit Sub
            End If

            If btn.ButtonText = "0" Then
                btn.CanInput = False
                btn.BackColor = clsConst.CST_INACTIVE_BACK_COLOR      '非アクティブカラー（LightGray）
            Else
                btn.CanInput = True
                btn.BackColor = System.Drawing.SystemColors.Control   'デフォルト（その他のコントロール）
            End If
            ' Repaints at once, so each button updates while the remaining counts in ExecProc are
            ' still running.
            btn.Refresh()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 件数取得
    ''' </summary>
    ''' <param name="pDb">本体側DBアクセスクラス(clsDB)</param>
    ''' <param name="btn">件数ボタン</param>
    ''' <param name="action">処理モード(件数取得 / 件数取得後、データに挿入)</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Private Function getCnt(pDb As TELREMEX.clsDB, btn As TELREMEX.BT_Button, action As Enum_Action) As Integer
        ' Chooses the query by button identity. In getCnt mode it shows a progress message and
        ' repaints sst001frmBase so the message appears before the blocking query. In insData mode
        ' it calls the matching sqlIns_ routine and returns its count. Finally clears the message
        ' bar after every Return and every exception.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "照会件数取得 Start")
        Dim strFromToDate() As String   '期間From～To入力項目を分割した値
        Dim dtmFrom As DateTime         '期間From
        Dim dtmTo As DateTime           '期間To
        Try
            ' Date inputs by group: btn007, btn009 and btn011 use the base date dte005. btn016,
            ' btn018 and btn020 take no date. btn027 through btn033 use the period dte023 to
            ' dte025. btn038 through btn046 use dte036.
            Select Case True
                Case btn.Equals(btn007MSS010F010)               '入院患者
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"入院患者", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getHspPatientCnt(pDb, dte005MSS010F010.DateValue)
                    Else
                        Return sqlIns_HspPatientCnt(pDb, dte005MSS010F010.DateValue)
                    End If

                Case btn.Equals(btn009MSS010F010)               '退院患者
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"退院患者", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getOutHspPatientCnt(pDb, dte005MSS010F010.DateValue)
                    Else
                        Return sqlIns_OutHspPatientCnt(pDb, dte005MSS010F010.DateValue)
                    End If

                Case btn.Equals(btn011MSS010F010)               '死亡患者
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"死亡患者", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getDeathPatientCnt(pDb, dte005MSS010F010.DateValue)
                    Else
                        Return sqlIns_DeathPatientCnt(pDb, dte005MSS010F010.DateValue)
                    End If

                Case btn.Equals(btn016MSS010F010)               '入院中患者
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"入院中患者", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getHspOutHspPatientCnt(pDb)
                    Else
                        Return sqlIns_HspOutHspPatient(pDb)
                    End If

                Case btn.Equals(btn018MSS010F010)               '誕生日入院中患者
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"誕生日入院中患者", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getBirthPatientCnt(pDb)
                    Else
                        Return sqlIns_BirthPatient(pDb)
                    End If

                Case btn.Equals(btn020MSS010F010)               '貸出中診療録
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"貸出中診療録", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getNotBackRecordCnt(pDb)
                    Else
                        Return sqlIns_NotBackRecord(pDb)
                    End If

                Case btn.Equals(btn027MSS010F010)               '未納診療録
                    ' getFromToValue takes the two period texts, and element 0 is parsed as From
                    ' and element 1 as To. A part that fails to parse is left at Date.MinValue by
                    ' TryParse.
                    strFromToDate = cliCom.getFromToValue(dte023MSS010F010.Text, dte025MSS010F010.Text)
                    DateTime.TryParse(strFromToDate(0), dtmFrom)
                    DateTime.TryParse(strFromToDate(1), dtmTo)

                    ' An unparsed From becomes clsConst.DATE_MIN and an unparsed To becomes now. A
                    ' blank From with a valid To therefore counts everything from DATE_MIN up to
                    ' To.
                    If dtmFrom.Equals(Date.MinValue) Then
                        dtmFrom = clsConst.DATE_MIN
                    End If
                    If dtmTo.Equals(Date.MinValue) Then
                        dtmTo = DateTime.Now
                    End If

                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"未納診療録", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getMinouRecordCnt(pDb, dtmFrom, dtmTo)
                    Else
                        Return sqlIns_MinouRecordCnt(pDb, dtmFrom, dtmTo)
                    End If

                Case btn.Equals(btn029MSS010F010)               '未作成サマリ
                    strFromToDate = cliCom.getFromToValue(dte023MSS010F010.Text, dte025MSS010F010.Text)
                    DateTime.TryParse(strFromToDate(0), dtmFrom)
                    DateTime.TryParse(strFromToDate(1), dtmTo)

                    If dtmFrom.Equals(Date.MinValue) Then
                        dtmFrom = clsConst.DATE_MIN
                    End If
                    If dtmTo.Equals(Date.MinValue) Then
                        dtmTo = DateTime.Now
                    End If

                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"未作成サマリ", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getNotMakeSummaryCnt(pDb, dtmFrom, dtmTo)
                    Else
                        Return sqlIns_NotMakeSummaryCnt(pDb, dtmFrom, dtmTo)
                    End If

                Case btn.Equals(btn031MSS010F010)               '登録未完成科歴
                    strFromToDate = cliCom.getFromToValue(dte023MSS010F010.Text, dte025MSS010F010.Text)
                    DateTime.TryParse(strFromToDate(0), dtmFrom)
                    DateTime.TryParse(strFromToDate(1), dtmTo)

                    If dtmFrom.Equals(Date.MinValue) Then
                        dtmFrom = clsConst.DATE_MIN
                    End If
                    If dtmTo.Equals(Date.MinValue) Then
                        dtmTo = DateTime.Now
                    End If

                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"登録未完成科歴", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getNotRegChCnt(pDb, dtmFrom, dtmTo)
                    Else
                        Return sqlIns_NotRegChCnt(pDb, dtmFrom, dtmTo)
                    End If

                Case btn.Equals(btn033MSS010F010)               '病名未登録科歴
                    strFromToDate = cliCom.getFromToValue(dte023MSS010F010.Text, dte025MSS010F010.Text)
                    DateTime.TryParse(strFromToDate(0), dtmFrom)
                    DateTime.TryParse(strFromToDate(1), dtmTo)

                    If dtmFrom.Equals(Date.MinValue) Then
                        dtmFrom = clsConst.DATE_MIN
                    End If

                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"病名未登録科歴", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getNotDiseaseChCnt(pDb, dtmFrom, dtmTo)
                    Else
                        Return sqlIns_NotDiseaseChCnt(pDb, dtmFrom, dtmTo)
                    End If

                Case btn.Equals(btn038MSS010F010)               '登録完了科歴
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"登録完了科歴", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getRegFinishedChCnt(pDb, dte036MSS010F010.DateValue)
                    Else
                        Return sqlIns_RegFinishedChCnt(pDb, dte036MSS010F010.DateValue)
                    End If

                Case btn.Equals(btn040MSS010F010)               '診療録受領数
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"診療録受領数", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getRecordReceiptCnt(pDb, dte036MSS010F010.DateValue)
                    Else
                        Return sqlIns_RecordReceiptCnt(pDb, dte036MSS010F010.DateValue)
                    End If

                Case btn.Equals(btn042MSS010F010)               'サマリ作成数
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"サマリ作成数", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getMakeSummaryCnt(pDb, dte036MSS010F010.DateValue)
                    Else
                        Return sqlIns_MakeSummaryCnt(pDb, dte036MSS010F010.DateValue)
                    End If

                Case btn.Equals(btn044MSS010F010)               '貸出診療録
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"貸出診療録", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getRecordLendCnt(pDb, dte036MSS010F010.DateValue)
                    Else
                        Return sqlIns_RecordLendCnt(pDb, dte036MSS010F010.DateValue)
                    End If

                Case btn.Equals(btn046MSS010F010)               '返却療診録
                    If action = Enum_Action.getCnt Then
                        Call showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {"返却療診録", Nothing})
                        Call sst001frmBase.Refresh()
                        Return getRecordBackCnt(pDb, dte036MSS010F010.DateValue)
                    Else
                        Return sqlIns_RecordBackCnt(pDb, dte036MSS010F010.DateValue)
                    End If

                ' Returns 0, which setButtonCondition turns into a disabled button.
                Case Else                                       'ありえない
                    Return 0
            End Select
        Catch ex As Exception
            Throw
        Finally
            Call clearMsgBar()

        End Try
    End Function

    ''' <summary>
    ''' 入院患者数取得
    ''' </summary>
    ''' <param name="pDb">本体側DBアクセスクラス(clsDB)</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>件数</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function getHspPatientCnt(pDb As TELREMEX.clsDB, basicDt As DateTime) As Integer
        ' Counts rows whose HSP_DT equals the base date, bound as a DateTime parameter rather than
        ' built into the SQL text.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "入院患者数取得 Start")
        Try
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT FROM LORRIRIA_HSP WHERE HSP_DT    = @BASIC_DT1", False)
            pDb.setParamDa("@BASIC_DT1", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setValDa("@BASIC_DT1", basicDt)

            Dim reVal1 As Integer
            ' COUNT always yields one row, so Rows(0) exists. If the value cannot be parsed,
            ' TryParse leaves the result at 0.
            Using dt As New DataTable
                pDb.execQueryDa(dt)
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString(), reVal1)
            End Using
            Return reVal1
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
