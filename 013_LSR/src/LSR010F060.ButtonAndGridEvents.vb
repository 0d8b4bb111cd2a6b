' Handles the button and grid events of a search-result list form: buttons open child forms for
' display items and output or close the form with a return status, and grid events open a detail
' form, sort rows and refresh the header from the current row. setSelRowValueSave,
' setSelRowValueLoad and exeShownLMN010F060 share the pSelValue fields. Before a sort or before a
' detail form opens, the current row's patient number, management item code and serial number are
' saved. After a header-click sort, the row with those same three values is found and made current
' again. Every event handler except the current-cell one reports errors through ErrorProc(ex,
' True), while the private helpers rethrow to their caller.
Partial Public Class LSR010F060
    Inherits LSR000F020

#Region "定数"

#End Region

#Region " 変数 "
    '取得データリスト
    'クラス　子画面
    'クラス　子画面
    'クラス　子画面

    '表示項目変数

    '選択項目変数　表示　非表示

    '値渡し変数

#End Region

#Region " コントロール "

#End Region

#Region " ボタン制御 "

    ''' <summary>表示項目ボタンをクリックした時の処理を定義します</summary>
    Private Sub btn007LSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn007LSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn007LSR000F020_Click", "表示項目ボタンクリック START")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The field is cleared and rebuilt on each click, so every click opens a fresh
            ' settings form built on this grid and the item list arXTM_ITEMLIST.
            fBRIVIVEL040F010 = Nothing
            fBRIVIVEL040F010 = New BRIVIVEL.BRIVIVEL040F010(dgv001LSR010F060, arXTM_ITEMLIST)
            nextForm(fBRIVIVEL040F010)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Because this is in Finally, the cursor returns to normal even if building or showing
            ' the child form throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>検索へボタンをクリックした時の処理を定義します</summary>
    Private Sub btn016LSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn016LSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn016LSR000F020_Click", "検索へボタンクリック START")
        Try
            ' Closes with the BACK status, so the caller can tell this apart from the CANSEL
            ' status set by the close button.
            EndProc(TELREMEX.frmBase.Enum_FormReturn.BACK)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>[閉じる]ボタンクリック時のイベントを定義します</summary>
    Private Sub btn015LSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn015LSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn015LSR000F020_Click", "閉じるボタンクリック START")
        Try
            ' Uses the same closing path as the search button and differs only in the status
            ' written to pReturnValue.
            EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 出力ボタンをクリックした時の処理を定義します
    ''' </summary>
    Private Sub btn014LSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn014LSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn014LSR000F020_Click", "出力ボタンクリック START")
        Try
            ' When chkListCheck fails, message E0005 is shown and the handler returns before the
            ' cursor changes, so no output form is created.
            If Not chkListCheck() Then
                showMsg("E0005")
                Exit Sub
            End If

            ' The output form receives the same grid and item list as the display-item form.
            Me.Cursor = Cursors.WaitCursor
            fLSR010F070 = Nothing
            fLSR010F070 = New LSR010F070(dgv001LSR010F060, arXTM_ITEMLIST)
            nextForm(fLSR010F070)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " グリッドデータグリッド等関連 "

    ''' <summary>
    ''' 検索結果のグリッドのセルクリック時、チェックボックスのON、OFFによって行選択の色を再設定する処理を定義します。
    ''' </summary>
    ''' <param name="e">セルクリックイベントオブジェクト</param>
    Private Sub dgv001LSR010F060_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv001LSR010F060.CellClick
        ' While pLoadFlg is set, clicks are ignored, so cell events raised during loading do not
        ' open forms.
        If pLoadFlg Then
            Exit Sub
        End If

        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F060_CellContentClick", "貸出一覧クリック START")

        ' A column header click has RowIndex -1 and a row header click has ColumnIndex -1; both
        ' are ignored here.
        If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then
            Exit Sub
        End If

        ' The selection checkbox column is left to CellContentClick, so ticking a box never opens
        ' the detail form.
        If dgv001LSR010F060.Columns(e.ColumnIndex).Name = CST_CLM_SELECTED Then
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Of all columns, only a single click on the patient-number column opens the detail
            ' form.
            If dgv001LSR010F060.Columns(e.ColumnIndex).Name = CST_CLM_PATIENT_NO Then
                'グリッドの下段に表示する情報の取得
                exeShownLMN010F060()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 検索結果のグリッドのセルコンテンクリック時、すでに表示したチェックボックスの値をグリッドに反映し、行選択の色も反映します。
    ''' </summary>
    ''' <param name="e">セルコンテンツクリックイベントオブジェクト</param>
    Private Sub dgv001LSR010F060_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv001LSR010F060.CellContentClick
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F060_CellContentClick", "チェックボックス編集 START")

        Try
            If e.ColumnIndex > -1 AndAlso dgv001LSR010F060.Columns(e.ColumnIndex).Name = CST_CLM_SELECTED Then
                ' Without this commit, a checkbox value stays pending until the cell loses focus,
                ' and the grid would not yet hold the new tick state.
                dgv001LSR010F060.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 検索結果のグリッドのセルダブルクリック時、選択行の明細情報画面を表示します
    ''' </summary>
    ''' <param name="e">セルダブルクリックイベントオブジェクト</param>
    Private Sub dgv001LSR010F060_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv001LSR010F060.CellDoubleClick
        If pLoadFlg Then
            Exit Sub
        End If

        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F060_CellDoubleClick", "グリッドダブルクリック START")

        If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then
            Exit Sub
        End If

        ' A double click opens the detail form only on columns other than the checkbox and patient
        ' number. A patient-number cell is excluded because its single click in CellClick already
        ' opens the form.
        If Not (dgv001LSR010F060.Columns(e.ColumnIndex).Name <> CST_CLM_SELECTED AndAlso dgv001LSR010F060.Columns(e.ColumnIndex).Name <> CST_CLM_PATIENT_NO) Then
            Exit Sub
        End If

        Try
            '選択行の情報を出力
            exeShownLMN010F060()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    '''     使用履歴一覧ヘッダークリック処理
    ''' </summary>
    ''' <remarks>概 要| グリッドのヘッダークリックイベント、カーソルが砂時計に変わります</remarks>
    Private Sub dgv001LSR010F060_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgv001LSR010F060.ColumnHeaderMouseClick
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F060_ColumnHeaderMouseClick", "ヘッダークリック START")

        ' An Exit Sub inside the Try below still runs Finally, so the wait cursor set here is
        ' always reset.
        Me.Cursor = Cursors.WaitCursor
        Dim sortList As ArrayList = Nothing

        Try
            sortList = New ArrayList

            '範囲外・チェックボックスの場合各処理を実行しない
            If e.ColumnIndex < 0 OrElse dgv001LSR010F060.Columns(e.ColumnIndex).Name = CST_CLM_SELECTED Then
                Exit Sub
            End If

            '選択行の色を元に戻す
            setSelRowValueSave()

            '開始日をキーにソート可能
            cliGridSort.Clear()
            ' cliGridSort was just cleared, so only the clicked column is registered. A column
            ' bound to BIRTH_DT sorts on BIRTH_DT_WST instead; for example, clicking it adds
            ' ("BIRTH_DT_WST", SortNone). Any other column sorts on its own DataPropertyName.
            If dgv001LSR010F060.Columns.Item(e.ColumnIndex).DataPropertyName = "BIRTH_DT" Then
                sortList.Add(New DictionaryEntry("BIRTH_DT_WST", BRIVIVEL.clsGridSort.Enum_SortType.SortNone))
            Else
                sortList.Add(New DictionaryEntry(dgv001LSR010F060.Columns.Item(e.ColumnIndex).DataPropertyName, BRIVIVEL.clsGridSort.Enum_SortType.SortNone))
            End If

            ' The sort list is keyed by the column's Name, and SortRow is then called with that
            ' same name and index.
            cliGridSort.Add(dgv001LSR010F060.Columns.Item(e.ColumnIndex).Name, sortList)
            cliGridSort.SortRow(dgv001LSR010F060, dgv001LSR010F060.Columns(e.ColumnIndex).Name, e.ColumnIndex)

            '色を再指定
            setGridColor()

            '選択行の色を再設定
            setSelRowValueLoad()

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
            ' The entry list is only needed while SortRow runs, so it is emptied afterward.
            If sortList IsNot Nothing Then
                sortList.Clear()
            End If
            sortList = Nothing
        End Try
    End Sub

    ''' <summary>グリッドのカーソルが変化した時の処理を定義します</summary>
    Private Sub dgv001LSR010F060_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv001LSR010F060.CurrentCellChanged

        ' The log uses NRM when the grid can take focus and DBG otherwise, so changes made while
        ' the grid cannot take focus log at debug level.
        If sender IsNot Nothing AndAlso TypeOf sender Is Control AndAlso CType(sender, Control).CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F060_CurrentCellChanged", "カレントセルが変更されるタイミング START")
        Else
            log(TELREMEX.clsSysMst.logLevel.DBG, "dgv001LSR010F060_CurrentCellChanged", "カレントセルが変更されるタイミング START")
        End If

        Dim dr As DataRow = Nothing
        Try
            ' CurrentCell is Nothing when the grid has no current cell, for example when it is
            ' empty; in that case the header is not refreshed.
            If dgv001LSR010F060.CurrentCell IsNot Nothing Then
                '表示しているデータのRowオブジェクトを取得する
                dr = CType(dgv001LSR010F060.Rows(dgv001LSR010F060.CurrentCell.RowIndex).DataBoundItem, System.Data.DataRowView).Row

                'フッダー情報の再設定
                setGridHedder(dr)
            End If
        Catch ex As Exception
            ' The exception is rethrown, not passed to ErrorProc, so it reaches whatever raised
            ' the event.
            Throw
        End Try
    End Sub

