' Form event handlers for the lend tab's print buttons and for the return tab's buttons and
' search-mode radio buttons. The print handlers check the lend grid's rows with chkPrintData and
' then hand the form to a report or print object. They pick ZALVANO010R020 or ZALVANO010E020 by a
' radio button. The return handlers move rows from pdtBack into pdtLend or pdtReceipt, then rebind
' grids, refresh counts and reset control styles. Other return handlers select, clear or sort the
' return grid. pdtLend, pdtBack, pdtReceipt and pExeStatusLend are shared across the partial class
' and must be set before these handlers run.
Imports XCM.clsCFMXML

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "コンボボックスが持つ値"

#End Region

#Region "インスタンス変数"

    'ZALVANO020F020（依頼検索）

    '並び替え

    '受領

    '貸出

    '返却

    '単位（返却時の単位取得用）

    '個数上限（サマリ作成単位取得用）

    '検索時の識別

    '最後に実行した状態（貸出状態）

#End Region

#Region "定数定義"

#End Region

#Region "ボタン押下時コールバック処理"

#Region "貸出系のイベント・ボタン）"

    ''' <summary>
    ''' F11キー押下処理（貸出）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn204ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn204ZALVANO010F010.Click

        ' Logging happens before the Try, so a click is recorded even when the later check aborts.
        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn204ZALVANO010F010_Click", "（貸出）貸出一覧プレビューボタンクリックイベント")

        Try

            ' The third argument is True only when chk491 is checked and the last lend state is
            ' eLend. If chkPrintData returns False, the handler exits before the cursor changes,
            ' so nothing is printed.
            If chkPrintData(dgv162ZALVANO010F010, C_COL_LEND_SELECTED, chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend) = False Then

                Exit Sub

            End If

            ' The wait cursor is set only after the check passes. The Finally block restores it on
            ' every path out of the Try, including exceptions.
            Me.Cursor = Cursors.WaitCursor

            ' rdo201 decides between the ZALVANO010R020 report and ZALVANO010E020 printing.
            If rdo201ZALVANO010F010.Checked = True Then

                ' Using disposes the report object as soon as exeReport returns. This handler and
                ' btn205 differ only in the first argument: False here, True there.
                Using o As New ZALVANO010R020(Me)

                    ' The remaining arguments are the rdo212 state, the report name, the same
                    ' combined chk491/eLend flag passed to chkPrintData, and the current lend
                    ' status.
                    o.exeReport(False, rdo212ZALVANO010F010.Checked, "ZALVANO010R020", chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend, pExeStatusLend)

                End Using

            Else

                ' Used when rdo201 is not checked. It takes the same argument pattern through
                ' exePrint instead of exeReport.
                Using o As New ZALVANO010E020(Me)

                    o.exePrint(False, rdo212ZALVANO010F010.Checked, "ZALVANO010E020", chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend, pExeStatusLend)

                End Using

            End If

        Catch ex As Exception

            ' Any exception from the check or from printing ends up here; the cursor is still
            ' reset in Finally.
            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    '貸出一覧印刷ボタン
    Private Sub btn205ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn205ZALVANO010F010.Click

        ' Same flow as btn204, but True is passed as the first argument to exeReport and exePrint.
        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn205ZALVANO010F010_Click", "（貸出）貸出一覧印刷ボタンクリックイベント")

        Try

            ' The check is identical to btn204's, so preview and print accept or reject the same
            ' selection.
            If chkPrintData(dgv162ZALVANO010F010, C_COL_LEND_SELECTED, chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend) = False Then

                Exit Sub

            End If

            Me.Cursor = Cursors.WaitCursor

            If rdo201ZALVANO010F010.Checked = True Then

                Using o As New ZALVANO010R020(Me)

                    ' The first argument is True here, which is the only difference from the
                    ' btn204 call.
                    o.exeReport(True, rdo212ZALVANO010F010.Checked, "ZALVANO010R020", chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend, pExeStatusLend)

                End Using

            Else

                Using o As New ZALVANO010E020(Me)

                    o.exePrint(True, rdo212ZALVANO010F010.Checked, "ZALVANO010E020", chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend, pExeStatusLend)

                End Using

            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' F16キー押下処理（両方印刷）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn209ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn209ZALVANO010F010.Click

        ' This handler prints the slips through BRIVIVEL080E010 and then the list, in that order,
        ' inside a single Try.
        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn209ZALVANO010F010_Click", "（貸出）両方印刷ボタンクリックイベント")

        Try

            ' False is passed as the third argument, so unlike btn204 and btn205 the check here
            ' does not depend on chk491 or pExeStatusLend.
            If chkPrintData(dgv162ZALVANO010F010, C_COL_LEND_SELECTED, False) = False Then

                Exit Sub

            End If

            Me.Cursor = Cursors.WaitCursor


            '伝票作成
            '2014/1/31　伝票作成に対象データが１件であればプレビュー表示(両方印刷は孤発の為)

            Using frmHL As New BRIVIVEL.BRIVIVEL080E010(Me, rdo212ZALVANO010F010.Checked)

                ' datAr collects one key per qualifying grid row. The key is patient no, history
                ' no, CH_NO, lend item code and lend serial no.
                Dim datAr As New List(Of BRIVIVEL.datBRIVIVEL080E010)
                '選択行の依頼情報を取得
                '選択行の依頼情報を取得
                For Each r As DataGridViewRow In dgv162ZALVANO010F010.Rows

                    ' A row qualifies only if its selected cell's text equals CheckOn and its
                    ' UPDATED value is "1". A row that is selected but still has UPDATED "8" or
                    ' unset gets no slip.
                    If r.Cells(C_COL_LEND_SELECTED).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso
                       getRowData(r, "UPDATED").ToString = "1" Then

                        ' Values are read from the DataRow behind the grid row, so the grid must
                        ' be bound to a DataView or DataTable. CInt throws if a numeric column
                        ' holds text that is not a number.
                        With DirectCast(r.DataBoundItem, DataRowView).Row

                            datAr.Add(New BRIVIVEL.datBRIVIVEL080E010(.Item("PATIENT_NO").ToString, CInt(.Item("HSP_HISTORY_NO").ToString), CInt(.Item("CH_NO").ToString), .Item("LENDITEM_CD").ToString, CInt(.Item("LENDSERIAL_NO").ToString)))

                        End With


                    End If

                Next

                ' The slips are printed before the list. If this call throws, the Catch runs and
                ' the list below is never printed.
                frmHL.exePrint_KashidashiHyo(datAr, True, False)

            End Using

            '依頼一覧印刷 


            If rdo201ZALVANO010F010.Checked = True Then

                Using o As New ZALVANO010R020(Me)

                    ' The list is always sent with True as the first argument here, matching
                    ' btn205 rather than the btn204 preview.
                    o.exeReport(True, rdo212ZALVANO010F010.Checked, "ZALVANO010R020", chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend, pExeStatusLend)

                End Using

            Else

                Using o As New ZALVANO010E020(Me)

                    o.exePrint(True, rdo212ZALVANO010F010.Checked, "ZALVANO010E020", chk491ZALVANO010F010.Checked And pExeStatusLend = Enum_ExecStatusLend.eLend, pExeStatusLend)

                End Using

            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region "返却系のイベント・ボタン）"

    ''' <summary>
    ''' F1キー押下処理（貸出へ）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn220ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn220ZALVANO010F010.Click

        ' The move is refused when the lend grid already holds rows being processed, so that work
        ' is not overwritten.
        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn220ZALVANO010F010_Click", "（返却）貸出へボタンクリック処理")

        Try

            ' chkUpdatedOrAlreadyUpdate is run on the lend grid's selected column. When it returns
            ' True, E0003 is shown and nothing is moved or cleared.
            If chkUpdatedOrAlreadyUpdate(dgv162ZALVANO010F010, C_COL_LEND_SELECTED) Then

                showMsg("E0003", "貸出処理途中の", "貸出へ移動", Nothing) : Exit Sub

            End If

            Me.Cursor = Cursors.WaitCursor

            '貸出処理途中データクリア
            If pdtLend IsNot Nothing Then pdtLend.Rows.Clear()

            '貸出移動処理
            If pdtBack IsNot Nothing Then

                ' DataTable.Clone copies only the schema, so pdtLend gets pdtBack's columns and
                ' ImportRow can copy rows into it.
                If pdtLend Is Nothing Then pdtLend = pdtBack.Clone

                '選択データ取込
                For Each r As DataRow In pdtBack.Rows

                    ' Rows are picked by UPDATED being "1" or "8" alone; SELECTED is not tested.
                    ' Every picked row is then marked selected before it is copied.
                    If r.Item("UPDATED").ToString = "1" OrElse
                        r.Item("UPDATED").ToString = "8" Then

                        '未更新へ変更
                        r.Item("SELECTED") = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn
                        ' The row is edited in pdtBack before ImportRow, so the copy in pdtLend
                        ' carries the reset UPDATED and LENDCAP values and an empty SLIP_CD.
                        r.Item("UPDATED") = Enum_UpdateFlag.UnUpdate
                        r.Item("LENDCAP") = Enum_LendCap.Lendable

                        r.Item("SLIP_CD") = DBNull.Value

                        '行移動
                        pdtLend.ImportRow(r)

                    End If

                Next

            End If

            ' pdtLend is still Nothing only when both tables were Nothing. In that case no grid,
            ' tab or count changes.
            If pdtLend IsNot Nothing Then

                'グリッド表示
                dgv162ZALVANO010F010.DataSource = pdtLend

                '件数反映
                updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)

                ' The lend controls are reset to eNone and the lend tab is brought to front before
                ' the grid style is applied.
                Call setControlStyleLend(Enum_ExecStatusLend.eNone)
                tab001ZALVANO010F010.SelectedTab = tpg127ZALVANO010F010

                ' setGridStyle runs after DataSource is assigned, so it works on the rows just
                ' bound.
                Call setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

                ' All of pdtBack is emptied here, including rows that were not moved because their
                ' UPDATED value did not match.
                If pdtBack IsNot Nothing Then

                    '返却データをクリア
                    pdtBack.Rows.Clear()

                    ' The return controls and counts are refreshed after the clear, so they show
                    ' the emptied state.
                    Call setControlStyleBack()

                    '件数反映
                    updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)

                End If

            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    'サマリ受領へボタン
    Private Sub btn221ZALVANO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn221ZALVANO010F010.Click

        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn221ZALVANO010F010_Click", "（返却）サマリ受領へボタンクリック処理")

        ' lstData is declared outside the Try so that the Finally block can release it.
        Dim lstData As List(Of clsSummaryOnly)

        Try

            lstData = New List(Of clsSummaryOnly)

            ' The guard checks the receipt grid, not the lend grid, because that is where the rows
            ' will be placed.
            If chkUpdatedOrAlreadyUpdate(dgv038ZALVANO010F010, C_COL_RECEIPT_SELECTED) Then

                showMsg("E0003", "受領処理途中の", "受領へ移動", Nothing) : Exit Sub

            End If

            Me.Cursor = Cursors.WaitCursor

            ' DirectCast expects the return grid to be bound to a DataTable; any other DataSource
            ' type throws into the Catch.
            With DirectCast(dgv241ZALVANO010F010.DataSource, DataTable)

                For Each r As DataRow In .Rows

                    '選択されているデータ抽出（更新状態に関しては未更新・登録済み再記憶・なしが対象）
                    If r.Item("LENDITEM_CD").ToString = "1" AndAlso
                                                  r.Item("SELECTED").ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso
                                                  (r.Item("UPDATED").ToString = "1" OrElse
                                                   r.Item("UPDATED").ToString = "8") Then

                        '取得予定情報収集
                        lstData.Add(New clsSummaryOnly(r.Item("PATIENT_NO").ToString, CInt(r.Item("HSP_HISTORY_NO").ToString), CInt(r.Item("CH_NO").ToString)))

                    End If

                Next

            End With

            ' GetReceiptSummaryOnly is called even when lstData is empty. The DataTable it returns
            ' is disposed at the end of the Using block.
            Using dtWk As DataTable = GetReceiptSummaryOnly(lstData)

                '受領処理途中データクリア
                If pdtReceipt IsNot Nothing Then pdtReceipt.Rows.Clear()

                If pdtBack IsNot Nothing Then

                    ' Clone gives pdtReceipt pdtBack's schema; Merge then adds dtWk's rows onto
                    ' that table.
                    If pdtReceipt Is Nothing Then pdtReceipt = pdtBack.Clone

                    If dtWk IsNot Nothing AndAlso dtWk.Rows.Count > 0 Then

                        ' Only the MainDpmEnd unit passes dtWk through updMainDpm. Any other
                        ' peSummaryTani value merges dtWk as returned.
                        If peSummaryTani = TELREMEX.clsConst.Enum_SummaryMakeRetDt.MainDpmEnd Then

                            '2014/03/14 1患者につき１行用のデータを取得するロジック追記
                            pdtReceipt.Merge(updMainDpm(dtWk))

                        Else

                            pdtReceipt.Merge(dtWk)

                        End If

                        '未更新へ変更(この処理がないと結果コンボ等が操作出来ず、検査日時による自動履歴番号選択処理が動きません)
                        For i As Integer = pdtReceipt.Rows.Count - 1 To 0 Step -1

                            pdtReceipt.Rows(i)("SELECTED") = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn
                            pdtReceipt.Rows(i)("UPDATED") = Enum_UpdateFlag.UnUpdate

                        Next

                    End If

                End If

                ' If dtWk had no rows, the receipt grid is still rebound to an empty pdtReceipt
                ' and pdtBack is still cleared.
                If pdtReceipt IsNot Nothing Then

                    'グリッド表示
                    dgv038ZALVANO010F010.DataSource = pdtReceipt

                    '件数反映
                    updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

                    Call setControlStyleReceipt()
                    tab001ZALVANO010F010.SelectedTab = tpg002ZALVANO010F010


                    ' The style is applied after the tab switch and the rebinding, so it covers
                    ' the newly merged rows.
                    Call setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)

                    ' Every row of pdtBack is dropped, including rows whose LENDITEM_CD did not
                    ' match and were never sent to the receipt grid.
                    If pdtBack IsNot Nothing Then

                        '返却データをクリア
                        pdtBack.Rows.Clear()

                        Call setControlStyleBack()

                        '件数反映
                        updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)


                    End If

                End If

            End Using

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            ' lstData is set to Nothing on every exit path, including the early exit after E0003.
            lstData = Nothing
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' 患者番号チェックボックス状態変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo223ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo223ZALVANO010F010.CheckedChanged

        ' The click is logged only when the radio button can take focus, which is false while it
        ' is hidden or disabled. setMaskMode_Back runs either way.
        If rdo223ZALVANO010F010.CanFocus Then

            Call log(TELREMEX.clsSysMst.logLevel.NRM, "rdo223ZALVANO010F010_CheckedChanged", "（返却）患者番号チェックボックス状態変更イベント")

        End If

        Try

            '入力モードの割当
            setMaskMode_Back()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 病歴番号チェックボックス状態変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo224ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo224ZALVANO010F010.CheckedChanged

        ' Same pattern as rdo223: the log depends on CanFocus, but the mask is always reassigned.
        If rdo224ZALVANO010F010.CanFocus Then

            Call log(TELREMEX.clsSysMst.logLevel.NRM, "rdo224ZALVANO010F010_CheckedChanged", "（返却）病歴番号チェックボックス状態変更イベント")

        End If

        Try

            '入力モードの割当
            setMaskMode_Back()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 伝票番号チェックボックス状態変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo225ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo225ZALVANO010F010.CheckedChanged

        ' Same pattern; rdo225 being checked also changes where btn236 puts the caret.
        If rdo225ZALVANO010F010.CanFocus Then

            Call log(TELREMEX.clsSysMst.logLevel.NRM, "rdo225ZALVANO010F010_CheckedChanged", "（返却）伝票番号チェックボックス状態変更イベント")

        End If

        Try

            '入力モードの割当
            setMaskMode_Back()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' バーコードチェックボックス状態変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo226ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo226ZALVANO010F010.CheckedChanged

        ' Same pattern as the other return-mode radio buttons.
        If rdo226ZALVANO010F010.CanFocus Then

            Call log(TELREMEX.clsSysMst.logLevel.NRM, "rdo226ZALVANO010F010_CheckedChanged", "（返却）バーコードチェックボックス状態変更イベント")

        End If

        Try

            '入力モードの割当
            setMaskMode_Back()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 患者番号＋入番チェックボックス状態変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo227ZALVANO010F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo227ZALVANO010F010.CheckedChanged

        ' Same pattern as the other return-mode radio buttons.
        If rdo227ZALVANO010F010.CanFocus Then

            Call log(TELREMEX.clsSysMst.logLevel.NRM, "rdo227ZALVANO010F010_CheckedChanged", "（返却）患者番号＋入番チェックボックス状態変更イベント")

        End If

        Try

            '入力モードの割当
            setMaskMode_Back()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' F5キー押下処理（条件検索）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn230ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn230ZALVANO010F010.Click

        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn230ZALVANO010F010_Click", "（返却）条件検索ボタンクリックイベント")

        Try

            ' At least one of the five lend-item checkboxes must be checked. Otherwise E0014 is
            ' shown and no search form opens.
            If chk215ZALVANO010F010.Checked = False AndAlso chk216ZALVANO010F010.Checked = False AndAlso chk217ZALVANO010F010.Checked = False AndAlso chk218ZALVANO010F010.Checked = False AndAlso chk219ZALVANO010F010.Checked = False Then

                showMsg("E0014", "貸出物", Nothing) : Exit Sub

            End If

            Me.Cursor = Cursors.WaitCursor

            'USERの権限で貸出移動単位分可能な場所から検索を行う
            pLendUnit = getUnitBack()

            '条件に該当する依頼を検索

            frmZALVANO020F020 = New ZALVANO020F020(ZALVANO020F020.Enum_SrchExeMode.eBack, pLendUnit)
            ' The search form is opened in eBack mode and kept in frmZALVANO020F020.
            nextForm(frmZALVANO020F020)


        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' F6キー押下処理（全選択）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn232ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn232ZALVANO010F010.Click

        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn232ZALVANO010F010_Click", "（返却）全選択ボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Only cells that are not read-only are set, so read-only rows keep their current
            ' check state.
            For Each r As DataGridViewRow In dgv241ZALVANO010F010.Rows

                If r.Cells(C_COL_BACK_SELECTED).ReadOnly = False Then

                    r.Cells(C_COL_BACK_SELECTED).Value = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn

                End If

            Next

            '件数反映
            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)

            Call setControlStyleBack()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' F7キー押下処理（全解除）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn233ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn233ZALVANO010F010.Click

        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn233ZALVANO010F010_Click", "（返却）全解除ボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' This mirrors btn232, setting CheckOff on every editable cell.
            For Each r As DataGridViewRow In dgv241ZALVANO010F010.Rows

                If r.Cells(C_COL_BACK_SELECTED).ReadOnly = False Then

                    r.Cells(C_COL_BACK_SELECTED).Value = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff

                End If

            Next

            '件数反映
            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)

            Call setControlStyleBack()


        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' F8キー押下処理（並べ替え）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn234ZALVANO010F010_Click(sender As Object, e As System.EventArgs) Handles btn234ZALVANO010F010.Click

        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn234ZALVANO010F010_Click", "（返却）並べ替えボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            '並べ替えフォーム表示
            nextForm(New BRIVIVEL.BRIVIVEL020F010(dgv241ZALVANO010F010, cliGridSort))


        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' F9キー押下処理（選択外クリア）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn235ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn235ZALVANO010F010.Click

        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn235ZALVANO010F010_Click", "（返却）選択外クリアボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Nothing happens when pdtBack is Nothing, not even a grid rebind.
            If pdtBack IsNot Nothing Then

                '選択分以外クリア
                pdtBack = delUnSelectRow(pdtBack)

                'グリッド表示
                dgv241ZALVANO010F010.DataSource = pdtBack

                'デフォルトソート実行
                DefaultSort(dgv241ZALVANO010F010)

                Call setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)

                '件数反映
                updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)


                Call setControlStyleBack()

            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' F10キー押下処理（全クリア）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn236ZALVANO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn236ZALVANO010F010.Click

        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn236ZALVANO010F010_Click", "（返却）全クリアボタンクリック")

        Try

            ' There is no Finally here and the cursor is not changed. When pdtBack is Nothing,
            ' piSearch_Seq_Back is left as it is.
            If pdtBack IsNot Nothing Then

                '全クリア
                pdtBack.Rows.Clear()

                'グリッド表示
                dgv241ZALVANO010F010.DataSource = pdtBack

                Call setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)

                '件数反映
                updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)


                Call setControlStyleBack()

                '入力モードの割当
                msk228ZALVANO010F010.Focus()


                ' With rdo225 checked the caret goes to index 1 of the mask, otherwise to index 0.
                If rdo225ZALVANO010F010.Checked Then

                    '伝票がチェックされている場合、伝票日付の指定を常に行う旨を促す
                    msk228ZALVANO010F010.Select(1, 0)

                Else

                    msk228ZALVANO010F010.Select(0, 0)

                End If

                ' The return search sequence counter starts again at 0 after a full clear.
                piSearch_Seq_Back = 0


            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#End Region

End Class
