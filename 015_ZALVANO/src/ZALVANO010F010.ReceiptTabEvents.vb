' Event handlers for the tab control and the receipt tab of a partial form class. Changing tabs
' moves focus to that page's entry box. The receipt buttons print barcodes for checked rows, hand
' rows on to the audit or lend tab, open search and sort forms, check or uncheck all rows, and
' clear rows. The DataTables pdtReceipt, pdtLend and pdtInspect are class fields bound to the
' grids. The usual order is: change the table or grid, call updDisplayCount with the selection
' column and two labels, then call setControlStyleReceipt; exceptions go to ErrorProc.
Imports TELREMEX.clsConst
Imports XCM.clsFileStg
Imports XCM.clsGlobal
Imports BRIVIVEL.clsReport
Imports XCM.clsSQL
Imports TELREMEX.clsSysMst

Imports BRIVIVEL.BRIVIVEL020F010
Imports BRIVIVEL.BRIVIVEL080F010
Imports MEN.MEN010F010
Imports MEN.MEN140F010
Imports BCP.BCP010F010
Imports ZALVANO.ZALVANO020F020

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "タブコントロール"
    ''' <summary>
    ''' Runs whenever the selected page changes, including when the receipt buttons below set
    ''' SelectedTab in code.
    ''' </summary>
    Private Sub tab001ZALVANO010F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
        Handles tab001ZALVANO010F010.SelectedIndexChanged
        ' CanFocus only chooses the log level (DBG or ERR); the focus logic below runs in both
        ' cases.
        If tab001ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "tab001ZALVANO010F010_SelectedIndexChanged", "タブページ選択後イベント")
        Else
            log(TELREMEX.clsSysMst.logLevel.ERR, "tab001ZALVANO010F010_SelectedIndexChanged", "タブページ選択後イベント")
        End If
        Try
            ' Each branch focuses that page's entry box and puts the caret at the start. A page
            ' not listed here leaves focus where it is.
            If tab001ZALVANO010F010.SelectedTab.Equals(tpg002ZALVANO010F010) Then '受領
                msk023ZALVANO010F010.Focus()
                msk023ZALVANO010F010.Select(0, 0)
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg127ZALVANO010F010) Then '貸出
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg214ZALVANO010F010) Then '返却
                msk228ZALVANO010F010.Focus()
                ' With rdo225 checked, Select(1, 0) puts the caret after the first character, so
                ' typing starts at the second position.
                If rdo225ZALVANO010F010.Checked Then
                    msk228ZALVANO010F010.Select(1, 0) '先頭をBLOCKする。
                Else
                    msk228ZALVANO010F010.Select(0, 0)
                End If
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg260ZALVANO010F010) Then '管理回収
                msk278ZALVANO010F010.Focus()
                msk278ZALVANO010F010.Select(0, 0)
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg381ZALVANO010F010) Then '移動
                msk386ZALVANO010F010.Focus()
                ' Same caret rule as the return page, here driven by rdo384.
                If rdo384ZALVANO010F010.Checked Then
                    msk386ZALVANO010F010.Select(1, 0) '先頭をBLOCKする。
                Else
                    msk386ZALVANO010F010.Select(0, 0)
                End If
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg448ZALVANO010F010) Then '監査
                msk461ZALVANO010F010.Focus()
                msk461ZALVANO010F010.Select(0, 0)
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "一覧"

    Private Sub btn008ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn008ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn008ZALVANO010F010_Click", "（受領）バーコード印刷ボタン処理")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' With no data source or no selected item, the handler returns without a message;
            ' Finally still restores the cursor.
            If cmb478ZALVANO010F010.DataSource Is Nothing OrElse cmb478ZALVANO010F010.SelectedValue Is Nothing Then
                Return
            End If

            Dim strLendItmCode As String = cmb478ZALVANO010F010.SelectedValue
            Dim dt As DataTable = cmb478ZALVANO010F010.DataSource
            ' Finds the chosen item in the combo's own table to read its UNIT_CD. The selected
            ' value is passed through cliCom.getDtItmValue before it is quoted into the filter. If
            ' no row matches, the handler ends and shows nothing.
            Dim dra As DataRow() = dt.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItmCode) & "'")
            Dim strUnitCode As String = Nothing
            If dra.Length > 0 Then
                strUnitCode = dra(0)("UNIT_CD").ToString()
                ' Empty table holding only the three key columns, which getTableFromRows receives
                ' along with the matched rows.
                Dim pdt As DataTable = New DataTable()
                pdt.Columns.Add("PATIENT_NO", GetType(String))
                pdt.Columns.Add("HSP_HISTORY_NO", GetType(Integer))
                pdt.Columns.Add("CH_NO", GetType(Integer))

                ' DefaultView.ToTable copies the rows currently visible through the view into a
                ' new table, so the filter below runs on that copy.
                Dim dt2 As DataTable = pdtReceipt.DefaultView.ToTable
                Dim draCheakRow As DataRow() =
                    dt2.Select("SELECTED = " & Enum_CheckBox_Flg.CheckOn & " AND LENDITEM_CD = '" & strLendItmCode & "'")

                If draCheakRow.Length > 0 Then
                    pdt = cliCom.getTableFromRows(pdt, draCheakRow)
                    frmBCP010F010 = New BCP.BCP010F010(strUnitCode, pdt)
                    Call nextForm(frmBCP010F010)
                Else
                    ' E0015 is shown when the combo item is found but no checked receipt row has
                    ' that item code.
                    Me.showMsg("E0015", "対象物", Nothing)
                End If

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn009ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn009ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn009ZALVANO010F010_Click", "（受領）監査へボタンクリック処理")

        Dim iList As List(Of clsInspect)
        Try
            Me.Cursor = Cursors.WaitCursor

            iList = New List(Of clsInspect)

            ' Only rows that are checked and carry Updated or AlreadyUpdated are collected as
            ' keys, per the comment above the test.
            Dim dt As DataTable = dgv038ZALVANO010F010.DataSource
            For Each dr As DataRow In dt.Rows
                ' Only rows that are checked and carry Updated or AlreadyUpdated go to
                ' auditing. Other checked rows are dropped without a message.
                If dr("SELECTED").ToString() = CStr(Enum_CheckBox_Flg.CheckOn) _
                    AndAlso (dr("UPDATED").ToString() = CStr(Enum_UpdateFlag.Updated) OrElse dr("UPDATED").ToString() = CStr(Enum_UpdateFlag.AlreadyUpdated)) Then
                    iList.Add(New clsInspect(dr("PATIENT_NO").ToString(), _
                                             dr("HSP_HISTORY_NO").ToString(), _
                                             dr("CH_NO").ToString(), _
                                             dr("LENDITEM_CD").ToString()))
                End If
            Next

            ' GetInspectFromReceipt builds the audit rows from the collected keys.
            Dim pdt As DataTable = GetInspectFromReceipt(iList)
            Try
                ' Clearing first means the audit list holds only this hand-off, not earlier audit
                ' rows.
                If Not pdtInspect Is Nothing Then pdtInspect.Rows.Clear()
                If Not pdt Is Nothing Then
                    ' On first use, pdtInspect gets its columns by cloning the returned table.
                    If pdtInspect Is Nothing Then
                        pdtInspect = pdt.Clone
                    End If
                    ' The result of mergeDataTableMngInfo replaces pdtInspect; every row then
                    ' starts checked and UnUpdate.
                    pdtInspect = mergeDataTableMngInfo(pdtInspect, pdt)
                    For pIndex As Integer = pdtInspect.Rows.Count - 1 To 0 Step -1
                        pdtInspect.Rows(pIndex)("SELECTED") = Enum_CheckBox_Flg.CheckOn
                        pdtInspect.Rows(pIndex)("UPDATED") = Enum_UpdateFlag.UnUpdate
                    Next
                End If
                ' If GetInspectFromReceipt returned Nothing but pdtInspect already existed, the
                ' emptied table is still bound and the audit tab is still shown.
                If Not pdtInspect Is Nothing Then

                    dgv474ZALVANO010F010.DataSource = pdtInspect
                    updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)
                    setControlStyleInspect()

                    ' Setting SelectedTab fires the tab change handler, which focuses msk461.
                    tab001ZALVANO010F010.SelectedTab = tpg448ZALVANO010F010

                    setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)

                    'リセット
                    If Not pdtReceipt Is Nothing Then
                        ' The receipt list is emptied only after the audit grid has been bound.
                        pdtReceipt.Rows.Clear()
                        setControlStyleReceipt()
                        updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)
                    End If
                End If
            Finally
                ' The inner Finally disposes pdt even if binding or styling throws, before the
                ' outer Catch reports the error.
                If Not pdt Is Nothing Then pdt.Dispose()
            End Try

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            iList = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn010ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn010ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn010ZALVANO010F010_Click", "（受領）貸出へボタンクリック処理")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' When chkUpdatedOrAlreadyUpdate returns True for the lend grid, E0003 is shown and
            ' both tables stay as they are.
            If chkUpdatedOrAlreadyUpdate(dgv162ZALVANO010F010, C_COL_LEND_SELECTED) Then
                Me.showMsg("E0003", "貸出処理途中の", "貸出へ移動", Nothing)
                Return
            Else
                ' The lend list is rebuilt from scratch: clear it, clone the schema on first use,
                ' then Merge copies all receipt rows in.
                If Not pdtLend Is Nothing Then pdtLend.Rows.Clear()
                If Not pdtReceipt Is Nothing Then
                    If pdtLend Is Nothing Then
                        pdtLend = pdtReceipt.Clone
                    End If
                    ' The loop below runs backwards, so deleting a row never shifts the index of a
                    ' row not yet visited.
                    pdtLend.Merge(pdtReceipt)
                    ' 降順でループ
                    For lCunt As Integer = pdtLend.Rows.Count - 1 To 0 Step -1
                        '↓QF対応 20100204
                        If pdtLend.Rows(lCunt)("UPDATED").ToString <> CStr(Enum_UpdateFlag.Updated) _
                            AndAlso pdtLend.Rows(lCunt)("UPDATED").ToString <> CStr(Enum_UpdateFlag.AlreadyUpdated) Then
                            ' Rows that are neither Updated nor AlreadyUpdated are never handed to
                            ' lending.
                            pdtLend.Rows(lCunt).Delete()
                        Else
                            '↑QF対応 20100204
                            If pdtLend.Rows(lCunt)("LENDCAP").ToString = CStr(Enum_LendCap.Lendable) Then
                                '帽子がある場合は選択状態を未選択に戻し、更新対象とする。
                                '新規 未更新
                                pdtLend.Rows(lCunt)("SELECTED") = Enum_CheckBox_Flg.CheckOn
                                ' Rows whose LENDCAP is Lendable always stay, checked and reset to
                                ' UnUpdate.
                                pdtLend.Rows(lCunt)("UPDATED") = Enum_UpdateFlag.UnUpdate
                            Else
                                '帽子がない場合は選択状態を未選択に戻し、更新対象とはしない
                                If chk151ZALVANO010F010.Checked Then
                                    '選択を外した後に、更新されている場合
                                    pdtLend.Rows(lCunt).Delete()
                                Else
                                    ' Other rows are deleted when chk151 is checked and otherwise
                                    ' reset like lendable rows. Example: an AlreadyUpdated row
                                    ' that is not Lendable is removed with chk151 on and kept with
                                    ' it off.
                                    pdtLend.Rows(lCunt)("SELECTED") = Enum_CheckBox_Flg.CheckOn
                                    pdtLend.Rows(lCunt)("UPDATED") = Enum_UpdateFlag.UnUpdate
                                End If
                            End If
                        End If
                    Next
                End If
                '貸出、一覧セット
                If Not pdtLend Is Nothing Then
                    ' AcceptChanges commits the deletions, so rows marked Deleted are gone before
                    ' the table is bound.
                    pdtLend.AcceptChanges()
                    dgv162ZALVANO010F010.DataSource = pdtLend
                    updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
                    setControlStyleLend(Enum_ExecStatusLend.eNone)

                    ' Selecting the lend page runs the tab change handler, which focuses msk147.
                    tab001ZALVANO010F010.SelectedTab = tpg127ZALVANO010F010

                    setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

                    'リセット
                    If Not pdtReceipt Is Nothing Then
                        ' The receipt list is cleared only after the lend grid is bound.
                        pdtReceipt.Rows.Clear()
                        setControlStyleReceipt()
                        updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)
                    End If

                End If

            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' All four radio handlers do the same thing and differ only in the log text. A radio switch
    ''' raises CheckedChanged on both the old and the new button, so setMaskMode_Receipt runs twice.
    ''' </summary>
    Private Sub rdo019ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo019ZALVANO010F010.CheckedChanged
        If rdo019ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo019ZALVANO010F010_CheckedChanged", "（受領）患者番号チェックボックス状態変更イベント")
        End If
        Try
            Call setMaskMode_Receipt()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo020ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo020ZALVANO010F010.CheckedChanged
        If rdo020ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo020ZALVANO010F010_CheckedChanged", "（受領）病歴番号チェックボックス状態変更イベント")
        End If
        Try
            Call setMaskMode_Receipt()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo021ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo021ZALVANO010F010.CheckedChanged
        If rdo021ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo021ZALVANO010F010_CheckedChanged", "（受領）患者番号＋入番チェックボックス状態変更イベント")
        End If
        Try
            Call setMaskMode_Receipt()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo022ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo022ZALVANO010F010.CheckedChanged
        If rdo022ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo022ZALVANO010F010_CheckedChanged", "（受領）バーコードチェックボックス状態変更イベント")
        End If
        Try
            Call setMaskMode_Receipt()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn026ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn026ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn026ZALVANO010F010_Click", "（受領）条件検索ボタンクリックイベント")
        Try
            ' At least one of the five checkboxes must be ticked; otherwise E0014 is shown and no
            ' form opens.
            If chk003ZALVANO010F010.Checked _
            OrElse chk004ZALVANO010F010.Checked _
            OrElse chk005ZALVANO010F010.Checked _
            OrElse chk006ZALVANO010F010.Checked _
            OrElse chk007ZALVANO010F010.Checked Then
                Me.Cursor = Cursors.WaitCursor

                ' The unit list from getUnitReceipt is kept in the pLendUnit field and passed to
                ' the search form in receipt mode.
                pLendUnit = getUnitReceipt()

                frmZALVANO020F020 = New ZALVANO020F020(ZALVANO020F020.Enum_SrchExeMode.eReceipt, pLendUnit)
                Call nextForm(frmZALVANO020F020)
            Else
                Me.showMsg("E0014", "貸出物", Nothing)
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn029ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn029ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn029ZALVANO010F010_Click", "（受領）全選択ボタンクリック")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Only cells that are not read-only are changed; read-only rows keep their current
            ' selection value.
            For Each pdgr As DataGridViewRow In dgv038ZALVANO010F010.Rows
                If Not pdgr.Cells(C_COL_RECEIPT_SELECTED).ReadOnly Then
                    ' The value is written straight into the cell, and the counters and control
                    ' styles are refreshed after the loop.
                    pdgr.Cells(C_COL_RECEIPT_SELECTED).Value = -1
                End If
            Next
            Call updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

            setControlStyleReceipt()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn030ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn030ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn030ZALVANO010F010_Click", "（受領）全解除ボタンクリック")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Mirror of the check-all handler, writing 0 to every editable selection cell.
            For Each pdgr As DataGridViewRow In dgv038ZALVANO010F010.Rows
                If Not pdgr.Cells(C_COL_RECEIPT_SELECTED).ReadOnly Then
                    pdgr.Cells(C_COL_RECEIPT_SELECTED).Value = 0
                End If
            Next
            Call updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

            setControlStyleReceipt()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn031ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn031ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn031ZALVANO010F010_Click", "（受領）並べ替えボタンクリック")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The sort form receives the receipt grid and the shared cliGridSort object.
            Call nextForm(New BRIVIVEL.BRIVIVEL020F010(dgv038ZALVANO010F010, cliGridSort))
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn032ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn032ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn032ZALVANO010F010_Click", "（受領）選択外クリアボタンクリック")
        ' The wait cursor is set before Try, and Finally always resets it.
        Me.Cursor = Cursors.WaitCursor
        Try
            If Not pdtReceipt Is Nothing Then

                ' delUnSelectRow returns a table that replaces pdtReceipt, so the grid is rebound
                ' to it and DefaultSort is applied again.
                pdtReceipt = delUnSelectRow(pdtReceipt)

                dgv038ZALVANO010F010.DataSource = pdtReceipt

                Call DefaultSort(dgv038ZALVANO010F010)

                Call setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)

                Call updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

                setControlStyleReceipt()

            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn033ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn033ZALVANO010F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn033ZALVANO010F010_Click", "（受領）全クリアボタンクリック")
        Try
            If Not pdtReceipt Is Nothing Then
                ' The rows are removed but the same table stays bound, so the grid keeps its
                ' columns.
                pdtReceipt.Rows.Clear()

                dgv038ZALVANO010F010.DataSource = pdtReceipt

                Call setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)
                Call updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

                setControlStyleReceipt()

                '番号入力へ
                msk023ZALVANO010F010.Focus()
                msk023ZALVANO010F010.Select(0, 0)

                ' piSearch_Seq_Receipt is set back to 0 only when pdtReceipt exists; this handler
                ' does not change the cursor.
                piSearch_Seq_Receipt = 0

            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub dgv038ZALVANO010F010_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv038ZALVANO010F010.CellClick
        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv038ZALVANO010F010_CellClick", "（受領）明細セルクリックイベント")
        Try
            ' A click on the column header (row index -1) is ignored.
            If e.RowIndex <= -1 Then Return

            Me.Cursor = Cursors.WaitCursor

            Dim colName As String = Me.dgv038ZALVANO010F010.Columns(e.ColumnIndex).Name
            ' The row data comes from CurrentRow, not e.RowIndex. The patient number is read from
            ' the grid cell, while HSP_HISTORY_NO and CH_NO are read through getRowData.
            If colName = C_COL_RECEIPT_MNGSTATUS Then
                Call nextForm(New BRIVIVEL.BRIVIVEL080F010(BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode, _
                                                 dgv038ZALVANO010F010.CurrentRow.Cells(C_COL_RECEIPT_PATIENT_NO).Value.ToString, _
                                                 getRowData(dgv038ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString(), _
                                                 getRowData(dgv038ZALVANO010F010.CurrentRow, "CH_NO").ToString()))
            ElseIf colName = C_COL_RECEIPT_PATIENT_NO Then
                ' Write permission opens MEN010F010; read-only permission opens MEN140F010. With
                ' neither, the click does nothing.
                If pbWrite Then
                    Call nextForm(New MEN.MEN010F010(dgv038ZALVANO010F010.CurrentRow.Cells(C_COL_RECEIPT_PATIENT_NO).Value.ToString, _
                                                 getRowData(dgv038ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString(), _
                                                 getRowData(dgv038ZALVANO010F010.CurrentRow, "CH_NO").ToString()))
                ElseIf pbRead Then
                    Call nextForm(New MEN.MEN140F010(dgv038ZALVANO010F010.CurrentRow.Cells(C_COL_RECEIPT_PATIENT_NO).Value.ToString, _
                                                 getRowData(dgv038ZALVANO010F010.CurrentRow, "HSP_HISTORY_NO").ToString(), _
                                                 getRowData(dgv038ZALVANO010F010.CurrentRow, "CH_NO").ToString()))
                End If
            ElseIf colName = C_COL_RECEIPT_DEL Then
                ' Removing the grid row deletes the bound data row, and AcceptChanges then commits
                ' that deletion in pdtReceipt.
                dgv038ZALVANO010F010.Rows.RemoveAt(e.RowIndex)
                pdtReceipt.AcceptChanges()
                Call setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)
                Call updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

                setControlStyleReceipt()

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dgv038ZALVANO010F010_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv038ZALVANO010F010.CellContentClick
        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv038ZALVANO010F010_CellContentClick", "（受領）明細セルコンテンツクリックイベント")
        Try
            If e.RowIndex <= -1 Then Return

            If dgv038ZALVANO010F010.Columns(e.ColumnIndex).Name = C_COL_RECEIPT_SELECTED Then
                ' CommitEdit pushes the checkbox value at once, so updDisplayCount and
                ' setControlStyleReceipt see the new state instead of waiting for the cell to lose
                ' focus.
                dgv038ZALVANO010F010.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)

                Call updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

                setControlStyleReceipt()

                ' Focus goes back to the receipt number box so scanning or typing can continue
                ' after a row is checked.
                msk023ZALVANO010F010.Focus()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

End Class
