' Runs the controls of a multi-tab search screen: buttons start a preview, a CSV export or one of
' three searches, and radio buttons set the input mode of each tab's text box. Selection changes
' cascade from grid dgv035 to dgv036 to the result grid dgv059, and from dgv059 on to the detail
' grid dgv068. The dgv036 and dgv046 selection handlers assign the form-level table
' DataMTM_DISEASE_SE, and the CSV button writes that table out. Each handler logs its start and
' passes unexpected exceptions to ErrorProc.
Imports TELREMEX

Partial Public Class BRIVIVEL110F010
    Inherits BRIVIVEL000F010

#Region "イベント"
#Region "プレビューボタンクリック"
    ''' <summary>
    ''' プレビューボタンクリック
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub btn003BRIVIVEL110F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn003BRIVIVEL110F010.Click
        'データがない場合エラーメッセージ出力して戻る
        log(clsSysMst.logLevel.NRM, "btn003BRIVIVEL110F010_Click", "プレビューボタンクリック Start")
        Try
            ' A preview needs a current cell in the result grid; with no current cell, or one
            ' outside a data column, the E0010 message is shown instead.
            If (dgv059BRIVIVEL110F010.CurrentCell Is Nothing) OrElse (dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0) Then
                showMsg("E0010")
            Else
                ' The report is built with this form and is handed the result grid itself, so it
                ' reads whatever dgv059 is bound to at this moment; Using disposes it even when
                ' printing throws.
                Using rep As New BRIVIVEL110R010(Me)
                    rep.Prn_DISEASE_search(dgv059BRIVIVEL110F010, False)
                End Using
            End If
            ' Focus is reset on both branches, after the error message as well as after the
            ' preview.
            SetFocus(False)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "CSV出力ボタンクリック"
    ''' <summary>
    ''' CSV出力ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub btn005BRIVIVEL110F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL110F010.Click
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL110F010_Click", "CSV出力ボタンクリック Start")

        Dim fname As String = Nothing
        Dim fdir As String = Nothing
        Dim path As String = Nothing

        Try
            ' The wait cursor is set first because the Finally block restores it on every exit,
            ' including the Exit Try jumps below.
            Cursor = Cursors.WaitCursor
            ' A False result from ChkPrintCondition stops the export with the same E0010 message
            ' the preview uses when there is no current cell.
            If ChkPrintCondition() = False Then
                showMsg("E0010")
                Exit Try
            End If

            'ステータスバーに処理中を表示
            tsl002frmBase.Text = CST_MSG_EXEC_CSV

            'ファイル保存ダイアログを開く
            path = cliCom.setSaveFileDialog(CST_CSV_TITLE_DATA, clsCSV.getCSVPath(), clsCom.Enum_FileDialogType.eCSV)
            'キャンセルされた場合、nullになる
            If String.IsNullOrEmpty(path) = True Then
                ' An empty or Nothing path is treated as a cancelled dialog and reported as
                ' information, not as an error.
                showMsg("I0011", "データ抽出", Nothing)
                Exit Try
            End If

            ' The chosen path is split for PutCSV; for example, D:\out\list.csv gives fname
            ' list.csv and fdir D:\out.
            fname = FileIO.FileSystem.GetName(path)
            ' PutCSV then writes DataMTM_DISEASE_SE, the table assigned by the dgv036 and dgv046
            ' selection handlers, rather than reading rows back from dgv059.
            fdir = System.IO.Path.GetDirectoryName(path)

            ''CSV出力
            PutCSV(fdir, fname, DataMTM_DISEASE_SE)

            ''オレンジのエリアを選択
            SetFocus(False)
        Catch ex As System.IO.IOException
            ' File errors while writing are shown as E0013 with the system text; this Catch must
            ' stay above the general Exception one, because VB takes the first matching Catch.
            showMsg("E0013", "CSV出力", ex.Message)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ''ステータスバーの表示を消す
            tsl002frmBase.Text = String.Empty
            ' Status text and cursor are reset here, so a cancel, a failed check or an exception
            ' cannot leave the form in its busy state.
            Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "検索タブ検索ボタンクリック"
    ''' <summary>
    ''' 検索タブ検索ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub btn033BRIVIVEL110F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn033BRIVIVEL110F010.Click
        log(clsSysMst.logLevel.NRM, "btn033BRIVIVEL110F010_Click", "検索タブ検索ボタンクリック Start")
        Try
            ' The search itself is in SearchProc; this handler only adds logging and error
            ' handling around it.
            SearchProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "検索タブ検索種類変更"
    ''' <summary>
    ''' 検索タブ検索種類変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub rdo021BRIVIVEL110F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo021BRIVIVEL110F010.CheckedChanged, rdo022BRIVIVEL110F010.CheckedChanged, rdo023BRIVIVEL110F010.CheckedChanged, rdo024BRIVIVEL110F010.CheckedChanged, rdo025BRIVIVEL110F010.CheckedChanged, rdo026BRIVIVEL110F010.CheckedChanged, rdo027BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdo021BRIVIVEL110F010_CheckedChanged", "検索タブ検索種類変更 Start")
        Try
            ' CheckedChanged fires for the radio being cleared as well as the one being set, so
            ' this guard makes the body run once per switch, for the newly checked button.
            If DirectCast(sender, BT_RadioButton).Checked Then
                SetFocus(False)

                Dim blnCheck As Boolean = True
                ' Select Case True takes the first Case whose comparison is True, which is the
                ' radio now checked: 021, 025, 026 and 027 turn txt029's IME off, 022 sets
                ' Katakana, and 023 and 024 turn it on.
                Select Case blnCheck
                    Case rdo021BRIVIVEL110F010.Checked = True
                        txt029BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.Off

                    Case rdo022BRIVIVEL110F010.Checked = True
                        txt029BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.Katakana

                    Case rdo023BRIVIVEL110F010.Checked = True
                        txt029BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.On

                    Case rdo024BRIVIVEL110F010.Checked = True
                        txt029BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.On

                    Case rdo025BRIVIVEL110F010.Checked = True
                        txt029BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.Off

                    Case rdo026BRIVIVEL110F010.Checked = True
                        txt029BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.Off

                    Case rdo027BRIVIVEL110F010.Checked = True
                        txt029BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.Off
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "分類検索病名大分類一覧グリッド内容変更"
    ''' <summary>
    ''' 分類検索病名大分類一覧グリッド内容変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub dgv035BRIVIVEL110F010_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv035BRIVIVEL110F010.SelectionChanged
        log(clsSysMst.logLevel.NRM, "dgv035BRIVIVEL110F010_SelectionChanged", "分類検索病名大分類一覧グリッド内容変更 Start")

        Dim DRs As DataRow()

        Try
            'データがない場合、何も行わない
            If (dgv035BRIVIVEL110F010.CurrentRow Is Nothing) OrElse (dgv035BRIVIVEL110F010.CurrentRow.Index < 0) Then
                Exit Sub
            End If

            'dgv035選択データ取得
            DRs = DataMTM_DISEASE_S_GRP.Select("L_GRP_CD = '" & cliCom.getDtItmValue(dgv035BRIVIVEL110F010.Rows(dgv035BRIVIVEL110F010.CurrentRow.Index).Cells(C_L_GRP_CD).Value.ToString) & "'")
            ' With no selected rows, dgv036 is bound to an empty Clone, which keeps the column
            ' layout but has no rows.
            If (dgv035BRIVIVEL110F010.SelectedRows Is Nothing) OrElse (dgv035BRIVIVEL110F010.SelectedRows.Count = 0) Then
                'データソース設定後の列の並び替え対策
                dgv036BRIVIVEL110F010.DataSource = DataMTM_DISEASE_S_GRP.Clone()
            Else
                ' The matched rows are given to getTableFromRows together with the source table,
                ' and its result becomes dgv036's data source.
                dgv036BRIVIVEL110F010.DataSource = cliCom.getTableFromRows(DataMTM_DISEASE_S_GRP, DRs)
            End If
            ' Rebinding and clearing the selection can raise dgv036's own SelectionChanged, which
            ' rebuilds the result grid from the new list.
            dgv036BRIVIVEL110F010.ClearSelection()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "分類検索病名小分類一覧グリッド内容変更"
    ''' <summary>
    ''' 分類検索病名小分類一覧グリッド内容変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub dgv036BRIVIVEL110F010_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv036BRIVIVEL110F010.SelectionChanged
        log(clsSysMst.logLevel.NRM, "dgv036BRIVIVEL110F010_SelectionChanged", "分類検索病名小分類一覧グリッド内容変更 Start")

        Dim DRs As DataRow()
        Try
            'データがない場合、何も行わない
            lbl061BRIVIVEL110F010.Text = Nothing
            If (dgv036BRIVIVEL110F010.CurrentRow Is Nothing) OrElse (dgv036BRIVIVEL110F010.CurrentRow.Index < 0) Then
                Exit Sub
            End If
            ' The filter needs codes from both grids, so the handler stops when dgv035 has no
            ' current row, even if dgv036 has one.
            If (dgv035BRIVIVEL110F010.CurrentRow Is Nothing) OrElse (dgv035BRIVIVEL110F010.CurrentRow.Index < 0) Then
                Exit Sub
            End If

            'dgv035,dgv036選択データ取得
            DRs = DataMTM_DISEASE_CH.Select("L_GRP_CD = '" & cliCom.getDtItmValue(dgv035BRIVIVEL110F010.Rows(dgv035BRIVIVEL110F010.CurrentRow.Index).Cells(C_L_GRP_CD).Value.ToString) & "' And S_GRP_CD = '" & cliCom.getDtItmValue(dgv036BRIVIVEL110F010.Rows(dgv036BRIVIVEL110F010.CurrentRow.Index).Cells(C_S_GRP_CD).Value.ToString) & "'")
            ' DataMTM_DISEASE_SE is form state: it is replaced on every pass through this filter
            ' and is later written by the CSV button.
            DataMTM_DISEASE_SE = cliCom.getTableFromRows(DataMTM_DISEASE_CH, DRs)
            ' With no selected dgv036 rows, the result grid gets an empty Clone, while
            ' DataMTM_DISEASE_SE still holds the filtered rows.
            If (dgv036BRIVIVEL110F010.SelectedRows Is Nothing) OrElse (dgv036BRIVIVEL110F010.SelectedRows.Count = 0) Then
                'データソース設定後の列の並び替え対策
                dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE.Clone()
            Else
                dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE
            End If
            dgv059BRIVIVEL110F010.ClearSelection()

            '件数を表示
            lbl061BRIVIVEL110F010.Text = DirectCast(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
            ' An empty result leaves nothing to show details for, so the four detail labels are
            ' cleared, and the detail grid and buttons 069 and 070 are disabled.
            If DirectCast(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count = 0 Then
                lbl063BRIVIVEL110F010.Text = Nothing
                lbl064BRIVIVEL110F010.Text = Nothing
                lbl065BRIVIVEL110F010.Text = Nothing
                lbl067BRIVIVEL110F010.Text = Nothing

                ''ダグ
                With dgv068BRIVIVEL110F010
                    ' Binding a Clone of dgv068's current table empties the grid but keeps its
                    ' columns; the type check skips this when no DataTable is bound yet.
                    If TypeOf .DataSource Is DataTable Then
                        .DataSource = DirectCast(.DataSource, DataTable).Clone
                    End If
                    .Enabled = False
                End With

                ''ボタン
                btn069BRIVIVEL110F010.Enabled = False
                btn070BRIVIVEL110F010.Enabled = False
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "索引用語検索ボタンクリック"
    ''' <summary>
    ''' 索引用語検索ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub btn045BRIVIVEL110F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn045BRIVIVEL110F010.Click
        log(clsSysMst.logLevel.NRM, "btn045BRIVIVEL110F010_Click", "索引用語検索ボタンクリック Start")
        Try
            ' After SearchProc1, focus moves to the term grid and its selection is cleared, which
            ' can raise dgv046's SelectionChanged and refresh the result grid.
            SearchProc1()
            dgv046BRIVIVEL110F010.Focus()
            dgv046BRIVIVEL110F010.ClearSelection()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "索引用語検索タブ検索種類変更"
    ''' <summary>
    ''' 索引用語検索タブ検索種類変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub rdo039BRIVIVEL110F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo039BRIVIVEL110F010.CheckedChanged, rdo040BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdo039BRIVIVEL110F010_CheckedChanged", "索引用語検索タブ検索種類変更 Start")
        Try
            ' Guarded in the same way as the other radio groups: 039 turns txt042's IME on and 040
            ' sets it to Katakana.
            If DirectCast(sender, BT_RadioButton).Checked Then
                SetFocus(False)

                Dim blnCheck As Boolean = True
                Select Case blnCheck
                    Case rdo039BRIVIVEL110F010.Checked = True
                        txt042BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.On

                    Case rdo040BRIVIVEL110F010.Checked = True
                        txt042BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.Katakana
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "索引用語検索タブ検索グリッド内容変更"
    ''' <summary>
    ''' 索引用語検索タブ検索グリッド内容変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub dgv046BRIVIVEL110F010_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv046BRIVIVEL110F010.SelectionChanged
        log(clsSysMst.logLevel.NRM, "dgv046BRIVIVEL110F010_SelectionChanged", "索引用語検索タブ検索グリッド内容変更 Start")

        Dim DRs As DataRow()
        Try
            'データがない場合、何も行わない
            lbl061BRIVIVEL110F010.Text = Nothing
            If (dgv046BRIVIVEL110F010.CurrentRow Is Nothing) OrElse (dgv046BRIVIVEL110F010.CurrentRow.Index < 0) Then
                Exit Sub
            End If

            'dgv046選択データ取得
            DRs = DataMTM_DISEASE_CH.Select("DISEASE_EXCHANGE_CD = '" & cliCom.getDtItmValue(dgv046BRIVIVEL110F010.Rows(dgv046BRIVIVEL110F010.CurrentRow.Index).Cells(C_SPT_WORD_CD).Value.ToString) & "'")
            DataMTM_DISEASE_SE = cliCom.getTableFromRows(DataMTM_DISEASE_CH, DRs)
            ' Unlike the group handlers, the no-selection case binds
            ' DataMTM_DISEASE_FROM_INDEX_WORD itself rather than an empty clone, so the result
            ' grid can still show rows and a nonzero count.
            If (dgv046BRIVIVEL110F010.SelectedRows Is Nothing) OrElse (dgv046BRIVIVEL110F010.SelectedRows.Count = 0) Then
                'データソース設定後の列の並び替え対策
                dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_FROM_INDEX_WORD
            Else
                dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE
            End If
            '件数表示
            lbl061BRIVIVEL110F010.Text = DirectCast(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
            If DirectCast(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count = 0 Then
                lbl063BRIVIVEL110F010.Text = Nothing
                lbl064BRIVIVEL110F010.Text = Nothing
                lbl065BRIVIVEL110F010.Text = Nothing
                lbl067BRIVIVEL110F010.Text = Nothing

                ''ダグ
                With dgv068BRIVIVEL110F010
                    If TypeOf .DataSource Is DataTable Then
                        .DataSource = DirectCast(.DataSource, DataTable).Clone
                    End If
                    .Enabled = False
                End With

                ''ボタン
                btn069BRIVIVEL110F010.Enabled = False
                btn070BRIVIVEL110F010.Enabled = False
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "複数文字列検索ボタンクリック"
    ''' <summary>
    ''' 複数文字列検索ボタンクリック
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub btn057BRIVIVEL110F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn057BRIVIVEL110F010.Click
        log(clsSysMst.logLevel.NRM, "btn057BRIVIVEL110F010_Click", "複数文字列検索ボタンクリック Start")

        Try
            SearchProc2()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "複数文字列検索タブ検索種類変更"
    ''' <summary>
    ''' 複数文字列検索タブ検索種類変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub rdo049BRIVIVEL110F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo049BRIVIVEL110F010.CheckedChanged, rdo050BRIVIVEL110F010.CheckedChanged, rdo051BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdo049BRIVIVEL110F010_CheckedChanged", "複数文字列検索タブ検索種類変更 Start")

        Try
            ' Same once-per-switch guard; 049 sets txt053 to Katakana, and 050 and 051 turn its
            ' IME on.
            If DirectCast(sender, BT_RadioButton).Checked Then
                SetFocus(False)

                Dim blnCheck As Boolean = True
                Select Case blnCheck
                    Case rdo049BRIVIVEL110F010.Checked = True
                        txt053BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.Katakana

                    Case rdo050BRIVIVEL110F010.Checked = True
                        txt053BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.On

                    Case rdo051BRIVIVEL110F010.Checked = True
                        txt053BRIVIVEL110F010.ImeMode = Windows.Forms.ImeMode.On
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "複数文字列検索タブ検索方法変更"
    ''' <summary>
    ''' 複数文字列検索タブ検索方法変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub rdo055BRIVIVEL110F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo055BRIVIVEL110F010.CheckedChanged, rdo056BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdo055BRIVIVEL110F010_CheckedChanged", "複数文字列検索タブ検索方法変更 Start")

        Try
            ' Focus handling runs only for the newly checked button, but the TabStop reset below
            ' runs on every change, whichever radio fired.
            If DirectCast(sender, RadioButton).Checked = True Then
                SetFocus(False)
            End If
            ' Both method radios are taken out of the tab order after each change, including the
            ' one just checked.
            rdo055BRIVIVEL110F010.TabStop = False
            rdo056BRIVIVEL110F010.TabStop = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "検索結果グリッド内容変更"
    ''' <summary>
    ''' 検索結果グリッド内容変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub dgv059BRIVIVEL110F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv059BRIVIVEL110F010.SelectionChanged
        log(clsSysMst.logLevel.NRM, "dgv059BRIVIVEL110F010_SelectionChanged", "検索結果グリッド内容変更 Start")

        Dim DtRes As DataTable = Nothing
        Try
            'データがない場合、何も行わない
            If (dgv059BRIVIVEL110F010.CurrentRow Is Nothing) OrElse (dgv059BRIVIVEL110F010.CurrentRow.Index < 0) Then
                Exit Sub
            End If
            ' Without a selected row, the four detail labels are cleared, but the code below still
            ' builds the detail table from the current row.
            If (dgv059BRIVIVEL110F010.SelectedRows Is Nothing) OrElse (dgv059BRIVIVEL110F010.SelectedRows.Count = 0) Then
                lbl063BRIVIVEL110F010.Text = Nothing
                lbl064BRIVIVEL110F010.Text = Nothing
                lbl065BRIVIVEL110F010.Text = Nothing
                lbl067BRIVIVEL110F010.Text = Nothing
            Else
                Dim RowIndex As Integer = dgv059BRIVIVEL110F010.CurrentRow.Index
                ' Columns 3, 4, 6 and 7 of the current row feed the labels; a Nothing cell leaves
                ' that label's previous text in place.
                If Not dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(3).Value Is Nothing Then
                    '分類大分類表示
                    lbl063BRIVIVEL110F010.Text = dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(3).Value.ToString
                End If

                If Not dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(4).Value Is Nothing Then
                    '分類中分類表示
                    lbl064BRIVIVEL110F010.Text = dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(4).Value.ToString
                End If

                If Not dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(6).Value Is Nothing Then
                    '分類小分類表示
                    lbl065BRIVIVEL110F010.Text = dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(6).Value.ToString
                End If

                If Not dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(7).Value Is Nothing Then
                    '類似病名表示
                    lbl067BRIVIVEL110F010.Text = dgv059BRIVIVEL110F010.Rows(RowIndex).Cells(7).Value.ToString
                End If
            End If

            ' DtRes collects the name and code pairs shown in dgv068, in columns named by ICD_CD
            ' and ICD_NM.
            DtRes = New DataTable()
            DtRes.Columns.Add(ICD_CD)
            DtRes.Columns.Add(ICD_NM)

            Dim Key As String = "", value As String = ""
            ' Column 10 decides whether column 11 is parsed: only a value that starts with C, or
            ' is exactly S, is handled, and an empty value skips parsing.
            Dim wd As String = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(10).Value.ToString
            If wd <> "" Then

                If Mid(wd, 1, 1) = "C" OrElse wd = "S" Then
                    Key = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(0).Value.ToString
                    value = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(11).Value.ToString

                    ' When column 11 equals column 0, nothing is split and no rows are added.
                    If Key <> value Then
                        ' Column 11 holds semicolon-separated entries, each normally in the form
                        ' name=code.
                        Dim founds() As String = Split(value, ";")
                        Dim i As Long
                        Dim lngPos As Long

                        For i = 0 To UBound(founds)
                            Dim row As DataRow = DtRes.NewRow
                            ' InStr is 1-based and returns 0 when the entry has no equals sign.
                            lngPos = InStr(founds(i), "=")

                            ' When wd equals ACC_Gen, iGender narrows the entries: 1 keeps those
                            ' whose name equals Man, 2 those whose name equals Woman, and any
                            ' other value keeps all; entries without an equals sign are dropped in
                            ' the first two cases.
                            Select Case wd
                                Case ACC_Gen
                                    Select Case iGender
                                        Case 1
                                            If lngPos > 0 AndAlso Mid(founds(i), 1, lngPos - 1) = Man Then
                                                row(ICD_NM) = Mid(founds(i), 1, lngPos - 1)
                                                ' For abc=J18, lngPos is 4, so the name is Mid(1, 3)
                                                ' = abc and the code is Mid(5, 4); Mid stops at the
                                                ' end of the string and gives J18.
                                                row(ICD_CD) = Mid(founds(i), lngPos + 1, Len(founds(i)) - lngPos + 1)
                                                DtRes.Rows.Add(row)
                                            End If
                                        Case 2
                                            If lngPos > 0 AndAlso Mid(founds(i), 1, lngPos - 1) = Woman Then
                                                row(ICD_NM) = Mid(founds(i), 1, lngPos - 1)
                                                row(ICD_CD) = Mid(founds(i), lngPos + 1, Len(founds(i)) - lngPos + 1)
                                                DtRes.Rows.Add(row)
                                            End If
                                        Case Else
                                            If lngPos > 0 Then
                                                row(ICD_NM) = Mid(founds(i), 1, lngPos - 1)
                                            Else
                                                'skip
                                            End If
                                            ' With no equals sign, lngPos is 0, so the name is
                                            ' left unset and the code becomes the whole entry.
                                            row(ICD_CD) = Mid(founds(i), lngPos + 1, Len(founds(i)) - lngPos + 1)
                                            DtRes.Rows.Add(row)
                                    End Select

                                Case Else
                                    If lngPos > 0 Then
                                        row(ICD_NM) = Mid(founds(i), 1, lngPos - 1)
                                    Else
                                        'skip
                                    End If
                                    ' Every wd other than ACC_Gen uses the same split and keeps
                                    ' all entries.
                                    row(ICD_CD) = Mid(founds(i), lngPos + 1, Len(founds(i)) - lngPos + 1)
                                    DtRes.Rows.Add(row)
                            End Select
                        Next
                    End If
                End If
            End If

            ' dgv068 and buttons 069 and 070 are enabled only when at least one pair was parsed.
            If DtRes.Rows.Count = 0 Then
                dgv068BRIVIVEL110F010.Enabled = False
                btn069BRIVIVEL110F010.Enabled = False
                btn070BRIVIVEL110F010.Enabled = False
            Else
                ''ダグ
                dgv068BRIVIVEL110F010.Enabled = True
                ''ボタン
                btn069BRIVIVEL110F010.Enabled = True
                btn070BRIVIVEL110F010.Enabled = True
            End If

            ' With no selection, dgv068 is bound to an empty clone so it keeps its columns,
            ' matching the other grids.
            If (dgv059BRIVIVEL110F010.SelectedRows Is Nothing) OrElse (dgv059BRIVIVEL110F010.SelectedRows.Count = 0) Then
                'データソース設定後の列の並び替え対策
                dgv068BRIVIVEL110F010.DataSource = DtRes.Clone
            Else
                dgv068BRIVIVEL110F010.DataSource = DtRes
            End If
            dgv068BRIVIVEL110F010.ClearSelection()

            If lbl060BRIVIVEL110F010.Visible = True Then
                '件数表示
                lbl060BRIVIVEL110F010.Text = Nothing
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            ' Exit Sub after ErrorProc still passes through the Finally block.
            Exit Sub
        Finally
            ' DtRes is still Nothing when the handler leaves before creating it, so this check
            ' keeps Finally from failing on those paths.
            If DtRes Is Nothing = False Then
                DtRes.Dispose()
            End If
            DtRes = Nothing
        End Try
    End Sub
#End Region

#Region "検索結果グリッドボタンクリック"
    ''' <summary>
    ''' 検索結果グリッドボタンクリック
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub dgv059BRIVIVEL110F010_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv059BRIVIVEL110F010.CellClick
        log(clsSysMst.logLevel.NRM, "dgv059BRIVIVEL110F010_CellClick", "検索結果グリッドボタンクリック Start")

        Try
            Dim target As DataGridView = CType(sender, DataGridView)
            ' Header cells report index -1, so only a data cell in the column named C_MNG_NO opens
            ' the next form.
            If e.ColumnIndex > -1 AndAlso e.RowIndex > -1 AndAlso target.Columns(e.ColumnIndex).Name = C_MNG_NO Then
                ' Columns 3 and 4 of the current row are passed on; CInt throws on non-numeric
                ' text in column 4, and the Catch hands that to ErrorProc.
                Dim strMngDiv As String = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(3).Value.ToString
                Dim strMngNo As String = CType(dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(4).Value, String)
                nextForm(New BRIVIVEL110F020(strMngDiv, CInt(strMngNo), clsConst.Enum_NonPrt_Flg.Prt))
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "検索結果グリッドダブルクリック"
    ''' <summary>
    ''' 検索結果グリッドダブルクリック
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub dgv059BRIVIVEL110F010_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv059BRIVIVEL110F010.CellMouseDoubleClick
        log(clsSysMst.logLevel.NRM, "dgv059BRIVIVEL110F010_CellMouseDoubleClick", "検索結果グリッドダブルクリック Start")
        Try
            ' SearchMode picks the action: NORMAL and KANZI_SEARCH both run UpdProc, ADDITION runs
            ' AddProc, and EXTRACTION does nothing.
            Select Case True
                Case SearchMode = Enum_Mode.NORMAL
                    UpdProc()

                Case SearchMode = Enum_Mode.KANZI_SEARCH
                    UpdProc()

                Case SearchMode = Enum_Mode.ADDITION
                    AddProc()

                Case SearchMode = Enum_Mode.EXTRACTION
                    '行うことなし
            End Select

            ' SetFocus(True) runs after every double-click, including EXTRACTION and any mode not
            ' listed.
            SetFocus(True)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "管理記号標準選択変更"
    ''' <summary>
    ''' 管理記号標準選択変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub rdo008BRIVIVEL110F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo008BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdo008BRIVIVEL110F010_CheckedChanged", "管理記号標準選択変更 Start")
        Try
            Dim rb As BT_RadioButton = CType(sender, BT_RadioButton)
            ' Only the newly checked button reloads, so switching among 008, 009 and 010 calls
            ' ChangedDataMTM_DISEASE once rather than once for each radio.
            If rb.Checked = True Then
                ChangedDataMTM_DISEASE()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "管理記号ユーザ作成選択変更"
    ''' <summary>
    ''' 管理記号ユーザ作成選択変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub rdo009BRIVIVEL110F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo009BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdo009BRIVIVEL110F010_CheckedChanged", "管理記号ユーザ作成選択変更 Start")
        Try
            Dim rb As BT_RadioButton = CType(sender, BT_RadioButton)
            ' Same once-per-switch guard as the standard option above.
            If rb.Checked = True Then
                ChangedDataMTM_DISEASE()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "管理記号すべて選択変更"
    ''' <summary>
    ''' 管理記号すべて選択変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub rdo010BRIVIVEL110F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo010BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdo010BRIVIVEL110F010_CheckedChanged", "管理記号すべて選択変更 Start")
        Try
            Dim rb As BT_RadioButton = CType(sender, BT_RadioButton)
            ' Same guard, so choosing this option reloads once.
            If rb.Checked = True Then
                ChangedDataMTM_DISEASE()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "表示分類項目１選択変更"
    ''' <summary>
    ''' 表示分類項目１選択変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub chk012BRIVIVEL110F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk012BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "chk012BRIVIVEL110F010_CheckedChanged", "表示分類項目１選択変更 Start")
        Try
            ' There is no Checked test here: checking and clearing the box both call
            ' ChangedDataMTM_DISEASE.
            ChangedDataMTM_DISEASE()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "表示分類項目２選択変更"
    ''' <summary>
    ''' 表示分類項目２選択変更
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントの内容が格納されているクラス</param>
    Private Sub chk013BRIVIVEL110F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk013BRIVIVEL110F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "chk013BRIVIVEL110F010_CheckedChanged", "表示分類項目２選択変更 Start")
        Try
            ' As with item 1, the reload runs on both check and uncheck.
            ChangedDataMTM_DISEASE()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#End Region

End Class
