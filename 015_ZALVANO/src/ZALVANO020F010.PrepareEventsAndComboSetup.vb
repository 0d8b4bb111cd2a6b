' Handles the events of the return-reminder preparation grid and its buttons, and loads the lookup
' data used to set up the form's controls. The button handlers work on the DataTable bound to
' dgv156ZALVANO020F010. They copy it back into the shared field pdtPrepare and then refresh row
' formatting, control state and the count labels. Nearly every handler logs on entry, shows a wait
' cursor and sends exceptions to ErrorProc, while the loaders rethrow so their caller deals with
' failures. SetControlCommon looks up phtLendItem by the keys "1" to "5" and dereferences each
' entry, so phtLendItem must already hold those keys before it runs; SetLendItem fills that table.
Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region "部品毎イベント"

#Region "（返却督促準備）一覧(dgv156ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）一覧／カラムヘッダクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub dgv156ZALVANO020F010_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv156ZALVANO020F010.ColumnHeaderMouseClick
        ' The wait cursor set below is restored in Finally, and VB runs Finally even when Exit Sub
        ' leaves from inside the Try, so the early returns cannot leave the cursor stuck.
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv156ZALVANO020F010_ColumnHeaderMouseClick", C_OPENING & "（返却督促準備）カラムヘッダクリック時" & C_STARTING)
        ' 処理中カーソル変更
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim _dgv As DataGridView
            With Me

                _dgv = CType(sender, DataGridView)
                ' An empty grid has nothing to sort, so the handler returns without touching the
                ' sort criteria.
                If _dgv.Rows.Count <= 0 Then Exit Sub

                ' Only columns whose SortMode is Programmatic are sorted here; clicking any other
                ' column does nothing, so a column must be set to Programmatic to take part in
                ' this sort.
                If _dgv.Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then Exit Sub
                Dim pName As String
                ' The sort key is the bound DataPropertyName rather than the header text, and the
                ' same name is handed to both SetGridSortCriteriaPrepare and cliGridSort.SortRow
                ' so the recorded criteria and the actual order agree.
                pName = _dgv.Columns(e.ColumnIndex).DataPropertyName()
                ' 並び替え条件を取得
                .SetGridSortCriteriaPrepare(pName)

                ' 上記に従って一覧のソート
                cliGridSort.SortRow(_dgv, pName, e.ColumnIndex)

                '書式設定が消えるため再設定
                .SetFormatGridRow(.dgv156ZALVANO020F010, .htDgvColNmPrepare)

            End With
        Catch ex As Exception
            ' Any failure in sorting or re-formatting is reported through ErrorProc and not
            ' rethrown, so the grid may be left sorted but unformatted.
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#End Region

#Region "部品毎イベント"