#End Region

#Region " 関数郡 "

    ''' <summary>
    ''' 患者情報画面を開きます
    ''' </summary>
    Private Sub exeShownLMN010F060()
        log(TELREMEX.clsSysMst.logLevel.DBG, "exeShownLNM010F060", "明細情報画面起動 START")

        Try
            ' 患者情報ヘッダーを表示
            setHedderLabel()

            ''選択された行情報の保持
            setSelRowValueSave()

            '明細情報を表示
            fLMN010F060 = Nothing
            ' The detail form is built from the pShownValue fields. It is created only after
            ' setHedderLabel and setSelRowValueSave have run, and its two trailing flags are fixed
            ' at False and True.
            fLMN010F060 = New LMN.LMN010F060(pShownValueFuncMode _
                                             , pShownValuePatientNo _
                                             , pShownValueMngitem _
                                             , pShownValueSerialNo _
                                             , False _
                                             , True)
            nextForm(fLMN010F060)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 画面終了メソッドです。このメソッド内で画面を終了する場合、各画面の終了処理を行わなくてはなりません。
    ''' </summary>
    ''' <param name="pRetValue">リターンステータス（{OK:0, NG:1, CLS:2, BACK:3 ,CHG:4}）で、通常ステータスはOKになります</param>
    Private Sub EndProc(ByVal pRetValue As TELREMEX.frmBase.Enum_FormReturn, Optional ByVal UpdSelFlg As Boolean = True)
        log(TELREMEX.clsSysMst.logLevel.DBG, "EndProc", "終了メソッド START")

        ' pReturnValue is set before Close, so the status is already in place when the form
        ' closes.
        Try
            '呼び出し元への返却値を設定
            pReturnValue = pRetValue

            'ダイアログの終了処理
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            ' With AutoValidate disabled, a control that fails validation cannot cancel the close.
            Me.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 選択行情報を保持します
    ''' </summary>
    Private Sub setSelRowValueSave()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setSelRowValueSave", "行選択情報保持 START")

        Dim dr As DataRow = Nothing

        Try
            With dgv001LSR010F060

                '存在チェック
                If .Rows.Count() < 1 Then
                    Exit Sub
                End If

                '対象データが無い場合、処理を行わない
                If .CurrentCell Is Nothing Then
                    Exit Sub
                End If

                '選択された行の情報を保持
                dr = CType(.CurrentRow.DataBoundItem, System.Data.DataRowView).Row

                With dr
                    ' These three values together identify a row for setSelRowValueLoad. SERIAL_NO
                    ' is stored as an Integer but is compared later as text; for example, 12 is
                    ' saved and later matched as "12" against the row's SERIAL_NO.ToString().
                    pSelValuePatientNo = .Item("PATIENT_NO").ToString()
                    pSelValueMngCd = .Item("MNGITEM_CD").ToString()
                    pSelValueSerialNo = CType(.Item("SERIAL_NO"), Integer)
                End With

            End With

        Catch ex As Exception
            ' The exception is rethrown, so the calling handler's ErrorProc reports it.
            Throw
        Finally
            'データロウのクリア
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 行選択情報を復活します
    ''' </summary>
    Private Sub setSelRowValueLoad()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setSelRowValueLoad", "行選択情報復活 START")

        Dim dr As DataRow = Nothing

        Try
            With dgv001LSR010F060

                ' Moves to the row matching the saved values; when none matches, moves to the first
                ' row and scrolls to the top. Nothing is done when the grid is empty.
                If .Rows.Count() > 0 Then
                    'グリッド内の対象行を検索
                    Dim found As Boolean = False
                    ' Rows are scanned in their current display order, and the first row matching
                    ' all three saved keys is selected.
                    For Each row As DataGridViewRow In .Rows
                        ' Rows whose DataBoundItem is not a DataRowView have no keys to compare
                        ' and are skipped.
                        Dim drv As System.Data.DataRowView = TryCast(row.DataBoundItem, System.Data.DataRowView)
                        If drv Is Nothing Then
                            Continue For
                        End If
                        dr = drv.Row
                        If dr.Item("PATIENT_NO").ToString() = pSelValuePatientNo _
                            AndAlso dr.Item("MNGITEM_CD").ToString() = pSelValueMngCd _
                            AndAlso dr.Item("SERIAL_NO").ToString() = pSelValueSerialNo.ToString() Then
                            ' The matched row becomes current through its first cell and is
                            ' scrolled to the top of the visible area.
                            .CurrentCell = row.Cells(0)
                            .FirstDisplayedScrollingRowIndex = row.Index
                            found = True
                            Exit For
                        End If
                    Next
                    ' If the saved row is no longer present, the first row becomes current and the
                    ' grid scrolls back to the top.
                    If Not found Then
                        .CurrentCell = .Rows(0).Cells(0)
                        .FirstDisplayedScrollingRowIndex = 0
                    End If
                End If

            End With

        Catch ex As Exception
            ' Any failure here is rethrown to the header-click handler, which reports it through
            ' ErrorProc.
            Throw
        Finally
            'データロウのクリア
            dr = Nothing
        End Try

    End Sub

#End Region

End Class
