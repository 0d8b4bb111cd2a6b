' Handles the buttons and grid events of a form that lists rows in dgv001LSR010F080. The check-all
' and uncheck-all buttons set every selection box through setGridCheck. The back and close buttons
' go through EndProc, which stores a return value and closes the form. The output button opens
' LSR010F090 with the grid and arXTM_ITEMLIST. Clicking a patient-number cell, or double-clicking
' any cell outside the checkbox column, opens LMN010F060. The pSelValue fields hold the current
' row's four key columns, PATIENT_NO, MNGITEM_CD, SERIAL_NO and LENDSERIAL_NO: setSelRowValueSave
' fills them and setSelRowValueLoad reads them, so the same row stays selected after a
' header-click sort.
Partial Public Class LSR010F080
    Inherits LSR000F020

#Region "列名定数定義"
    'チェックボックスカラム
    '患者ID
#End Region

    '出力用ソート
    '出力用データ

    '表示中情報保持

    '選択行情報保持


    '戻り値
    'ロード時フラグ

#Region "各列の色指定"
    '貸出内容列系
#End Region


    '----------------------------------------------------------------
    '   method
    '----------------------------------------------------------------

#Region "ボタンクリックイベント"

    ''' <summary>
    ''' The wait cursor is reset in Finally even when setGridCheck fails. Errors go to ErrorProc
    ''' instead of leaving the event handler.
    ''' </summary>
    Private Sub btn004LSR000F020_Click(sender As Object, e As EventArgs) Handles btn004LSR000F020.Click
        'v1.1 (S)追加
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn004LSR000F020_Click", "全選択ボタンクリック START")


        Me.Cursor = Cursors.WaitCursor


        Try
            Call setGridCheck(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        'v1.1 (E)追加
    End Sub

    ''' <summary>
    ''' Follows the same path as the check-all button, but passes CheckOff so every box is cleared.
    ''' </summary>
    Private Sub btn005LSR000F020_Click(sender As Object, e As EventArgs) Handles btn005LSR000F020.Click
        'v1.1 (S)追加
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn005LSR000F020_Click", "全選択ボタンクリック START")


        Me.Cursor = Cursors.WaitCursor


        Try
            Call setGridCheck(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        'v1.1 (E)追加
    End Sub

    ''' <summary>
    ''' 検索へボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn016LSR000F020_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn016LSR000F020.Click
        Call log(TELREMEX.clsSysMst.logLevel.NRM, "btn016LSR000F020_Click", "検索へボタンクリック START")


        ' BACK becomes the form's return value. This is how the caller tells a return to search
        ' apart from the CANSEL return of the close button.
        Try

            '終了処理
            Call EndProc(TELREMEX.frmBase.Enum_FormReturn.BACK, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn015LSR000F020_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn015LSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn015LSR000F020_Click", "閉じるボタンクリック START")


        Try

            ' CANSEL is stored as the return value before the form closes. This separates closing
            ' from the BACK path.
            Call EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 出力ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn014LSR000F020_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn014LSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn014LSR000F020_Click", "出力ボタンクリック START")


        Try

            ' Output needs chkListCheck to pass. Otherwise E0005 is shown and the method returns
            ' before the wait cursor is set. Finally still runs on Exit Sub, so the cursor ends up
            ' at the default.
            If Not chkListCheck() Then
                showMsg("E0005")
                Exit Sub
            End If

            'v1.1 (S)追加
            Me.Cursor = Cursors.WaitCursor


            ' A new instance is built on each click, so the output form gets the grid in its
            ' current state, including checks and sort order, together with arXTM_ITEMLIST.
            fLSR010F090 = Nothing

            fLSR010F090 = New LSR.LSR010F090(dgv001LSR010F080, arXTM_ITEMLIST)
            nextForm(fLSR010F090)

            'v1.1 (E)追加
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            'v1.1(S)追加
            Me.Cursor = Cursors.Default
        End Try
        'v1.1(E)追加
    End Sub
#End Region

#Region "グリッドクリックイベント"

    ''' <summary>
    ''' グリッドシングルクリック(明細情報開く)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001LSR010F080_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv001LSR010F080.CellClick
        ' While pLoadFlg is set, clicks are ignored, so nothing is opened while the form is still
        ' loading.
        If pLoadFlg Then
            Exit Sub
        End If
        Call log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F080_CellContentClick", "貸出一覧クリック START")


        ' A row index of -1 means a column header was clicked, and a column index of -1 means a
        ' row header was clicked. Neither maps to a data cell, and Columns.Item(-1) would throw.
        If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then

        Else
            '行もしくはカラムインデックスがー1の場合は何もしない。
            Exit Sub
        End If

        'チェックボックスがクリックされた場合何もしない
        'チェックボックスのみ個別処理
        If dgv001LSR010F080.Columns.Item(e.ColumnIndex).Name = CST_CLM_SELECTED Then
            Exit Sub
        End If

        Try
            'v1.1 (S)追加
            Me.Cursor = Cursors.WaitCursor


            ' A single click opens the detail screen only from the patient-number column. Clicks
            ' on other columns just show the wait cursor briefly. The checkbox column was already
            ' excluded above because CellContentClick handles it.
            If dgv001LSR010F080.Columns.Item(e.ColumnIndex).Name = CST_CLM_PATIENT_NO Then
                exeShownLMN010F060()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            'v1.1 (S) Add
            Me.Cursor = Cursors.Default
            'v1.1 (E) Add
        End Try
    End Sub

    ''' <summary>
    ''' チェックボックス編集確定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001LSR010F080_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv001LSR010F080.CellContentClick

        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F080_CellContentClick", "チェックボックス編集 START")


        'チェックボックスのみ個別処理
        '1回クリックでチェックが反映されるようにする
        Try
            ' The grid keeps a checkbox change as a pending edit until it is committed. Committing
            ' here writes the value into the bound data on the first click. The ColumnIndex guard
            ' keeps Columns.Item from receiving -1.
            If e.ColumnIndex > -1 AndAlso dgv001LSR010F080.Columns.Item(e.ColumnIndex).Name = CST_CLM_SELECTED Then
                dgv001LSR010F080.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If


        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' グリッドダブルクリック(明細情報開く)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001LSR010F080_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv001LSR010F080.CellDoubleClick
        If pLoadFlg Then
            Exit Sub
        End If
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F080_CellDoubleClick", "グリッドダブルクリック START")
        ' The same header and checkbox guards apply as for a single click. Unlike a single click,
        ' a double click opens the detail screen from any non-checkbox column.
        If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then

        Else
            '行もしくはカラムインデックスがー1の場合は何もしない。
            Exit Sub
        End If

        'チェックボックスがクリックされた場合何もしない
        'チェックボックスのみ個別処理
        If dgv001LSR010F080.Columns.Item(e.ColumnIndex).Name = CST_CLM_SELECTED Then
            Exit Sub
        End If

        Try

            exeShownLMN010F060()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ヘッダークリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001LSR010F080_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgv001LSR010F080.ColumnHeaderMouseClick

        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F080_ColumnHeaderMouseClick", "ヘッダークリック START")


        Me.Cursor = Cursors.WaitCursor

        Dim arSortKeyList As ArrayList = Nothing

        ' The selection is saved before sorting because the sort moves rows and the current cell.
        ' setSelRowValueLoad afterwards finds the same record again by its key values.
        Try
            arSortKeyList = New ArrayList

            '選択行状態保持
            Call setSelRowValueSave()

            ' The sort keys are cleared so that only the clicked column is registered. Each header
            ' click therefore sorts ascending by that one column, never by a combination with
            ' earlier clicks.
            cliGridSort.Clear()

            '生年月日ソートは日付のみのソートとなる
            If dgv001LSR010F080.Columns.Item(e.ColumnIndex).DataPropertyName = "BIRTH_DT" Then
                ' The key is stored under the column's Name, but the sort field comes from
                ' DataPropertyName. For the birth-date column the field BIRTH_DT_WST is used
                ' instead of BIRTH_DT itself.
                arSortKeyList.Add(New DictionaryEntry("BIRTH_DT_WST", BRIVIVEL.clsGridSort.Enum_SortType.SortAsc))
            Else
                arSortKeyList.Add(New DictionaryEntry(dgv001LSR010F080.Columns.Item(e.ColumnIndex).DataPropertyName, BRIVIVEL.clsGridSort.Enum_SortType.SortAsc))
            End If
            cliGridSort.Add(dgv001LSR010F080.Columns.Item(e.ColumnIndex).Name, arSortKeyList)
            ' After SortRow, the cell colours are applied again because rows have moved. Only then
            ' is the saved row restored.
            cliGridSort.SortRow(dgv001LSR010F080, dgv001LSR010F080.Columns.Item(e.ColumnIndex).Name, e.ColumnIndex)
            'セル色設定
            setGridColor()

            Call setSelRowValueLoad()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default

            ' The temporary key list is emptied and released whether or not the sort succeeded.
            If Not arSortKeyList Is Nothing Then
                arSortKeyList.Clear()
            End If
            arSortKeyList = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' カーソルセル変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>カーソル行のヘッダー表示に使います。</remarks>
    Private Sub dgv001LSR010F080_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv001LSR010F080.CurrentCellChanged

        ' Changes made while the grid can take focus are logged at NRM level. Changes made while
        ' it cannot, for example during setup, are logged only at DBG level.
        If Not sender Is Nothing AndAlso TypeOf (sender) Is Control AndAlso (CType(sender, Control)).CanFocus Then
            'ClickプロパティよりCurrentCelChange優先
            Call log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001LSR010F080_CurrentCellChanged", "カレントセルが変更されるタイミング START")
        Else
            Call log(TELREMEX.clsSysMst.logLevel.DBG, "dgv001LSR010F080_CurrentCellChanged", "カレントセルが変更されるタイミング START")
        End If

        Dim drow As DataRow = Nothing

        Try

            ' CurrentCell can be Nothing, for example on an empty grid. Otherwise the DataRow
            ' behind the current row is passed to setGridHedder. The cast assumes the grid is
            ' bound through a DataView.
            If Not dgv001LSR010F080.CurrentCell Is Nothing Then
                '基本プロパティ表示
                drow = (CType(dgv001LSR010F080.Rows(dgv001LSR010F080.CurrentCell.RowIndex).DataBoundItem, DataRowView)).Row
                Call setGridHedder(drow)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region


#Region "各所色指定"

    ''' <summary>
    ''' 貸出内容ヘッダー色設定
    ''' </summary>
    ''' <param name="ClmNm">色変えたいカラム</param>
    ''' <remarks></remarks>
    Private Sub setLHedColor(ByVal ClmNm As String)
        Dim SetColor As DataGridViewCellStyle
        Try

            ' The header cell's own style object is changed in place. Setting SetColor to Nothing
            ' afterwards only drops this local reference.
            ' Load removes the subletting columns when subletting is not used (XTM_ENV 00170).
            If dgv001LSR010F080.Columns(ClmNm) Is Nothing Then Exit Sub
            ' The colours come from the fields backColor_LendHedderClm and
            ' ForeColor_LendHedderClm.
            SetColor = dgv001LSR010F080.Columns(ClmNm).HeaderCell.Style
            'ヘッダー背景色
            SetColor.BackColor = backColor_LendHedderClm
            'ヘッダー文字色
            SetColor.ForeColor = ForeColor_LendHedderClm
            SetColor = Nothing

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region


#Region "子画面遷移"

    ''' <summary>
    ''' 明細画面起動
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub exeShownLMN010F060()

        Call log(TELREMEX.clsSysMst.logLevel.DBG, "opnLNM010F060", "明細情報画面起動 START")


        Try
            'カーソル行情報の保持
            Call setHedderLabel()
            '選択行情報の保持
            Call setSelRowValueSave()

            ' 患者基本画面を開く
            fLMN010F060 = Nothing
            ' setHedderLabel and setSelRowValueSave run first. The child form is then built from
            ' the pShownValue fields and opened with nextForm.
            fLMN010F060 = New LMN.LMN010F060(pShownValueFuncMode, pShownValuePatientNo, pShownValueMngitem, _
                                             pShownValueSerialNo, False, True)


            nextForm(fLMN010F060)

        Catch ex As Exception
            Throw
        Finally

        End Try
    End Sub

#End Region

#Region "終了処理"

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="pRetValue"></param>
    ''' <param name="UpdSelFlg"></param>
    ''' <remarks></remarks>
    Private Sub EndProc(ByVal pRetValue As TELREMEX.frmBase.Enum_FormReturn, _
                        ByVal UpdSelFlg As Boolean)
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "EndProc", "終了メソッド START")


        Try

            '終了処理

            pReturnValue = pRetValue

            ' Automatic validation is turned off before Close, so a failing Validating handler on
            ' the focused control cannot block the form from closing.
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable

            Me.Close()

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

