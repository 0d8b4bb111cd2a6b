' Handles the user events of the surgery-name master search form and builds the filtered, sorted
' table for the keyword search. Three browse grids form a chain: choosing a large group filters
' the middle-group grid, and choosing a middle group fills the result grid and replaces
' DataMTM_OPE_NM_SE, which is the table the CSV button exports. Selecting a result row copies its
' cells into detail labels, clicking its management-number cell opens the detail form, and
' double-clicking updates or adds depending on SearchMode. Radio buttons set the IME mode of the
' search text boxes, and the display option controls all call ChangedDataMTM_OPE_NM. Every event
' handler logs its start and passes unexpected exceptions to ErrorProc.
Imports Microsoft.VisualBasic
Imports TELREMEX.clsConst


Partial Public Class BRIVIVEL140F010
    Inherits BRIVIVEL000F010

#Region "定数定義"

    '--分類検索_手術名大分類一覧グリッド

    '--分類検索_手術名中分類一覧グリッド

    '--複数文字列検索グリッド

    '--Like条件

    '--OrderBy条件

    '--メッセージ

    '--CSVタイトル


#End Region

#Region "変数定義"

    '--クラス変数
#End Region

#Region "コントロール"
#End Region

#Region "イベント"

    'CSV出力ボタンクリック
    Private Sub btn007BRIVIVEL140F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn007BRIVIVEL140F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn007BRIVIVEL140F010_Click", "CSV出力ボタンクリック Start")
        Dim strFilePath As String
        Dim strFileName As String = Nothing
        Dim strDirName As String = Nothing
        strFilePath = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor
            ' A failed print-condition check stops before any dialog opens. Exit Sub inside Try
            ' still runs the Finally block, so the cursor and the status text are restored.
            If Not ChkPrintCondition() Then
                showMsg("E0010")
                Exit Sub
            End If
            ' The status strip shows the export message only while the export runs, because
            ' Finally clears it on every path.
            tsl002frmBase.Text = CST_MSG_EXEC_CSV
            strFilePath = cliCom.setSaveFileDialog(CST_CSV_TITLE_DATA, clsCSV.getCSVPath(), clsCom.Enum_FileDialogType.eCSV)
            ' An empty path means the user cancelled the save dialog. This is reported as an
            ' information message rather than an error.
            If String.IsNullOrEmpty(strFilePath) Then
                showMsg("I0011", "データ抽出", Nothing)
                Exit Sub
            End If
            ' PutCSV takes the directory and the file name separately, so the chosen path is split
            ' here. For C:\out\list.csv the directory is C:\out and the name is list.csv.
            strFileName = FileIO.FileSystem.GetName(strFilePath)
            strDirName = IO.Path.GetDirectoryName(strFilePath)
            ' DataMTM_OPE_NM_SE is replaced by the middle-group handler below each time a middle
            ' group is selected, so the export holds that last browse result.
            PutCSV(strDirName, strFileName, DataMTM_OPE_NM_SE)
            SetFocus(False)
        Catch exIO As IO.IOException
            showMsg("E0013", "CSV出力", exIO.Message)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            tsl002frmBase.Text = String.Empty
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '検索タブ検索ボタンクリック
    Private Sub btn035BRIVIVEL140F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn035BRIVIVEL140F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn035BRIVIVEL140F010_Click", "検索タブ検索ボタンクリック Start")
        Try
            SearchProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '検索タブ検索種類変更
    Private Sub rdo023BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo023BRIVIVEL140F010.CheckedChanged, rdo024BRIVIVEL140F010.CheckedChanged, rdo025BRIVIVEL140F010.CheckedChanged, rdo026BRIVIVEL140F010.CheckedChanged, rdo027BRIVIVEL140F010.CheckedChanged, rdo028BRIVIVEL140F010.CheckedChanged, rdo029BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "rdo023BRIVIVEL140F010_CheckedChanged", "検索タブ検索種類変更 Start")
        Try
            ' CheckedChanged fires for both the radio that turns off and the one that turns on.
            ' Acting only when the sender is checked runs the body once per switch.
            If CType(sender, TELREMEX.BT_RadioButton).Checked Then
                SetFocus(False)
                ' Select Case True takes the first checked radio. The kana and kanji search types
                ' are the radios getMTM_OPE_NM maps to OPE_KNM and OPE_KANJI, and they switch the
                ' IME to Katakana and On. Code, English-name and number searches turn the IME off.
                Select Case True
                    Case rdo023BRIVIVEL140F010.Checked
                        txt031BRIVIVEL140F010.ImeMode = ImeMode.Off
                    Case rdo024BRIVIVEL140F010.Checked
                        txt031BRIVIVEL140F010.ImeMode = ImeMode.Katakana
                    Case rdo025BRIVIVEL140F010.Checked
                        txt031BRIVIVEL140F010.ImeMode = ImeMode.On
                    Case rdo026BRIVIVEL140F010.Checked
                        txt031BRIVIVEL140F010.ImeMode = ImeMode.Off
                    Case rdo027BRIVIVEL140F010.Checked
                        txt031BRIVIVEL140F010.ImeMode = ImeMode.Off
                    Case rdo028BRIVIVEL140F010.Checked
                        txt031BRIVIVEL140F010.ImeMode = ImeMode.Off
                    Case rdo029BRIVIVEL140F010.Checked
                        txt031BRIVIVEL140F010.ImeMode = ImeMode.Off
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '分類検索手術名大分類一覧グリッド内容変更
    Private Sub dgv037BRIVIVEL140F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv037BRIVIVEL140F010.SelectionChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv037BRIVIVEL140F010_SelectionChanged", "分類検索手術名大分類一覧グリッド内容変更 Start")
        Dim drs As DataRow()
        Try
            ' There is nothing to filter without a current large-group row.
            If Not (dgv037BRIVIVEL140F010.CurrentRow IsNot Nothing AndAlso dgv037BRIVIVEL140F010.CurrentRow.Index >= 0) Then
                Exit Sub
            End If
            ' The large-group code of the current row passes through getDtItmValue and is quoted
            ' into a DataTable filter expression that picks its middle groups.
            drs = DataMTM_OPE_NM_M_GRP.Select("L_GRP_CD = '" & cliCom.getDtItmValue(dgv037BRIVIVEL140F010.Rows(dgv037BRIVIVEL140F010.CurrentRow.Index).Cells(C_L_GRP_CD).Value.ToString()) & "'")
            ' With no selected row the grid is bound to an empty clone, which keeps the column
            ' layout but shows no middle groups.
            If Not (dgv037BRIVIVEL140F010.SelectedRows IsNot Nothing AndAlso dgv037BRIVIVEL140F010.SelectedRows.Count <> 0) Then
                dgv038BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_M_GRP.Clone()
            Else
                dgv038BRIVIVEL140F010.DataSource = cliCom.getTableFromRows(DataMTM_OPE_NM_M_GRP, drs)
            End If
            ' Clearing the selection leaves no middle group chosen until the user picks one.
            dgv038BRIVIVEL140F010.ClearSelection()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '分類検索手術名中分類一覧グリッド内容変更
    Private Sub dgv038BRIVIVEL140F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv038BRIVIVEL140F010.SelectionChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv038BRIVIVEL140F010_SelectionChanged", "分類検索手術名中分類一覧グリッド内容変更 Start")
        Dim drs As DataRow()
        Try
            ' The count label is cleared first so that it stays blank when either guard below
            ' exits.
            lbl053BRIVIVEL140F010.Text = Nothing
            If Not (dgv038BRIVIVEL140F010.CurrentRow IsNot Nothing AndAlso dgv038BRIVIVEL140F010.CurrentRow.Index >= 0) Then
                Exit Sub
            End If
            ' The filter needs both the large-group code from dgv037 and the middle-group code
            ' from dgv038, so both grids must have a current row.
            If Not (dgv037BRIVIVEL140F010.CurrentRow IsNot Nothing AndAlso dgv037BRIVIVEL140F010.CurrentRow.Index >= 0) Then
                Exit Sub
            End If
            drs = DataMTM_OPE_NM_CH.Select("L_GRP_CD = '" & cliCom.getDtItmValue(dgv037BRIVIVEL140F010.Rows(dgv037BRIVIVEL140F010.CurrentRow.Index).Cells(C_L_GRP_CD).Value.ToString()) & "' And M_GRP_CD = '" & cliCom.getDtItmValue(dgv038BRIVIVEL140F010.Rows(dgv038BRIVIVEL140F010.CurrentRow.Index).Cells(C_M_GRP_CD).Value.ToString()) & "'")
            ' Without a selected middle group, the result grid shows an empty copy of the current
            ' result schema and DataMTM_OPE_NM_SE keeps its previous rows. Otherwise the matching
            ' rows become the new DataMTM_OPE_NM_SE, which the CSV button exports.
            If Not (dgv038BRIVIVEL140F010.SelectedRows IsNot Nothing AndAlso dgv038BRIVIVEL140F010.SelectedRows.Count <> 0) Then
                dgv051BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_SE.Clone()
            Else
                DataMTM_OPE_NM_SE = cliCom.getTableFromRows(DataMTM_OPE_NM_CH, drs)
                dgv051BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_SE
            End If
            dgv051BRIVIVEL140F010.ClearSelection()
            ' The row count is shown with thousands separators, so 1234 rows appear as 1,234.
            lbl053BRIVIVEL140F010.Text = CType(dgv051BRIVIVEL140F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
            ' An empty result has no row to select, so the detail labels are cleared here instead
            ' of by the result-grid selection handler.
            If CType(dgv051BRIVIVEL140F010.DataSource, DataTable).Rows.Count = 0 Then
                lbl055BRIVIVEL140F010.Text = Nothing
                lbl056BRIVIVEL140F010.Text = Nothing
                lbl057BRIVIVEL140F010.Text = Nothing
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '複数文字列検索ボタンクリック
    Private Sub btn049BRIVIVEL140F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn049BRIVIVEL140F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn049BRIVIVEL140F010_Click", "複数文字列検索ボタンクリック Start")
        Try
            SearchProc1()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '複数文字列検索タブ検索種類変更
    Private Sub rdo041BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo041BRIVIVEL140F010.CheckedChanged, rdo042BRIVIVEL140F010.CheckedChanged, rdo043BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "rdo041BRIVIVEL140F010_CheckedChanged", "複数文字列検索タブ検索種類変更 Start")
        Try
            ' As in the search-type handler, only the radio turning on sets the IME mode of
            ' txt045.
            If CType(sender, TELREMEX.BT_RadioButton).Checked Then
                SetFocus(False)
                Select Case True
                    Case rdo041BRIVIVEL140F010.Checked
                        txt045BRIVIVEL140F010.ImeMode = ImeMode.Katakana
                    Case rdo042BRIVIVEL140F010.Checked
                        txt045BRIVIVEL140F010.ImeMode = ImeMode.On
                    Case rdo043BRIVIVEL140F010.Checked
                        txt045BRIVIVEL140F010.ImeMode = ImeMode.Off
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '複数文字列検索タブ検索方法変更
    Private Sub rdo047BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo047BRIVIVEL140F010.CheckedChanged, rdo048BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "rdo047BRIVIVEL140F010_CheckedChanged", "複数文字列検索タブ検索方法変更 Start")
        Try
            ' Only the focus reset depends on which radio turned on. Both TabStops are reset on
            ' every change, whether checked or unchecked.
            If CType(sender, TELREMEX.BT_RadioButton).Checked Then SetFocus(False)
            rdo047BRIVIVEL140F010.TabStop = False
            rdo048BRIVIVEL140F010.TabStop = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '検索結果グリッド内容変更
    Private Sub dgv051BRIVIVEL140F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv051BRIVIVEL140F010.SelectionChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv051BRIVIVEL140F010_SelectionChanged", "検索結果グリッド内容変更 Start")
        Try
            If Not (dgv051BRIVIVEL140F010.CurrentRow IsNot Nothing AndAlso dgv051BRIVIVEL140F010.CurrentRow.Index >= 0) Then
                Exit Sub
            End If
            ' When no row is selected, the detail labels are blanked.
            If Not (dgv051BRIVIVEL140F010.SelectedRows IsNot Nothing AndAlso dgv051BRIVIVEL140F010.SelectedRows.Count <> 0) Then
                lbl055BRIVIVEL140F010.Text = Nothing
                lbl056BRIVIVEL140F010.Text = Nothing
                lbl057BRIVIVEL140F010.Text = Nothing
            Else
                ' Cells 2, 3 and 6 fill the three detail labels, and a null cell leaves that
                ' label's previous text. Cells 2 and 3 are the management number and version that
                ' the cell-click handler passes to the detail form.
                If dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(2).Value IsNot Nothing Then lbl055BRIVIVEL140F010.Text = dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(2).Value.ToString()
                If dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(3).Value IsNot Nothing Then lbl056BRIVIVEL140F010.Text = dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(3).Value.ToString()
                If dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(6).Value IsNot Nothing Then lbl057BRIVIVEL140F010.Text = dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(6).Value.ToString()
                If lbl052BRIVIVEL140F010.Visible Then lbl052BRIVIVEL140F010.Text = Nothing
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '検索結果グリッドボタンクリック
    Private Sub dgv051BRIVIVEL140F010_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv051BRIVIVEL140F010.CellClick
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv051BRIVIVEL140F010_CellClick", "検索結果グリッドボタンクリック Start")
        Try
            Dim dgv As DataGridView = CType(sender, DataGridView)
            ' An index of -1 means a header cell, so only a data cell in the management-number
            ' column opens the detail form.
            If e.ColumnIndex > -1 AndAlso e.RowIndex > -1 AndAlso dgv.Columns(e.ColumnIndex).Name = C_MNG_NO Then
                Dim strMngNo As String = dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(2).Value.ToString()
                ' The version is read as a string and converted with CInt, so a non-numeric value
                ' throws and reaches ErrorProc.
                Dim strVer As String = CStr(dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(3).Value)
                nextForm(New BRIVIVEL140F020(strMngNo, CInt(strVer), Enum_NonPrt_Flg.Prt))
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '検索結果グリッドダブルクリック
    Private Sub dgv051BRIVIVEL140F010_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv051BRIVIVEL140F010.CellMouseDoubleClick
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv051BRIVIVEL140F010_CellMouseDoubleClick", "検索結果グリッドダブルクリック Start")
        Try
            ' NORMAL and KANZI_SEARCH both run the update, ADDITION runs the add, and EXTRACTION
            ' does nothing. Focus is reset in every mode afterwards.
            Select Case True
                Case SearchMode = Enum_Mode.NORMAL
                    UpdProc()
                Case SearchMode = Enum_Mode.KANZI_SEARCH
                    UpdProc()
                Case SearchMode = Enum_Mode.ADDITION
                    AddProc()
                Case SearchMode = Enum_Mode.EXTRACTION
            End Select
            SetFocus(True)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '管理記号標準選択変更
    Private Sub rdo010BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo010BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "rdo010BRIVIVEL140F010_CheckedChanged", "管理記号標準選択変更 Start")
        Try
            ' Only the radio turning on reloads the list, so switching among the three radios runs
            ' ChangedDataMTM_OPE_NM once.
            If CType(sender, TELREMEX.BT_RadioButton).Checked Then ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '管理記号ユーザ作成選択変更
    Private Sub rdo011BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo011BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "rdo011BRIVIVEL140F010_CheckedChanged", "管理記号ユーザ作成選択変更 Start")
        Try
            If CType(sender, TELREMEX.BT_RadioButton).Checked Then ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '管理記号すべて選択変更
    Private Sub rdo012BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo012BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "rdo012BRIVIVEL140F010_CheckedChanged", "管理記号すべて選択変更 Start")
        Try
            If CType(sender, TELREMEX.BT_RadioButton).Checked Then ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '表示分類項目１選択変更
    Private Sub chk014BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk014BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "chk014BRIVIVEL140F010_CheckedChanged", "表示分類項目１選択変更 Start")
        Try
            ' The display check boxes reload the list on every change, both when ticked and when
            ' cleared.
            ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '表示分類項目２選択変更
    Private Sub chk015BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk015BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "chk015BRIVIVEL140F010_CheckedChanged", "表示分類項目２選択変更 Start")
        Try
            ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '表示分類項目３選択変更
    Private Sub chk016BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk016BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "chk016BRIVIVEL140F010_CheckedChanged", "表示分類項目３選択変更 Start")
        Try
            ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '表示分類項目４選択変更
    Private Sub chk017BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk017BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "chk017BRIVIVEL140F010_CheckedChanged", "表示分類項目４選択変更 Start")
        Try
            ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '表示分類項目５選択変更
    Private Sub chk018BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk018BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "chk018BRIVIVEL140F010_CheckedChanged", "表示分類項目５選択変更 Start")
        Try
            ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '非表示を表示選択変更
    Private Sub chk019BRIVIVEL140F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk019BRIVIVEL140F010.CheckedChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "chk019BRIVIVEL140F010_CheckedChanged", "非表示を表示選択変更 Start")
        Try
            ChangedDataMTM_OPE_NM()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '検索タブ変更
    Private Sub tab020BRIVIVEL140F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab020BRIVIVEL140F010.SelectedIndexChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "tab020BRIVIVEL140F010_SelectedIndexChanged", "検索タブ変更 Start")
        Try
            SetFocus(False)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "データ取得"

    '手術名マスタ一覧データ取得
    Private Function getMTM_OPE_NM() As DataTable
        ' Filters DataMTM_OPE_NM_CH by the keyword search and returns the matches sorted for the
        ' chosen search type.
        log(TELREMEX.clsSysMst.logLevel.DBG, "getMTM_DISEASE", "手術名マスタ一覧データ取得 Start")
        Dim dtData As DataTable
        Dim strAfter As String
        Dim strBefore As String
        Dim drs As DataRow()
        Dim strWhere As String
        Dim strOrder As String
        Try
            dtData = New DataTable
            strWhere = Nothing
            strOrder = Nothing
            strAfter = Nothing
            strBefore = Nothing

            '検索種類
            Select Case True
                ' The search-type radio chooses both the filter column constant and its sort
                ' order. Only the quoted pattern is appended to the constant, so the constant
                ' supplies everything before it in the filter expression.
                Case rdo023BRIVIVEL140F010.Checked
                    strWhere = ICD9CM1_CD
                    strOrder = ORDER_ICD9CM1_CD
                Case rdo024BRIVIVEL140F010.Checked
                    strWhere = OPE_KNM
                    strOrder = ORDER_OPE_KNM
                Case rdo025BRIVIVEL140F010.Checked
                    strWhere = OPE_KANJI
                    strOrder = ORDER_OPE_KANJI
                Case rdo026BRIVIVEL140F010.Checked
                    strWhere = SOCIETY_ENGLISH_NM
                    strOrder = ORDER_SOCIETY_ENGLISH_NM
                Case rdo027BRIVIVEL140F010.Checked
                    strWhere = MNG_NO
                    strOrder = ORDER_MNG_NO
                Case rdo028BRIVIVEL140F010.Checked
                    strWhere = RECEIPT_CD
                    strOrder = ORDER_RECEIPT_CD
                Case rdo029BRIVIVEL140F010.Checked
                    strWhere = K_CD
                    strOrder = ORDER_K_CD
            End Select

            '検索条件
            Select Case True
                ' The match mode sets the LIKE wildcards: prefix match appends %, backward match
                ' prepends it, broad match does both and exact match adds none. A string left as
                ' Nothing concatenates as empty in VB.
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.PrefixMatch
                    strAfter = "%"
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BackwardMatch
                    strBefore = "%"
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BroadMatch
                    strBefore = "%"
                    strAfter = "%"
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.ExactMatch
            End Select

            ' For broad match and the text abc, the appended part is '%abc%', where abc is the
            ' text as returned by getDtItmLike. For exact match it is 'abc'.
            strWhere = strWhere & "'" & strBefore & cliCom.getDtItmLike(txt031BRIVIVEL140F010.Text) & strAfter & "'"
            drs = DataMTM_OPE_NM_CH.Select(strWhere)
            ' getTableFromRows turns the matched rows into a DataTable that the DataView below can
            ' sort.
            dtData = cliCom.getTableFromRows(DataMTM_OPE_NM_CH, drs)
            Using dv As New DataView(dtData)
                ' Sorting through a DataView and calling ToTable returns the rows in strOrder
                ' order as a new table.
                dv.Sort = strOrder
                dtData = dv.ToTable()
            End Using
        Catch ex As Exception
            ' Throw rethrows with the original stack trace, leaving reporting to the caller.
            Throw
        End Try
        Return dtData
    End Function

#End Region

End Class