#Region "（返却督促準備）全選択(btn146ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）全選択／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn146ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn146ZALVANO020F010.Click
        ' This handler and the clear-all handler differ only in the value written to every row's
        ' check cell ("1" here, "0" there).
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn146ZALVANO020F010_Click", C_OPENING & "（返却督促準備）全選択クリック時" & C_STARTING)
        ' 処理中カーソル変更
        Me.Cursor = Cursors.WaitCursor
        Try
            With Me

                ' すべての行・チェックボックス(0-origin:1)を"1"に設定
                .SetAllRowEqualValue(.dgv156ZALVANO020F010, .htDgvColNmPrepare, "1")

                ' pdtPrepare is re-read from the grid after the update so the shared field refers
                ' to the table the grid shows. CType on Nothing gives Nothing, but a DataSource of
                ' another type throws and is reported by ErrorProc.
                pdtPrepare = CType(.dgv156ZALVANO020F010.DataSource, DataTable)

                ' 件数設定
                .SetCountDgv(.dgv156ZALVANO020F010, .lbl152ZALVANO020F010, .lbl154ZALVANO020F010)

            End With
        Catch ex As Exception
            ' Errors from the bulk update or the count refresh are reported here and not passed on
            ' to the caller.
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "（返却督促準備）全解除(btn148ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）全解除／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn148ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn148ZALVANO020F010.Click
        ' Unchecks every row through the same helper as select-all, then refreshes pdtPrepare and
        ' the two count labels.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn148ZALVANO020F010_Click", C_OPENING & "（返却督促準備）全解除クリック時" & C_STARTING)
        ' 処理中カーソル変更
        Me.Cursor = Cursors.WaitCursor
        Try
            With Me

                ' すべての行・チェックボックス(0-origin:1)を"0"に設定
                .SetAllRowEqualValue(.dgv156ZALVANO020F010, .htDgvColNmPrepare, "0")

                ' SetCountDgv counts from the grid itself, unlike the selective-clear handler,
                ' which passes pdtPrepare to SetCount.
                pdtPrepare = CType(.dgv156ZALVANO020F010.DataSource, DataTable)

                ' 件数設定
                .SetCountDgv(.dgv156ZALVANO020F010, .lbl152ZALVANO020F010, .lbl154ZALVANO020F010)

            End With
        Catch ex As Exception
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "（返却督促準備）並べ替え(btn149ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）並べ替え／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn149ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn149ZALVANO020F010.Click
        ' The wait cursor is set inside the Try here, so it is still reset in Finally even if
        ' setting it fails.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn149ZALVANO020F010_Click", C_OPENING & "（返却督促準備）並べ替えクリック時" & C_STARTING)

        Try
            ' 処理中カーソル変更
            Me.Cursor = Cursors.WaitCursor

            ' The sort dialog is given the grid itself, so its ordering is applied straight to
            ' dgv156ZALVANO020F010.
            Call nextForm(New BRIVIVEL.BRIVIVEL020F010(
                          dgv156ZALVANO020F010, CType(Nothing, BRIVIVEL.clsGridSort)))

        Catch ex As Exception
            ' Errors raised while opening or running the sort screen end here. No SetFormatGridRow
            ' call follows, unlike the column-header sort path.
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "（返却督促準備）選択外クリア(btn150ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）選択外クリア／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn150ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn150ZALVANO020F010.Click
        ' Keeps only the checked rows: DelUnSelectRow returns a new table, and that table is bound
        ' back to the grid.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn150ZALVANO020F010_Click", C_OPENING & "（返却督促準備）選択外クリアクリック時" & C_STARTING)
        ' 処理中カーソル変更
        Me.Cursor = Cursors.WaitCursor
        Try
            ' フォームのデータメンバにメモリロード
            pdtPrepare = CType(dgv156ZALVANO020F010.DataSource, DataTable)

            ' If no DataTable is bound, the handler does nothing and the grid stays as it is.
            If pdtPrepare IsNot Nothing Then
                ' チェックを外しているデータを削除
                pdtPrepare = DelUnSelectRow(pdtPrepare)

                ' 再表示
                dgv156ZALVANO020F010.DataSource = pdtPrepare

                ' 一覧の書式再設定
                With Me
                    ' Binding a new DataSource drops the per-row formatting, so it is reapplied
                    ' before the control state and counts are refreshed. SetCount then reads
                    ' pdtPrepare, which now holds only the checked rows.
                    .SetFormatGridRow(.dgv156ZALVANO020F010, .htDgvColNmPrepare)

                    ' 選択状態によるコントロールの設定
                    .SetControlPrintPrepare()

                    ' 件数設定
                    .SetCount(.pdtPrepare, .lbl152ZALVANO020F010, .lbl154ZALVANO020F010)

                    ' データが存在しない場合、戻るにﾌｫｰｶｽ
                    If .pdtPrepare.Rows.Count = 0 Then .btn147ZALVANO020F010.Focus()

                End With

            End If
        Catch ex As Exception
            ' A failure partway through can leave the grid rebound but its formatting, control
            ' state or counts not yet refreshed.
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "（返却督促準備）全クリア(btn151ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）全クリア／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn151ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn151ZALVANO020F010.Click

        ' Unlike the other handlers here, this one sets no wait cursor and has no Finally.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn151ZALVANO020F010_Click", C_OPENING & "（返却督促準備）全クリアクリック時" & C_STARTING)
        Try
            ' フォームのデータメンバにメモリロード
            pdtPrepare = CType(dgv156ZALVANO020F010.DataSource, DataTable)

            ' ClearDataPrepare runs only when a DataTable is bound; with no data bound, focus does
            ' not move either.
            If pdtPrepare IsNot Nothing Then
                ' すべてのデータを削除
                ClearDataPrepare()

                ' After everything is cleared, focus moves to btn147ZALVANO020F010, the same
                ' control the selective clear focuses when no rows remain.
                btn147ZALVANO020F010.Focus()
            End If

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

