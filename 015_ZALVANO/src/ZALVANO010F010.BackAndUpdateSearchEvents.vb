' Event handlers for two tabs of one form: a return tab built around grid dgv241 with table
' pdtBack, and an update tab built around grid dgv292 with table pdtUpdate. Most handlers follow
' one pattern: log the event, switch to the wait cursor, delegate to inherited helpers such as
' nextForm, setGridStyle, updDisplayCount and setControlStyleBack or setControlStyleUpdate, send
' any exception to ErrorProc, and restore the cursor in Finally. After any change to rows or
' checkboxes, the handlers call updDisplayCount and then the tab's setControlStyle routine, and
' setGridStyle is reapplied whenever rows are removed, reordered or rebound. Shared state touched
' here includes pLendUnit, frmZALVANO020F020, piSearch_Seq_Update and the cliGridSort object,
' which both the header sort and the sort-settings form use.
Option Explicit On
Option Infer Off

Imports TELREMEX
Imports XCM.clsCall

Partial Public Class ZALVANO010F010
    Inherits ZALVANO.ZALVANO000F010

#Region "明細関連"

    ' 「返却」タブの明細がクリックされた時の処理(A)
    Private Sub dgv241ZALVANO010F010_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv241ZALVANO010F010.CellClick

        ' The log call sits outside the Try, so an exception thrown by log itself is not routed to
        ' ErrorProc and propagates to the event source.
        log(clsSysMst.logLevel.NRM, "dgv241ZALVANO010F010_CellClick", "（返却）明細セルクリックイベント")

        ' Exit Sub inside the Try still runs the Finally block, so the default cursor is restored
        ' even on the early return.
        Try
            ' 行が選択されていない時は戻る
            If e.RowIndex <= -1 Then Exit Sub

            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' ************************************************
            ' マスタメンテ
            ' ************************************************
            Select Case dgv241ZALVANO010F010.Columns(e.ColumnIndex).Name

                ' The row values are read from CurrentRow rather than from e.RowIndex, so this
                ' relies on the clicked row having become the current row. If getRowData returns
                ' something that does not convert to a number, CInt throws and the Catch below
                ' handles it.
                Case C_COL_BACK_MNGSTATUS

                    ' A-2：運用状況照会

                    nextForm(New BRIVIVEL.BRIVIVEL080F010( _
                              BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, _
                              BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode, _
                              dgv241ZALVANO010F010.CurrentRow.Cells(C_COL_BACK_PATIENT_NO).Value.ToString, _
                              CInt(getRowData(dgv241ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), _
                              CInt(getRowData(dgv241ZALVANO010F010.CurrentRow, "CH_NO").ToString) _
                             ))

                ' The patient-number column opens one of two forms with the same three arguments
                ' (patient number, history number, CH_NO), depending on the permission flags.
                Case C_COL_BACK_PATIENT_NO
                    ' pbWrite is checked first, so a user with both flags gets the editable form;
                    ' with neither flag set, the click does nothing.
                    If pbWrite = True Then
                        ' MEN010F010：診療情報画面起動
                        nextForm(New MEN.MEN010F010( _
                                      dgv241ZALVANO010F010.CurrentRow.Cells(C_COL_BACK_PATIENT_NO).Value.ToString, _
                                      CInt(getRowData(dgv241ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), _
                                      CInt(getRowData(dgv241ZALVANO010F010.CurrentRow, "CH_NO").ToString) _
                                    ))
                    ElseIf pbRead = True Then
                        ' This is the read-only branch, reached only when pbWrite is False and
                        ' pbRead is True.
                        nextForm(New MEN.MEN140F010( _
                                      dgv241ZALVANO010F010.CurrentRow.Cells(C_COL_BACK_PATIENT_NO).Value.ToString, _
                                      CInt(getRowData(dgv241ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), _
                                      CInt(getRowData(dgv241ZALVANO010F010.CurrentRow, "CH_NO").ToString) _
                                    ))
                    End If
                ' Deleting removes the grid row first, then commits pdtBack. AcceptChanges commits
                ' every pending change in the table, so any deleted row is dropped for good and
                ' all remaining rows become Unchanged. Styles and counts are recomputed afterwards
                ' because row positions have shifted.
                Case C_COL_BACK_DEL

                    ' A-4 :明細の削除

                    ' グリッドから選択レコードを削除する
                    dgv241ZALVANO010F010.Rows.RemoveAt(e.RowIndex)

                    ' テーブルにレコードを反映する
                    pdtBack.AcceptChanges()

                    ' 選択チェックボックスの背景色設定
                    setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)

                    ' 件数表示更新
                    updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)

                    ' コントロールの制御
                    setControlStyleBack()

            End Select

        Catch ex As Exception

            ' All exceptions raised inside the handler end up here, and the Finally still resets
            ' the cursor.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「返却」タブの明細がコンテンツセル内でクリックされた時の処理
    Private Sub dgv241ZALVANO010F010_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv241ZALVANO010F010.CellContentClick

        ' CellContentClick fires only when the clicked point is on the cell's content, such as the
        ' checkbox glyph, not merely anywhere in the cell.
        log(clsSysMst.logLevel.NRM, "dgv241ZALVANO010F010_CellContentClick", "（返却）明細セルコンテンツクリックイベント")

        ' The header row reports RowIndex -1, which this guard rejects.
        Try
            ' 行が選択されていない時は戻る
            If e.RowIndex <= -1 Then Exit Sub

            ' 選択チェックボックスがセル内でクリックされた時
            If dgv241ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_BACK_SELECTED Then

                ' When this event fires, the checkbox cell still holds its toggled value as an
                ' uncommitted edit. CommitEdit pushes that value into the cell, so updDisplayCount
                ' counts the new state; without it the count would lag one click behind.
                dgv241ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                ' 件数更新
                updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)

                ' コントロールの制御
                setControlStyleBack()

                ' フォーカスの設定
                msk228ZALVANO010F010.Focus()

            End If

        Catch ex As Exception

            ' Unlike the CellClick handler, this one never changes the cursor, so it has no
            ' Finally block.
            ErrorProc(ex, True)

        End Try

    End Sub

    ' 「返却」タブの明細のコンテンツセルがダブルクリックされた時の処理
    Private Sub dgv241ZALVANO010F010_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv241ZALVANO010F010.CellContentDoubleClick

        ' A double-click on the checkbox toggles it again, so the same commit-and-recount is
        ' repeated here to keep the count in step with the grid.
        log(clsSysMst.logLevel.NRM, "dgv241ZALVANO010F010_CellContentDoubleClick", "（返却）明細セルコンテンツダブルクリックイベント")

        ' Unlike the single-click handler above, this path does not move focus to
        ' msk228ZALVANO010F010.
        Try
            ' 行が選択されていない時は戻る
            If e.RowIndex <= -1 Then Exit Sub

            ' 選択チェックボックスがダブルクリックされた時
            If dgv241ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_BACK_SELECTED Then

                ' This commits the second toggle from the double-click before counting, for the
                ' same reason as the single-click handler.
                dgv241ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                ' 件数更新
                updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)

                ' コントロールの制御
                setControlStyleBack()

            End If

        Catch ex As Exception

            ' Exceptions are handled here; no cursor change was made, so there is nothing to
            ' restore.
            ErrorProc(ex, True)

        End Try

    End Sub

    ' 「返却」タブの明細がヘッダクリックされた時の処理
    Private Sub dgv241ZALVANO010F010_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv241ZALVANO010F010.ColumnHeaderMouseClick

        ' Sorting uses the grid passed as sender, but the restyle afterwards names
        ' dgv241ZALVANO010F010 directly, so this handler assumes it is attached only to that grid.
        log(clsSysMst.logLevel.NRM, "dgv241ZALVANO010F010_ColumnHeaderMouseClick", "（返却）明細ヘッダクリックイベント")

        ' Both guards return before the cursor changes. An empty grid is never sorted, and only
        ' columns whose SortMode is Programmatic are handled; Automatic and NotSortable columns
        ' are ignored here.
        Try
            ' データが0件の時は戻る
            If CType(sender, DataGridView).Rows.Count <= 0 Then Exit Sub

            ' ソート対象以外の列の時は戻る
            If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then Exit Sub

            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' クリックされたセルの値でソートを行う
            cliGridSort.SortRow(CType(sender, DataGridView), CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

            ' セルの背景色の設定処理
            setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)

        Catch ex As Exception

            ' The sort goes through cliGridSort using the column's DataPropertyName, so a column
            ' with no bound property passes an empty name to SortRow.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region "ボタンクリック関連"

    ' 「返却」タブの返却取扱者ボタンが押下された時の処理
    Private Sub btn244ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn244ZALVANO010F010.Click

        ' Opens the staff selection dialog for the return handler fields.
        log(clsSysMst.logLevel.NRM, "btn244ZALVANO010F010_Click", "（返却）返却取扱者ボタンクリックイベント")

        ' The cursor reset in Finally runs whether or not the dialog call throws.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' The combo and label are passed by Name rather than as control references, together
            ' with the eIns display mode and the combo's DoctorFlg.
            cliStaff.dspStaffForm(Me, _
                                  cmb245ZALVANO010F010.Name, _
                                  lbl246ZALVANO010F010.Name, _
                                  BRIVIVEL.clsStaff.Enum_DspMode.eIns, _
                                  cmb245ZALVANO010F010.DoctorFlg _
                                  )

        Catch ex As Exception

            ' Errors raised by the staff dialog are reported here.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「返却」タブの返却ボタンが押下された時の処理(A)
    Private Sub btn247ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn247ZALVANO010F010.Click

        ' All of the return logic lives in exeBack; this handler only adds logging, the cursor
        ' change and error handling.
        log(clsSysMst.logLevel.NRM, "btn247ZALVANO010F010_Click", "（返却）返却起動処理")

        ' exeBack runs inside the Try, so any exception it raises reaches ErrorProc below.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' 返却処理
            exeBack()

        Catch ex As Exception

            ' If exeBack fails partway through, ErrorProc reports the error, and the cursor is
            ' still reset in Finally.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「返却」タブで頭書きボタンが押下された時の処理
    Private Sub btn253ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn253ZALVANO010F010.Click

        ' Opens the header form in register-rent mode with the fixed second argument shown.
        log(clsSysMst.logLevel.NRM, "btn253ZALVANO010F010_Click", "（返却）頭書き画面起動イベント")

        ' The form is constructed inside the Try, so a constructor failure is also reported
        ' through ErrorProc.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' 頭書き
            nextForm(New BRIVIVEL.BRIVIVEL050F010( _
                             BRIVIVEL.BRIVIVEL050F010.Enum_ExeMode.eRegister_Rent, _
                             3 _
                             ))

        Catch ex As Exception

            ' Errors from building or opening the header form are reported here.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「返却」タブでプレビューボタンが押下された時の処理
    Private Sub btn254ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn254ZALVANO010F010.Click

        ' The preview and print handlers differ in two ways: the first argument passed to
        ' exeReport or exePrint, and the order of the cursor change relative to the selection
        ' check.
        log(clsSysMst.logLevel.NRM, "btn254ZALVANO010F010_Click", "（返却）返却一覧プレビューイベント")

        ' chkPrintData runs before the wait cursor is set, so when no row is selected the handler
        ' returns with the cursor unchanged.
        Try

            ' チェックボックスがチェックされていない時は戻る
            If chkPrintData(dgv241ZALVANO010F010, C_COL_BACK_SELECTED, False) = False Then Exit Sub

            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' rdo251 chooses between the ZALVANO010R030 report and ZALVANO010E030. The first argument is
            ' False here for a preview and True in the print handler; rdo258 is passed through
            ' unchanged. Using disposes the form when the call returns.
            If rdo251ZALVANO010F010.Checked = True Then

                Using frm As New ZALVANO010R030(Me)

                    frm.exeReport(False, rdo258ZALVANO010F010.Checked)

                End Using
            Else

                Using frm As New ZALVANO010E030(Me)

                    frm.exePrint(False, rdo258ZALVANO010F010.Checked)

                End Using

            End If

        Catch ex As Exception

            ' Errors from either output path are reported here.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「返却」タブで印刷ボタンが押下された時の処理
    Private Sub btn255ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn255ZALVANO010F010.Click

        ' Print path; it mirrors the preview handler but passes True as the first argument.
        log(clsSysMst.logLevel.NRM, "btn255ZALVANO010F010_Click", "（返却）返却一覧印刷イベント")

        ' Here the wait cursor is set before the selection check, so an early exit still goes
        ' through Finally to restore it.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' 選択フラグにチェックのあるレコードが1件以上あるかチェック
            If chkPrintData(dgv241ZALVANO010F010, C_COL_BACK_SELECTED, False) = False Then Exit Sub

            ' The same radio-button choice as in preview selects between the report form and the
            ' E030 form.
            If rdo251ZALVANO010F010.Checked = True Then

                Using frm As New ZALVANO010R030(Me)

                    ' The first argument is True here, where the preview handler passes False.
                    frm.exeReport(True, rdo258ZALVANO010F010.Checked)

                End Using
            Else

                Using frm As New ZALVANO010E030(Me)

                    ' The E030 path also receives True as its first argument, with rdo258 passed
                    ' through unchanged.
                    frm.exePrint(True, rdo258ZALVANO010F010.Checked)

                End Using

            End If

        Catch ex As Exception

            ' Errors from printing are reported here, and the cursor is reset in Finally.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region "ラジオボタンチェック状態変更関連"

    ' 「更新」タブの患者番号ラジオボタンのチェック状態が変わった時の処理
    Private Sub rdo274ZALVANO010F010_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdo274ZALVANO010F010.CheckedChanged

        ' フォーカス可能な時のみログを出力する
        If rdo274ZALVANO010F010.CanFocus = True Then

            ' CanFocus is False while the control or any parent is hidden or disabled, so changes
            ' made during setup are not logged. setMaskMode_Update below runs either way.
            log(clsSysMst.logLevel.NRM, "rdo274ZALVANO010F010_CheckedChanged", "（更新）患者番号チェックボックス状態変更イベント")

        End If

        ' When checking one radio clears another in the same group, CheckedChanged fires on both,
        ' so setMaskMode_Update can run twice for one user action.
        Try
            ' 文字数制限、バックスペースの設定
            setMaskMode_Update()

        Catch ex As Exception

            ' Any error from setMaskMode_Update is reported here; no cursor change is involved.
            ErrorProc(ex, True)

        End Try

    End Sub

    ' 「更新」タブの病歴番号ラジオボタンのチェック状態が変わった時の処理
    Private Sub rdo275ZALVANO010F010_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdo275ZALVANO010F010.CheckedChanged

        ' フォーカス可能な時のみログを出力する
        If rdo275ZALVANO010F010.CanFocus = True Then

            ' Same logging gate as the patient-number radio; only the log message differs.
            log(clsSysMst.logLevel.NRM, "rdo275ZALVANO010F010_CheckedChanged", "（更新）病歴番号チェックボックス状態変更イベント")

        End If

        ' setMaskMode_Update reads the current radio state itself, so each of the four handlers
        ' calls it without arguments.
        Try
            ' 文字数制限、バックスペースの設定
            setMaskMode_Update()

        Catch ex As Exception

            ' Errors from this radio's handler are reported here.
            ErrorProc(ex, True)

        End Try

    End Sub

    ' 「更新」タブの患者番号＋入番ラジオボタンのチェック状態が変わった時の処理
    Private Sub rdo276ZALVANO010F010_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdo276ZALVANO010F010.CheckedChanged

        ' フォーカス可能な時のみログを出力する
        If rdo276ZALVANO010F010.CanFocus = True Then

            ' Same pattern, for the combined patient-number radio.
            log(clsSysMst.logLevel.NRM, "rdo276ZALVANO010F010_CheckedChanged", "（更新）患者番号＋入番チェックボックス状態変更イベント")

        End If

        ' The mask settings are recomputed regardless of which radio changed.
        Try
            ' 文字数制限、バックスペースの設定
            setMaskMode_Update()

        Catch ex As Exception

            ' Errors from this radio's handler are reported here.
            ErrorProc(ex, True)

        End Try

    End Sub

    ' 「更新」タブのバーコードラジオボタンのチェック状態が変わった時の処理
    Private Sub rdo277ZALVANO010F010_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdo277ZALVANO010F010.CheckedChanged

        ' フォーカス可能な時のみログを出力する
        If rdo277ZALVANO010F010.CanFocus = True Then

            ' Same pattern, for the barcode radio.
            log(clsSysMst.logLevel.NRM, "rdo277ZALVANO010F010_CheckedChanged", "（更新）バーコードチェックボックス状態変更イベント")

        End If

        ' The mask settings are recomputed here too, as in the other three radio handlers.
        Try
            ' 文字数制限、バックスペースの設定
            setMaskMode_Update()

        Catch ex As Exception

            ' Errors from this radio's handler are reported here.
            ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "ボタンクリック関連"

    ' 「更新」タブの条件検索ボタンが押下された時の処理
    Private Sub btn280ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn280ZALVANO010F010.Click

        ' Validates that at least one item checkbox is ticked, then builds the lend unit and opens
        ' the search form in update mode.
        log(clsSysMst.logLevel.NRM, "btn280ZALVANO010F010_Click", "（更新）条件検索ボタンクリックイベント")

        ' The If operator returns 0 when any checkbox is ticked and 1 when none is, and the outer
        ' If treats that Integer as a Boolean. For example, with all five unchecked the result is
        ' 1, which is True, so the error is shown; with chk263 ticked the result is 0, which is
        ' False, and the search proceeds.
        Try

            ' チェックが入っていない場合、エラー
            If If((chk261ZALVANO010F010.Checked) OrElse _
                (chk262ZALVANO010F010.Checked) OrElse _
                (chk263ZALVANO010F010.Checked) OrElse _
                (chk264ZALVANO010F010.Checked) OrElse _
                (chk265ZALVANO010F010.Checked), 0, 1) Then

                ' The E0014 message receives the item label and Nothing as its two substitution
                ' values.
                showMsg("E0014", New String() {"貸出物", Nothing})
                ' This exit happens before the wait cursor is set, and Finally's reset is
                ' harmless.
                Exit Sub
            End If

            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            '貸出ユニット
            pLendUnit = getUnitUpdate()

            ' ZALVANO020F020起動
            frmZALVANO020F020 = New ZALVANO020F020(ZALVANO020F020.Enum_SrchExeMode.eUpdate, pLendUnit)
            ' The search form is kept in frmZALVANO020F020 rather than a local, and pLendUnit is
            ' stored on the form before being passed, so both stay available after this handler
            ' ends.
            nextForm(frmZALVANO020F020)

        Catch ex As Exception

            ' An error in getUnitUpdate or in the search form's constructor stops the handler
            ' before nextForm is called.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「更新」タブで全選択ボタンが押下された時の処理
    Private Sub btn283ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn283ZALVANO010F010.Click

        ' Marks every editable row on the update grid as selected.
        log(clsSysMst.logLevel.NRM, "btn283ZALVANO010F010_Click", "（更新）全選択ボタンクリック")

        ' The wait cursor covers the whole loop, which visits every row.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' Rows whose select cell is ReadOnly keep their current value. The count and control
            ' styles are refreshed once after the loop, not per row.
            For Each dtr As DataGridViewRow In dgv292ZALVANO010F010.Rows

                ' 選択項目が変更可能な時のみ
                If dtr.Cells(C_COL_UPDATE_SELECTED).ReadOnly = False Then

                    ' -1 is VB's integer form of True; the clear-all handler writes 0 to the same
                    ' cells.
                    dtr.Cells(C_COL_UPDATE_SELECTED).Value = -1

                End If

            Next

            ' 件数表示更新
            updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)

            ' コントロールの制御
            setControlStyleUpdate()

        Catch ex As Exception

            ' An exception partway through the loop leaves earlier rows already changed and skips
            ' the count refresh.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「更新」タブで全解除ボタンが押下された時の処理
    Private Sub btn284ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn284ZALVANO010F010.Click

        ' This is the inverse of select-all and follows the same loop and the same ReadOnly rule.
        log(clsSysMst.logLevel.NRM, "btn284ZALVANO010F010_Click", "（更新）全解除ボタンクリック")

        ' The wait cursor covers the loop over all rows.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' Only editable select cells are cleared.
            For Each dtr As DataGridViewRow In dgv292ZALVANO010F010.Rows

                ' 選択項目が変更可能な時のみ
                If dtr.Cells(C_COL_UPDATE_SELECTED).ReadOnly = False Then

                    ' 0 marks a row as unselected.
                    dtr.Cells(C_COL_UPDATE_SELECTED).Value = 0

                End If

            Next

            ' 件数表示更新
            updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)

            ' コントロールの制御
            setControlStyleUpdate()
        Catch ex As Exception

            ' An exception partway through the loop leaves earlier rows already cleared and skips
            ' the count refresh.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「更新」タブの並べ変えボタンが押下された時の処理
    Private Sub btn285ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn285ZALVANO010F010.Click

        ' Opens the sort-settings form with the update grid and the shared cliGridSort object.
        log(clsSysMst.logLevel.NRM, "btn285ZALVANO010F010_Click", "（更新）並べ替えボタンクリック")

        ' Because the same cliGridSort is passed in, settings made in that form are held by the
        ' object this form also uses for header sorting.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' 並べ替え設定画面を起動
            nextForm(New BRIVIVEL.BRIVIVEL020F010(dgv292ZALVANO010F010, cliGridSort))

        Catch ex As Exception

            ' Errors from opening the sort-settings form are reported here.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「更新」タブの選択外クリアボタンが押下された時の処理
    Private Sub btn286ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn286ZALVANO010F010.Click

        ' Keeps only the selected rows of the update table.
        log(clsSysMst.logLevel.NRM, "btn286ZALVANO010F010_Click", "（更新）選択外クリアボタンクリック")

        ' If pdtUpdate is Nothing, the handler does nothing except set and then restore the
        ' cursor.
        Try
            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor

            ' delUnSelectRow returns a table that replaces pdtUpdate. The grid is then rebound, so
            ' the default sort and the styles must be applied again before counts and control
            ' states are refreshed.
            If Not pdtUpdate Is Nothing Then

                ' 未選択行の削除
                pdtUpdate = delUnSelectRow(pdtUpdate)

                ' グリッドにデータを設定
                dgv292ZALVANO010F010.DataSource = pdtUpdate

                ' デフォルトの並べ替え設定
                DefaultSort(dgv292ZALVANO010F010)

                ' 明細の表示設定処理
                setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)

                ' 件数表示更新
                updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)

                ' コントロールの制御
                setControlStyleUpdate()
            End If

        Catch ex As Exception

            ' If an error occurs after pdtUpdate is reassigned but before the grid is rebound, the
            ' two can be left out of step.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「更新」タブの全クリアボタンが押下された時の処理
    Private Sub btn287ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn287ZALVANO010F010.Click

        ' Empties the update table and resets the search sequence; this handler never changes the
        ' cursor.
        log(clsSysMst.logLevel.NRM, "btn287ZALVANO010F010_Click", "（更新）全クリアボタンクリック")

        ' With no table loaded, nothing happens, including the piSearch_Seq_Update reset.
        Try
            ' 全ての行を削除する
            If Not pdtUpdate Is Nothing Then

                ' Rows.Clear removes the rows from the table outright. The grid is then rebound to
                ' the same, now empty, table; no DefaultSort is applied, unlike the
                ' clear-unselected handler.
                pdtUpdate.Rows.Clear()

                ' グリッドにデータを設定
                dgv292ZALVANO010F010.DataSource = pdtUpdate

                ' 明細の表示設定処理
                setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)

                ' 件数表示更新
                updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)

                ' コントロールの制御
                setControlStyleUpdate()

                ' テキストにフォーカスを設定
                msk278ZALVANO010F010.Focus()
                ' Select(0, 0) puts the caret at the start of the mask box with no text selected.
                msk278ZALVANO010F010.Select(0, 0)

                ' The search sequence counter goes back to 0 only on this path, after the table
                ' has been emptied.
                piSearch_Seq_Update = 0

            End If

        Catch ex As Exception

            ' Errors from clearing or rebinding are reported here.
            ErrorProc(ex, True)

        End Try

    End Sub

    ' 「更新」タブの明細でセルがクリックされた時の処理
    Private Sub dgv292ZALVANO010F010_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv292ZALVANO010F010.CellClick

        ' Same column dispatch as the return tab's grid, applied to the update grid and pdtUpdate.
        log(clsSysMst.logLevel.NRM, "dgv292ZALVANO010F010_CellClick", "（更新）明細セルクリックイベント")

        ' Header clicks (RowIndex -1) are rejected before the cursor changes.
        Try
            ' 行が選択されていない時は戻る
            If e.RowIndex <= -1 Then Exit Sub

            ' カーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor


            ' ************************************************
            ' マスタメンテ
            ' ************************************************
            Select Case dgv292ZALVANO010F010.Columns(e.ColumnIndex).Name

                ' As on the return tab, the values are read from CurrentRow, and CInt throws into
                ' the Catch if a value is not numeric.
                Case C_COL_UPDATE_MNGSTATUS

                    ' A-1：運用状況照会

                    nextForm(New BRIVIVEL.BRIVIVEL080F010( _
                              BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, _
                              BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode, _
                              dgv292ZALVANO010F010.CurrentRow.Cells(C_COL_UPDATE_PATIENT_NO).Value.ToString, _
                              CInt(getRowData(dgv292ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), _
                              CInt(getRowData(dgv292ZALVANO010F010.CurrentRow, "CH_NO").ToString) _
                             ))

                ' The permission order matches the return tab: pbWrite wins, and with neither flag
                ' set the click does nothing.
                Case C_COL_UPDATE_PATIENT_NO
                    ' This opens the editable record form with patient number, history number and
                    ' CH_NO from the current row.
                    If pbWrite = True Then
                        nextForm(New MEN.MEN010F010( _
                             dgv292ZALVANO010F010.CurrentRow.Cells(C_COL_UPDATE_PATIENT_NO).Value.ToString, _
                              CInt(getRowData(dgv292ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), _
                             CInt(getRowData(dgv292ZALVANO010F010.CurrentRow, "CH_NO").ToString) _
                 ))

                    ElseIf pbRead = True Then
                        ' This is the read-only form, reached only when pbWrite is False and
                        ' pbRead is True.
                        nextForm(New MEN.MEN140F010( _
                             dgv292ZALVANO010F010.CurrentRow.Cells(C_COL_UPDATE_PATIENT_NO).Value.ToString, _
                              CInt(getRowData(dgv292ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString), _
                             CInt(getRowData(dgv292ZALVANO010F010.CurrentRow, "CH_NO").ToString) _
                 ))
                    End If

                ' The grid row is removed, then AcceptChanges commits all pending changes in
                ' pdtUpdate, so a deleted row cannot be restored by RejectChanges afterwards.
                Case C_COL_UPDATE_DEL

                    ' 明細の削除

                    ' グリッドから選択レコードを削除する
                    dgv292ZALVANO010F010.Rows.RemoveAt(e.RowIndex)

                    ' テーブルにレコードを反映する
                    pdtUpdate.AcceptChanges()

                    ' 選択チェックボックスの背景色設定
                    setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)

                    ' 件数表示更新
                    updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)

                    ' コントロールの制御
                    setControlStyleUpdate()

            End Select

        Catch ex As Exception

            ' Errors from any of the three column actions are reported here.
            ErrorProc(ex, True)

        Finally

            ' カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ' 「更新」タブのセル内がクリックされた時の処理
    Private Sub dgv292ZALVANO010F010_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv292ZALVANO010F010.CellContentClick

        ' Same commit-then-count handling as the return tab's content click, but without moving
        ' focus.
        log(clsSysMst.logLevel.NRM, "dgv292ZALVANO010F010_CellContentClick", "（更新）明細セルコンテンツクリックイベント")

        ' Header clicks are rejected.
        Try
            ' 行が選択されていない時は戻る
            If e.RowIndex <= -1 Then Exit Sub

            ' 選択チェックボックスがセル内でクリックされた時
            If dgv292ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_UPDATE_SELECTED Then

                ' The toggled checkbox value is still an uncommitted edit at this point;
                ' committing it first lets updDisplayCount see the new state.
                dgv292ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                ' 件数更新
                updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)

                ' コントロールの制御
                setControlStyleUpdate()

            End If

        Catch ex As Exception

            ' Errors from committing or counting are reported here.
            ErrorProc(ex, True)

        End Try

    End Sub

    '
    ' 「更新」タブの明細のコンテンツセルがダブルクリックされた時の処理
    '
    Private Sub dgv292ZALVANO010F010_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv292ZALVANO010F010.CellContentDoubleClick

        ' Handles the second toggle that a double-click on the checkbox produces.
        log(clsSysMst.logLevel.NRM, "dgv292ZALVANO010F010_CellContentDoubleClick", "（更新）明細セルコンテンツダブルクリックイベント")

        ' Header clicks are rejected.
        Try
            ' 行が選択されていない時は戻る
            If e.RowIndex <= -1 Then Exit Sub

            ' 選択チェックボックスがダブルクリックされた時
            If dgv292ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_UPDATE_SELECTED Then

                ' This commits the second toggle so the count matches what the grid shows.
                dgv292ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                ' 件数更新
                updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)

                ' コントロールの制御
                setControlStyleUpdate()

            End If

        Catch ex As Exception

            ' Errors are reported here; this handler has no cursor state to restore.
            ErrorProc(ex, True)

        End Try

    End Sub

#End Region

End Class
