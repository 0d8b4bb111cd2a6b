' Handles the events of the receipt (受領) and lend (貸出) tabs of this form: selection and sorting in
' the receipt grid, staff pickers, receipt execution, preview and print, and on the lend side
' condition search, select all and clear all, sorting and clearing, plus moving marked rows to the
' return or lend-update tab. The lend grid is bound to pdtLend, and the return and lend-update
' grids to pdtBack and pdtLendUpdate, which are built from pdtLend's rows. After any change to
' selection or data, a handler calls updDisplayCount and then the matching setControlStyle
' routine, so counts and button states follow the data. Each handler wraps its work in Try and
' passes failures to ErrorProc(ex, True); most show a wait cursor that a Finally block resets.
Imports System.Windows.Forms
Imports TELREMEX
Imports TELREMEX.clsConst

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010


#Region "変数宣言"
#End Region

#Region "定数宣言"
#End Region

#Region "イベント処理群"

    '================================================================================
    '　機能：（受領）明細セルコンテンツダブルクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub dgv038ZALVANO010F010_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv038ZALVANO010F010.CellContentDoubleClick
        log(clsSysMst.logLevel.DBG, "dgv038ZALVANO010F010_CellContentDoubleClick", "（受領）明細セルコンテンツダブルクリックイベント")

        Try
            ' DataGridView reports RowIndex -1 for the column header row, so double-clicks there
            ' are ignored.
            If e.RowIndex <= -1 Then Exit Sub                                       'ヘッダー行クリックは処理をしない

            ' Only the selection checkbox column reacts. Other cells still get their normal
            ' double-click behaviour.
            If dgv038ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_RECEIPT_SELECTED Then
                ' A checkbox edit stays pending until it is committed. Without this commit, the
                ' count below would read the value from before the click.
                dgv038ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                ' The selected count is recalculated first so that setControlStyleReceipt can
                ' enable or disable controls from the new value.
                updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)
                Call setControlStyleReceipt()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '================================================================================
    '　機能：（受領）明細ヘッダクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub dgv038ZALVANO010F010_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv038ZALVANO010F010.ColumnHeaderMouseClick
        log(clsSysMst.logLevel.DBG, "dgv038ZALVANO010F010_ColumnHeaderMouseClick", "（受領）明細ヘッダクリックイベント")

        Try

            '表示データのない場合は処理しない
            If DirectCast(sender, DataGridView).Rows.Count <= 0 Then Exit Sub

            'プログラムでのソート以外は処理しない
            If DirectCast(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic _
            Then Exit Sub

            ' The wait cursor is set only after the empty-grid and sort-mode checks. The Finally
            ' block still runs on those early exits and sets the cursor back to default.
            Me.Cursor = Cursors.WaitCursor

            ' Sorts by the clicked column's DataPropertyName, which is the bound data field and
            ' not the column's display name, and also passes the column index. After rows are
            ' reordered, setGridStyle applies the selection styling again so it matches the new
            ' row order.
            cliGridSort.SortRow(DirectCast(sender, DataGridView), DirectCast(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

            '[再選択有データBOLDスタイル設定処理]
            setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '================================================================================
    '　機能：（受領）受領者ボタンクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn055ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn055ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn055ZALVANO010F010_Click", "（受領）受領者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Opens the staff picker in eIns mode. It passes the names of the receipt-person combo
            ' and label, not the controls themselves, and the combo's own DoctorFlg.
            cliStaff.dspStaffForm(Me, cmb056ZALVANO010F010.Name, lbl057ZALVANO010F010.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, cmb056ZALVANO010F010.DoctorFlg)

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '================================================================================
    '　機能：（受領）作成者ボタンクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn071ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn071ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn071ZALVANO010F010_Click", "（受領）作成者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Same call as the receipt-person button, but aimed at the creator combo and label
            ' pair (cmb072/lbl073) and its DoctorFlg.
            cliStaff.dspStaffForm(Me, cmb072ZALVANO010F010.Name, lbl073ZALVANO010F010.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, cmb072ZALVANO010F010.DoctorFlg)

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '================================================================================
    '　機能：（受領）受領ボタンクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn114ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn114ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn114ZALVANO010F010_Click", "（受領）受領ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' exeReceipt does all of the receipt work. An exception from it reaches ErrorProc
            ' here, and the cursor is still reset in Finally.
            Call exeReceipt()

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '================================================================================
    '　機能：（受領）頭書きボタンクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn120ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn120ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn120ZALVANO010F010_Click", "（受領）頭書きボタンクリックイベント")

        Try
            ' The next form is the heading settings form, opened in eRegister_Rent mode with the
            ' fixed second argument 1, through nextForm.
            Me.Cursor = Cursors.WaitCursor

            '***********************************************
            '次画面=頭書設定画面（受領）
            '***********************************************
            Call nextForm(New BRIVIVEL.BRIVIVEL050F010(BRIVIVEL.BRIVIVEL050F010.Enum_ExeMode.eRegister_Rent, 1))

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '================================================================================
    '　機能：（受領）プレビューボタンクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn121ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn121ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn121ZALVANO010F010_Click", "（受領）プレビューボタンクリックイベント")

        Try
            ' chkPrintData runs after the wait cursor is set. If it fails, Exit Sub still passes
            ' through Finally, so the cursor is reset.
            Me.Cursor = Cursors.WaitCursor

            'データチェック
            If Not chkPrintData(dgv038ZALVANO010F010, C_COL_RECEIPT_SELECTED, False) Then Exit Sub

            ' rdo118 selects the list report (ZALVANO010R010). Otherwise the slip (ZALVANO010E010)
            ' is produced. In this handler the first argument is False, and rdo125's state is
            ' passed through unchanged as the second. Using disposes the report object even if it
            ' throws.
            If rdo118ZALVANO010F010.Checked Then
                '***********************************************
                '帳票編集　（受領一覧表）
                '***********************************************
                Using objZALVANO010R010 As New ZALVANO010R010(Me)
                    objZALVANO010R010.exeReport(False, rdo125ZALVANO010F010.Checked)
                End Using
            Else
                '***********************************************
                '帳票編集　（伝票）
                '***********************************************
                Using objZALVANO010E010 As New ZALVANO010E010(Me)
                    objZALVANO010E010.exePrint(False, rdo125ZALVANO010F010.Checked)
                End Using
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '================================================================================
    '　機能：（受領）印刷ボタンクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn122ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn122ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn122ZALVANO010F010_Click", "（受領）印刷ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            'データチェック
            If Not chkPrintData(dgv038ZALVANO010F010, C_COL_RECEIPT_SELECTED, False) Then Exit Sub

            ' Matches the preview handler in every way except that True is passed as the first
            ' argument of exeReport/exePrint.
            If rdo118ZALVANO010F010.Checked Then
                '***********************************************
                '帳票編集　（受領一覧表）
                '***********************************************
                Using objZALVANO010R010 As New ZALVANO010R010(Me)
                    objZALVANO010R010.exeReport(True, rdo125ZALVANO010F010.Checked)
                End Using
            Else
                '***********************************************
                '帳票編集　（伝票）
                '***********************************************
                Using objZALVANO010E010 As New ZALVANO010E010(Me)
                    objZALVANO010E010.exePrint(True, rdo125ZALVANO010F010.Checked)
                End Using
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）返却へボタンクリック処理
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn133ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn133ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn133ZALVANO010F010_Click", "（貸出）返却へボタンクリック処理")

        Try
            '貸出明細表示後、選択行を操作している場合、又は選択済み行がある場合
            '　は返却へへ移動は処理されない（仮にdatatable等にデータが残存している場合は、残存しているデータをクリアする）
            If chkUpdatedOrAlreadyUpdate(dgv241ZALVANO010F010, C_COL_BACK_SELECTED) Then
                Call showMsg("E0003", "返却処理途中の", "返却へ移動", Nothing)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            '返却データのクリア（貸出データを上書きされた可能性があるため、毎回クリアする）
            If Not pdtBack Is Nothing Then
                ' The return table is emptied on every transfer, because pdtLend may have been
                ' reloaded since the last one. Rows left over from an earlier transfer would
                ' otherwise be duplicated.
                pdtBack.Rows.Clear()
            End If

            If Not pdtLend Is Nothing Then
                If pdtBack Is Nothing Then
                    ' DataTable.Clone copies only the schema, so on the first transfer pdtBack
                    ' starts empty with the same columns as pdtLend.
                    pdtBack = pdtLend.Clone
                End If

                ' A row is moved only if its UPDATED value is Updated or AlreadyUpdated. Both
                ' sides are compared as strings of the integer value, so a column holding either a
                ' number or its text matches. For example, rows flagged Updated, UnUpdate and
                ' AlreadyUpdated move the first and third rows and leave the second behind.
                For Each dRow As DataRow In pdtLend.Rows
                    If dRow.Item("UPDATED").ToString() = CInt(Enum_UpdateFlag.Updated).ToString() _
                    OrElse dRow.Item("UPDATED").ToString() = CInt(Enum_UpdateFlag.AlreadyUpdated).ToString() Then
                        ' SELECTED and UPDATED are changed on the source row before ImportRow, so
                        ' the imported copy arrives already checked and marked UnUpdate in the
                        ' return grid. The source row is discarded when pdtLend is cleared below.
                        dRow.Item("SELECTED") = Enum_CheckBox_Flg.CheckOn
                        dRow.Item("UPDATED") = Enum_UpdateFlag.UnUpdate
                        pdtBack.ImportRow(dRow)
                    End If
                Next
            End If

            If Not pdtBack Is Nothing Then
                ' Binding is followed by the count refresh and the return-area control style, so
                ' the new rows are counted before the tab is shown.
                dgv241ZALVANO010F010.DataSource = pdtBack                                        'データセット
                Call updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)           '表示件数更新
                Call setControlStyleBack()                                                  '返却エリア使用制限

                tab001ZALVANO010F010.SelectedTab = tpg214ZALVANO010F010                                       '返却のタブへ

                ' Grid styling is applied after the tab switch. The rows are already bound by this
                ' point, so the styling uses the imported selection values.
                Call setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)

                ' The transferred rows are removed from the lend side by clearing every row of
                ' pdtLend, including rows that were not moved. The lend buttons and counts are
                ' then reset to match an empty grid.
                If Not pdtLend Is Nothing Then
                    '貸出情報の画面への表示内容を削除する。
                    pdtLend.Rows.Clear()
                    Call setControlStyleLend(Enum_ExecStatusLend.eNone)
                    Call updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
                End If

            End If

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '================================================================================
    '　機能：（貸出）貸出更新へボタンクリック処理
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn134ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn134ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn134ZALVANO010F010_Click", "（貸出）貸出更新へボタンクリック処理")

        Try
            '貸出明細表示後、選択行を操作している場合、又は選択済み行がある場合
            '　は貸出更新へ移動処理されない（仮にdatatable等にデータが残存している場合は、残存しているデータをクリアする）
            If chkUpdatedOrAlreadyUpdate(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED) Then
                Call showMsg("E0003", "貸出更新処理途中の", "貸出更新へ移動", Nothing)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            '貸出更新データのクリア（貸出データを上書きされた可能性があるため、毎回クリアする）
            If Not pdtLendUpdate Is Nothing Then
                ' Cleared on every transfer so that rows from an earlier pdtLend load are not
                ' carried into this one.
                pdtLendUpdate.Rows.Clear()
            End If

            If Not pdtLend Is Nothing Then
                If pdtLendUpdate Is Nothing Then
                    ' Created by Clone on the first transfer only, so it shares pdtLend's columns
                    ' but none of its rows.
                    pdtLendUpdate = pdtLend.Clone
                End If

                ' Uses the same selection rule as the return transfer: only Updated or
                ' AlreadyUpdated rows are imported, as checked and UnUpdate.
                For Each dRow As DataRow In pdtLend.Rows
                    If dRow.Item("UPDATED").ToString() = CInt(Enum_UpdateFlag.Updated).ToString() _
                    OrElse dRow.Item("UPDATED").ToString() = CInt(Enum_UpdateFlag.AlreadyUpdated).ToString() Then
                        dRow.Item("SELECTED") = Enum_CheckBox_Flg.CheckOn
                        dRow.Item("UPDATED") = Enum_UpdateFlag.UnUpdate
                        pdtLendUpdate.ImportRow(dRow)
                    End If
                Next
            End If

            If Not pdtLendUpdate Is Nothing Then
                ' Bind, count, then apply the lend-update area control style, in the same order as
                ' the return transfer.
                dgv397ZALVANO010F010.DataSource = pdtLendUpdate                                        'データセット
                Call updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)           '表示件数更新
                Call setControlStyleLendUpdate()                                                  '貸出更新エリア使用制限

                tab001ZALVANO010F010.SelectedTab = tpg381ZALVANO010F010                                       '貸出更新のタブへ

                Call setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)

                ' As in the return transfer, the whole lend table is cleared and the lend area is
                ' reset to eNone.
                If Not pdtLend Is Nothing Then
                    '貸出情報の画面への表示内容を削除する。
                    pdtLend.Rows.Clear()
                    Call setControlStyleLend(Enum_ExecStatusLend.eNone)
                    Call updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
                End If

            End If


        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '================================================================================
    '　機能：（貸出）患者番号チェックボックス状態変更イベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub rdo143ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo143ZALVANO010F010.CheckedChanged
        ' Logging is skipped while the control cannot take focus, for example while it is hidden
        ' or disabled, so programmatic state changes are not logged.
        If rdo143ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo143ZALVANO010F010_CheckedChanged", "（貸出）患者番号チェックボックス状態変更イベント")
        End If

        Try
            ' CheckedChanged fires when a button becomes checked and also when it becomes
            ' unchecked. setMaskMode_Lend can therefore run more than once per switch and must
            ' give the same result each time.
            Call setMaskMode_Lend()

        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '================================================================================
    '　機能：（貸出）病歴番号チェックボックス状態変更イベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub rdo144ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo144ZALVANO010F010.CheckedChanged
        ' The log condition tests rdo143's CanFocus, not this button's own.
        If rdo143ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo144ZALVANO010F010_CheckedChanged", "（貸出）病歴番号チェックボックス状態変更イベント")
        End If

        Try
            ' Recomputes the lend input mask from the current radio selection, the same as the
            ' other search-key radio handlers.
            Call setMaskMode_Lend()

        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '================================================================================
    '　機能：（貸出）患者番号＋入番チェックボックス状態変更イベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub rdo145ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo145ZALVANO010F010.CheckedChanged
        ' Logging again depends on rdo143's CanFocus. The mask update below runs in every case.
        If rdo143ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo145ZALVANO010F010_CheckedChanged", "（貸出）患者番号＋入番チェックボックス状態変更イベント")
        End If

        Try
            Call setMaskMode_Lend()

        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）患者番号チェックボックス状態変更イベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub rdo490ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo490ZALVANO010F010.CheckedChanged
        ' This handler tests its own CanFocus before logging, unlike the rdo144/145/146 handlers.
        If rdo490ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo490ZALVANO010F010_CheckedChanged", "（貸出）患者番号チェックボックス状態変更イベント")
        End If

        Try
            ' Leads to the same mask update as the other search-key radio buttons.
            Call setMaskMode_Lend()

        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）バーコードチェックボックス状態変更イベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub rdo146ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo146ZALVANO010F010.CheckedChanged
        ' Logging depends on rdo143's CanFocus. setMaskMode_Lend runs whether or not the log line
        ' is written.
        If rdo143ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo146ZALVANO010F010_CheckedChanged", "（貸出）バーコードチェックボックス状態変更イベント")
        End If

        Try
            Call setMaskMode_Lend()

        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）条件検索ボタンクリックイベント
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn150ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn150ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn150ZALVANO010F010_Click", "（貸出）条件検索ボタンクリックイベント")

        Try
            '単位チェック
            If chk128ZALVANO010F010.Checked _
            OrElse chk129ZALVANO010F010.Checked _
            OrElse chk130ZALVANO010F010.Checked _
            OrElse chk131ZALVANO010F010.Checked _
            OrElse chk132ZALVANO010F010.Checked Then
                '処理を続行
            Else
                ' At least one of the five unit checkboxes (chk128 to chk132) must be on. If none
                ' is, E0014 is shown and no search form opens.
                Call showMsg("E0014", "貸出物", Nothing)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The chosen units are stored in the pLendUnit field as well as passed to the search
            ' form, so the value stays available to the form after this handler returns.
            pLendUnit = getUnitLend()

            '***************************************
            '検索画面へ　【貸出】
            '***************************************
            Me.frmZALVANO020F020 = New ZALVANO020F020(ZALVANO020F020.Enum_SrchExeMode.eLend, pLendUnit)
            ' The search form is kept in frmZALVANO020F020 before nextForm opens it, so the form
            ' object can be reached through that field later.
            Call nextForm(Me.frmZALVANO020F020)

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）全選択ボタンクリック
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn153ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn153ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn153ZALVANO010F010_Click", "（貸出）全選択ボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Only cells that are not read-only are checked, so locked rows keep their current
            ' state. The value is written as the integer of CheckOn.
            For Each dgvRow As DataGridViewRow In dgv162ZALVANO010F010.Rows
                If Not dgvRow.Cells(C_COL_LEND_SELECTED).ReadOnly Then
                    dgvRow.Cells(C_COL_LEND_SELECTED).Value = CInt(Enum_CheckBox_Flg.CheckOn)
                End If
            Next

            '表示件数更新
            updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
            ' The count is refreshed first, and then the lend controls are restyled with status
            ' eNone.
            Call setControlStyleLend(Enum_ExecStatusLend.eNone)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）全解除ボタンクリック
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn154ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn154ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn154ZALVANO010F010_Click", "（貸出）全解除ボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            For Each dgvRow As DataGridViewRow In dgv162ZALVANO010F010.Rows

                If Not dgvRow.Cells(C_COL_LEND_SELECTED).ReadOnly Then

                    ' Clearing writes the integer 0 to the same editable cells. Read-only cells
                    ' are skipped, as in select all.
                    dgvRow.Cells(C_COL_LEND_SELECTED).Value = 0

                End If

            Next

            '表示件数更新
            updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
            ' After the counts are refreshed, the lend controls go back to status eNone.
            Call setControlStyleLend(Enum_ExecStatusLend.eNone)

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）並べ替えボタンクリック
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '■機能詳細　【仕様/type/ref　（テーブルID） 】
    '　1.並べ替え画面へ遷移
    '================================================================================
    Private Sub btn155ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn155ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn155ZALVANO010F010_Click", "（貸出）並べ替えボタンクリック")

        Try
            ' The sort form receives the lend grid and the same cliGridSort instance that the
            ' receipt header-click handler uses, so both sort paths share that object.
            Me.Cursor = Cursors.WaitCursor

            '***************************************
            '検索画面へ
            '***************************************
            Call nextForm(New BRIVIVEL.BRIVIVEL020F010(dgv162ZALVANO010F010, cliGridSort))

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '================================================================================
    '　機能：（貸出）選択外クリアボタンクリック
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn156ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn156ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn156ZALVANO010F010_Click", "（貸出）選択外クリアボタンクリック")

        Try
            Me.Cursor = Cursors.WaitCursor

            If Not pdtLend Is Nothing Then
                ' delUnSelectRow returns a table that replaces pdtLend. The grid is rebound to the
                ' returned table in case it is a different object from the one bound before.
                pdtLend = delUnSelectRow(pdtLend)

                dgv162ZALVANO010F010.DataSource = pdtLend                 'データセット

                ' The default order is restored before setGridStyle runs, so styling is applied to
                ' the final row order.
                DefaultSort(dgv162ZALVANO010F010)

                Call setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

                '表示件数更新
                Call updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)

                'ボタン押下不可制御
                Call setControlStyleLend(Enum_ExecStatusLend.eNone)
            End If

        Catch ex As System.Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '================================================================================
    '　機能：（貸出）全クリアボタンクリック
    '　引数：sender,e (標準引数)
    '　戻値：無し
    '================================================================================
    Private Sub btn157ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn157ZALVANO010F010.Click
        log(clsSysMst.logLevel.DBG, "btn157ZALVANO010F010_Click", "（貸出）全クリアボタンクリック")

        Try
            ' If pdtLend is Nothing, nothing happens: no focus change and no reset of the search
            ' sequence.
            If Not pdtLend Is Nothing Then
                ' No wait cursor is shown here, because clearing rows is a single operation on the
                ' bound table.
                pdtLend.Rows.Clear()

                dgv162ZALVANO010F010.DataSource = pdtLend                 'データセット

                Call setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

                '表示件数更新
                Call updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
                Call setControlStyleLend(Enum_ExecStatusLend.eNone)

                ' After clearing, focus goes to the msk147 input with the caret at position 0 and
                ' nothing selected, ready for the next entry.
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)

                ' piSearch_Seq_Lend is set back to 0 together with the data, so the search
                ' sequence restarts from zero with the empty grid.
                piSearch_Seq_Lend = 0

            End If
        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region


End Class
