' Counts checked rows in the form's grids and restyles those grids from each row's UPDATED flag.
' Rows are read through getRowData, and a row counts as checked when the given check column's text
' equals CStr of Enum_CheckBox_Flg.CheckOn. updDisplayCount fills the count labels, fills
' per-category labels for two grids, sets the lend button caption and resets search counters for
' empty grids; it relies on chkUpdatedOrAlreadyUpdateOrUpdatedError. setGridStyle uses chkUnUpdate
' to decide whether every check cell is locked, then applies shared style collections (csSelected,
' csRowEnabled, csRowDisabled, csAudit, csFinish) and sets date-column headings. Every method
' rethrows any exception to its caller.
Imports TELREMEX
Imports MEN
Imports BCP

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "定数・変数"

    '施設か医事で画面表示のテキストを切り替える

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 選択済件数と全体件数を更新します
    ''' </summary>
    Private Sub updDisplayCount(ByVal strColumnName As String, ByVal dgv As DataGridView _
                              , ByVal lblCount As Label, ByVal lblTotalCount As Label)
        ' The counts are rebuilt from scratch on every call, so it can be called again after any
        ' change to checks or rows.
        log(clsSysMst.logLevel.DBG, "updDisplayCount", "選択済件数と全体件数を更新")
        Try

            ' Five counters, indices 0 to 4, one for each LENDITEM_CD value from 1 to 5; only rows
            ' of dgv038 and dgv292 add to them.
            Dim iCount() As Integer = New Integer(4) {}         '選択済件数
            If Not dgv.Rows Is Nothing Then
                Dim lngChkCount As Integer = 0
                For Each r As DataGridViewRow In dgv.Rows
                    ' CStr of the enum gives its numeric value as text, so the cell's ToString
                    ' must produce that same text for the row to count as checked.
                    If r.Cells(strColumnName).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) Then
                        lngChkCount += 1


                        ' Category counts are kept only for these two grids; other grids get just
                        ' the checked and total labels.
                        If dgv.Name = dgv038ZALVANO010F010.Name _
                            OrElse dgv.Name = dgv292ZALVANO010F010.Name Then
                            Dim strKbn As String = getRowData(r, "LENDITEM_CD").ToString
                            Dim strCount As String = getRowData(r, "CNT").ToString
                            ' LENDITEM_CD is turned from text into a number and shifted to a
                            ' zero-based index: code "3" gives iKbn 2 and increments iCount(2),
                            ' which later fills the third label. A code outside 1 to 5 falls
                            ' outside the array, and the exception propagates out of this method.
                            Dim iKbn As Integer = strKbn - 1
                            iCount(iKbn) += 1
                        End If

                    End If
                Next

                ' "#,##0" inserts thousands separators and shows zero as "0", e.g. 1234 checked
                ' rows give "1,234".
                lblCount.Text = Format(lngChkCount, "#,##0")
                ' The total counts every row in the grid, checked or not.
                lblTotalCount.Text = Format(dgv.Rows.Count, "#,##0")

                ' Each grid's five category labels are filled in code order, from iCount(0) to
                ' iCount(4).
                If dgv.Name = dgv038ZALVANO010F010.Name Then
                    lbl040ZALVANO010F010.Text = Format(iCount(0), "#,##0")
                    lbl059ZALVANO010F010.Text = Format(iCount(1), "#,##0")
                    lbl078ZALVANO010F010.Text = Format(iCount(2), "#,##0")
                    lbl089ZALVANO010F010.Text = Format(iCount(3), "#,##0")
                    lbl100ZALVANO010F010.Text = Format(iCount(4), "#,##0")

                ElseIf dgv.Name = dgv292ZALVANO010F010.Name Then
                    lbl294ZALVANO010F010.Text = Format(iCount(0), "#,##0")
                    lbl313ZALVANO010F010.Text = Format(iCount(1), "#,##0")
                    lbl332ZALVANO010F010.Text = Format(iCount(2), "#,##0")
                    lbl343ZALVANO010F010.Text = Format(iCount(3), "#,##0")
                    lbl354ZALVANO010F010.Text = Format(iCount(4), "#,##0")
                End If

                ' For the lend grid only, the button caption becomes C_LEND_NEXTLEND when a
                ' checked row has a flag other than UnUpdate while pExeStatusLend is eLend, and
                ' C_LEND_LEND otherwise, including for an empty grid.
                If dgv.Name = dgv162ZALVANO010F010.Name Then
                    If chkUpdatedOrAlreadyUpdateOrUpdatedError(dgv, C_COL_LEND_SELECTED) _
                         AndAlso pExeStatusLend = Enum_ExecStatusLend.eLend Then
                        btn192ZALVANO010F010.Text = C_LEND_NEXTLEND
                    Else
                        btn192ZALVANO010F010.Text = C_LEND_LEND
                    End If
                End If

                ' When a grid has no rows, its matching piSearch_Seq_ counter is reset to zero;
                ' grids not listed here keep their counter.
                If dgv.Rows.Count <= 0 Then
                    Select Case dgv.Name
                        Case dgv038ZALVANO010F010.Name
                            piSearch_Seq_Receipt = 0

                        Case dgv162ZALVANO010F010.Name
                            piSearch_Seq_Lend = 0

                        Case dgv241ZALVANO010F010.Name
                            piSearch_Seq_Back = 0

                        Case dgv292ZALVANO010F010.Name
                            piSearch_Seq_Update = 0

                        Case dgv397ZALVANO010F010.Name
                            piSearch_Seq_LendUpdate = 0

                        Case dgv474ZALVANO010F010.Name
                            piSearch_Seq_Inspect = 0

                    End Select
                End If
            End If

        Catch ex As Exception
            ' Rethrows unchanged, so the caller sees the original exception and stack trace.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 更新済データの存在チェック
    ''' </summary>
    ''' <param name="dgv">チェック対象のグリッド</param>
    ''' <param name="strChkColumnName">チェック列名</param>
    ''' <returns>選択済かつ更新済が存在：True 存在しない：False</returns>
    Private Function chkUpdated(ByVal dgv As DataGridView, ByVal strChkColumnName As String) As Boolean
        ' Returns True on the first row that is both checked and flagged Updated; rows flagged
        ' AlreadyUpdated or UpdatedError do not count here.
        log(clsSysMst.logLevel.DBG, "chkUpdated", "更新済・選択チェックボックス行の有無チェック")

        Try
            ' With no row collection there is nothing to find, so the result is False.
            If dgv.Rows Is Nothing Then
                Return False
            End If

            For Each r As DataGridViewRow In dgv.Rows
                ' AndAlso skips the UPDATED lookup for unchecked rows.
                If r.Cells(strChkColumnName).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) _
                  AndAlso getRowData(r, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) Then
                    Return True
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

        Return False

    End Function

    ''' <summary>
    ''' 更新済および他職員による変更済データの存在チェック
    ''' </summary>
    ''' <param name="dgv">チェック対象のグリッド</param>
    ''' <param name="strChkColumnName">チェック列名</param>
    ''' <returns>選択済かつ更新済(もしくは他職員による変更済)が存在：True 存在しない：False</returns>
    Private Function chkUpdatedOrAlreadyUpdate(ByVal dgv As DataGridView, ByVal strChkColumnName As String) As Boolean
        ' Same scan as chkUpdated, but it also accepts AlreadyUpdated, so a checked row with
        ' either flag makes the result True.
        log(clsSysMst.logLevel.DBG, "chkUpdatedOrAlreadyUpdate", "更新済・選択チェックボックス行の有無チェック（更新済エラー行を含む）")

        Try
            If dgv.Rows Is Nothing Then
                Return False
            End If

            For Each r As DataGridViewRow In dgv.Rows
                If r.Cells(strChkColumnName).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) _
                  AndAlso (getRowData(r, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) _
                  OrElse getRowData(r, "UPDATED").ToString = CStr(Enum_UpdateFlag.AlreadyUpdated)) Then
                    Return True
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

        Return False

    End Function


    ''' <summary>
    ''' 未更新以外のデータの存在チェック
    ''' </summary>
    ''' <param name="dgv">チェック対象のグリッド</param>
    ''' <param name="strChkColumnName">チェック列名</param>
    ''' <returns>選択済かつ未更新以外が存在：True 存在しない：False</returns>
    Private Function chkUpdatedOrAlreadyUpdateOrUpdatedError(ByVal dgv As DataGridView, ByVal strChkColumnName As String) As Boolean
        ' Widest of the three checks: a checked row flagged Updated, AlreadyUpdated or
        ' UpdatedError returns True. Only when no rows are checked, or every checked row is still
        ' UnUpdate, is the result False. updDisplayCount uses it to choose the lend button
        ' caption.
        log(clsSysMst.logLevel.DBG, "chkUpdatedOrAlreadyUpdateOrUpdatedError", "未更新以外・選択チェックボックス行の有無チェック（更新済エラー行、更新エラー行を含む）")

        Try
            If dgv.Rows Is Nothing Then
                Return False
            End If

            For Each r As DataGridViewRow In dgv.Rows
                ' Unchecked rows are skipped before any UPDATED flag is read.
                If r.Cells(strChkColumnName).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) Then
                    If getRowData(r, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) _
                      OrElse getRowData(r, "UPDATED").ToString = CStr(Enum_UpdateFlag.AlreadyUpdated) _
                      OrElse getRowData(r, "UPDATED").ToString = CStr(Enum_UpdateFlag.UpdatedError) Then
                        Return True
                    End If


                End If
            Next

        Catch ex As Exception
            Throw
        End Try

        Return False

    End Function

    ''' <summary>
    ''' 未更新以外のデータの存在チェック
    ''' </summary>
    ''' <param name="dgv">チェック対象のグリッド</param>
    ''' <returns>未更新以外が存在：False 存在しない：True</returns>
    Private Function chkUnUpdate(ByVal dgv As DataGridView) As Boolean
        ' Returns True only when every row's UPDATED flag equals UnUpdate; the first other flag
        ' returns False, and a grid with no rows gives True. The result is therefore the opposite
        ' of "some non-UnUpdate row exists".
        log(clsSysMst.logLevel.DBG, "chkUnUpdate", "未更新以外の有無チェック")

        Try
            ' A missing row collection is treated like a grid where all rows are UnUpdate.
            If dgv.Rows Is Nothing Then
                Return True
            End If

            For Each r As DataGridViewRow In dgv.Rows
                If getRowData(r, "UPDATED").ToString <> CStr(Enum_UpdateFlag.UnUpdate) Then
                    Return False
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 選択テンプレートの書式を設定します
    ''' </summary>
    ''' <param name="strSelectedCName">列名</param>
    ''' <param name="dgv">書式更新するグリッド</param>
    Private Sub setGridStyle(ByVal strSelectedCName As String, ByVal dgv As DataGridView)
        ' Styles are applied row by row, then the column headings are set; call it after the rows
        ' are loaded so that every row is covered.
        log(clsSysMst.logLevel.DBG, "setGridStyle", "グリッドの書式設定")
        Try
            Dim iRowIdxCre As Integer = 0
            Dim iRowIdxInput As Integer = 0
            Dim strDefColor As Color

            ' Computed once before the loop, so the read-only decision is the same for all rows.
            ' For example, with row 1 UnUpdate and row 2 Updated, bnotUpdate is False and the
            ' check cells of both rows are locked.
            Dim bnotUpdate As Boolean = chkUnUpdate(dgv)

            For Each r As DataGridViewRow In dgv.Rows
                '非選択状態の書式設定
                If Not bnotUpdate Then
                    ' Locking the check cell stops the user from changing the selection once any
                    ' row in the grid has left UnUpdate.
                    r.Cells(strSelectedCName).ReadOnly = True
                    DirectCast(r.Cells(strSelectedCName), DataGridViewCheckBoxCell).FlatStyle = FlatStyle.Flat    'Mono の DataGridViewCheckBoxCell は Popup を受け付けない
                    ' The disabled fore colour is used when CR_CHKDISABLEDFORECOLOR is not
                    ' Nothing; otherwise strDefColor is taken.
                    DirectCast(r.Cells(strSelectedCName), DataGridViewCheckBoxCell).Style.ForeColor = _
                         If(CR_CHKDISABLEDFORECOLOR, strDefColor)
                End If

                ' A checked row flagged Updated gets csSelected(0), and a checked row with any
                ' other non-UnUpdate flag gets csSelected(1). Every other row, whether unchecked
                ' or still UnUpdate, gets csSelected(2). The whole Style object is replaced rather
                ' than merged.
                If r.Cells(strSelectedCName).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) _
                  AndAlso getRowData(r, "UPDATED").ToString <> CStr(Enum_UpdateFlag.UnUpdate) Then
                    '選択状態の書式設定(背景色)
                    If getRowData(r, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) Then
                        r.Cells(strSelectedCName).Style = csSelected(0)
                    Else
                        r.Cells(strSelectedCName).Style = csSelected(1)
                    End If
                Else
                    '非選択状態の書式設定
                    r.Cells(strSelectedCName).Style = csSelected(2)
                End If

                '行の書式設定
                iRowIdxCre = getRowIndex(getRowData(r, "LENDITEM_CD").ToString)
                ' getRowIndex maps the row's LENDITEM_CD to an index into csRowDisabled and
                ' csRowEnabled; a negative result leaves the row's default style unchanged.
                If iRowIdxCre > -1 Then
                    ' Rows that are no longer UnUpdate get their category's disabled style, and
                    ' other rows get the enabled style.
                    If getRowData(r, "UPDATED").ToString <> CStr(Enum_UpdateFlag.UnUpdate) Then
                        '入力無効
                        r.DefaultCellStyle = csRowDisabled.Item(iRowIdxCre)
                    Else
                        '入力有効
                        r.DefaultCellStyle = csRowEnabled.Item(iRowIdxCre)
                    End If
                End If

                ' Only the dgv474 grid has audit and finish columns. A cell whose text is exactly
                ' "○" gets style index 0, and any other text gets index 1.
                If dgv.Name = dgv474ZALVANO010F010.Name Then
                    ' 枝番ワークファイルの検品監査項目、検品終了項目の背景色設定
                    If r.Cells(C_COL_INSPECT_AUDIT).Value.ToString = "○" Then
                        r.Cells(C_COL_INSPECT_AUDIT).Style = csAudit(0)
                    Else
                        r.Cells(C_COL_INSPECT_AUDIT).Style = csAudit(1)
                    End If

                    If r.Cells(C_COL_INSPECT_FINISH).Value.ToString = "○" Then
                        r.Cells(C_COL_INSPECT_FINISH).Style = csFinish(0)
                    Else
                        r.Cells(C_COL_INSPECT_FINISH).Style = csFinish(1)
                    End If

                End If

            Next

            ' Headings are set per grid from the matching getKonzai* result: False selects the
            ' KONZAI captions, and True selects C_GRDTITLE_START and the literal "終了日". Where a
            ' grid has a matching check box, its caption follows the same choice.
            Select Case dgv.Name

                Case dgv038ZALVANO010F010.Name
                    '施設か医事で画面表示のテキストを切り替える
                    If Not getKonzaiReceipt() Then
                        chk015ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_START_DT).HeaderText = C_GRDTITLE_START_KONZAI
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_START_DT).ToolTipText = C_GRDTITLE_START_KONZAI
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_END_DT).HeaderText = C_GRDTITLE_END_KONZAI
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_END_DT).ToolTipText = C_GRDTITLE_END_KONZAI
                    Else
                        chk015ZALVANO010F010.Text = "終了日"
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_START_DT).HeaderText = C_GRDTITLE_START
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_START_DT).ToolTipText = C_GRDTITLE_START
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_END_DT).HeaderText = "終了日"
                        dgv038ZALVANO010F010.Columns.Item(C_COL_RECIPT_END_DT).ToolTipText = "終了日"
                    End If

                Case dgv162ZALVANO010F010.Name
                    '施設か医事で画面表示のテキストを切り替える
                    If Not getKonzaiLend() Then
                        chk139ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_START_DT).HeaderText = C_GRDTITLE_START_KONZAI
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_START_DT).ToolTipText = C_GRDTITLE_START_KONZAI
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_END_DT).HeaderText = C_GRDTITLE_END_KONZAI
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_END_DT).ToolTipText = C_GRDTITLE_END_KONZAI
                    Else
                        chk139ZALVANO010F010.Text = "終了日"
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_START_DT).HeaderText = C_GRDTITLE_START
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_START_DT).ToolTipText = C_GRDTITLE_START
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_END_DT).HeaderText = "終了日"
                        dgv162ZALVANO010F010.Columns.Item(C_COL_LEND_END_DT).ToolTipText = "終了日"
                    End If

                ' dgv241 has only an end-date column to retitle.
                Case dgv241ZALVANO010F010.Name
                    '施設か医事で画面表示のテキストを切り替える
                    If Not getKonzaiBack() Then
                        dgv241ZALVANO010F010.Columns.Item(C_COL_BACK_END_DT).HeaderText = C_GRDTITLE_END_KONZAI
                        dgv241ZALVANO010F010.Columns.Item(C_COL_BACK_END_DT).ToolTipText = C_GRDTITLE_END_KONZAI

                    Else
                        dgv241ZALVANO010F010.Columns.Item(C_COL_BACK_END_DT).HeaderText = "終了日"
                        dgv241ZALVANO010F010.Columns.Item(C_COL_BACK_END_DT).ToolTipText = "終了日"

                    End If

                Case dgv292ZALVANO010F010.Name
                    '施設か医事で画面表示のテキストを切り替える
                    If Not getKonzaiUpdate() Then
                        chk270ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_START_DT).HeaderText = C_GRDTITLE_START_KONZAI
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_START_DT).ToolTipText = C_GRDTITLE_START_KONZAI
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_END_DT).HeaderText = C_GRDTITLE_END_KONZAI
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_END_DT).ToolTipText = C_GRDTITLE_END_KONZAI
                    Else
                        chk270ZALVANO010F010.Text = "終了日"
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_START_DT).HeaderText = C_GRDTITLE_START
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_START_DT).ToolTipText = C_GRDTITLE_START
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_END_DT).HeaderText = "終了日"
                        dgv292ZALVANO010F010.Columns.Item(C_COL_UPDATE_END_DT).ToolTipText = "終了日"
                    End If

                ' This grid follows getKonzaiUpdate, the same result used for dgv292, and its
                ' check box caption is left as it is.
                Case dgv397ZALVANO010F010.Name
                    '施設か医事で画面表示のテキストを切り替える（チェックボックスのテキストは変更しない）
                    If Not getKonzaiUpdate() Then
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_START_DT).HeaderText = C_GRDTITLE_START_KONZAI
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_START_DT).ToolTipText = C_GRDTITLE_START_KONZAI
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_END_DT).HeaderText = C_GRDTITLE_END_KONZAI
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_END_DT).ToolTipText = C_GRDTITLE_END_KONZAI
                    Else
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_START_DT).HeaderText = C_GRDTITLE_START
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_START_DT).ToolTipText = C_GRDTITLE_START
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_END_DT).HeaderText = "終了日"
                        dgv397ZALVANO010F010.Columns.Item(C_COL_LENDUPDATE_END_DT).ToolTipText = "終了日"

                    End If

                ' dgv474 and any other grid keep their headings.
                Case Else
                    '未指定
            End Select

            ' Clears the selection so that no row shows as selected after the restyling.
            dgv.ClearSelection()

        Catch ex As Exception
            ' Rethrown so the caller handles the error.
            Throw
        End Try
    End Sub


#End Region

End Class
