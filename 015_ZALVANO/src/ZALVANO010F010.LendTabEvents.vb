' Event handlers for the lending tab of ZALVANO010F010. Clicks on the lend grid
' dgv162ZALVANO010F010 open detail forms, delete rows, or commit check box edits and then refresh
' the selection counts and control state. When the lend purpose or issue date changes,
' setExpectBack_Dt recalculates the expected-back date, and the last handled values are cached in
' pstrLEND_LENDAIM_CD and pstrLEND_ISSUE_DT so unchanged fields are skipped. The borrower and
' taker pairs share one pattern: Enter stores the department code, and Validated rebinds the staff
' list only if that code changed. A _Bind flag stops SelectedIndexChanged from writing the
' department back during the rebind. Each handler wraps its work in Try and sends caught
' exceptions to ErrorProc(ex, True).
Imports TELREMEX.clsSysMst
Imports XCM.clsComFnc

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "明細Column"

#End Region

#Region "コントロール"

#End Region

#Region "内部変数"

#End Region


#Region "貸出(貸出)"

    ''' <summary>
    ''' （貸出）明細セルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv162ZALVANO010F010_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv162ZALVANO010F010.CellClick

        ' The log call sits before the Try, so an exception thrown by log itself is not handled by
        ' this Catch.
        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv162ZALVANO010F010_CellClick", "（貸出）明細セルクリックイベント")

        Try
            ' A RowIndex of -1 is the column header row, so header clicks are ignored here;
            ' sorting is handled in ColumnHeaderMouseClick.
            If e.RowIndex <= -1 Then
                Return
            End If

            Me.Cursor = Cursors.WaitCursor
            ' Dispatches on the column Name rather than its index, so moving columns does not
            ' change which action runs; clicks on any other column do nothing.
            Select Case dgv162ZALVANO010F010.Columns(e.ColumnIndex).Name
                Case C_COL_LEND_MNGSTATUS
                    ' Patient number comes from the visible cell, while HSP_HISTORY_NO and CH_NO
                    ' come through getRowData; CInt throws on an empty or non-numeric value, and
                    ' the Catch passes that to ErrorProc.
                    nextForm(New BRIVIVEL.BRIVIVEL080F010(BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode, _
                                                dgv162ZALVANO010F010.CurrentRow.Cells(C_COL_LEND_PATIENT_NO).Value.ToString(), CInt(getRowData(dgv162ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), _
                                                CInt(getRowData(dgv162ZALVANO010F010.CurrentRow, "CH_NO").ToString)))

                Case C_COL_LEND_PATIENT_NO
                    ' Write permission is checked first: with pbWrite MEN010F010 opens, with only
                    ' pbRead MEN140F010 opens, and with neither no form opens.
                    If pbWrite Then
                        nextForm(New MEN.MEN010F010(dgv162ZALVANO010F010.CurrentRow.Cells(C_COL_LEND_PATIENT_NO).Value.ToString(), CInt(getRowData(dgv162ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), CInt(getRowData(dgv162ZALVANO010F010.CurrentRow, "CH_NO").ToString)))
                    ElseIf pbRead Then
                        nextForm(New MEN.MEN140F010(dgv162ZALVANO010F010.CurrentRow.Cells(C_COL_LEND_PATIENT_NO).Value.ToString(), CInt(getRowData(dgv162ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), CInt(getRowData(dgv162ZALVANO010F010.CurrentRow, "CH_NO").ToString)))
                    End If

                ' Delete column. If the grid is bound to pdtLend, removing the grid row marks its
                ' DataRow deleted and AcceptChanges then drops it without a pending delete. The
                ' header style, counts and control state are refreshed in that order, so the
                ' counts no longer include the removed row.
                Case C_COL_LEND_DEL     '[削除]

                    'グリッド削除(非表示)
                    dgv162ZALVANO010F010.Rows.RemoveAt(e.RowIndex)

                    'テーブル引当
                    pdtLend.AcceptChanges()

                    '明細ヘッダ[選択]のチェックを固定
                    setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

                    '■表示件数取得■
                    updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)

                    'コントロール制御
                    setControlStyleLend(Enum_ExecStatusLend.eNone)

            End Select

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            ' Runs on the early Return too; the cursor is set back to Default even though it was
            ' never changed in that case.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）明細セルコンテンツクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv162ZALVANO010F010_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv162ZALVANO010F010.CellContentClick

        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv162ZALVANO010F010_CellContentClick", "（貸出）明細セルコンテンツクリックイベント")

        Try
            If e.RowIndex <= -1 Then
                Return
            End If

            'カラム[選択]の場合、チェックボックスのセル値を更新する
            If dgv162ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_LEND_SELECTED Then
                ' Commits the check box edit to the cell value right away. Without it,
                ' updDisplayCount would read the old value and the count would lag one click
                ' behind.
                dgv162ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
                '■表示件数取得■
                updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
                'コントロール制御
                setControlStyleLend(Enum_ExecStatusLend.eNone)

                ' After a toggle, focus moves to msk147ZALVANO010F010; the double-click handler
                ' does not do this.
                msk147ZALVANO010F010.Focus()
            End If

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）明細セルコンテンツダブルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv162ZALVANO010F010_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv162ZALVANO010F010.CellContentDoubleClick

        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv162ZALVANO010F010_CellContentDoubleClick", "（貸出）明細セルコンテンツダブルクリックイベント")

        Try
            If e.RowIndex <= -1 Then
                Return
            End If

            'カラム[選択]の場合、チェックボックスのセル値を更新する
            If dgv162ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_LEND_SELECTED Then
                ' A second quick click on a check box cell raises CellContentDoubleClick instead
                ' of CellContentClick, so the same commit and recount are repeated here to keep
                ' rapid toggles counted.
                dgv162ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                '■表示件数取得■
                updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)

                'コントロール制御
                setControlStyleLend(Enum_ExecStatusLend.eNone)
            End If

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）明細ヘッダクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv162ZALVANO010F010_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv162ZALVANO010F010.ColumnHeaderMouseClick

        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv162ZALVANO010F010_ColumnHeaderMouseClick", "（貸出）明細ヘッダクリックイベント")

        Try
            '明細行なしの場合は抜ける
            If DirectCast(sender, DataGridView).Rows.Count <= 0 Then
                ' With no rows there is nothing to sort, and setGridStyle is not reapplied.
                Return
            End If

            'プログラムによるソート指定のカラム以外はソートしない
            If DirectCast(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                ' Only columns with SortMode Programmatic are sorted here; Automatic columns are
                ' sorted by the grid itself and NotSortable columns stay as they are.
                Return
            End If

            ' The sort key is the column's DataPropertyName, not its header text. The [選択] header
            ' style is reapplied after each sort, as it is after a delete.
            Me.Cursor = Cursors.WaitCursor

            '一覧ソート
            '   カラムにひもづくプロパティ名でソートを行う
            cliGridSort.SortRow(DirectCast(sender, DataGridView), DirectCast(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

            '明細ヘッダ[選択]のチェックを固定
            setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

        Catch ex As Exception

            '例外発生
            ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出目的検証後イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb164ZALVANO010F010_Validated(sender As System.Object, e As System.EventArgs) Handles cmb164ZALVANO010F010.Validated

        log(TELREMEX.clsSysMst.logLevel.DBG, "cmb164ZALVANO010F010_Validated", "（貸出）貸出目的検証後イベント")

        Try
            ' If the purpose text equals the value cached by the last recalculation, the field was
            ' left unchanged, so setExpectBack_Dt is not called again.
            If pstrLEND_LENDAIM_CD = cmb164ZALVANO010F010.Text Then
                Exit Sub
            End If
            ' Gets the purpose table pdtLendAim_Lend with the purpose combo, issue date and
            ' expected-back date controls.
            setExpectBack_Dt(pdtLendAim_Lend, cmb164ZALVANO010F010, dte167ZALVANO010F010, dte179ZALVANO010F010)
            ' Both caches are refreshed here and in the issue date handler. Example: the purpose
            ' changes from A to B; this handler recalculates and caches B and the current date, so
            ' leaving the date field unchanged afterwards returns at the date check.
            pstrLEND_LENDAIM_CD = cmb164ZALVANO010F010.Text
            pstrLEND_ISSUE_DT = dte167ZALVANO010F010.Text

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出日検証後イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dte167ZALVANO010F010_Validated(sender As System.Object, e As System.EventArgs) Handles dte167ZALVANO010F010.Validated

        log(TELREMEX.clsSysMst.logLevel.DBG, "dte167ZALVANO010F010_Validated", "（貸出）貸出日検証後イベント")

        Try
            ' Mirrors the purpose handler: an unchanged issue date is skipped, and a changed one
            ' recalculates and refreshes both caches.
            If pstrLEND_ISSUE_DT = dte167ZALVANO010F010.Text Then
                Return
            End If
            setExpectBack_Dt(pdtLendAim_Lend, cmb164ZALVANO010F010, dte167ZALVANO010F010, dte179ZALVANO010F010)
            pstrLEND_LENDAIM_CD = cmb164ZALVANO010F010.Text
            pstrLEND_ISSUE_DT = dte167ZALVANO010F010.Text

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）借用者部門コードENTER時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb172ZALVANO010F010_Enter(sender As System.Object, e As System.EventArgs) Handles cmb172ZALVANO010F010.Enter

        log(TELREMEX.clsSysMst.logLevel.DBG, "cmb172ZALVANO010F010_Enter", "（貸出）借用者部門コードENTER時イベント")

        Try
            ' Stores the department code on entry. cmb172ZALVANO010F010_Validated compares against
            ' it, so the staff list is rebuilt only if the code changed while the field had focus.
            pstrBorrowerDiv_CD_Lend = cmb172ZALVANO010F010.Text

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）借用者コード変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb169ZALVANO010F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb169ZALVANO010F010.SelectedIndexChanged

        ' The log level depends on CanFocus: DBG when the combo can take focus, NRM otherwise.
        If cmb169ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "cmb169ZALVANO010F010_SelectedIndexChanged", "（貸出）借用者コード変更イベント")
        Else
            log(TELREMEX.clsSysMst.logLevel.NRM, "cmb169ZALVANO010F010_SelectedIndexChanged", "（貸出）借用者コード変更イベント")
        End If

        Dim idx As Integer

        Try
            'ガードチェック
            If (pdtStaffDiv_Borrower_Lend Is Nothing OrElse pdtStaffDiv_Borrower_Lend.Rows.Count <= 0) Then
                Exit Sub
            End If

            ' True while cmb172ZALVANO010F010_Validated rebinds the staff list, so index changes
            ' raised by that rebind do not write the department back.
            If pbStaff_Borrower_Lend_Bind Then Exit Sub

            ' Two-step lookup. Find the staff row whose STAFF_CD matches the combo text, take its
            ' STAFFDIV_CD, then find that code in the department table. The text is set only when
            ' both lookups return an index above -1. Example: staff S01 at row 3 has STAFFDIV_CD
            ' D02, and D02 is found in the department table, so cmb172ZALVANO010F010 shows D02.
            idx = CInt(cliCom.getIndexFromDataTable(pdtStaff_Borrower_Lend, "STAFF_CD", cmb169ZALVANO010F010.Text))
            If idx > -1 Then
                idx = CInt(cliCom.getIndexFromDataTable(pdtStaffDiv_Borrower_Lend, "STAFFDIV_CD", pdtStaff_Borrower_Lend.Rows(idx).Item("STAFFDIV_CD").ToString))
                If idx > -1 Then
                    ' Setting the text here does not update pstrBorrowerDiv_CD_Lend, which changes
                    ' only in the Enter handler.
                    cmb172ZALVANO010F010.Text = pdtStaffDiv_Borrower_Lend.Rows(idx).Item("STAFFDIV_CD").ToString
                End If
            End If

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）借用者ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn168ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn168ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn168ZALVANO010F010_Click", "（貸出）借用者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Passes the names of the code combo and name text box, not the controls, plus eIns
            ' mode and the combo's DoctorFlg to cliStaff.dspStaffForm.
            cliStaff.dspStaffForm(Me, cmb169ZALVANO010F010.Name, txt170ZALVANO010F010.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, cmb169ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）帯出者部門コードENTER時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb184ZALVANO010F010_Enter(sender As System.Object, e As System.EventArgs) Handles cmb184ZALVANO010F010.Enter

        log(TELREMEX.clsSysMst.logLevel.DBG, "cmb184ZALVANO010F010_Enter", "（貸出）帯出者部門コードENTER時イベント")

        Try
            ' Taker counterpart of the borrower Enter snapshot, compared later in
            ' cmb184ZALVANO010F010_Validated.
            pstrTakerDiv_CD_Lend = cmb184ZALVANO010F010.Text

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）借用者部門コード検証後イベント
    ''' </summary>
    ''' <param name="sender">コントロール([借用者部門コード])</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb172ZALVANO010F010_Validated(sender As System.Object, e As System.EventArgs) Handles cmb172ZALVANO010F010.Validated

        log(TELREMEX.clsSysMst.logLevel.DBG, "cmb172ZALVANO010F010_Validated", "（貸出）借用者部門コード検証後イベント")

        Try

            ' An unchanged department keeps the current staff list and selection.
            If cmb172ZALVANO010F010.Text = pstrBorrowerDiv_CD_Lend Then
                Exit Sub
            End If

            ' Saves the current staff code and name before setBorrower_Cd_Lend runs, then sets the
            ' _Bind flag so SelectedIndexChanged events raised during it return at the flag check.
            pstrStaff_Borrower_Cd_Lend = cmb169ZALVANO010F010.Text
            pstrStaff_Borrower_Nm_Lend = txt170ZALVANO010F010.Text
            pbStaff_Borrower_Lend_Bind = True
            setBorrower_Cd_Lend()

            ' Writes the saved code and name back after the rebind, so the user's entry is kept.
            cmb169ZALVANO010F010.Text = pstrStaff_Borrower_Cd_Lend
            txt170ZALVANO010F010.Text = pstrStaff_Borrower_Nm_Lend
            pbStaff_Borrower_Lend_Bind = False

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            ' Clears the flag even when setBorrower_Cd_Lend throws, so the index-changed handler
            ' is not left disabled.
            pbStaff_Borrower_Lend_Bind = False
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）帯出者コード変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb181ZALVANO010F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb181ZALVANO010F010.SelectedIndexChanged

        If cmb181ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "cmb181ZALVANO010F010_SelectedIndexChanged", "（貸出）帯出者コード変更イベント")
        Else
            log(TELREMEX.clsSysMst.logLevel.NRM, "cmb181ZALVANO010F010_SelectedIndexChanged", "（貸出）帯出者コード変更イベント")
        End If

        Dim idx As Integer

        Try
            'ガードチェック
            If (pdtStaffDiv_Taker_Lend Is Nothing OrElse pdtStaffDiv_Taker_Lend.Rows.Count <= 0) Then
                Exit Sub
            End If

            If pbStaff_Taker_Lend_Bind Then Exit Sub

            ' Same two-step lookup as the borrower handler, over pdtStaff_Taker_Lend and
            ' pdtStaffDiv_Taker_Lend, setting cmb184ZALVANO010F010 only when both indexes are
            ' above -1.
            idx = CInt(cliCom.getIndexFromDataTable(pdtStaff_Taker_Lend, "STAFF_CD", cmb181ZALVANO010F010.Text))
            If idx > -1 Then
                idx = CInt(cliCom.getIndexFromDataTable(pdtStaffDiv_Taker_Lend, "STAFFDIV_CD", pdtStaff_Taker_Lend.Rows(idx).Item("STAFFDIV_CD").ToString))
                If idx > -1 Then
                    cmb184ZALVANO010F010.Text = pdtStaffDiv_Taker_Lend.Rows(idx).Item("STAFFDIV_CD").ToString
                End If
            End If

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）帯出者部門コード検証後イベント
    ''' </summary>
    ''' <param name="sender">コントロール([貸出：帯出者部門コード])</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb184ZALVANO010F010_Validated(sender As System.Object, e As System.EventArgs) Handles cmb184ZALVANO010F010.Validated

        log(TELREMEX.clsSysMst.logLevel.DBG, "cmb184ZALVANO010F010_Validated", "（貸出）帯出者部門コード検証後イベント")

        Try

            If cmb184ZALVANO010F010.Text = pstrTakerDiv_CD_Lend Then
                Exit Sub
            End If

            ' Taker counterpart of the borrower rebind: save the code and name, set
            ' pbStaff_Taker_Lend_Bind, call setTaker_Cd_Lend, then restore both texts.
            pstrStaff_Taker_Cd_Lend = cmb181ZALVANO010F010.Text
            pstrStaff_Taker_Nm_Lend = txt182ZALVANO010F010.Text
            pbStaff_Taker_Lend_Bind = True
            setTaker_Cd_Lend()

            cmb181ZALVANO010F010.Text = pstrStaff_Taker_Cd_Lend
            txt182ZALVANO010F010.Text = pstrStaff_Taker_Nm_Lend
            pbStaff_Taker_Lend_Bind = False

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            ' Cleared in Finally for the same reason as the borrower flag.
            pbStaff_Taker_Lend_Bind = False
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）帯出者ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn180ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn180ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn180ZALVANO010F010_Click", "（貸出）帯出者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Same picker call as the borrower button, aimed at the taker code combo and name text
            ' box.
            cliStaff.dspStaffForm(Me, cmb181ZALVANO010F010.Name, txt182ZALVANO010F010.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, cmb181ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出中一覧起動処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn174ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn174ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn174ZALVANO010F010_Click", "（貸出）貸出中一覧起動処理")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Passes the borrower code, name and department texts exactly as they are, including
            ' empty ones.
            nextForm(New BRIVIVEL.BRIVIVEL080F070(cmb169ZALVANO010F010.Text, txt170ZALVANO010F010.Text, cmb172ZALVANO010F010.Text))

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出取扱者ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn188ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn188ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn188ZALVANO010F010_Click", "（貸出）貸出取扱者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Here the picker's name target is the label lbl190ZALVANO010F010 rather than a text
            ' box.
            cliStaff.dspStaffForm(Me, cmb189ZALVANO010F010.Name, lbl190ZALVANO010F010.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, cmb189ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出情報クリア(M)ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn191ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn191ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn191ZALVANO010F010_Click", "（貸出）貸出情報クリア(M)ボタンクリックイベント")

        Try
            ' No wait cursor is shown around clearLendItem.
            clearLendItem()

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn192ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn192ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn192ZALVANO010F010_Click", "（貸出）貸出ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The cursor is reset in Finally even if exeLend throws.
            exeLend()

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出準備ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn492ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn492ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn492ZALVANO010F010_Click", "（貸出）貸出準備ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Same wrapping as the lend button: wait cursor, call, and reset in Finally.
            exeLendPrepare()

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出伝票プレビューボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">コントロール([貸出：貸出伝票プレビュー])</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn196ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn196ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn196ZALVANO010F010_Click", "（貸出）貸出伝票プレビューボタンクリックイベント")

        Try

            ' chkPrintData gates printing; Exit Try jumps to Finally, so nothing is printed and
            ' the cursor reset runs harmlessly.
            If Not chkPrintData(dgv162ZALVANO010F010, C_COL_LEND_SELECTED, False) Then
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            '貸出票印刷
            Using frmPrint As New BRIVIVEL.BRIVIVEL080E010(Me, rdo212ZALVANO010F010.Checked)
                ' Only rows whose selection cell equals CheckOn and whose UPDATED value equals
                ' Updated are printed. DirectCast to DataRowView requires a grid bound to a
                ' DataView, and a Nothing cell value makes ToString throw; either error goes to
                ' ErrorProc.
                Dim printList As New List(Of BRIVIVEL.datBRIVIVEL080E010)
                For Each row As DataGridViewRow In dgv162ZALVANO010F010.Rows
                    '印刷チェック及び、表示されている行かチェック()
                    If row.Cells(C_COL_LEND_SELECTED).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso getRowData(row, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) Then
                        Dim rowView As DataRow = DirectCast(row.DataBoundItem, DataRowView).Row
                        ' Each entry is keyed by patient number, history number, CH_NO, item code
                        ' and serial number; the three numeric keys go through CInt and throw if
                        ' they are not numeric.
                        printList.Add(New BRIVIVEL.datBRIVIVEL080E010(rowView("PATIENT_NO").ToString _
                                                , CInt(rowView("HSP_HISTORY_NO").ToString) _
                                                , CInt(rowView("CH_NO").ToString) _
                                                , rowView("LENDITEM_CD").ToString _
                                                , CInt(rowView("LENDSERIAL_NO").ToString)))
                    End If
                Next
                '貸出票印刷
                frmPrint.exePrint_KashidashiHyo(printList, False, True)
            End Using

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）貸出伝票印刷ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">コントロール([貸出：貸出伝票印刷])</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn197ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn197ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn197ZALVANO010F010_Click", "（貸出）貸出伝票印刷ボタンクリックイベント")

        Try

            If Not chkPrintData(dgv162ZALVANO010F010, C_COL_LEND_SELECTED, False) Then
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            '貸出票印刷
            Using frmPrint As New BRIVIVEL.BRIVIVEL080E010(Me, rdo212ZALVANO010F010.Checked)
                Dim printList As New List(Of BRIVIVEL.datBRIVIVEL080E010)
                For Each row As DataGridViewRow In dgv162ZALVANO010F010.Rows
                    '印刷チェック及び、表示されている行かチェック()
                    If row.Cells(C_COL_LEND_SELECTED).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso getRowData(row, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) Then
                        Dim rowView As DataRow = DirectCast(row.DataBoundItem, DataRowView).Row
                        ' Builds the same list as the preview button; the only difference is that
                        ' exePrint_KashidashiHyo gets True instead of False as its second
                        ' argument.
                        printList.Add(New BRIVIVEL.datBRIVIVEL080E010(rowView("PATIENT_NO").ToString _
                                                , CInt(rowView("HSP_HISTORY_NO").ToString) _
                                                , CInt(rowView("CH_NO").ToString) _
                                                , rowView("LENDITEM_CD").ToString _
                                                , CInt(rowView("LENDSERIAL_NO").ToString)))
                    End If
                Next
                '貸出票印刷
                frmPrint.exePrint_KashidashiHyo(printList, True, True)
            End Using

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （貸出）頭書き画面起動イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn203ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn203ZALVANO010F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn203ZALVANO010F010_Click", "（貸出）頭書き画面起動イベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Opens BRIVIVEL050F010 in eRegister_Rent mode with the second argument fixed at 2.
            nextForm(New BRIVIVEL.BRIVIVEL050F010(BRIVIVEL.BRIVIVEL050F010.Enum_ExeMode.eRegister_Rent, 2))

        Catch ex As Exception
            '例外発生
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

End Class