#End Region

#Region "（返却督促準備）更新(btn168ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）更新／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn168ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn168ZALVANO020F010.Click
        ' Logs the start of the update; the cursor change and ExecPrepare follow inside the Try.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn168ZALVANO020F010_Click", C_OPENING & "（返却督促準備）更新クリック時" & C_STARTING)
        Try
            ' 処理中カーソル変更
            Me.Cursor = Cursors.WaitCursor
            ' ExecPrepare does the update; any exception it throws is reported by ErrorProc, and
            ' the cursor is still reset.
            ExecPrepare()
        Catch ex As Exception
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "（返却督促準備）機能選択ラジオボタン(rdo172ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）機能選択ラジオボタン／CheckedChanged時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub rdo172ZALVANO020F010_CheckedChanged(sender As Object, e As System.EventArgs) _
            Handles rdo172ZALVANO020F010.CheckedChanged, rdo173ZALVANO020F010.CheckedChanged

        ' CheckedChanged can fire while the form is still being built, before its window handle
        ' exists. Returning here keeps SetControlPrintPrepare from running during initialization.
        If Not Me.IsHandleCreated Then
            Return
        End If
        Dim _rdo As RadioButton = CType(sender, RadioButton)
        ' A change on the focused button is logged at normal level; any other change, such as the
        ' partner button losing its check, is logged at debug level.
        If _rdo.Focused Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "rdo172ZALVANO020F010_CheckedChanged", C_OPENING & "（返却督促準備）一覧種別選択時" & C_STARTING)
        Else
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo172ZALVANO020F010_CheckedChanged", C_OPENING & "（返却督促準備）一覧種別選択時" & C_STARTING)
        End If

        Try
            ' When the selection moves between the two buttons, both raise CheckedChanged. Acting
            ' only for the button that became checked runs SetControlPrintPrepare once per switch.
            If _rdo.Checked Then
                SetControlPrintPrepare()
            End If
        Catch ex As Exception
            ' Errors from SetControlPrintPrepare are reported here, so a failed control update
            ' does not stop the radio selection from changing.
            ErrorProc(ex)
        End Try

    End Sub

#End Region

#Region "（返却督促準備）一覧頭書き(btn174ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）一覧頭書き／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn174ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn174ZALVANO020F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn174ZALVANO020F010_Click", C_OPENING & "（返却督促準備）一覧頭書きクリック時" & C_STARTING)
        Try
            ' 処理中カーソル変更
            Me.Cursor = Cursors.WaitCursor

            ' No_Prepare tells ExeShownBRIVIVEL050F010 which list the heading screen is for.
            ExeShownBRIVIVEL050F010(clsZALVANO020F010.Enum_IdentificationNo.No_Prepare)
        Catch ex As Exception
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "（返却督促準備）一覧プレビュー(btn175ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）一覧プレビュー／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn175ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn175ZALVANO020F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn175ZALVANO020F010_Click", C_OPENING & "（返却督促準備）一覧プレビュークリック時" & C_STARTING)
        ' 処理中カーソル変更
        Me.Cursor = Cursors.WaitCursor
        Try

            ' rdo173ZALVANO020F010 gives Excel output and rdo172ZALVANO020F010 gives a PDF report. If
            ' neither is checked, nothing is produced.
            If rdo173ZALVANO020F010.Checked Then

                ' ---------------------------------------------------------
                ' 帳票(Excel)出力　【一覧】貸出依頼書出力
                ' ---------------------------------------------------------
                Using _disposer As New ZALVANO020E090(Me)
                    ' pPrintFlg False requests output without printing; the print button calls the
                    ' same method with True. Using disposes the exporter even when it throws.
                    _disposer.exePrint(pPrintFlg:=False)
                End Using


            ElseIf rdo172ZALVANO020F010.Checked Then
                ' ---------------------------------------------------------
                ' 帳票(PDF)出力　【一覧】貸出依頼印刷
                ' ---------------------------------------------------------
                Using _disposer As New ZALVANO020R090(Me)
                    ' pValuePrint False is the preview form of the report call; the print handler
                    ' passes True to the same method.
                    _disposer.exeReport(pValuePrint:=False)
                End Using

            End If
        Catch ex As Exception
            ' Export or report errors are reported through ErrorProc, and the cursor is reset in
            ' Finally.
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "（返却督促準備）一覧印刷(btn176ZALVANO020F010)"
    ''' <summary>
    ''' （返却督促準備）一覧印刷／クリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn176ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn176ZALVANO020F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn176ZALVANO020F010_Click", C_OPENING & "（返却督促準備）一覧印刷クリック時" & C_STARTING)
        ' 処理中カーソル変更
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Uses the same radio-button branching as the preview handler and differs only in
            ' passing True to the output methods. If neither button is checked, nothing is
            ' printed.
            If rdo173ZALVANO020F010.Checked Then

                ' ---------------------------------------------------------
                ' 帳票(Excel)出力　【一覧】貸出依頼書印刷
                ' ---------------------------------------------------------
                Using _disposer As New ZALVANO020E090(Me)
                    _disposer.exePrint(pPrintFlg:=True)
                End Using


            ElseIf rdo172ZALVANO020F010.Checked Then

                ' ---------------------------------------------------------
                ' 帳票(PDF)出力
                ' ---------------------------------------------------------
                Using _disposer As New ZALVANO020R090(Me)
                    _disposer.exeReport(pValuePrint:=True)
                End Using

            End If
        Catch ex As Exception
            ErrorProc(ex)
        Finally
            ' 処理中カーソル変更を解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#End Region

