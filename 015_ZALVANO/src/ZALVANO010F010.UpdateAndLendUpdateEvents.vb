' Event handlers for two tabs of the form: the update (return) tab, built on grid dgv292, and the
' lend-update tab, built on grid dgv397 bound to the DataTable pdtLendUpdate. Most handlers follow
' the same pattern: log the event, show the wait cursor, hand the real work to helpers such as
' exeUpdate, cliGridSort, cliStaff, nextForm or the report classes, pass any exception to
' ErrorProc, and reset the cursor in Finally. Every change to the lend-update selection ends with
' updDisplayCount followed by setControlStyleLendUpdate, so the counters and control states follow
' the checkbox values. Cached strings such as pstrLENDUPDATE_LENDAIM_CD and
' pstrLENDUPDATE_ISSUE_DT hold earlier values, so work is redone only when a control's text really
' changes.
Imports BRIVIVEL
Imports TELREMEX
Imports MEN

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    ''' <summary>
    ''' (更新)返却明細部ヘッダクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv292ZALVANO010F010_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv292ZALVANO010F010.ColumnHeaderMouseClick
        log(clsSysMst.logLevel.NRM, "dgv292ZALVANO010F010_ColumnHeaderMouseClick", "（更新）明細ヘッダクリックイベント")
        ' Sorting is skipped when the grid has no rows or when the clicked column's SortMode is
        ' not Programmatic, so columns in any other mode are never sorted here.
        Try
            'レコードが0件の場合は終了
            If CType(sender, DataGridView).Rows.Count <= 0 Then Exit Sub
            'ソート設定可能な列以外は終了
            If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then Exit Sub
            ' The wait cursor is set only after both guards pass; the Finally block resets it to
            ' Default on every exit, including the early Exit Sub returns and exceptions.
            Me.Cursor = Cursors.WaitCursor

            'ソースグリッドをデータソート
            cliGridSort.SortRow(CType(sender, DataGridView), CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)
            '明細設定
            setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)

        Catch ex As Exception
            ' Any exception is caught and handed to ErrorProc, so it does not propagate out of the
            ' event handler.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (更新)受領者ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn309ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn309ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn309ZALVANO010F010_Click", "（更新）受領者ボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The combo box and label are passed by Name rather than as objects, together with the
            ' combo's DoctorFlg, so the staff picker finds the controls on Me; every staff button
            ' in this file uses the eIns display mode.
            cliStaff.dspStaffForm(Me, cmb310ZALVANO010F010.Name, lbl311ZALVANO010F010.Name, clsStaff.Enum_DspMode.eIns, cmb310ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (更新)作成者ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn325ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn325ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn325ZALVANO010F010_Click", "（更新）作成者ボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Same staff-picker call as the receiver button, but aimed at cmb326 and lbl327.
            cliStaff.dspStaffForm(Me, cmb326ZALVANO010F010.Name, lbl327ZALVANO010F010.Name, clsStaff.Enum_DspMode.eIns, cmb326ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (更新)更新ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn368ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn368ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn368ZALVANO010F010_Click", "（更新）更新ボタンクリックイベント")
        Try
            ' All the update work happens in exeUpdate; this handler only adds the wait cursor,
            ' logging and error routing around it.
            Me.Cursor = Cursors.WaitCursor

            '更新
            exeUpdate()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (更新)返却時の頭書き画面起動イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn374ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn374ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn374ZALVANO010F010_Click", "（更新）頭書き画面起動イベント")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' nextForm receives a new BRIVIVEL050F010 built in eRegister_Rent mode, with the
            ' integer argument 4 passed as it stands.
            nextForm(New BRIVIVEL050F010(BRIVIVEL050F010.Enum_ExeMode.eRegister_Rent, 4))

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (更新)返却一覧プレビューイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn375ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn375ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn375ZALVANO010F010_Click", "（更新）返却一覧プレビューイベント")
        Try
            '選択されている行がない場合終了
            If chkPrintData(dgv292ZALVANO010F010, C_COL_UPDATE_SELECTED, False) = False Then Exit Sub
            ' The selection check runs before the wait cursor is set, so when nothing is selected
            ' the handler returns without the cursor ever changing.
            Me.Cursor = Cursors.WaitCursor

            ' rdo372 selects ZALVANO010R010, and otherwise ZALVANO010E010 is used. The first argument is
            ' False for preview, and the second passes rdo379 unchanged.
            If rdo372ZALVANO010F010.Checked = True Then
                ' The Using blocks dispose the report object when the block ends, including when
                ' exeReport or exePrint throws.
                Using cli As New ZALVANO010R010(Me)
                    cli.exeReport(False, rdo379ZALVANO010F010.Checked)
                End Using
            Else
                Using cli As New ZALVANO010E010(Me)
                    cli.exePrint(False, rdo379ZALVANO010F010.Checked)
                End Using
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (更新)返却一覧印刷イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn376ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn376ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn376ZALVANO010F010_Click", "（更新）返却一覧印刷イベント")
        Try
            '選択されている行がない場合終了
            If chkPrintData(dgv292ZALVANO010F010, C_COL_UPDATE_SELECTED, False) = False Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            ' Same branching as the preview handler, except that True instead of False is passed
            ' as the first argument to exeReport or exePrint.
            If rdo372ZALVANO010F010.Checked = True Then
                Using cli As New ZALVANO010R010(Me)
                    cli.exeReport(True, rdo379ZALVANO010F010.Checked)
                End Using
            Else
                Using cli As New ZALVANO010E010(Me)
                    cli.exePrint(True, rdo379ZALVANO010F010.Checked)
                End Using
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)患者番号チェックボックス状態変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo383ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo383ZALVANO010F010.CheckedChanged
        ' The handler logs only when the radio button can take focus, but it refreshes the mask
        ' mode on every change.
        If rdo383ZALVANO010F010.CanFocus = True Then
            log(clsSysMst.logLevel.NRM, "rdo383ZALVANO010F010_CheckedChanged", "（貸出更新）患者番号チェックボックス状態変更イベント")
        End If

        Try
            ' The three search-type radio buttons (383, 384 and 385) all call
            ' setMaskMode_LendUpdate. No wait cursor is set, so there is no Finally block.
            setMaskMode_LendUpdate()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)伝票番号チェックボックス状態変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo384ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo384ZALVANO010F010.CheckedChanged
        ' Same pattern as the patient-number handler: log only when focusable, always refresh the
        ' mask mode.
        If rdo384ZALVANO010F010.CanFocus = True Then
            log(clsSysMst.logLevel.NRM, "rdo384ZALVANO010F010_CheckedChanged", "（貸出更新）伝票番号チェックボックス状態変更イベント")
        End If

        Try
            setMaskMode_LendUpdate()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)バーコードチェックボックス状態変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo385ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo385ZALVANO010F010.CheckedChanged
        ' Same pattern again for the barcode option.
        If rdo385ZALVANO010F010.CanFocus = True Then
            log(clsSysMst.logLevel.NRM, "rdo385ZALVANO010F010_CheckedChanged", "（貸出更新）バーコードチェックボックス状態変更イベント")
        End If

        Try
            setMaskMode_LendUpdate()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)全選択ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn388ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn388ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn388ZALVANO010F010_Click", "（貸出更新）全選択ボタンクリック")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' -1 is the integer value VB gives True. Only editable cells are changed, so rows
            ' whose selection cell is ReadOnly keep their current state.
            For Each r As DataGridViewRow In dgv397ZALVANO010F010.Rows
                If r.Cells(C_COL_LENDUPDATE_SELECTED).ReadOnly = False Then
                    r.Cells(C_COL_LENDUPDATE_SELECTED).Value = -1
                End If
            Next

            '表示件数更新
            updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)

            ' Counts are updated before control styles, after all cell values are final; the other
            ' selection handlers below follow the same order.
            setControlStyleLendUpdate()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)全解除ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn389ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn389ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn389ZALVANO010F010_Click", "（貸出更新）全解除ボタンクリック")
        Try
            Me.Cursor = Cursors.WaitCursor

            For Each r As DataGridViewRow In dgv397ZALVANO010F010.Rows
                If r.Cells(C_COL_LENDUPDATE_SELECTED).ReadOnly = False Then
                    ' 0 marks a row as unselected. As with select-all, ReadOnly selection cells
                    ' are skipped.
                    r.Cells(C_COL_LENDUPDATE_SELECTED).Value = 0
                End If
            Next
            '表示件数更新
            updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)

            setControlStyleLendUpdate()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)並べ替えボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn390ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn390ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn390ZALVANO010F010_Click", "（貸出更新）並べ替えボタンクリック")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The sort form receives the grid and the shared cliGridSort, so it sorts the same
            ' grid with the same sort object that the header clicks use.
            nextForm(New BRIVIVEL020F010(CType(dgv397ZALVANO010F010, DataGridView), cliGridSort))

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)選択外クリアボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn391ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn391ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn391ZALVANO010F010_Click", "（貸出更新）選択外クリアボタンクリック")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' When no lend-update table has been loaded, the button does nothing.
            If pdtLendUpdate IsNot Nothing Then
                ' The result of delUnSelectRow replaces pdtLendUpdate and is bound again, so the
                ' field and the grid's DataSource refer to the same table for later deletes and
                ' clears.
                pdtLendUpdate = delUnSelectRow(pdtLendUpdate)
                CType(dgv397ZALVANO010F010, DataGridView).DataSource = pdtLendUpdate

                '並べ替え順を永続化するためにも指定したソート順に並び替え
                DefaultSort(dgv397ZALVANO010F010)
                'グリッドスタイル設定
                setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)

                '表示件数更新
                updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)

                setControlStyleLendUpdate()

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)全クリアボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn392ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn392ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn392ZALVANO010F010_Click", "（貸出更新）全クリアボタンクリック")
        Try
            ' Unlike the clear-unselected button, this one empties the same DataTable object in
            ' place with Rows.Clear and binds it again, instead of replacing it.
            If pdtLendUpdate IsNot Nothing Then
                pdtLendUpdate.Rows.Clear()
                CType(dgv397ZALVANO010F010, DataGridView).DataSource = pdtLendUpdate

                'グリッドスタイル設定
                setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)

                '表示件数更新
                updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)

                setControlStyleLendUpdate()

                '検索文字列テキストボックスにフォーカス
                msk386ZALVANO010F010.Focus()
                ' Focus comes first so the selection applies to the focused box. With the
                ' slip-number option (384) checked, the caret is placed at index 1 of msk386;
                ' otherwise it goes to index 0.
                If rdo384ZALVANO010F010.Checked = True Then
                    msk386ZALVANO010F010.Select(1, 0)
                Else
                    msk386ZALVANO010F010.Select(0, 0)
                End If
                ' piSearch_Seq_LendUpdate is reset to 0 only inside the null check, so it is not
                ' reset when no table exists.
                piSearch_Seq_LendUpdate = 0
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)明細セルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv397ZALVANO010F010_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv397ZALVANO010F010.CellClick
        log(clsSysMst.logLevel.NRM, "dgv397ZALVANO010F010_CellClick", "（貸出更新）明細セルクリックイベント")
        Try
            'ヘッダクリックまたはレコードが0件の場合は終了
            If e.RowIndex <= -1 Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            ' The handler dispatches on column Name, so clicks on columns other than status,
            ' patient number and delete do nothing beyond showing the wait cursor.
            Select Case dgv397ZALVANO010F010.Columns(e.ColumnIndex).Name
                ' The status and patient-number cases read the row through CurrentRow rather than
                ' e.RowIndex. They take HSP_HISTORY_NO and CH_NO from the row's data through
                ' getRowData, not from grid cells.
                Case C_COL_LENDUPDATE_MNGSTATUS
                    'ステータス
                    nextForm(New BRIVIVEL080F010(BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode, _
                                    dgv397ZALVANO010F010.CurrentRow.Cells(C_COL_LENDUPDATE_PATIENT_NO).Value.ToString, _
                                    getRowData(dgv397ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString, _
                                    getRowData(dgv397ZALVANO010F010.CurrentRow, "CH_NO").ToString))
                Case C_COL_LENDUPDATE_PATIENT_NO
                    ' pbWrite is checked before pbRead, so write access opens MEN010F010 even when
                    ' read access is also set. If neither flag is True, nothing opens.
                    If pbWrite = True Then
                        '更新モードの場合
                        '電子カルテ新規画面を起動
                        nextForm(New MEN.MEN010F010( _
                                        dgv397ZALVANO010F010.CurrentRow.Cells(C_COL_LENDUPDATE_PATIENT_NO).Value.ToString, _
                                        getRowData(dgv397ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString, _
                                        getRowData(dgv397ZALVANO010F010.CurrentRow, "CH_NO").ToString))

                    ElseIf pbRead = True Then
                        '参照モードの場合
                        '電子カルテ参照画面を起動
                        nextForm(New MEN.MEN140F010( _
                                        dgv397ZALVANO010F010.CurrentRow.Cells(C_COL_LENDUPDATE_PATIENT_NO).Value.ToString, _
                                        getRowData(dgv397ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString, _
                                        getRowData(dgv397ZALVANO010F010.CurrentRow, "CH_NO").ToString))

                    End If
                Case C_COL_LENDUPDATE_DEL
                    ' Removing the row from the bound grid deletes the matching DataRow of
                    ' pdtLendUpdate. AcceptChanges then commits that deletion, so the row leaves
                    ' the table instead of staying there in the Deleted state.
                    dgv397ZALVANO010F010.Rows.RemoveAt(e.RowIndex)
                    pdtLendUpdate.AcceptChanges()

                    'グリッドスタイル設定
                    setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)

                    '表示件数更新
                    updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)

                    setControlStyleLendUpdate()

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)明細セルコンテンツクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv397ZALVANO010F010_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv397ZALVANO010F010.CellContentClick
        log(clsSysMst.logLevel.NRM, "dgv397ZALVANO010F010_CellContentClick", "（貸出更新）明細セルコンテンツクリックイベント")
        Try
            'ヘッダクリックまたはレコードが0件の場合は終了
            If e.RowIndex <= -1 Then Exit Sub

            Select Case dgv397ZALVANO010F010.Columns(e.ColumnIndex).Name
                Case C_COL_LENDUPDATE_SELECTED
                    ' CommitEdit writes the checkbox's pending toggle into the cell value right
                    ' away. Without it the cell stays in edit mode, and updDisplayCount would
                    ' count the old value.
                    dgv397ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
                    '表示件数更新
                    updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)
                    setControlStyleLendUpdate()
            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)明細セルコンテンツダブルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv397ZALVANO010F010_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv397ZALVANO010F010.CellContentDoubleClick
        log(clsSysMst.logLevel.NRM, "dgv397ZALVANO010F010_CellContentDoubleClick", "（貸出更新）明細セルコンテンツダブルクリックイベント")
        Try
            'ヘッダクリックまたはレコードが0件の場合は終了
            If e.RowIndex <= -1 Then Exit Sub

            Select Case dgv397ZALVANO010F010.Columns(e.ColumnIndex).Name
                Case C_COL_LENDUPDATE_SELECTED
                    ' A quick second click raises CellContentDoubleClick instead of
                    ' CellContentClick, so the same commit and recount are repeated here to keep
                    ' the counts in step with the checkbox.
                    dgv397ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
                    '表示件数更新
                    updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)
                    setControlStyleLendUpdate()
            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)明細ヘッダクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv397ZALVANO010F010_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv397ZALVANO010F010.ColumnHeaderMouseClick
        log(clsSysMst.logLevel.NRM, "dgv397ZALVANO010F010_ColumnHeaderMouseClick", "（貸出更新）明細ヘッダクリックイベント")
        Try
            'レコードが0件の場合は終了
            If CType(sender, DataGridView).Rows.Count <= 0 Then Exit Sub
            'ソート設定可能な列以外は終了
            If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then Exit Sub
            ' Same guards and sort as the update grid's header click, applied to the lend-update
            ' grid with its own selection column for restyling.
            Me.Cursor = Cursors.WaitCursor

            'ソースグリッドをデータソート
            cliGridSort.SortRow(CType(sender, DataGridView), CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)
            '明細設定
            setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)貸出目的検証後イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb399ZALVANO010F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb399ZALVANO010F010.Validated
        log(clsSysMst.logLevel.NRM, "cmb399ZALVANO010F010_Validated", "（貸出更新）貸出目的検証後イベント")
        Try
            ' pstrLENDUPDATE_LENDAIM_CD holds the purpose code as of the last recalculation, so
            ' setExpectBack_Dt runs only when the text really differs. For example, switching from
            ' one code to another recalculates, while tabbing through without editing does not.
            If pstrLENDUPDATE_LENDAIM_CD <> cmb399ZALVANO010F010.Text Then
                '値が変わった場合
                setExpectBack_Dt(pdtLendAim_LendUpdate, cmb399ZALVANO010F010, dte402ZALVANO010F010, dte413ZALVANO010F010)
                ' Both cached values are refreshed together, so the issue-date handler below
                ' compares against the same baseline and does not recalculate for an unchanged
                ' date.
                pstrLENDUPDATE_LENDAIM_CD = cmb399ZALVANO010F010.Text
                pstrLENDUPDATE_ISSUE_DT = dte402ZALVANO010F010.Text
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)貸出日検証後イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dte402ZALVANO010F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dte402ZALVANO010F010.Validated
        log(clsSysMst.logLevel.NRM, "dte402ZALVANO010F010_Validated", "（貸出更新）貸出日検証後イベント")
        Try
            ' Mirror of the purpose handler: a changed issue date calls setExpectBack_Dt with the
            ' same four arguments and then refreshes both cached values.
            If pstrLENDUPDATE_ISSUE_DT <> dte402ZALVANO010F010.Text Then
                '値が変わった場合
                setExpectBack_Dt(pdtLendAim_LendUpdate, cmb399ZALVANO010F010, dte402ZALVANO010F010, dte413ZALVANO010F010)
                pstrLENDUPDATE_LENDAIM_CD = cmb399ZALVANO010F010.Text
                pstrLENDUPDATE_ISSUE_DT = dte402ZALVANO010F010.Text
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)借用者ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn403ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn403ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn403ZALVANO010F010_Click", "（貸出更新）借用者ボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Unlike the update-tab staff buttons, the name goes to a text box (txt405) rather
            ' than a label.
            cliStaff.dspStaffForm(Me, cmb404ZALVANO010F010.Name, txt405ZALVANO010F010.Name, clsStaff.Enum_DspMode.eIns, cmb404ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' (貸出更新)帯出者ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn414ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn414ZALVANO010F010.Click
        log(clsSysMst.logLevel.NRM, "btn414ZALVANO010F010_Click", "（貸出更新）帯出者ボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Same staff-picker call for the carrier, filling cmb415 and the text box txt416.
            cliStaff.dspStaffForm(Me, cmb415ZALVANO010F010.Name, txt416ZALVANO010F010.Name, clsStaff.Enum_DspMode.eIns, cmb415ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)借用者コードインデックス変更後イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb404ZALVANO010F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb404ZALVANO010F010.SelectedIndexChanged
        ' When the combo cannot take focus, the change is logged at DBG level instead of NRM.
        If cmb404ZALVANO010F010.CanFocus = True Then
            log(clsSysMst.logLevel.NRM, "cmb404ZALVANO010F010_SelectedIndexChanged", "（貸出更新）借用者コード変更イベント")
        Else
            log(clsSysMst.logLevel.DBG, "cmb404ZALVANO010F010_SelectedIndexChanged", "（貸出更新）借用者コード変更イベント")
        End If

        Try
            ' The handler exits when the borrower division table is missing or empty, and whenever
            ' pbStaff_Borrower_LendUpdate_Bind is True, leaving cmb407 untouched in both cases.
            If pdtStaffDiv_Borrower_LendUpdate Is Nothing OrElse pdtStaffDiv_Borrower_LendUpdate.Rows.Count <= 0 Then Exit Sub

            If pbStaff_Borrower_LendUpdate_Bind = True Then Exit Sub

            ' Two-step lookup. First, the row index of cmb404's text in the STAFF_CD column gives
            ' that staff row's STAFFDIV_CD. Then that code's row is found in the division table.
            ' For example, text S01 at staff row 3 with STAFFDIV_CD D2 leads to D2's division row,
            ' and cmb407 is set to D2. A -1 at either step leaves cmb407 unchanged.
            Dim liIdx As Integer = CInt(cliCom.getIndexFromDataTable(pdtStaff_Borrower_LendUpdate, "STAFF_CD", cmb404ZALVANO010F010.Text))
            If liIdx > -1 Then
                liIdx = CInt(cliCom.getIndexFromDataTable(pdtStaffDiv_Borrower_LendUpdate, "STAFFDIV_CD", pdtStaff_Borrower_LendUpdate.Rows(liIdx).Item("STAFFDIV_CD").ToString))
                If liIdx > -1 Then
                    cmb407ZALVANO010F010.Text = pdtStaffDiv_Borrower_LendUpdate.Rows(liIdx).Item("STAFFDIV_CD").ToString
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' (貸出更新)借用者部門コードENTER時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb407ZALVANO010F010_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb407ZALVANO010F010.Enter
        log(clsSysMst.logLevel.NRM, "cmb407ZALVANO010F010_Enter", "（貸出更新）借用者部門コードENTER時イベント")
        Try
            ' Stores cmb407's text as it is when focus arrives, before any edit, in
            ' pstrBorrowerDiv_CD_LendUpdate.
            pstrBorrowerDiv_CD_LendUpdate = cmb407ZALVANO010F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

End Class
