' Handles the grid, button and radio events for two panels on this form: the return reminder list
' (dgv120, backed by pdtBack) and the reminder preparation list (dgv156, backed by pdtPrepare).
' Every handler follows the same order: log, WaitCursor, act, then rerun the format, control-state
' and count helpers so the grid, print controls and labels match the data. Deleting a row goes
' through the grid, and the shared DataTable field is then committed with AcceptChanges. Bulk
' edits re-read the table field from the grid's DataSource. Some cells open other forms with
' values from the underlying DataRow, and only when the matching permission flag is set.
Partial Public Class ZALVANO020F010
    Inherits ZALVANO.ZALVANO000F010

#Region " 機能ID=020, 機能名=データメンテナンス 画面ID=F010, 画面名=DVD・写真管理パネル "

#Region "（返却督促）"

    ''' <summary>
    ''' Handles clicks on the reminder list's action cells. The delete column changes the data, and
    ''' the lending-status column opens another form.
    ''' </summary>
    Private Sub dgv120ZALVANO020F010_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv120ZALVANO020F010.CellClick
        log(1, "dgv120ZALVANO020F010_CellClick", "（返却督促）一覧セルクリック時 Start")
        Try
            ' RowIndex is -1 when the column header is clicked, so only data rows reach the Select
            ' Case.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            ' The cursor is set inside the Try, so the Finally resets it even when a branch leaves
            ' early through Exit Sub.
            Me.Cursor = Cursors.WaitCursor

            Select Case Me.dgv120ZALVANO020F010.Columns(e.ColumnIndex).Name
                ' Removing the bound row deletes the matching DataRow in pdtBack. AcceptChanges
                ' then commits that deletion, so the row leaves the table instead of staying in
                ' the Deleted state.
                Case Me.c16120ZALVANO020F010.Name
                    '一覧　行削除ボタンが押下された

                    '移動元の行を削除
                    Me.dgv120ZALVANO020F010.Rows.RemoveAt(e.RowIndex)
                    '移動元の更新を確定
                    pdtBack.AcceptChanges()
                    'フォーマット設定
                    Call SetFormatGridRow(Me.dgv120ZALVANO020F010, htDgvColNmBack)
                    ' Runs after the row is removed so the print controls reflect the new row
                    ' count, including the case where the list has just become empty.
                    Call SetControlPrintBack()
                    '⑥件数表示処理
                    Call SetCount(pdtBack, Me.lbl116ZALVANO020F010, Me.lbl118ZALVANO020F010)

                Case Me.c14120ZALVANO020F010.Name
                    ' Without lending permission this click does nothing.
                    If pAuthorized_M_Lend Then
                        '一覧　貸出状況　押下

                        Dim objRow As DataGridViewRow = Nothing
                        ' The history and CH numbers come from the underlying DataRow, not from
                        ' grid cells, so they can be read even if those columns are not displayed.
                        Dim drv As DataRowView = Nothing
                        Dim dtr As DataRow = Nothing

                        ' Uses CurrentRow rather than e.RowIndex. A click normally makes the
                        ' clicked row current, and Nothing here means there is nothing to open.
                        objRow = Me.dgv120ZALVANO020F010.CurrentRow()
                        If objRow Is Nothing Then
                            Exit Sub
                        End If

                        ' DirectCast needs the grid to be bound to a DataTable or DataView. Any
                        ' other DataSource throws here, and ErrorProc handles it.
                        drv = (DirectCast(objRow.DataBoundItem, DataRowView))
                        dtr = drv.Row

                        ' The DataRow values are turned into strings and then cast to Integer, so
                        ' "12" becomes 12. A DBNull or non-numeric value throws before the form is
                        ' created, and no form opens.
                        Me.nextForm(New BRIVIVEL.BRIVIVEL080F010(BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode,
                                                        Me.dgv120ZALVANO020F010.CurrentRow().Cells(c02120ZALVANO020F010.Name).Value.ToString(),
                                                        CType(dtr.Item("HSP_HISTORY_NO").ToString, Integer), CType(dtr.Item("CH_NO").ToString, Integer)))
                    End If

                ' Clicks on any other column are ignored.
                Case Else

            End Select

        Catch ePc As Exception
            ' Every exception in this handler ends here with True as the second argument, the same
            ' as in every other handler in this file.
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The checkbox column needs this event because a DataGridViewCheckBoxCell keeps its toggled
    ''' value in edit mode until the edit is committed.
    ''' </summary>
    Private Sub dgv120ZALVANO020F010_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv120ZALVANO020F010.CellContentClick
        log(1, "dgv120ZALVANO020F010_CellContentClick", "（返却督促）一覧セル内容クリック時 Start")
        Try
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            Select Case Me.dgv120ZALVANO020F010.Columns(e.ColumnIndex).Name
                ' CommitEdit pushes the new check state into the cell first, so the formatting and
                ' the count helper read the value after the toggle, not before it.
                Case Me.c01120ZALVANO020F010.Name
                    '一覧　チェックボックスでの選択時
                    Call Me.dgv120ZALVANO020F010.CommitEdit(DataGridViewDataErrorContexts.Commit)
                    '更新を確定
                    Call SetFormatGridRow(Me.dgv120ZALVANO020F010, htDgvColNmBack)
                    ' Counts from the grid (SetCountDgv) instead of from pdtBack, because the
                    ' checkbox change is read straight from the grid's cells.
                    Call SetCountDgv(Me.dgv120ZALVANO020F010, Me.lbl116ZALVANO020F010, Me.lbl118ZALVANO020F010)

                Case Else

            End Select
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the CellContentClick steps so that a quick second click on a checkbox is also
    ''' committed and recounted.
    ''' </summary>
    Private Sub dgv120ZALVANO020F010_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv120ZALVANO020F010.CellContentDoubleClick
        log(1, "dgv120ZALVANO020F010_CellContentDoubleClick", "（返却督促）一覧セルダブルクリック時 Start")
        Try
            If e.RowIndex <= -1 Then Exit Sub

            Select Case Me.dgv120ZALVANO020F010.Columns(e.ColumnIndex).Name
                Case Me.c01120ZALVANO020F010.Name
                    '一覧　チェックボックスでの選択時
                    Call Me.dgv120ZALVANO020F010.CommitEdit(DataGridViewDataErrorContexts.Commit)
                    '更新を確定
                    Call SetFormatGridRow(Me.dgv120ZALVANO020F010, htDgvColNmBack)
                    Call SetCountDgv(Me.dgv120ZALVANO020F010, Me.lbl116ZALVANO020F010, Me.lbl118ZALVANO020F010)

                Case Else

            End Select
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the reminder list by the clicked column. The cursor is set before the Try, and every
    ''' early exit still passes through the Finally.
    ''' </summary>
    Private Sub dgv120ZALVANO020F010_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv120ZALVANO020F010.ColumnHeaderMouseClick
        log(1, "dgv120ZALVANO020F010_ColumnHeaderMouseClick", "（返却督促）カラムヘッダクリック時 Start")
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dgv As DataGridView = DirectCast(sender, DataGridView)

            ' An empty grid has nothing to sort.
            If dgv.Rows.Count <= 0 Then
                Exit Sub
            End If

            '現在のカラム情報を取得
            If dgv.Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                Exit Sub
            End If

            '一覧ソート項目を設定
            Dim objDgvTag As String = dgv.Columns(e.ColumnIndex).DataPropertyName
            Call SetGridSortCriteriaBack(objDgvTag)

            '一覧ソート
            Call cliGridSort.SortRow(dgv, objDgvTag, e.ColumnIndex)

            '取得一覧のフォーマットを設定
            Call SetFormatGridRow(Me.dgv120ZALVANO020F010, htDgvColNmBack)

        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Select-all button. It sets the selection column to "1" on every row through the shared
    ''' helper.
    ''' </summary>
    Private Sub btn111ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn111ZALVANO020F010.Click
        log(1, "btn111ZALVANO020F010_Click", "（返却督促）全選択クリック時 Start")
        Me.Cursor = Cursors.WaitCursor

        Try
            Call SetAllRowEqualValue(Me.dgv120ZALVANO020F010, htDgvColNmBack, "1")

            ' Re-reads the table from the grid so that pdtBack and the grid's source are the same
            ' object before the count is taken.
            pdtBack = Me.dgv120ZALVANO020F010.DataSource

            Call SetCountDgv(Me.dgv120ZALVANO020F010, Me.lbl116ZALVANO020F010, Me.lbl118ZALVANO020F010)
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clear-all button. It is the same as select-all but writes "0".
    ''' </summary>
    Private Sub btn112ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn112ZALVANO020F010.Click
        log(1, "btn112ZALVANO020F010_Click", "（返却督促）全解除クリック時 Start")
        Me.Cursor = Cursors.WaitCursor
        Try
            '一覧全選択を解除
            Call SetAllRowEqualValue(Me.dgv120ZALVANO020F010, htDgvColNmBack, "0")
            pdtBack = Me.dgv120ZALVANO020F010.DataSource

            Call SetCountDgv(Me.dgv120ZALVANO020F010, Me.lbl116ZALVANO020F010, Me.lbl118ZALVANO020F010)
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sort dialog with a starting sort key chosen from the current reminder order
    ''' setting.
    ''' </summary>
    Private Sub btn113ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn113ZALVANO020F010.Click
        log(1, "btn113ZALVANO020F010_Click", "（返却督促）並べ替えクリック時 Start")

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim objEnumBackOrder As Enum_BackOrder
            ' Each key is a column's DataPropertyName and each value its HeaderText; the ordered
            ' dictionary keeps the insertion order. For example, the Borrower order gives one
            ' entry that pairs c10's property name with its header text.
            Dim lstSort As System.Collections.Specialized.OrderedDictionary = New System.Collections.Specialized.OrderedDictionary(0)

            objEnumBackOrder = Me.GetBackOrder()

            Select Case objEnumBackOrder
                Case Enum_BackOrder.BorrowerDiv
                    lstSort.Add(c09120ZALVANO020F010.DataPropertyName, c09120ZALVANO020F010.HeaderText)

                Case Enum_BackOrder.Borrower
                    lstSort.Add(c10120ZALVANO020F010.DataPropertyName, c10120ZALVANO020F010.HeaderText)

                Case Enum_BackOrder.LendLct
                    lstSort.Add(c11120ZALVANO020F010.DataPropertyName, c11120ZALVANO020F010.HeaderText)

                Case Else
                    ' Any order without a case passes Nothing instead of an empty dictionary.
                    lstSort = Nothing
            End Select

            ' The grid itself is passed to the dialog, and the third argument is Nothing.
            Me.nextForm(New BRIVIVEL.BRIVIVEL020F010(Me.dgv120ZALVANO020F010, lstSort, Nothing))

            lstSort = Nothing
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Removes every row that is not selected and rebinds the grid to the table that DelUnSelectRow
    ''' returns.
    ''' </summary>
    Private Sub btn114ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn114ZALVANO020F010.Click
        log(1, "btn114ZALVANO020F010_Click", "（返却督促）選択外クリアクリック時 Start")
        Me.Cursor = Cursors.WaitCursor

        Try
            pdtBack = Me.dgv120ZALVANO020F010.DataSource

            ' If the grid has no DataSource, nothing changes and no helper is called.
            If Not pdtBack Is Nothing Then
                'ソース側の選択されていない行を削除
                pdtBack = DelUnSelectRow(pdtBack)
                ' The result of DelUnSelectRow is assigned to both pdtBack and the grid's
                ' DataSource, so the field and the binding stay the same object.
                Me.dgv120ZALVANO020F010.DataSource = pdtBack

                Call SetFormatGridRow(Me.dgv120ZALVANO020F010, htDgvColNmBack)
                Call SetControlPrintBack()
                Call SetCount(pdtBack, Me.lbl116ZALVANO020F010, Me.lbl118ZALVANO020F010)

                '一覧0件の場合、前項目にフォーカスセット
                If pdtBack.Rows.Count = 0 Then
                    ' If no rows are left, focus moves back to msk103, the input before the list.
                    Me.msk103ZALVANO020F010.Focus()
                End If
            End If
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clear-list button. Unlike the other list buttons it does not change the cursor.
    ''' </summary>
    Private Sub btn115ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn115ZALVANO020F010.Click
        log(1, "btn115ZALVANO020F010_Click", "（返却督促）全クリアクリック時 Start")

        Try
            pdtBack = Me.dgv120ZALVANO020F010.DataSource

            ' ClearDataBack runs only when the grid has a source. Focus then moves to msk103 every
            ' time, not only when the list has no rows.
            If Not pdtBack Is Nothing Then
                '一覧クリア
                Call ClearDataBack()

                '一覧0件の場合、前項目にフォーカスセット
                Me.msk103ZALVANO020F010.Focus()
            End If
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        End Try
    End Sub

    ''' <summary>
    ''' Update button. The reminder update logic is all in ExecUrgedBack, and this handler only
    ''' wraps it with the cursor and error handling.
    ''' </summary>
    Private Sub btn123ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn123ZALVANO020F010.Click
        log(1, "btn123ZALVANO020F010_Click", "（返却督促）更新クリック時 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            '督促更新処理
            Call ExecUrgedBack()
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both output-type radio buttons. Switching fires CheckedChanged on the
    ''' button being unchecked and on the one being checked.
    ''' </summary>
    Private Sub rdo127ZALVANO020F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo127ZALVANO020F010.CheckedChanged, rdo128ZALVANO020F010.CheckedChanged
        ' Skips events raised before the window handle exists, such as the Checked state being set
        ' while the form is built.
        If Not Me.IsHandleCreated Then
            Exit Sub
        End If

        Dim objRadio As RadioButton = DirectCast(sender, RadioButton)

        ' A focused radio means the user changed it, which is logged at level 1. A programmatic
        ' change is logged at level 2.
        If objRadio.Focused Then
            log(1, "rdo127ZALVANO020F010_CheckedChanged", "（返却督促）一覧種別選択時 Start")

        Else
            log(2, "rdo127ZALVANO020F010_CheckedChanged", "（返却督促）一覧種別選択時 Start")

        End If
        Try
            ' Only the newly checked button continues, so SetControlPrintBack runs once per switch
            ' and not twice.
            If objRadio.Checked Then
                Call SetControlPrintBack()
            End If
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        End Try
    End Sub

    ''' <summary>
    ''' List heading button. It calls ExeShownBRIVIVEL050F010 with the identifier for the return
    ''' reminder list.
    ''' </summary>
    Private Sub btn129ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn129ZALVANO020F010.Click
        log(1, "btn129ZALVANO020F010_Click", "（返却督促）一覧頭書きクリック時 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            Call ExeShownBRIVIVEL050F010(clsZALVANO020F010.Enum_IdentificationNo.No_Back)
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn130ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn130ZALVANO020F010.Click
        log(1, "btn130ZALVANO020F010_Click", "（返却督促）一覧プレビュークリック時 Start")
        Me.Cursor = Cursors.WaitCursor
        Try
            ' rdo128 uses ZALVANO020E080 and rdo127 uses ZALVANO020R080. If neither is checked, nothing is
            ' output. False means preview, and Using disposes the output object afterwards.
            If Me.rdo128ZALVANO020F010.Checked Then
                '督促一覧をプレビュー出力
                Using obj As ZALVANO020E080 = New ZALVANO020E080(Me)
                    If obj.exePrint(False) Then
                    End If
                End Using

            ElseIf Me.rdo127ZALVANO020F010.Checked Then
                '督促一覧をプレビュー出力
                Using obj As New ZALVANO020R080(Me)

                    If obj.exeReport(False) Then
                    End If
                End Using

            End If
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Print button. It chooses the output class from the radio buttons the same way as the preview
    ''' button, but passes True to print directly.
    ''' </summary>
    Private Sub btn131ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn131ZALVANO020F010.Click
        log(1, "btn131ZALVANO020F010_Click", "（返却督促）一覧印刷クリック時 Start")
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.rdo128ZALVANO020F010.Checked Then
                '督促一覧を印刷出力
                Using obj As ZALVANO020E080 = New ZALVANO020E080(Me)
                    If obj.exePrint(True) Then
                    End If
                End Using

            ElseIf Me.rdo127ZALVANO020F010.Checked Then
                '督促一覧を印刷出力
                Using obj As New ZALVANO020R080(Me)

                    If obj.exeReport(True) Then
                    End If
                End Using

            End If
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "（返却督促準備）"

    ''' <summary>
    ''' Search button for the preparation list.
    ''' </summary>
    Private Sub btn147ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn147ZALVANO020F010.Click
        log(1, "btn147ZALVANO020F010_Click", "（返却督促準備）検索ボタンクリック時 Start")

        Try
            '全項目チェック処理
            If Not Me.ValidateChildren() Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            '一覧クリア
            Call ClearDataPrepare()
            '一覧データ取得
            Dim blnRet As Boolean = GetDataPrepare()

            '取得一覧のフォーマットを設定
            Call SetFormatGridRow(Me.dgv156ZALVANO020F010, htDgvColNmPrepare)
            '一覧操作系のコントロール制御
            Call SetControlPrintPrepare()

            '一覧件数をラベル表示
            Call SetCount(pdtPrepare, Me.lbl152ZALVANO020F010, Me.lbl154ZALVANO020F010)

            '一覧 セットロジックの失敗を通知
            If Not blnRet Then Exit Sub
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Handles clicks on the preparation list's action cells. It has the same delete and lending
    ''' branches as the reminder list, plus a member-number link.
    ''' </summary>
    Private Sub dgv156ZALVANO020F010_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv156ZALVANO020F010.CellClick
        log(1, "dgv156ZALVANO020F010_CellClick", "（返却督促準備）一覧セルクリック時 Start")
        Try
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Select Case Me.dgv156ZALVANO020F010.Columns(e.ColumnIndex).Name
                Case Me.c02156ZALVANO020F010.Name
                    '一覧　会員番号　押下
                    If pAuthorized_M_Append Then
                        ' The member-number cell opens MEN010F010 with that cell's text, and only
                        ' when pAuthorized_M_Append is set.
                        Me.nextForm(New MEN.MEN010F010(Me.dgv156ZALVANO020F010.CurrentRow().Cells(c02156ZALVANO020F010.Name).Value.ToString()))
                    End If

                ' Same deletion sequence as the reminder list, applied to pdtPrepare and the
                ' preparation labels.
                Case Me.c15156ZALVANO020F010.Name
                    '一覧　行削除ボタンが押下された

                    '移動元の行を削除
                    Me.dgv156ZALVANO020F010.Rows.RemoveAt(e.RowIndex)
                    '移動元の更新を確定
                    pdtPrepare.AcceptChanges()
                    'フォーマット設定
                    Call SetFormatGridRow(Me.dgv156ZALVANO020F010, htDgvColNmPrepare)
                    Call SetControlPrintPrepare()
                    '⑥件数表示処理
                    Call SetCount(pdtPrepare, Me.lbl152ZALVANO020F010, Me.lbl154ZALVANO020F010)

                ' Lending-status link. It takes the member number from column c02 of the current
                ' row and the history and CH numbers from the bound DataRow.
                Case Me.c14156ZALVANO020F010.Name
                    If pAuthorized_M_Lend Then
                        Dim objRow As DataGridViewRow = Nothing
                        Dim drv As DataRowView = Nothing
                        Dim dtr As DataRow = Nothing

                        objRow = Me.dgv156ZALVANO020F010.CurrentRow()

                        If objRow Is Nothing Then
                            Exit Sub
                        End If

                        drv = (DirectCast(objRow.DataBoundItem, DataRowView))
                        dtr = drv.Row

                        ' As in the reminder list, a DBNull or non-numeric HSP_HISTORY_NO or CH_NO
                        ' throws during the Integer cast, and no form opens.
                        Me.nextForm(New BRIVIVEL.BRIVIVEL080F010(BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode,
                                                        Me.dgv156ZALVANO020F010.CurrentRow().Cells(c02156ZALVANO020F010.Name).Value.ToString(),
                                                        CType(dtr.Item("HSP_HISTORY_NO").ToString, Integer), CType(dtr.Item("CH_NO").ToString, Integer)))
                    End If
                Case Else

            End Select

        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Commits the checkbox edit in the preparation list and then recounts from the grid cells, as
    ''' the reminder list does.
    ''' </summary>
    Private Sub dgv156ZALVANO020F010_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv156ZALVANO020F010.CellContentClick
        log(1, "dgv156ZALVANO020F010_CellContentClick", "（返却督促準備）一覧セル内容クリック時 Start")
        Try
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            Select Case Me.dgv156ZALVANO020F010.Columns(e.ColumnIndex).Name
                Case Me.c01156ZALVANO020F010.Name
                    '一覧　チェックボックスでの選択時
                    Call Me.dgv156ZALVANO020F010.CommitEdit(DataGridViewDataErrorContexts.Commit)
                    '更新を確定
                    Call SetFormatGridRow(Me.dgv156ZALVANO020F010, htDgvColNmPrepare)
                    Call SetCountDgv(Me.dgv156ZALVANO020F010, Me.lbl152ZALVANO020F010, Me.lbl154ZALVANO020F010)

                Case Else

            End Select
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        End Try
    End Sub

    ''' <summary>
    ''' Handles a quick second click on a preparation-list checkbox the same way as
    ''' CellContentClick.
    ''' </summary>
    Private Sub dgv156ZALVANO020F010_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv156ZALVANO020F010.CellContentDoubleClick
        log(1, "dgv156ZALVANO020F010_CellContentDoubleClick", "（返却督促準備）一覧セルダブルクリック時 Start")
        Try
            If e.RowIndex <= -1 Then Exit Sub

            Select Case Me.dgv156ZALVANO020F010.Columns(e.ColumnIndex).Name
                Case Me.c01156ZALVANO020F010.Name
                    '一覧　チェックボックスでの選択時
                    Call Me.dgv156ZALVANO020F010.CommitEdit(DataGridViewDataErrorContexts.Commit)
                    '更新を確定
                    Call SetFormatGridRow(Me.dgv156ZALVANO020F010, htDgvColNmPrepare)
                    Call SetCountDgv(Me.dgv156ZALVANO020F010, Me.lbl152ZALVANO020F010, Me.lbl154ZALVANO020F010)

                Case Else

            End Select
        Catch ePc As Exception
            Me.ErrorProc(ePc, True)
        End Try
    End Sub

#End Region

#End Region

End Class