#Region "独自処理"
#Region "管理物名取得"
    ''' <summary>
    ''' Returns True only when the master list has at least one record. Otherwise it returns False,
    ''' phtLendItem holds only the empty placeholders, and pbMixedMngItemUnitCd stays False.
    ''' </summary>
    Private Function SetLendItem() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, "SetLendItem", C_OPENING & "管理物情報取得" & C_STARTING)
        Dim _Array As Collections.ArrayList = Nothing
        Dim _ret As Boolean = False
        Dim datMTM_LENDITEM As BRIVIVEL.datMTM_LENDITEM = Nothing
        Dim _Arr As TELREMEX.clsConst.Enum_Lenditem() = {
                                             TELREMEX.clsConst.Enum_Lenditem.MedicalRecord,
                                             TELREMEX.clsConst.Enum_Lenditem.Summary,
                                             TELREMEX.clsConst.Enum_Lenditem.LendItem3,
                                             TELREMEX.clsConst.Enum_Lenditem.LendItem4,
                                             TELREMEX.clsConst.Enum_Lenditem.LendItem5
                                             }

        Try

            ' One placeholder datMTM_LENDITEM is created for each of the five Enum_Lenditem codes,
            ' keyed by the code's integer value as a string, so a lookup by any of these codes
            ' finds an entry even when the master lacks it. Hashtable.Add throws on a repeated
            ' key, so the five codes must be distinct.
            phtLendItem = New Hashtable
            For ix As Integer = 0 To _Arr.GetUpperBound(0)
                datMTM_LENDITEM = New BRIVIVEL.datMTM_LENDITEM
                datMTM_LENDITEM.LENDITEM_CD = CType(_Arr(ix), Integer).ToString
                Call phtLendItem.Add(datMTM_LENDITEM.LENDITEM_CD, datMTM_LENDITEM)
            Next

            ' The flag is reset before the lookup so that a missing or empty master list leaves it
            ' False.
            pbMixedMngItemUnitCd = False

            _Array = cliMTM_LENDITEM.getAll()
            If _Array IsNot Nothing AndAlso 0 < _Array.Count Then
                For Each _ent As BRIVIVEL.datMTM_LENDITEM In _Array
                    ' Only codes already seeded are replaced, so master records with other codes
                    ' are ignored and the table keeps exactly the seeded keys.
                    If phtLendItem.Contains(_ent.LENDITEM_CD) Then
                        phtLendItem(_ent.LENDITEM_CD) = _ent
                    End If
                Next
                ' The mixed-unit check runs on the full master list, including records whose codes
                ' were not seeded above.
                pbMixedMngItemUnitCd = cliMTM_LENDITEM.chkKonzai(_Array)
                _ret = True
            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged so the caller's handler reports it; Finally then
            ' clears the local references.
            Throw
        Finally
            datMTM_LENDITEM = Nothing
            _Array = Nothing
        End Try

        Return _ret

    End Function