#End Region

#Region "行情報保持、復元"

    ''' <summary>
    ''' 行情報保持
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setSelRowValueSave()
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "setSelRowValueSave", "行選択情報保持 START")

        Dim dataRw As DataRow = Nothing

        Try
            ' With no rows, or with no current cell, the fields keep their earlier values, and a
            ' later restore looks for that earlier row.
            If dgv001LSR010F080.Rows.Count() < 1 Then
                Exit Sub
            End If
            If dgv001LSR010F080.CurrentCell Is Nothing Then
                '行が無い場合以外に、カーソルがどこにも無い場合が有り得る
                Exit Sub
            End If
            ' SERIAL_NO and LENDSERIAL_NO are stored as integers through CInt. PATIENT_NO and
            ' MNGITEM_CD are stored as text.
            dataRw = (CType(dgv001LSR010F080.CurrentRow.DataBoundItem, DataRowView)).Row

            With dataRw
                'キー情報
                pSelValuePatientNo = .Item("PATIENT_NO").ToString()
                pSelValueMngCd = .Item("MNGITEM_CD").ToString()
                pSelValueSerialNo = CInt(.Item("SERIAL_NO"))
                pSelValueLendSerialNo = CInt(.Item("LENDSERIAL_NO"))
            End With
        Catch ex As Exception
            Throw
        Finally
            dataRw = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 行情報リストア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setSelRowValueLoad()
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "setSelRowValueLoad", "行選択情報復活 START")

        Dim dataRw As DataRow = Nothing

        Try

            'カーソルを戻す
            ' Moves to the row matching the saved values; when none matches, moves to the first row
            ' and scrolls to the top. Nothing is done when the grid is empty.
            If dgv001LSR010F080.Rows.Count > 0 Then
                Dim found As Boolean = False
                For Each row As DataGridViewRow In dgv001LSR010F080.Rows
                    Dim drv As DataRowView = TryCast(row.DataBoundItem, DataRowView)
                    If drv Is Nothing Then
                        Continue For
                    End If
                    dataRw = drv.Row
                    ' All four keys are compared as text, so the integers are turned back into
                    ' strings. For example, a saved SERIAL_NO of 3 matches a cell whose value
                    ' prints as "3". A match sets the current cell to column 0 of that row and
                    ' scrolls the row to the top.
                    If dataRw.Item("PATIENT_NO").ToString() = pSelValuePatientNo _
                        AndAlso dataRw.Item("MNGITEM_CD").ToString() = pSelValueMngCd _
                        AndAlso dataRw.Item("SERIAL_NO").ToString() = pSelValueSerialNo.ToString() _
                        AndAlso dataRw.Item("LENDSERIAL_NO").ToString() = pSelValueLendSerialNo.ToString() Then
                        'カーソル行復活
                        dgv001LSR010F080.CurrentCell = row.Cells(0)
                        '表示行復活(スクロールのみ)
                        dgv001LSR010F080.FirstDisplayedScrollingRowIndex = row.Index
                        found = True
                        Exit For
                    End If
                Next
                ' When no row matches, for instance because the record is no longer listed, the
                ' cursor goes to the first row and the grid scrolls to the top.
                If Not found Then
                    dgv001LSR010F080.CurrentCell = dgv001LSR010F080.Rows(0).Cells(0)
                    dgv001LSR010F080.FirstDisplayedScrollingRowIndex = 0
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            dataRw = Nothing
        End Try
    End Sub

#End Region


End Class
