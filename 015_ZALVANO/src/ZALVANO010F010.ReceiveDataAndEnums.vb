' Handles the results that child forms hand back to this form, and declares the Enum_UpdateFlag,
' Enum_LendCap, Enum_ExecStatusLend and Enum_YesNo enums. rcvData branches on the child form ID in
' de.Key. Search results are merged into the table kept for the selected tab and bound to that
' tab's grid. Item updates from BRIVIVEL080F010 and BRIVIVEL160F010 are written into the grids,
' and then every grid is refreshed. A sort expression is applied to the selected grid's default
' view, and the output child form is disposed. The per-tab tables pdtReceipt, pdtLend, pdtBack,
' pdtUpdate and pdtInspect are form state that persists between calls. After a load or update,
' each grid is refreshed in a fixed order: setGridStyle, then updDisplayCount, then that tab's
' setControlStyle method.
Imports TELREMEX
Imports TELREMEX.frmBase

Imports BRIVIVEL

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    ''' <summary>
    ''' Called when a child form closes. de.Key holds the child form ID and de.Value holds its
    ''' result, whose type depends on that child: a DataTable of search results, a collection of
    ''' datLENDITM, a sort expression string, or a List(Of BRIVIVEL.clsOUT_Inspect).
    ''' </summary>
    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, _
                                 ByVal de As System.Collections.DictionaryEntry)

        ' --------------------------------------------------
        ' ログ出力 
        ' --------------------------------------------------
        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理")

        ' Every exception from any branch, including a failed cast of de.Value, goes to ErrorProc.
        ' The Finally block sets the cursor back to Default on every exit, including the early
        ' Exit Sub paths, so the WaitCursor set below is never left on screen.
        Try
            ' --------------------------------------------------
            ' データ受け渡し画面名により処理を変える 
            ' --------------------------------------------------
            Select Case de.Key.ToString
                ' --------------------------------------------------
                ' [図書システムマスタノ中図書一覧]押下時 
                ' --------------------------------------------------
                Case C_FRM_ZALVANO020F020
                    ' A search result is processed only when the child returns OK. Any other
                    ' return value skips this case entirely and leaves the grids and the focus as
                    ' they were.
                    If ret = Enum_FormReturn.OK Then
                        ' The ElseIf chain picks the target grid from the tab that is selected
                        ' now, not from anything carried in de. If a tab outside this chain is
                        ' selected, such as tpg381, no data is loaded, but the activation and
                        ' focus steps after the chain still run.
                        If tab001ZALVANO010F010.SelectedTab.Equals(tpg002ZALVANO010F010) Then  '受入タブを選択している場合 
                            ' A Nothing table means no search has been loaded on this tab yet, so
                            ' there are no rows to clear and the merge below starts from Nothing.
                            If Not pdtReceipt Is Nothing Then
                                ' When chkUpdated returns True for the receipt grid and its
                                ' selected-column constant, the existing rows are cleared before
                                ' the merge, so the new search replaces them. Otherwise the old
                                ' rows stay in the table that is passed to mergeDataTableMngInfo
                                ' together with the new results.
                                If chkUpdated(dgv038ZALVANO010F010, C_COL_RECEIPT_SELECTED) Then
                                    pdtReceipt.Rows.Clear()
                                End If
                            End If
                            ' The wait cursor is set here and only reset in Finally, so it stays
                            ' through the merge, the grid styling and the message boxes shown in
                            ' between.
                            Me.Cursor = Cursors.WaitCursor
                            ' The Using block disposes the result table when the block ends,
                            ' whichever branch inside it runs. The rows that are kept must
                            ' therefore already be in pdtReceipt, as returned by
                            ' mergeDataTableMngInfo, before the block closes.
                            Using dtaZalvano As System.Data.DataTable = CType(de.Value, System.Data.DataTable)
                                ' --------------------------------------------------
                                ' 検索結果取得 
                                ' --------------------------------------------------
                                If Not dtaZalvano Is Nothing AndAlso dtaZalvano.Rows.Count > 0 Then
                                    ' --------------------------------------------------
                                    '取得件数が環境設定の最大表示件数を超えている場合はエラーメッセージを表示する 
                                    ' --------------------------------------------------
                                    If dtaZalvano.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                                        ' The limit is read from environment setting ENV_00055 and
                                        ' converted with CLng, and the comparison is strict. With
                                        ' a limit of 500, a result of 501 rows is rejected and 500
                                        ' rows are loaded. A setting that CLng cannot convert
                                        ' throws into the Catch.
                                        showMsg("E0017", _
                                         "表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", _
                                         "条件を見直し、再度検索してください。")
                                        ' Leaving here skips the merge, the grid styling, the
                                        ' count labels, the control states, the activation and the
                                        ' focus step. The existing table and grid stay untouched,
                                        ' and only the Finally block runs.
                                        Exit Sub
                                    End If


                                    ' 検索結果が0件でない場合、データを取得する 
                                    ' --------------------------------------------------
                                    ' 検索結果をグリッドに反映 
                                    ' --------------------------------------------------
                                    pdtReceipt = mergeDataTableMngInfo(pdtReceipt, dtaZalvano)
                                    ' The grid is rebound to the table that mergeDataTableMngInfo
                                    ' returned, because that return value, not necessarily the
                                    ' original pdtReceipt object, is what the form keeps from now
                                    ' on.
                                    dgv038ZALVANO010F010.DataSource = pdtReceipt
                                Else
                                    ' 検索結果が0件の場合メッセージを表示する 
                                    ' --------------------------------------------------
                                    ' メッセージ表示 
                                    ' --------------------------------------------------
                                    showMsg("E0004")
                                End If
                            End Using


                            ' --------------------------------------------------
                            ' グリッド内容編集 
                            ' --------------------------------------------------
                            setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)
                            ' The styling, the count labels and the control states are refreshed
                            ' even when the search was empty and message E0004 was shown. This
                            ' keeps the labels and buttons consistent with whatever rows the table
                            ' still holds.
                            updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, _
                                            lbl034ZALVANO010F010, lbl036ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' --------------------------------------------------
                            ' コントロール状態遷移 
                            ' --------------------------------------------------
                            setControlStyleReceipt()                                  ' コントロールの利用可・不可状態の設定 
                            'パラメータ解放 
                            If Not CType(de.Value, System.Data.DataTable) Is Nothing Then
                                ' de.Value refers to the same table the Using block held. It is
                                ' disposed here only when it is not Nothing, which avoids a
                                ' NullReferenceException when the child returned no table.
                                CType(de.Value, System.Data.DataTable).Dispose()
                            End If
                            ' Clearing the entry's Value stops this handler's copy of the
                            ' DictionaryEntry from pointing at the table. DictionaryEntry is a
                            ' structure, so the change does not reach the caller's copy.
                            de.Value = Nothing

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg127ZALVANO010F010) Then  '貸出ｽﾘｯﾌﾟ発行タブを選択している場合 
                            ' Same steps as the receipt tab, applied to pdtLend and the lend grid.
                            ' Only the rows are cleared, so the table keeps its columns for the
                            ' merge.
                            If Not pdtLend Is Nothing Then
                                If chkUpdated(dgv162ZALVANO010F010, C_COL_LEND_SELECTED) Then
                                    pdtLend.Rows.Clear()
                                End If
                            End If
                            ' Set before the Using block so the wait cursor covers the possibly
                            ' long merge of a large result.
                            Me.Cursor = Cursors.WaitCursor
                            Using dtaZalvano As System.Data.DataTable = CType(de.Value, System.Data.DataTable)
                                ' --------------------------------------------------
                                ' 検索結果取得 
                                ' --------------------------------------------------
                                If Not dtaZalvano Is Nothing AndAlso dtaZalvano.Rows.Count > 0 Then
                                    ' --------------------------------------------------
                                    '取得件数が環境設定の最大表示件数を超えている場合はエラーメッセージを表示する 
                                    ' --------------------------------------------------
                                    If dtaZalvano.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                                        ' The same limit check as on the other tabs. Each tab
                                        ' reads ENV_00055 again, so a change to the setting
                                        ' affects the next search on any tab.
                                        showMsg("E0017", _
                                         "表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", _
                                         "条件を見直し、再度検索してください。")
                                        Exit Sub
                                    End If

                                    ' 検索結果が0件でない場合、データを取得する 
                                    ' --------------------------------------------------
                                    ' 検索結果をグリッドに反映 
                                    ' --------------------------------------------------
                                    pdtLend = mergeDataTableMngInfo(pdtLend, dtaZalvano)
                                    ' pdtLend has to be reassigned before the rebind, because the
                                    ' lend grid reads its rows from whatever object DataSource
                                    ' points to.
                                    dgv162ZALVANO010F010.DataSource = pdtLend
                                Else
                                    ' 検索結果が0件の場合メッセージを表示する 
                                    ' --------------------------------------------------
                                    ' メッセージ表示 
                                    ' --------------------------------------------------
                                    showMsg("E0004")
                                End If
                            End Using

                            ' --------------------------------------------------
                            ' グリッド内容編集 
                            ' --------------------------------------------------
                            setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)
                            ' For this tab the control states are set with
                            ' Enum_ExecStatusLend.eNone, which has the value -1, not with eLend or
                            ' eLendPrepare.
                            updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, _
                                            lbl158ZALVANO010F010, lbl160ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' --------------------------------------------------
                            ' コントロール状態遷移 
                            ' --------------------------------------------------
                            setControlStyleLend(Enum_ExecStatusLend.eNone)   ' コントロールの利用可・不可状態の設定 

                            'パラメータ解放 
                            If Not CType(de.Value, System.Data.DataTable) Is Nothing Then
                                CType(de.Value, System.Data.DataTable).Dispose()
                            End If
                            de.Value = Nothing

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg214ZALVANO010F010) Then  '返却タブを選択している場合 
                            ' Same replace-or-merge decision as the receipt tab, using the return
                            ' grid and C_COL_BACK_SELECTED.
                            If Not pdtBack Is Nothing Then
                                If chkUpdated(dgv241ZALVANO010F010, C_COL_BACK_SELECTED) Then
                                    pdtBack.Rows.Clear()
                                End If
                            End If
                            Me.Cursor = Cursors.WaitCursor
                            Using dtaZalvano As System.Data.DataTable = CType(de.Value, System.Data.DataTable)
                                ' --------------------------------------------------
                                ' 検索結果取得 
                                ' --------------------------------------------------
                                If Not dtaZalvano Is Nothing AndAlso dtaZalvano.Rows.Count > 0 Then
                                    ' --------------------------------------------------
                                    '取得件数が環境設定の最大表示件数を超えている場合はエラーメッセージを表示する 
                                    ' --------------------------------------------------
                                    If dtaZalvano.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                                        showMsg("E0017", _
                                         "表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", _
                                         "条件を見直し、再度検索してください。")
                                        Exit Sub
                                    End If

                                    ' 検索結果が0件でない場合、データを取得する 
                                    ' --------------------------------------------------
                                    ' 検索結果をグリッドに反映 
                                    ' --------------------------------------------------
                                    pdtBack = mergeDataTableMngInfo(pdtBack, dtaZalvano)
                                    ' The return grid is rebound to the merged table. The
                                    ' selection column passed to setGridStyle below must match the
                                    ' one given to chkUpdated above for this grid.
                                    dgv241ZALVANO010F010.DataSource = pdtBack
                                Else
                                    ' 検索結果が0件の場合メッセージを表示する 
                                    ' --------------------------------------------------
                                    ' メッセージ表示 
                                    ' --------------------------------------------------
                                    showMsg("E0004")
                                End If
                            End Using

                            ' --------------------------------------------------
                            ' グリッド内容編集 
                            ' --------------------------------------------------
                            setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)
                            ' The count labels beside the return grid are refreshed from the grid
                            ' after rebinding, so they reflect the merged rows, not just the new
                            ' search.
                            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, _
                                            lbl237ZALVANO010F010, lbl239ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' --------------------------------------------------
                            ' コントロール状態遷移 
                            ' --------------------------------------------------
                            setControlStyleBack()   ' コントロールの利用可・不可状態の設定 

                            'パラメータ解放 
                            If Not CType(de.Value, System.Data.DataTable) Is Nothing Then
                                CType(de.Value, System.Data.DataTable).Dispose()
                            End If
                            de.Value = Nothing

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg260ZALVANO010F010) Then  '処理修正タブを選択している場合 
                            ' Same replace-or-merge decision, for the process-correction grid and
                            ' pdtUpdate.
                            If Not pdtUpdate Is Nothing Then
                                If chkUpdated(dgv292ZALVANO010F010, C_COL_UPDATE_SELECTED) Then
                                    pdtUpdate.Rows.Clear()
                                End If
                            End If
                            Me.Cursor = Cursors.WaitCursor
                            Using dtaZalvano As System.Data.DataTable = CType(de.Value, System.Data.DataTable)
                                ' --------------------------------------------------
                                ' 検索結果取得 
                                ' --------------------------------------------------
                                If Not dtaZalvano Is Nothing AndAlso dtaZalvano.Rows.Count > 0 Then
                                    ' --------------------------------------------------
                                    '取得件数が環境設定の最大表示件数を超えている場合はエラーメッセージを表示する 
                                    ' --------------------------------------------------
                                    If dtaZalvano.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                                        showMsg("E0017", _
                                         "表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", _
                                         "条件を見直し、再度検索してください。")
                                        Exit Sub
                                    End If


                                    ' 検索結果が0件でない場合、データを取得する 
                                    ' --------------------------------------------------
                                    ' 検索結果をグリッドに反映 
                                    ' --------------------------------------------------
                                    pdtUpdate = mergeDataTableMngInfo(pdtUpdate, dtaZalvano)
                                    ' The process-correction grid is rebound to the merged
                                    ' pdtUpdate table.
                                    dgv292ZALVANO010F010.DataSource = pdtUpdate
                                Else
                                    ' 検索結果が0件の場合メッセージを表示する 
                                    ' --------------------------------------------------
                                    ' メッセージ表示 
                                    ' --------------------------------------------------
                                    showMsg("E0004")
                                End If
                            End Using

                            ' --------------------------------------------------
                            ' グリッド内容編集 
                            ' --------------------------------------------------
                            setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)
                            updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, _
                                            lbl288ZALVANO010F010, lbl290ZALVANO010F010)        'データグリッド横の件数を表示するラベル 
                            ' --------------------------------------------------
                            ' コントロール状態遷移 
                            ' --------------------------------------------------
                            setControlStyleUpdate()   ' コントロールの利用可・不可状態の設定 

                            'パラメータ解放 
                            If Not CType(de.Value, System.Data.DataTable) Is Nothing Then
                                CType(de.Value, System.Data.DataTable).Dispose()
                            End If
                            de.Value = Nothing

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg448ZALVANO010F010) Then  '点検タブを選択している場合 
                            ' Unlike the other four tabs, this branch has no chkUpdated check and
                            ' never clears pdtInspect. Every accepted search on this tab is merged
                            ' into the rows already held.
                            Me.Cursor = Cursors.WaitCursor
                            Using dtaZalvano As System.Data.DataTable = CType(de.Value, System.Data.DataTable)
                                ' --------------------------------------------------
                                ' 検索結果取得 
                                ' --------------------------------------------------
                                If Not dtaZalvano Is Nothing AndAlso dtaZalvano.Rows.Count > 0 Then
                                    ' --------------------------------------------------
                                    '取得件数が環境設定の最大表示件数を超えている場合はエラーメッセージを表示する 
                                    ' --------------------------------------------------
                                    If dtaZalvano.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                                        ' Rejecting an oversized result leaves pdtInspect exactly
                                        ' as it was, because the merge below is never reached.
                                        showMsg("E0017", _
                                         "表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", _
                                         "条件を見直し、再度検索してください。")
                                        Exit Sub
                                    End If


                                    ' 検索結果が0件でない場合、データを取得する 
                                    ' --------------------------------------------------
                                    ' 検索結果をグリッドに反映 
                                    ' --------------------------------------------------
                                    pdtInspect = mergeDataTableMngInfo(pdtInspect, dtaZalvano)
                                    ' The inspect grid is rebound to the merged pdtInspect. The
                                    ' table survives later calls and is also used by the
                                    ' BRIVIVEL160F010 branch through updGrdData_Inspect.
                                    dgv474ZALVANO010F010.DataSource = pdtInspect
                                Else
                                    ' 検索結果が0件の場合メッセージを表示する 
                                    ' --------------------------------------------------
                                    ' メッセージ表示 
                                    ' --------------------------------------------------
                                    showMsg("E0004")
                                End If
                            End Using

                            ' --------------------------------------------------
                            ' グリッド内容編集 
                            ' --------------------------------------------------
                            setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)
                            ' The refresh order is styling, then counts, then control states, the
                            ' same order used on every other tab.
                            updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, _
                                            lbl470ZALVANO010F010, lbl472ZALVANO010F010)        'データグリッド横の件数を表示するラベル 
                            ' --------------------------------------------------
                            ' コントロール状態遷移 
                            ' --------------------------------------------------
                            setControlStyleInspect()   ' コントロールの利用可・不可状態の設定 

                            'パラメータ解放 
                            If Not CType(de.Value, System.Data.DataTable) Is Nothing Then
                                CType(de.Value, System.Data.DataTable).Dispose()
                            End If
                            de.Value = Nothing

                        End If


                        '２．所定の処理(4) エラーメッセージ有無確認
                        If getZALVANO_ErrCount() <= 0 Then
                            ' This runs for every tab after the load, including when the search
                            ' was empty, and is skipped while getZALVANO_ErrCount reports a positive
                            ' count.
                            Me.Activate()
                        End If

                        'フォーカス設定 
                        Select Case tab001ZALVANO010F010.SelectedTab.Name
                            'msk023ZALVANO010F010
                            Case tpg002ZALVANO010F010.Name
                                ' Focus goes to the first input control on the selected tab.
                                ' Select(0, 0) places the caret at the start with nothing
                                ' selected.
                                msk023ZALVANO010F010.Focus()
                                msk023ZALVANO010F010.Select(0, 0)
                            'tpg127ZALVANO010F010
                            Case tpg127ZALVANO010F010.Name
                                msk147ZALVANO010F010.Focus()
                                msk147ZALVANO010F010.Select(0, 0)
                            'tpg214ZALVANO010F010
                            Case tpg214ZALVANO010F010.Name
                                msk228ZALVANO010F010.Focus()
                                ' On the return tab, the caret position depends on rdo225. When it
                                ' is checked, the caret starts at position 1 with zero length.
                                ' Otherwise it starts at position 0.
                                If rdo225ZALVANO010F010.Checked Then
                                    msk228ZALVANO010F010.Select(1, 0)
                                Else
                                    msk228ZALVANO010F010.Select(0, 0)
                                End If
                            'tpg260ZALVANO010F010
                            Case tpg260ZALVANO010F010.Name
                                ' When the selected tab has no case here, focus stays where it
                                ' was.
                                msk278ZALVANO010F010.Focus()
                                msk278ZALVANO010F010.Select(0, 0)
                            'tpg448ZALVANO010F010
                            Case tpg448ZALVANO010F010.Name
                                msk461ZALVANO010F010.Focus()
                                msk461ZALVANO010F010.Select(0, 0)
                        End Select
                    End If


                ' Update results from this child can touch several tabs in one call, so after the
                ' loop every grid is refreshed, not only the selected one. No wait cursor is set
                ' in this branch, but Finally still resets the cursor.
                Case (C_FRM_BRIVIVEL080F010)
                    ' --------------------------------------------------
                    ' 貸出/受入（更新）子画面からの遷移の場合 
                    ' --------------------------------------------------
                    ' 実行->終了時
                    If ret = Enum_FormReturn.OK Then
                        ' --------------------------------------------------
                        ' 取得データがNULLでない場合処理を続行する 
                        ' --------------------------------------------------
                        If Not de.Value Is Nothing Then
                            ' For Each casts de.Value to IEnumerable and each element to
                            ' datLENDITM. A value that is not enumerable, or an element of another
                            ' type, throws InvalidCastException into the Catch. Any items already
                            ' applied before the failure stay in the grids.
                            For Each clsData As datLENDITM In CType(de.Value, System.Collections.IEnumerable)
                                ' Each item is routed by its own enumMode, so one collection can
                                ' hold items of several modes. An item whose mode matches no case
                                ' is skipped without any message.
                                Select Case clsData.enumMode
                                    ' Both UPDATE and RECEIPT items are written through
                                    ' updGrdData_ReceiptUpdate.
                                    Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.UPDATE,
                                          BRIVIVEL.BRIVIVEL080F010.Enum_Mode.RECEIPT
                                        ' (受入更新)------------------------------------------------------------
                                        updGrdData_ReceiptUpdate(clsData)                           ' 一覧へ反映 

                                    ' BACK items are applied through updGrdData_Back.
                                    Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.BACK
                                        ' (返却更新)------------------------------------------------------------
                                        updGrdData_Back(clsData)


                                    ' LENDUPD items are applied through updGrdData_LendUpdate.
                                    Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.LENDUPD
                                        ' (貸出更新)------------------------------------------------------------
                                        updGrdData_LendUpdate(clsData)

                                    ' LEND items are passed to updGrdData_CancelBack, not to a
                                    ' lend-specific updater.
                                    Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.LEND
                                        ' (貸出簡易票発行)------------------------------------------------------------
                                        updGrdData_CancelBack(clsData)
                                End Select
                            Next
                            ' パラメータ解放 
                            de.Value = Nothing

                            ' --------------------------------------------------
                            ' 更新により更新されたデータを反映するため後処理を行う 
                            ' --------------------------------------------------
                            ' グリッド内容編集 
                            setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)
                            ' All six grids are refreshed in turn, including dgv397, which the
                            ' search branch never loads. This runs whichever modes appeared in the
                            ' collection, even when every item was skipped.
                            updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, _
                                            lbl034ZALVANO010F010, lbl036ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleReceipt()                                 ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)
                            updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, _
                                            lbl158ZALVANO010F010, lbl160ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleLend(Enum_ExecStatusLend.eNone)            ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)
                            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, _
                                            lbl237ZALVANO010F010, lbl239ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleBack()                                     ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)
                            updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, _
                                            lbl288ZALVANO010F010, lbl290ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleUpdate()                                   ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)
                            ' dgv397 is refreshed with C_COL_LENDUPDATE_SELECTED and
                            ' setControlStyleLendUpdate. It appears only in the update and sort
                            ' branches of this handler.
                            updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, _
                                            lbl393ZALVANO010F010, lbl395ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移
                            setControlStyleLendUpdate()                               ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)
                            updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, _
                            lbl470ZALVANO010F010, lbl472ZALVANO010F010)
                            ' The inspect grid is refreshed last. A failure in any earlier refresh
                            ' call throws into the Catch and leaves the later grids unrefreshed.
                            setControlStyleInspect()   ' コントロールの利用可・不可状態の設定 
                        End If
                    End If

                ' The child returns a sort expression in de.Value, and that string is applied to
                ' the grid of the selected tab. This branch changes only the view order and
                ' styling. It does not touch the per-tab tables or the count labels.
                Case (C_FRM_BRIVIVEL020F010)
                    ' --------------------------------------------------
                    ' 列の並び替え(降順)を変更してきた場合 
                    ' --------------------------------------------------
                    If ret = Enum_FormReturn.OK Then
                        ' A Nothing value means there is nothing to sort. Leaving here runs only
                        ' the Finally block.
                        If de.Value Is Nothing Then
                            Exit Sub
                        End If

                        ' Unlike the search branch, this chain includes the tpg381 tab and its
                        ' grid dgv397.
                        If tab001ZALVANO010F010.SelectedTab.Equals(tpg002ZALVANO010F010) Then               ' 選択タブが受入の場合 
                            If Not dgv038ZALVANO010F010.DataSource Is Nothing Then
                                ' DataSource must be a DataTable, or the cast throws. The string
                                ' goes to DefaultView.Sort, and DataView throws when it names a
                                ' column the table lacks. Either exception goes to the Catch. Only
                                ' the view order changes; the table's rows stay where they are.
                                CType(dgv038ZALVANO010F010.DataSource, System.Data.DataTable).DefaultView.Sort = de.Value.ToString
                                ' The style is reapplied after sorting so the grid formatting
                                ' matches the reordered view.
                                setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)
                            End If

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg127ZALVANO010F010) Then           '選択タブが貸出ｽﾘｯﾌﾟ発行の場合 
                            If Not dgv162ZALVANO010F010.DataSource Is Nothing Then
                                CType(dgv162ZALVANO010F010.DataSource, System.Data.DataTable).DefaultView.Sort = de.Value.ToString
                                setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)
                            End If

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg214ZALVANO010F010) Then           '選択タブが返却の場合 
                            If Not dgv241ZALVANO010F010.DataSource Is Nothing Then
                                CType(dgv241ZALVANO010F010.DataSource, System.Data.DataTable).DefaultView.Sort = de.Value.ToString
                                setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)
                            End If

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg260ZALVANO010F010) Then          '選択タブが処理修正の場合 
                            If Not dgv292ZALVANO010F010.DataSource Is Nothing Then
                                CType(dgv292ZALVANO010F010.DataSource, System.Data.DataTable).DefaultView.Sort = de.Value.ToString
                                setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)
                            End If

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg381ZALVANO010F010) Then         '選択タブが貸出処理修正の場合 
                            ' A grid with no DataSource has never been loaded, so the sort is
                            ' skipped and no error is shown.
                            If Not dgv397ZALVANO010F010.DataSource Is Nothing Then
                                CType(dgv397ZALVANO010F010.DataSource, System.Data.DataTable).DefaultView.Sort = de.Value.ToString
                                setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)
                            End If

                        ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg448ZALVANO010F010) Then         '選択タブが点検の場合 
                            If Not dgv474ZALVANO010F010.DataSource Is Nothing Then
                                CType(dgv474ZALVANO010F010.DataSource, System.Data.DataTable).DefaultView.Sort = de.Value.ToString
                                setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)
                            End If
                        End If
                    End If

                    ' --------------------------------------------------
                    ' 対象班一覧からの遷移の場合 
                    ' --------------------------------------------------
                Case (C_FRM_BRIVIVEL160F010)
                    ' Only an OK return with a non-Nothing value updates the grids. The focus move
                    ' at the end of this case runs either way.
                    If ret = Enum_FormReturn.OK Then
                        ' --------------------------------------------------
                        ' 取得データがNULLでない場合処理を続行する 
                        ' --------------------------------------------------
                        If Not de.Value Is Nothing Then

                            ' The value must be a List(Of BRIVIVEL.clsOUT_Inspect). Any other type
                            ' makes this cast throw into the Catch below.
                            updGrdData_Inspect(CType(de.Value, Collections.Generic.List(Of BRIVIVEL.clsOUT_Inspect)))
                            ' パラメータ解放 
                            de.Value = Nothing

                            ' --------------------------------------------------
                            ' 更新により更新されたデータを反映するため後処理を行う 
                            ' --------------------------------------------------
                            ' グリッド内容編集 
                            setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)
                            ' As in the BRIVIVEL080F010 branch, every grid is refreshed after
                            ' updGrdData_Inspect, not only the inspect grid.
                            updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, _
                                            lbl034ZALVANO010F010, lbl036ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleReceipt()                                 ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)
                            updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, _
                                            lbl158ZALVANO010F010, lbl160ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleLend(Enum_ExecStatusLend.eNone)            ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)
                            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, _
                                            lbl237ZALVANO010F010, lbl239ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleBack()                                     ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)
                            updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, _
                                            lbl288ZALVANO010F010, lbl290ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleUpdate()                                   ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)
                            updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, _
                                            lbl393ZALVANO010F010, lbl395ZALVANO010F010)       'データグリッド横の件数を表示するラベル 
                            ' コントロール状態遷移 
                            setControlStyleLendUpdate()                               ' コントロールの利用可・不可状態の設定 

                            ' グリッド内容編集 
                            setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)
                            updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, _
                                            lbl470ZALVANO010F010, lbl472ZALVANO010F010)
                            ' Control states for the inspect tab are set after its counts, in the
                            ' same order as the other tabs.
                            setControlStyleInspect()   ' コントロールの利用可・不可状態の設定 
                        End If
                    End If
                    ' This runs for every return from this child, including a cancel or a Nothing
                    ' value, so focus always ends on msk461.
                    msk461ZALVANO010F010.Focus()
                ' When this child returns OK, the first form owned by this form whose Name matches
                ' the child ID is disposed, and then completion message I0006 is shown.
                Case C_FRM_ZALVANO010F100
                    ' --------------------------------------------------
                    ' 出力子画面からの遷移の場合 
                    ' --------------------------------------------------
                    Dim clsItr As frmBase
                    If ret = Enum_FormReturn.OK Then
                        ' Each owned form is converted to frmBase as it is enumerated. An owned
                        ' form of another type throws into the Catch before the matching form is
                        ' reached.
                        For Each clsItr In Me.OwnedForms
                            If clsItr.Name = C_FRM_ZALVANO010F100 Then
                                ' Exit For stops after the first match, so at most one owned form
                                ' with that name is disposed per call.
                                clsItr.Dispose()
                                Exit For
                            End If
                        Next clsItr
                        ' The message is shown even when no owned form matched the name.
                        showMsg("I0006", "更新", Nothing)
                    End If
            End Select

        Catch ex As Exception
            ' Catches failures from every branch, including bad casts of de.Value and an
            ' unconvertible ENV_00055 value.
            ErrorProc(ex, True)
        Finally
            ' Runs on normal completion, on each Exit Sub and after ErrorProc, so the cursor never
            ' stays as a wait cursor.
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ' rcvData

    ' ------------------------------------------------------------------------------
    '　定数設定 
    ' ------------------------------------------------------------------------------

    ' ------------------------------------------------------------------------------
    '　宣言 
    ' ------------------------------------------------------------------------------


    ' 列挙(更新フラグ)
    Public Enum Enum_UpdateFlag
        ''' <summary>
        ''' The values are explicit and not sequential. UnUpdate is 0, Updated is 1, Delete is 7,
        ''' AlreadyUpdated is 8 and UpdatedError is 9. Any code that stores or compares these as
        ''' integers depends on these exact numbers, not on their order of declaration.
        ''' </summary>
        UnUpdate = 0                            ' 未更新 
        Updated = 1                             ' 更新済（新規時はかくにんメッセージを表示するフラグ） 
        ''' <summary>
        ''' AlreadyUpdated is 8 and Delete is 7, so sorting by value places Delete before
        ''' AlreadyUpdated, even though it is declared after it.
        ''' </summary>
        AlreadyUpdated = 8                      ' 更新済（新規時はかくにんメッセージを表示しない） 
        Delete = 7                              ' 削除（論理削除済み）
        UpdatedError = 9                        ' 更新エラー 
    End Enum

    ' 貸出ができる図書か否かのフラグ 
    Private Enum Enum_LendCap
        ''' <summary>
        ''' The two members take the values 0 and 1, so a 0/1 integer converts directly to this
        ''' enum.
        ''' </summary>
        UnLendable = 0                          ' 貸出不可 
        Lendable = 1                            ' 貸出可 
    End Enum

    ''' <summary>
    ''' eLend has no initializer, so it takes 0, and eLendPrepare takes 1. eNone is set to -1 and is
    ''' the value rcvData passes to setControlStyleLend.
    ''' </summary>
    Public Enum Enum_ExecStatusLend
        eLend                                   ' 貸出処理実行 
        eLendPrepare                            ' 貸出準備処理実行 
        eNone = -1
    End Enum


    ''' <summary>
    ''' No is 0 and Yes is 1, so a 0/1 integer converts directly to this enum.
    ''' </summary>
    Private Enum Enum_YesNo
        No = 0
        Yes = 1
    End Enum

End Class