#End Region

#Region "貸出目的取得"
    ''' <summary>
    ''' Rebuilds phtLendAim keyed by LENDAIM_CD. A repeated code makes Hashtable.Add throw, and the
    ''' error is rethrown. A Nothing or empty result leaves an empty table rather than Nothing.
    ''' </summary>
    Private Sub SetLendAim()
        log(TELREMEX.clsSysMst.logLevel.DBG, "SetLendAim", C_OPENING & "貸出目的取得" & C_STARTING)
        Dim _Array As Collections.ArrayList = Nothing
        Try
            Dim datMTM_LENDAIM As BRIVIVEL.datMTM_LENDAIM
            phtLendAim = New Hashtable
            _Array = cliMTM_LENDAIM.getAllLendAim
            If _Array IsNot Nothing AndAlso 0 < _Array.Count Then
                For Each datMTM_LENDAIM In _Array
                    Call phtLendAim.Add(datMTM_LENDAIM.LENDAIM_CD, datMTM_LENDAIM)
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            _Array = Nothing
        End Try

    End Sub
#End Region

#Region "貸出場所取得"
    ''' <summary>
    ''' Rebuilds phtLendLct from cliMTM_LENDITEM_LCT.getAll, keyed by LCT_CD. Duplicate codes throw,
    ''' and no records gives an empty table.
    ''' </summary>
    Private Sub SetLendLct()
        log(TELREMEX.clsSysMst.logLevel.DBG, "SetLendLct", C_OPENING & "貸出場所取得" & C_STARTING)
        Dim _Array As Collections.ArrayList = Nothing
        Try
            Dim datMTM_LENDITEM_LCT As BRIVIVEL.datMTM_LENDITEM_LCT
            phtLendLct = New Hashtable
            _Array = cliMTM_LENDITEM_LCT.getAll
            If _Array IsNot Nothing AndAlso 0 < _Array.Count Then
                For Each datMTM_LENDITEM_LCT In _Array
                    Call phtLendLct.Add(datMTM_LENDITEM_LCT.LCT_CD, datMTM_LENDITEM_LCT)
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            _Array = Nothing
        End Try

    End Sub
#End Region

#Region "職員所属取得"
    ''' <summary>
    ''' Rebuilds phtStaffDiv from getAllDspStaffDiv, keyed by STAFFDIV_CD, with the same rules on
    ''' duplicates and empty results as the other loaders.
    ''' </summary>
    Private Sub SetStaffDiv()
        log(TELREMEX.clsSysMst.logLevel.DBG, "SetStaffDiv", C_OPENING & "職員所属取得" & C_STARTING)
        Dim _Array As Collections.ArrayList = Nothing
        Try
            Dim datXTM_STAFFDIV As BRIVIVEL.datXTM_STAFF_DIV
            phtStaffDiv = New Hashtable
            _Array = cliXTM_STAFFDIV.getAllDspStaffDiv
            If _Array IsNot Nothing AndAlso 0 < _Array.Count Then
                For Each datXTM_STAFFDIV In _Array
                    Call phtStaffDiv.Add(datXTM_STAFFDIV.STAFFDIV_CD, datXTM_STAFFDIV)
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            _Array = Nothing
        End Try

    End Sub
#End Region

