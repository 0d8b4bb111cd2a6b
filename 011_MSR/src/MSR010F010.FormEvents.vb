' Drives the search-menu screen: on load it checks whether the screen may start, enables the
' statistics buttons when the user holds the statistics authority, and selects the first
' search-condition panel. Once the form is shown, it fills the result display. Five groups of
' per-search buttons share handlers: list, statistics, condition, clear and search. Each handler
' maps the clicked button's name to a search number with getSearchNo and usually checks chkExist
' before acting. Closing releases the start status taken at load and disposes the shared condition
' control, and every handler keeps a wait cursor up until its Finally restores the default.
Imports TELREMEX.clsSysMst.logLevel

Partial Public Class MSR010F010
    Inherits MSR000F010

    ''' <summary>
    ''' All twelve of these buttons are wired to btnSearchChang_Click, so adding one here also needs
    ''' adding it to that Handles list.
    ''' </summary>
    Protected WithEvents btn012MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn011MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn010MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn009MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn008MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn007MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn006MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn005MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn004MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn003MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn002MSR010F010 As System.Windows.Forms.Button
    Protected WithEvents btn001MSR010F010 As System.Windows.Forms.Button

    Public Sub New()

        ' btnOld is cleared before InitializeComponent, so the designer setup starts with no
        ' previously selected button recorded.
        btnOld = Nothing

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub


    '-------------------------------------------------------------------------------
    ' 　処理概要：フォームロード処理
    '   　　関数：基本的な機能以外の処理は記述していません。
    '　　引き数：なし
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub MSR010F010_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor is set inside the Try, so the Finally restores it on every path,
        ' including the early Exit Sub below.
        log(clsSysMst.logLevel.NRM, "MSR010F010_Load", "フォームロード　START")
        Try
            Me.Cursor = Cursors.WaitCursor

            '-----------------------------------------------------------------------
            ' 起動可能かチェック
            '-----------------------------------------------------------------------
            If setStartStatus(False) = False Then
                 '起動不可の場合は、フォームロード処理をキャンセル
                CancelProc()
                ' Exit Sub still runs the Finally, so the cursor is reset even when startup is
                ' refused.
                Exit Sub
            End If

            '-----------------------------------------------------------------------
            ' データベースの操作処理
            '-----------------------------------------------------------------------
            If New BRIVIVEL.clsXTM_USER().getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Toukei) Then
                ' These five are the same buttons handled by btnMst_Click. Enabled is set only
                ' when the authority check succeeds, so without the authority they stay as the
                ' designer left them.
                btn025MSR010F010.Enabled = True
                btn035MSR010F010.Enabled = True
                btn045MSR010F010.Enabled = True
                btn055MSR010F010.Enabled = True
                btn065MSR010F010.Enabled = True
            End If

            '-----------------------------------------------------------------------
            ' フォームの初期化処理
            '-----------------------------------------------------------------------
            '検索条件を切り替える
            setSearchControl(btn001MSR010F010.Name)

        Catch ex As Exception
            ' Any load failure is reported and then the startup is cancelled, the same as a failed
            ' setStartStatus check.
            ErrorProc(ex, TRUE)
            'アプリケーションの起動を中止
            CancelProc()
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    ' 　処理概要：フォーム表示処理
    '   　　関数：基本的な機能以外の処理は記述していません。
    '　　引き数：なし
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub MSR010F010_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' Runs after Load has completed and the form is visible, so the first result display
        ' happens on a fully initialised form.
        log(clsSysMst.logLevel.NRM, "MSR010F010_Shown", "フォーム表示 START")
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Called with 1 and 5, whereas the clear handler calls setDispResult with a single
            ' search number and 0.
            setDispResult(1, 5)
        Catch ex As Exception
            ErrorProc(ex, TRUE)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    ' 　処理概要：フォームクローズ処理
    '   　　関数：基本的な機能以外の処理は記述していません。
    '　　引き数：なし
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub MSR010F010_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Undoes the start status taken by setStartStatus during load.
        log(clsSysMst.logLevel.NRM, "MSR010F010_FormClosing", "フォームクローズ START")

        Try
            '-----------------------------------------------------------------------
            ' 起動開始状態を解除
            '-----------------------------------------------------------------------
            delStartStatus()

        Catch ex As Exception
            ' A failure in delStartStatus is only reported. The Finally still releases the
            ' controls and the close is not cancelled.
            ErrorProc(ex, True)
        Finally
            ' The Nothing check plus the reset to Nothing means a repeated closing pass cannot
            ' dispose the control twice.
            If Not ctlMSR000C010 Is Nothing Then
                ctlMSR000C010.Dispose()
                ctlMSR000C010 = Nothing
            End If
            ' Drops the condition form reference that btnCnd_Click stores, so no stale form
            ' outlives this one.
            fMSR010F020 = Nothing
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    ' 　処理概要：検索条件切り替えボタンクリック処理
    '　機能説明：
    '　　引数１：sender
    '　　引数２：e
    '   　　関数：
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnSearchChang_Click(sender As Object, e As System.EventArgs) Handles _
              btn011MSR010F010.Click, btn010MSR010F010.Click, btn009MSR010F010.Click, btn008MSR010F010.Click, _
              btn007MSR010F010.Click, btn006MSR010F010.Click, btn005MSR010F010.Click, btn004MSR010F010.Click, _
              btn003MSR010F010.Click, btn002MSR010F010.Click, btn001MSR010F010.Click, btn012MSR010F010.Click

        ' sender is typed Object, and .text and .name are resolved late-bound at run time. A
        ' sender without those members would throw into the Catch.
        log(clsSysMst.logLevel.NRM, "btnSearchChang_Click", String.Format("検索条件切り替えボタンクリック({0}) START", sender.text))
        Me.Cursor = Cursors.WaitCursor
        Try
            '状態を最新
            setSearchControl(sender.name)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    '-------------------------------------------------------------------------------
    ' 　処理概要：一覧ボタンクリック処理
    '　機能説明：
    '　　引数１：sender
    '　　引数２：e
    '   　　関数：
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnList_Click(sender As Object, e As System.EventArgs) Handles btn044MSR010F010.Click, btn024MSR010F010.Click, btn034MSR010F010.Click, btn054MSR010F010.Click, btn064MSR010F010.Click

        ' getSearchNo turns the clicked button's name into the search number that selects which
        ' search's data is used.
        log(clsSysMst.logLevel.NRM, "btnList_Click", "一覧ボタンクリック START")
        Me.Cursor = Cursors.WaitCursor
        Try
            'タグの番号を取得
            Dim intNo As Integer = getSearchNo(sender.name)

            '検索データの存在を調査
            If chkExist(intNo, True, True) Then

                ' Opening the list form depends on chkExist succeeding for that search number.
                Dim wk_MSR020F010 As MSR020F010
                Try
                    wk_MSR020F010 = New MSR020F010(intNo)
                    '次のフォームへ
                    nextForm(wk_MSR020F010)
                Finally
                    ' Only the local reference is cleared. Whatever nextForm did with the form is
                    ' unaffected.
                    wk_MSR020F010 = Nothing
                End Try
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    '-------------------------------------------------------------------------------
    ' 　処理概要：統計ボタンクリック処理
    '　機能説明：
    '　　引数１：sender
    '　　引数２：e
    '   　　関数：
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnMst_Click(sender As Object, e As System.EventArgs) Handles btn045MSR010F010.Click, btn025MSR010F010.Click, btn035MSR010F010.Click, btn055MSR010F010.Click, btn065MSR010F010.Click

        ' Only reachable when Load enabled these buttons through the authority check.
        log(clsSysMst.logLevel.NRM, "btnMst_Click", "統計ボタンクリック START")
        Me.Cursor = Cursors.WaitCursor
        Try
            'タグの番号を取得
            Dim intNo As Integer = getSearchNo(sender.name)

            '検索データの存在を調査
            If chkExist(intNo, True, True) Then

                ' The statistics form is constructed without a search number, so the chosen
                ' search's data is handed over by cpySearchData. This must run before the form is
                ' created and shown.
                cpySearchData(intNo)

                Dim wk_MST020F010 As MST.MST020F010
                Try
                    wk_MST020F010 = New MST.MST020F010
                    '次のフォームへ
                    nextForm(wk_MST020F010)
                Finally
                    wk_MST020F010 = Nothing
                End Try
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    ' 　処理概要：条件ボタンクリック処理
    '　機能説明：
    '　　引数１：sender
    '　　引数２：e
    '   　　関数：
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnCnd_Click(sender As Object, e As System.EventArgs) Handles btn036MSR010F010.Click, btn026MSR010F010.Click, btn056MSR010F010.Click, btn046MSR010F010.Click, btn066MSR010F010.Click

        ' Unlike the list and statistics handlers, this one calls chkExist with False as its
        ' second argument, for both the clicked search and the loop below.
        log(clsSysMst.logLevel.NRM, "btnCnd_Click", "条件ボタンクリック START")

        Me.Cursor = Cursors.WaitCursor
        Try
            'タグの番号を取得
            Dim intNo As Integer = getSearchNo(sender.name)

            '検索データの存在を調査
            If chkExist(intNo, False, True) Then

                ' Builds the choice list passed to the condition form. Both columns are added
                ' without a type, so they are String columns and numbers are stored as text.
                Dim dtSearchNo As New DataTable
                Dim drSearchNo As DataRow
                Try
                    dtSearchNo.Columns.Add("SEARCH_NO")
                    dtSearchNo.Columns.Add("SEARCH_NM")

                    drSearchNo = dtSearchNo.NewRow
                    ' The first row is always a placeholder with number -1 and an empty name, even
                    ' when no search exists.
                    drSearchNo("SEARCH_NO") = -1
                    drSearchNo("SEARCH_NM") = String.Empty
                    dtSearchNo.Rows.Add(drSearchNo)

                    ' For example, if only searches 1 and 3 pass chkExist, the rows are (-1,
                    ' empty), (1, 検索１) and (3, 検索３). StrConv with Wide turns the digit into its
                    ' full-width form.
                    For i As Integer = 1 To 5
                        If chkExist(i, False, False) Then

                            drSearchNo = dtSearchNo.NewRow
                            drSearchNo("SEARCH_NO") = i
                            drSearchNo("SEARCH_NM") = "検索" & StrConv(i, VbStrConv.Wide)
                            dtSearchNo.Rows.Add(drSearchNo)
                        End If
                    Next i

                    fMSR010F020 = Nothing
                    ' The form gets a copy of the table and is kept in fMSR010F020, which
                    ' FormClosing clears.
                    fMSR010F020 = New MSR010F020(intNo, dtSearchNo.Copy)

                    'フォームを表示
                    nextForm(fMSR010F020)

                Catch ex As Exception
                    ' Rethrows unchanged so the outer Catch reports it, while the Finally still
                    ' releases the locals.
                    Throw
                Finally
                    dtSearchNo = Nothing
                    drSearchNo = Nothing
                End Try
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 　処理概要：クリアボタンクリック処理
    '　機能説明：
    '　　引数１：sender
    '　　引数２：e
    '   　　関数：
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnClear_Click(sender As Object, e As System.EventArgs) Handles btn047MSR010F010.Click, btn037MSR010F010.Click, btn027MSR010F010.Click, btn057MSR010F010.Click, btn067MSR010F010.Click

        ' The search's data is cleared before its display is reset, so setDispResult shows the
        ' emptied state.
        log(clsSysMst.logLevel.NRM, "btnClear_Click", sender.text & "クリアボタンクリック START")
        Me.Cursor = Cursors.WaitCursor
        Try
            'タグの番号を取得
            Dim intNo As Integer = getSearchNo(sender.name)

            '検索データの存在を調査
            If chkExist(intNo, False, True) Then

                '検索データをクリア
                clnSeachData(intNo)

                '画面クリアに伴う表示クリア
                setDispResult(intNo, 0)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clears the shared condition control. When a debugger is attached, it first offers to fill
    ''' the control with test data instead.
    ''' </summary>
    Private Sub btn069MSR010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn069MSR010F010.Click

        log(clsSysMst.logLevel.NRM, "btn069MSR010F010_Click", "条件ボタンクリック START")

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Outside the debugger, no dialog appears and the control is always cleared.
            If Debugger.IsAttached Then
                ' Answering Yes to the first question falls through to the normal Clear.
                If confMsg("Q0005", MessageBoxButtons.YesNo, "クリア", Nothing) = Windows.Forms.DialogResult.No Then
                    ' Yes gives mode 0 (empty values) and No gives mode 1 (random). Cancel opens a
                    ' second choice: Yes gives 2 (minimum), No gives 3 (maximum), and Cancel sets
                    ' nothing.
                    Select Case confMsg("Q0005", MessageBoxButtons.YesNoCancel, "設定", "Yes:空値 No:ランダム cnacel:次へ")
                        Case Windows.Forms.DialogResult.Yes
                            setTestData(ctlMSR000C010, 0)

                        Case Windows.Forms.DialogResult.No
                            setTestData(ctlMSR000C010, 1)

                        Case Windows.Forms.DialogResult.Cancel
                            Select Case confMsg("Q0005", MessageBoxButtons.YesNoCancel, "設定", "Yes:最小値 No:最大値 cnacel:やめ")
                                Case Windows.Forms.DialogResult.Yes
                                    setTestData(ctlMSR000C010, 2)

                                Case Windows.Forms.DialogResult.No
                                    setTestData(ctlMSR000C010, 3)

                            End Select
                    End Select

                    ' Leaves the Try without reaching Clear, so the test data just written is
                    ' kept. If the inner dialog was cancelled, the control is left unchanged.
                    Exit Try
                End If
            End If

            'クリア
            ctlMSR000C010.Clear(True)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    ' 　処理概要：検索ボタンクリック処理
    '　機能説明：
    '　　引数１：sender
    '　　引数２：e
    '   　　関数：
    '　　戻り値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnSearch_Click(sender As Object, e As System.EventArgs) Handles btn073MSR010F010.Click, btn076MSR010F010.Click, btn079MSR010F010.Click, btn070MSR010F010.Click, btn082MSR010F010.Click

        ' Same name-to-number mapping as the other per-search handlers. Here no chkExist check is
        ' made first.
        log(clsSysMst.logLevel.NRM, "btnSearch_Click", "検索ボタンクリック START")
        Me.Cursor = Cursors.WaitCursor
        Try
            'タグの番号を取得
            Dim intNo As Integer = getSearchNo(sender.name)

            ' A number of zero or less means the button name was not mapped, and nothing is
            ' searched.
            If intNo > 0 Then

                '検索処理
                SearchProc(MSR000C010.ENUM_SEARCH_TYPE.NORMAL_SEARCH, intNo)

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
