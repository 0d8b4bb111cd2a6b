' Handles mouse events on the audit list grid and the audit button of this form. A cell click
' dispatches on the clicked column's name. Each management-status column passes a new
' BRIVIVEL080F010 to nextForm. The patient number column passes a MEN screen chosen by permission.
' The delete column removes the row and then refreshes the checkbox style, the selected-count
' labels and the select-all/deselect-all buttons, in that order. Clicks and double clicks on the
' selection checkbox commit the edit before recounting. A header click sorts columns that use
' programmatic sorting, and the audit button calls exeInspect.
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region " 変数定義 "

#Region "グリッド列定義"

#End Region

#End Region

#Region " イベント "

#Region " dgv474ZALVANO010F010_CellClick "
    ''' <summary>
    ''' 監査一覧単一列クリック時イベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント データ </param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dgv474ZALVANO010F010_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv474ZALVANO010F010.CellClick

        ' The entry is logged before the index guard, so clicks on header cells are logged as
        ' well.
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv474ZALVANO010F010_CellClick", "（監査）明細セルクリックイベント")

        Try
            '行が見えないセルだった場合処理を抜ける
            If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then
                ' A row or column index of -1 means the header row or the row-header column was
                ' clicked. Exiting inside Try still runs the Finally block, which resets the
                ' cursor.
                Exit Sub
            End If

            ' The wait cursor is restored in the Finally block, whether the branch succeeds or
            ' throws.
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Only the columns listed below act on a click; clicks on any other column do nothing
            ' except set and reset the cursor.
            Select Case dgv474ZALVANO010F010.Columns(e.ColumnIndex).Name

                ' All three status columns open the same screen in updatable mode. They take the
                ' patient number from the visible cell, and HSP_HISTORY_NO and CH_NO from
                ' getRowData. The row is read from CurrentRow, not from e.RowIndex. CInt throws on
                ' a non-numeric value, and the Catch block sends that to ErrorProc.
                Case C_COL_INSPECT_RECORD_MNGSTATUS, _
                     C_COL_INSPECT_ARG_MNGSTATUS, _
                     C_COL_INSPECT_SUMMARY_MNGSTATUS

                    '診療記録管理ボタン押下時制御機能処理へ遷移
                    nextForm(New BRIVIVEL.BRIVIVEL080F010( _
                        BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, _
                        BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode, _
                        dgv474ZALVANO010F010.CurrentRow.Cells(C_COL_INSPECT_PATIENT_NO).Value.ToString(), _
                        CInt(getRowData(dgv474ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString()), _
                        CInt(getRowData(dgv474ZALVANO010F010.CurrentRow, "CH_NO").ToString())))

                ' Write permission is checked first and takes precedence over read permission. If
                ' a user has neither permission, clicking the patient number does nothing.
                Case C_COL_INSPECT_PATIENT_NO

                    '更新権限を持つ場合
                    If pbWrite Then
                        '画面(MEN010F010)へ遷移
                        nextForm(New MEN.MEN010F010( _
                                 dgv474ZALVANO010F010.CurrentRow.Cells(C_COL_INSPECT_PATIENT_NO).Value.ToString(), _
                                 CInt(getRowData(dgv474ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString()), _
                                 CInt(getRowData(dgv474ZALVANO010F010.CurrentRow, "CH_NO").ToString())))

                    ElseIf pbRead Then
                        '画面(MEN140F010)へ遷移
                        nextForm(New MEN.MEN140F010( _
                                 dgv474ZALVANO010F010.CurrentRow.Cells(C_COL_INSPECT_PATIENT_NO).Value.ToString(), _
                                 CInt(getRowData(dgv474ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString()), _
                                 CInt(getRowData(dgv474ZALVANO010F010.CurrentRow, "CH_NO").ToString())))
                    End If

                ' Deleting only removes the row from the list and pdtInspect. No other data is
                ' touched here.
                Case C_COL_INSPECT_DEL

                    '監査一覧から該当データを削除する
                    dgv474ZALVANO010F010.Rows.RemoveAt(e.RowIndex)
                    ' AcceptChanges commits every pending change in pdtInspect, so the removal is
                    ' not kept as a tracked deletion.
                    pdtInspect.AcceptChanges()

                    '確定チェックボックスにチェックをグレーアウト
                    setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)

                    '選択件数表示・全選択・全解除ボタン活性制御処理実行
                    updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)

                    '全選択・全解除ボタン活性制御
                    setControlStyleInspect()

            End Select

        Catch ex As Exception
            ' Any failure in the branches above is reported through ErrorProc instead of escaping
            ' the event.
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region " dgv474ZALVANO010F010_CellContentClick "
    ''' <summary>
    ''' 監査一覧セルコンテンツクリック
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント データ </param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dgv474ZALVANO010F010_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv474ZALVANO010F010.CellContentClick

        ' CellContentClick fires only when the content of a cell is clicked, such as the checkbox
        ' itself, not the empty space around it.
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv474ZALVANO010F010_CellContentClick", "（監査）明細セルコンテンツクリックイベント")

        Try

            '行が見えないセルだった場合処理を抜ける
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            Select Case dgv474ZALVANO010F010.Columns(e.ColumnIndex).Name

                ' A clicked checkbox cell stays in edit mode until it is committed. Without
                ' CommitEdit, updDisplayCount would count the value from before the click.
                Case C_COL_INSPECT_SELECTED

                    '変更した値を確定する
                    dgv474ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                    '選択件数表示・全選択・全解除ボタン活性制御処理実行
                    updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)

                    '全選択・全解除ボタン活性制御
                    setControlStyleInspect()

            End Select

        Catch ex As Exception
            ' This handler does not change the cursor, so it has no Finally block.
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region " dgv474ZALVANO010F010_CellContentDoubleClick "
    ''' <summary>
    ''' 監査一覧セル内容欄ダブルクリック時処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント データ </param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dgv474ZALVANO010F010_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv474ZALVANO010F010.CellContentDoubleClick

        ' A quick second click on a checkbox toggles it again and raises this event. The same
        ' commit and recount are repeated so the count follows the final state.
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv474ZALVANO010F010_CellContentDoubleClick", "（監査）明細セルコンテンツダブルクリックイベント")

        Try

            '行が見えないセルだった場合処理を抜ける
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            Select Case dgv474ZALVANO010F010.Columns(e.ColumnIndex).Name

                Case C_COL_INSPECT_SELECTED

                    '変更した値を確定する
                    dgv474ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                    '選択件数表示・全選択・全解除ボタン活性制御処理実行
                    updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)

                    '全選択・全解除ボタン活性制御
                    setControlStyleInspect()

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region " dgv474ZALVANO010F010_ColumnHeaderMouseClick "
    ''' <summary>
    ''' ヘッダークリック時ソート処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント データ </param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dgv474ZALVANO010F010_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgv474ZALVANO010F010.ColumnHeaderMouseClick

        ' This handler applies to the sender grid, but the style refresh below always targets
        ' dgv474ZALVANO010F010.
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv474ZALVANO010F010_ColumnHeaderMouseClick", "（監査）明細ヘッダクリックイベント")

        Try

            '行数が0行の場合、処理をしない。
            If CType(sender, DataGridView).Rows.Count <= 0 Then
                ' An empty grid has nothing to sort, so the handler returns before changing the
                ' cursor.
                Exit Sub
            End If

            'プログラム設定のソート以外の列の場合、処理をしない
            If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                ' Columns set to Automatic or NotSortable are skipped, because only Programmatic
                ' columns are sorted through cliGridSort.
                Exit Sub
            End If

            Cursor = System.Windows.Forms.Cursors.WaitCursor

            '該当のグリッドをクリックした場合にソート
            cliGridSort.SortRow( _
                CType(sender, DataGridView), _
                CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

            'データグリッドビューの列スタイルを設定する
            setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)

        Catch ex As Exception
            ' Sort errors are reported here, and the Finally block still restores the cursor.
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region " btn475ZALVANO010F010_Click "
    ''' <summary>
    ''' 監査ボタン押下
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント データ </param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn475ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn475ZALVANO010F010.Click

        ' The button handler only wraps exeInspect with logging, the cursor change and error
        ' reporting.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn475ZALVANO010F010_Click", "（監査）監査ボタンクリックイベント")

        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            '監査実行
            exeInspect()

        Catch ex As Exception
            ' Exceptions from exeInspect are reported here instead of propagating out of the click
            ' event.
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#End Region

End Class