#Region "職員情報取得処理"
    ''' <summary>
    ''' Returns every staff row joined to its division. There is no WHERE or ORDER BY, so hidden
    ''' rows are included and the row order is not fixed.
    ''' </summary>
    Private Function GetStaffInfo() As DataTable
        log(TELREMEX.clsSysMst.logLevel.DBG, "GetStaffInfo", C_OPENING & "職員情報取得処理" & C_STARTING)
        Dim dtb As New DataTable
        Try
            'データの取得
            Using cdb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                ' The LEFT JOIN keeps staff whose STAFFDIV_CD has no matching division, and their
                ' division columns come back NULL. Both tables have NONDSP_FLG and DSPORDER, so
                ' the aliases keep the two sets apart in the result.
                cdb.
                    setSQLDa("SELECT " _
                & " STF.STAFF_CD, " _
                & " STF.STAFF_NM, " _
                & " STF.NONDSP_FLG AS STAFF_NONDSP_FLG, " _
                & " STF.DSPORDER AS STAFF_DSPORDER, " _
                & " STD.STAFFDIV_CD, " _
                & " STD.STAFFDIV_NM, " _
                & " STD.STAFFDIV_RNM, " _
                & " STD.NONDSP_FLG AS STAFFDIV_NONDSP_FLG, " _
                & " STD.DSPORDER AS STAFFDIV_DSPORDER " _
                & "FROM " _
                & "XTM_STAFF STF " _
                & "LEFT JOIN " _
                & "XTM_STAFFDIV STD  " _
                & "ON " _
                & "STF.STAFFDIV_CD = STD.STAFFDIV_CD")

                ' execQueryDa fills dtb while the connection object is still open; Using then
                ' disposes it, and the filled table is returned.
                cdb.execQueryDa(dtb)
            End Using

            Return dtb
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "（共通）コントロール設定処理"
    ''' <summary>
    ''' Sets up each grid named in C_GRID_NAME, then labels, colours or hides the item controls from
    ''' phtLendItem. C_GRID_NAME_STATUS, csTextColStatus and C_GRID_NAME_COL are indexed in step
    ''' with C_GRID_NAME by ix.
    ''' </summary>
    Private Sub SetControlCommon()
        log(TELREMEX.clsSysMst.logLevel.DBG, "SetControlCommon", C_OPENING & "（共通）コントロール設定処理" & C_STARTING)
        Dim pLendItem As BRIVIVEL.datMTM_LENDITEM = Nothing
        Try

            For ix As Integer = 0 To C_GRID_NAME.Length - 1

                ' Find with True searches nested containers too, so the grids may sit inside
                ' panels or tabs.
                Dim aryCtrl As Control() = Me.Controls.Find(C_GRID_NAME(ix), True)
                ' A grid name that is not found is skipped without error.
                If 0 < aryCtrl.Length Then
                    Dim pdgv As TELREMEX.BT_DataGridView = CType(aryCtrl(0), TELREMEX.BT_DataGridView)
                    pdgv.AutoGenerateColumns = False
                    ' The grid stays editable while its text-box columns are made read-only below,
                    ' so only the non-text columns, such as check boxes, can be edited.
                    pdgv.ReadOnly = False

                    ' グリッド初期化
                    For jx As Integer = 0 To pdgv.Columns.Count - 1
                        If TypeOf (pdgv.Columns(jx)) Is DataGridViewTextBoxColumn Then
                            pdgv.Columns(jx).ReadOnly = True
                        End If
                    Next

                    '貸出状況カラムを入れ替え
                    If pAuthorized_M_Lend = False Then
                        ' The replacement column is inserted at the index the removed one had, so
                        ' the column order and the positions of the other columns stay the same.
                        Dim pIndex As Integer = pdgv.Columns.Item(C_GRID_NAME_STATUS(ix)).Index

                        '貸出以外の権限の時、貸出状況１部と２部に表示制御
                        pdgv.Columns.RemoveAt(pIndex)
                        pdgv.Columns.Insert(pIndex, csTextColStatus(ix))
                    End If

                    ' The patient column is swapped only in dgv156ZALVANO020F010 and only without
                    ' pAuthorized_M_Append.
                    If C_GRID_NAME(ix) = Me.dgv156ZALVANO020F010.Name AndAlso
                        Not pAuthorized_M_Append Then

                        '「（更新）一覧」の患者情報のカラムを入れ替え
                        Dim pIndex As Integer = c02156ZALVANO020F010.Index
                        ' The same remove-then-insert at one index keeps the patient column in its
                        ' place while swapping in csTextColPatientNo.
                        pdgv.Columns.RemoveAt(pIndex)
                        pdgv.Columns.Insert(pIndex, csTextColPatientNo)
                    End If

                    'グリッドの高さを調整
                    Call cliGridStyle.setGridHeight(aryCtrl(0))

                    'カラム背景色（貸出中以降を灰色）
                    For Each ColumnName As String In C_GRID_NAME_COL(ix)

                        ' Only the header cell style changes; the data cells of these columns keep
                        ' their own colours.
                        With pdgv.Columns(ColumnName).HeaderCell.Style
                            .BackColor = C_REVERSE_BACKCOLOR
                            .ForeColor = C_REVERSE_FORECOLOR
                        End With
                    Next

                End If
            Next

            '管理物名１～５設定
            pLendItem = CType(phtLendItem(1.ToString), BRIVIVEL.datMTM_LENDITEM)
            ' Hashtable returns Nothing for a missing key, so a phtLendItem without key "1" makes
            ' this line throw, and the error is rethrown. Visibility is decided by LENDITEM_NM,
            ' but the controls show the short name LENDITEM_RNM, coloured by UNIT_CD through
            ' getUNITColor.
            If String.IsNullOrEmpty(pLendItem.LENDITEM_NM) Then
                Me.rdo006ZALVANO020F010.Visible = False
                Me.chk084ZALVANO020F010.Visible = False
            Else
                Me.rdo006ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.rdo006ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
                Me.chk084ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.chk084ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
            End If
            ' Item 2 drives two radio buttons, whose texts add ADDNM_RECEIPT_DT and
            ' ADDNM_APPROVAL_DT to the same short name, plus one check box. All three are hidden
            ' together when the name is empty.
            pLendItem = CType(phtLendItem(2.ToString), BRIVIVEL.datMTM_LENDITEM)
            If String.IsNullOrEmpty(pLendItem.LENDITEM_NM) Then
                Me.rdo007ZALVANO020F010.Visible = False
                Me.rdo008ZALVANO020F010.Visible = False
                Me.chk085ZALVANO020F010.Visible = False
            Else
                Me.rdo007ZALVANO020F010.Text = pLendItem.LENDITEM_RNM & ADDNM_RECEIPT_DT
                Me.rdo007ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))

                Me.rdo008ZALVANO020F010.Text = pLendItem.LENDITEM_RNM & ADDNM_APPROVAL_DT
                Me.rdo008ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))

                Me.chk085ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.chk085ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))

            End If
            ' Items 3, 4 and 5 follow the same pattern as item 1: one radio button and one check
            ' box each.
            pLendItem = CType(phtLendItem(3.ToString), BRIVIVEL.datMTM_LENDITEM)
            If String.IsNullOrEmpty(pLendItem.LENDITEM_NM) Then
                Me.rdo009ZALVANO020F010.Visible = False
                Me.chk086ZALVANO020F010.Visible = False
            Else
                Me.rdo009ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.rdo009ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
                Me.chk086ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.chk086ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
            End If
            pLendItem = CType(phtLendItem(4.ToString), BRIVIVEL.datMTM_LENDITEM)
            If String.IsNullOrEmpty(pLendItem.LENDITEM_NM) Then
                Me.rdo010ZALVANO020F010.Visible = False
                Me.chk087ZALVANO020F010.Visible = False
            Else
                Me.rdo010ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.rdo010ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
                Me.chk087ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.chk087ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
            End If
            pLendItem = CType(phtLendItem(5.ToString), BRIVIVEL.datMTM_LENDITEM)
            If String.IsNullOrEmpty(pLendItem.LENDITEM_NM) Then
                Me.rdo011ZALVANO020F010.Visible = False
                Me.chk088ZALVANO020F010.Visible = False
            Else
                Me.rdo011ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.rdo011ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
                Me.chk088ZALVANO020F010.Text = pLendItem.LENDITEM_RNM
                Me.chk088ZALVANO020F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(pLendItem.UNIT_CD, TELREMEX.clsConst.Enum_LendUnit))
            End If
            ' pDspCh is the inverse of the flag SetLendItem sets: False when chkKonzai reported
            ' mixed units, otherwise True. This includes the empty-master case, where the flag
            ' stays False.
            If pbMixedMngItemUnitCd = True Then
                pDspCh = False
            Else
                pDspCh = True
            End If

        Catch ex As Exception
            ' Rethrown for the caller to handle; Finally releases the local reference.
            Throw
        Finally
            pLendItem = Nothing
        End Try

    End Sub

#End Region

#End Region

End Class
