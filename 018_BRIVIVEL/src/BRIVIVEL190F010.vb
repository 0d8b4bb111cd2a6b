' Drives a dialog for building an ordered list of disease modifiers from a master-table search.
' Search results go in dgv027, and two working DataTables, HEAD (shown in dgv029) and TAIL (shown
' in dgv037), hold the picked modifiers. Rows move between HEAD and TAIL with the arrow buttons,
' can be reordered in TAIL and deleted from either side, and their sequence values in column index
' 6 are renumbered as they move. The radio buttons choose which column the search filters on and
' the IME mode of the search box. UpdProc packs both tables into one result list for the caller
' and closes the form.
Imports TELREMEX
Imports TELREMEX.frmBase
Imports XCM.clsComLib

Partial Public Class BRIVIVEL190F010
    Inherits BRIVIVEL.BRIVIVEL000F010

#Region "メンバ変数"

#End Region

    ''' <summary>
    ''' 接頭語削除ボタンクリック
    ''' </summary>
    Private Sub btn032BRIVIVEL190F010_Click(sender As Object, e As EventArgs) Handles btn032BRIVIVEL190F010.Click
        log(clsSysMst.logLevel.DBG, "btn032BRIVIVEL190F010_Click", "接頭語削除ボタンクリック Start")

        Try
            ' Returns quietly when nothing is selected, so a click on an empty grid does nothing.
            If dgv029BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv029BRIVIVEL190F010.CurrentRow.Index < 0 Then
                Return
            End If
            ' Deletes by the grid's current index, so this assumes grid row order matches
            ' DataTable row order; rebinding afterwards refreshes dgv029.
            DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index).Delete()
            dgv029BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_HEAD
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 接尾語上矢印ボタンクリック
    ''' </summary>
    Private Sub btn038BRIVIVEL190F010_Click(sender As Object, e As EventArgs) Handles btn038BRIVIVEL190F010.Click
        log(clsSysMst.logLevel.DBG, "btn038BRIVIVEL190F010_Click", "接尾語上矢印ボタンクリック Start")
        Try
            ' The guards run in order: no selection, fewer than two rows (nothing to swap with),
            ' then the first-row check below.
            If dgv037BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv037BRIVIVEL190F010.CurrentRow.Index < 0 Then
                Return
            ElseIf (dgv037BRIVIVEL190F010.RowCount < 2) Then
                Return
            ElseIf dgv037BRIVIVEL190F010.CurrentRow.Index = 0 Then
                ' The first row cannot move up, so message E0013 is shown with the argument "移動"
                ' instead.
                showMsg("E0013", {"移動", Nothing})
                Return
            Else
                Dim newrow As DataRow
                Dim row As Integer
                Dim chgCode As String = Nothing
                Dim chgName As String
                row = dgv037BRIVIVEL190F010.CurrentRow.Index
                ' Swaps only the sequence values at column index 6 between this row and the one
                ' above; the SEQ_NO sort below then moves the rows. For example, with values 1,2,3
                ' and the current index at 2, row 2 gets 2 and row 1 gets 3, so after sorting the
                ' moved row sits at index 1.
                chgCode = DataMTM_DISEASE_MDFR_TAIL.Rows(row).Item(6)
                chgName = DataMTM_DISEASE_MDFR_TAIL.Rows(row - 1).Item(6)
                DataMTM_DISEASE_MDFR_TAIL.Rows(row).Item(6) = chgName
                DataMTM_DISEASE_MDFR_TAIL.Rows(row - 1).Item(6) = chgCode
                Dim drs As DataRow()
                ' An empty filter selects every row, ordered by SEQ_NO; the table is rebuilt from
                ' these rows so row order, and with it grid order, follows the swapped values.
                drs = DataMTM_DISEASE_MDFR_TAIL.Select("", "SEQ_NO")
                DataMTM_DISEASE_MDFR_TAIL = cliCom.getTableFromRows(DataMTM_DISEASE_MDFR_TAIL, drs)

                dgv037BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_TAIL
                ' Clears the highlight that rebinding leaves on the grid's current row.
                If dgv037BRIVIVEL190F010.CurrentRow IsNot Nothing Then
                    dgv037BRIVIVEL190F010.CurrentRow.Selected = False
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 接尾語下矢印ボタンクリック
    ''' </summary>
    Private Sub btn039BRIVIVEL190F010_Click(sender As Object, e As EventArgs) Handles btn039BRIVIVEL190F010.Click
        log(clsSysMst.logLevel.DBG, "btn039BRIVIVEL190F010_Click", "接尾語下矢印ボタンクリック Start")
        Try
            If dgv037BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv037BRIVIVEL190F010.CurrentRow.Index < 0 Then
                Return
            ElseIf (dgv037BRIVIVEL190F010.RowCount < 2) Then
                Return
            Else
                Dim row_count = dgv037BRIVIVEL190F010.Rows.Count
                ' The last grid row cannot move down; the row count comes from the grid and is
                ' assumed to match the TAIL table.
                If dgv037BRIVIVEL190F010.CurrentRow.Index = row_count - 1 Then
                    showMsg("E0013", {"移動", Nothing})
                    Return
                Else
                    Dim row As Integer
                    row = dgv037BRIVIVEL190F010.CurrentRow.Index
                    Dim chgCode As String = Nothing
                    Dim chgName As String
                    ' Mirrors the up-arrow swap with the row below. For example, with values 1,2,3
                    ' and the current index at 0, row 0 gets 2 and row 1 gets 1, so the SEQ_NO
                    ' sort moves the selected row to index 1.
                    chgCode = DataMTM_DISEASE_MDFR_TAIL.Rows(row + 1).Item(6)
                    chgName = DataMTM_DISEASE_MDFR_TAIL.Rows(row).Item(6)
                    DataMTM_DISEASE_MDFR_TAIL.Rows(row + 1).Item(6) = chgName
                    DataMTM_DISEASE_MDFR_TAIL.Rows(row).Item(6) = chgCode
                    Dim drs As DataRow()
                    drs = DataMTM_DISEASE_MDFR_TAIL.Select("", "SEQ_NO")
                    DataMTM_DISEASE_MDFR_TAIL = cliCom.getTableFromRows(DataMTM_DISEASE_MDFR_TAIL, drs)
                    dgv037BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_TAIL
                    If dgv037BRIVIVEL190F010.CurrentRow IsNot Nothing Then
                        dgv037BRIVIVEL190F010.CurrentRow.Selected = False
                    End If

                End If


            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 接尾語削除ボタンクリック
    ''' </summary>
    Private Sub btn040BRIVIVEL190F010_Click(sender As Object, e As EventArgs) Handles btn040BRIVIVEL190F010.Click
        log(clsSysMst.logLevel.DBG, "btn040BRIVIVEL190F010_Click", "接尾語削除ボタンクリック Start")

        Try
            If dgv037BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv037BRIVIVEL190F010.CurrentRow.Index < 0 Then
                Return
            End If
            ' Removes the selected TAIL row by the grid's index and rebinds dgv037; unlike the
            ' arrow moves, the remaining sequence values are not renumbered here.
            DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index).Delete()
            dgv037BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_TAIL
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 右矢印ボタンクリック
    ''' </summary>
    Private Sub btn034BRIVIVEL190F010_Click(sender As Object, e As EventArgs) Handles btn034BRIVIVEL190F010.Click
        log(clsSysMst.logLevel.DBG, "btn034BRIVIVEL190F010_Click", "右矢印ボタンクリック Start")

        Try
            If dgv029BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv029BRIVIVEL190F010.CurrentRow.Index < 0 Then
                Return
            End If
            Dim cnt_row_tail As Integer
            Dim cnt_row_head As Integer
            Dim i As Long
            cnt_row_tail = DataMTM_DISEASE_MDFR_TAIL.Rows.Count
            Dim rowtail As DataRow
            rowtail = DataMTM_DISEASE_MDFR_TAIL.NewRow()
            ' Copies HEAD columns 0 to 5 by position into named TAIL columns, so both tables must
            ' keep this column order; ToString turns each value, DBNull included, into a string.
            rowtail("MDFR_CD") = DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index)(0).ToString()
            rowtail("MDFR_NM") = DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index)(1).ToString()
            rowtail("MNG_DIV") = DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index)(2).ToString()
            rowtail("MNG_NO") = DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index)(3).ToString()
            rowtail("EXCLUSIVE_GRP_CD") = DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index)(4).ToString()
            rowtail("CONNECT_POSITION_DIV") = DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index)(5).ToString()
            ' Gives the new row the next number after the current count; the loop below renumbers
            ' every row anyway.
            rowtail("SEQ_NO") = cnt_row_tail + 1
            DataMTM_DISEASE_MDFR_TAIL.Rows.Add(rowtail)

            cnt_row_tail = DataMTM_DISEASE_MDFR_TAIL.Rows.Count
            ' Rewrites column 6 as 1..n in table order so TAIL stays gap-free after the add.
            For i = 0 To cnt_row_tail - 1
                DataMTM_DISEASE_MDFR_TAIL.Rows(i).Item(6) = i + 1
            Next
            dgv037BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_TAIL
            ' The HEAD row is deleted only after its values were copied above, because the copy
            ' reads it through the same current index.
            DataMTM_DISEASE_MDFR_HEAD.Rows(dgv029BRIVIVEL190F010.CurrentRow.Index).Delete()
            cnt_row_head = DataMTM_DISEASE_MDFR_HEAD.Rows.Count
            ' Renumbers HEAD 1..n so the gap left by the moved row closes.
            For i = 0 To cnt_row_head - 1
                DataMTM_DISEASE_MDFR_HEAD.Rows(i).Item(6) = i + 1
            Next
            dgv029BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_HEAD

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 左矢印ボタンクリック
    ''' </summary>
    Private Sub btn035BRIVIVEL190F010_Click(sender As Object, e As EventArgs) Handles btn035BRIVIVEL190F010.Click
        log(clsSysMst.logLevel.DBG, "btn035BRIVIVEL190F010_Click", "左矢印ボタンクリック Start")

        Try
            If dgv037BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv037BRIVIVEL190F010.CurrentRow.Index < 0 Then
                Return
            End If
            Dim cnt_row_tail As Integer
            Dim cnt_row_head As Integer
            Dim i As Long
            cnt_row_head = DataMTM_DISEASE_MDFR_HEAD.Rows.Count
            Dim rowhead As DataRow
            rowhead = DataMTM_DISEASE_MDFR_HEAD.NewRow()
            ' Mirror of the right arrow: copies TAIL columns 0 to 5 by position into a new HEAD
            ' row, numbered after the existing HEAD rows.
            rowhead("MDFR_CD") = DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index)(0).ToString()
            rowhead("MDFR_NM") = DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index)(1).ToString()
            rowhead("MNG_DIV") = DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index)(2).ToString()
            rowhead("MNG_NO") = DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index)(3).ToString()
            rowhead("EXCLUSIVE_GRP_CD") = DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index)(4).ToString()
            rowhead("CONNECT_POSITION_DIV") = DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index)(5).ToString()
            rowhead("SEQ_NO") = cnt_row_head + 1
            DataMTM_DISEASE_MDFR_HEAD.Rows.Add(rowhead)
            dgv029BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_HEAD

            cnt_row_head = DataMTM_DISEASE_MDFR_HEAD.Rows.Count
            For i = 0 To cnt_row_head - 1
                DataMTM_DISEASE_MDFR_HEAD.Rows(i).Item(6) = i + 1
            Next
            ' The TAIL row is deleted after the copy and after HEAD is renumbered, and then TAIL
            ' is renumbered 1..n and rebound.
            DataMTM_DISEASE_MDFR_TAIL.Rows(dgv037BRIVIVEL190F010.CurrentRow.Index).Delete()
            cnt_row_tail = DataMTM_DISEASE_MDFR_TAIL.Rows.Count
            For i = 0 To cnt_row_tail - 1
                DataMTM_DISEASE_MDFR_TAIL.Rows(i).Item(6) = i + 1
            Next
            dgv037BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_TAIL

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 検索種類変更
    ''' </summary>
    Private Sub rdo018BRIVIVEL190F010_CheckedChanged(sender As Object, e As EventArgs) Handles rdo018BRIVIVEL190F010.CheckedChanged, rdo019BRIVIVEL190F010.CheckedChanged, rdo020BRIVIVEL190F010.CheckedChanged, rdo021BRIVIVEL190F010.CheckedChanged
        log(clsSysMst.logLevel.DBG, "rdoBRIVIVEL120F010_CheckedChanged", "検索種類変更 Start")

        Try
            ' CheckedChanged fires for the button losing its check as well as the one gaining it;
            ' acting only when the sender is checked runs the body once per switch.
            If DirectCast(sender, BT_RadioButton).Checked Then
                Me.txt023BRIVIVEL190F010.Focus()
                ' Select Case True takes the first checked radio button. Katakana input suits the
                ' MDFR_KNM search, IME on suits the MDFR_NM search, and IME off suits the
                ' RECEIPT_MDFR_CD and MDFR_CD searches.
                Select Case True
                    Case Me.rdo018BRIVIVEL190F010.Checked
                        Me.txt023BRIVIVEL190F010.ImeMode = ImeMode.Katakana
                    Case Me.rdo019BRIVIVEL190F010.Checked
                        Me.txt023BRIVIVEL190F010.ImeMode = ImeMode.On
                    Case Me.rdo020BRIVIVEL190F010.Checked
                        Me.txt023BRIVIVEL190F010.ImeMode = ImeMode.Off
                    Case Me.rdo021BRIVIVEL190F010.Checked
                        Me.txt023BRIVIVEL190F010.ImeMode = ImeMode.Off
                End Select

            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 検索結果ダブルクリック
    ''' </summary>
    Private Sub dgv027BRIVIVEL190F010_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv027BRIVIVEL190F010.CellDoubleClick
        log(clsSysMst.logLevel.DBG, "dgv027BRIVIVEL190F010_CellDoubleClick", "検索結果ダブルクリック Start")

        Try
            If dgv027BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv027BRIVIVEL190F010.CurrentRow.Index < 0 Then
                Return
            End If
            ' A header double-click gives RowIndex -1 and is ignored; only data rows start
            ' AddProc.
            If e.RowIndex > -1 Then
                '画面遷移
                Cursor.Current = Cursors.WaitCursor
                Call AddProc()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Resets the wait cursor even when AddProc throws.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 修飾語マスタ一覧データ取得
    ''' </summary>
    ''' <returns>修飾語マスタ一覧データ</returns>
    Private Function getMTM_DISEASE_MDFR() As DataTable
        log(clsSysMst.logLevel.NRM, "getMTM_DISEASE_MDFR", "修飾語マスタ一覧データ取得 Start")

        Try
            Dim dt As New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Each radio button picks the column filtered with LIKE and also the sort order;
                ' all four queries return the same ten columns.
                Select Case True
                    Case Me.rdo018BRIVIVEL190F010.Checked
                        db.setSQLDa("SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
                                    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
                                    & " FROM MTM_DISEASE_MDFR " _
                                    & " WHERE (MDFR_KNM LIKE @SEARCH_CD ) ORDER BY MDFR_KNM", False)
                    Case Me.rdo019BRIVIVEL190F010.Checked
                        db.setSQLDa("SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
                                    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
                                    & " FROM MTM_DISEASE_MDFR " _
                                    & " WHERE (MDFR_NM LIKE @SEARCH_CD ) ORDER BY MDFR_NM", False)
                    Case Me.rdo020BRIVIVEL190F010.Checked
                        db.setSQLDa("SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
                                    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
                                    & " FROM MTM_DISEASE_MDFR " _
                                    & " WHERE (RECEIPT_MDFR_CD LIKE @SEARCH_CD ) ORDER BY RECEIPT_MDFR_CD", False)
                    Case Me.rdo021BRIVIVEL190F010.Checked
                        db.setSQLDa("SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
                                    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
                                    & " FROM MTM_DISEASE_MDFR " _
                                    & " WHERE (MDFR_CD LIKE @SEARCH_CD ) ORDER BY MDFR_CD", False)
                End Select
                ' Binds @SEARCH_CD with the wildcards for the chosen match mode before the query
                ' runs.
                setSqlPara(db)

                db.execQueryDa(dt)
            End Using
            Return dt

        Catch ex As Exception
            ' Rethrows with the original stack so the caller's error handling sees the failure.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 修飾語マスタ一覧データを全件取得
    ''' </summary>
    ''' <returns>修飾語マスタ一覧データ</returns>
    Private Function getMTM_DISEASE_MDFR_ALL() As DataTable
        log(clsSysMst.logLevel.NRM, "getMTM_DISEASE_MDFR_ALL", "修飾語マスタ一覧データ全件取得 Start")

        Try
            Dim dt As New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Used when the search box is empty: no filter, ordered by MDFR_CD.
                db.setSQLDa("SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
                                    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
                                    & " FROM MTM_DISEASE_MDFR " _
                                    & " ORDER BY MDFR_CD", False)

                db.execQueryDa(dt)
            End Using
            Return dt

        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub setSqlPara(ByVal db As clsDB)
        log(clsSysMst.logLevel.NRM, "setSqlPara", "SQLパラメータをセットする Start")

        Dim par_front, par_back As String
        ' Both parts start as Nothing, and VB string concatenation treats Nothing as empty, so an
        ' unused wildcard adds nothing.
        par_front = Nothing
        par_back = Nothing
        Try
            db.setParamDa("@SEARCH_CD", clsDB.Enum_dbType.dbNVarChar)

            Select Case True
                ' PrefixMatch gives "text%", BackwardMatch "%text", BroadMatch "%text%", and ExactMatch
                ' uses the text as typed. For example, "ABC" with BroadMatch becomes "%ABC%".
                Case Me.lik025BRIVIVEL190F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
                    par_back = "%"
                Case Me.lik025BRIVIVEL190F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BackwardMatch
                    par_front = "%"
                Case Me.lik025BRIVIVEL190F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BroadMatch
                    par_front = "%"
                    par_back = "%"
                Case Me.lik025BRIVIVEL190F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.ExactMatch
                    ' do nothing
            End Select

            ' The third argument is true when the search box is empty.
            db.setValDa("@SEARCH_CD", par_front + Me.txt023BRIVIVEL190F010.Text + par_back, String.IsNullOrEmpty(Me.txt023BRIVIVEL190F010.Text))

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub UpdProc()
        log(clsSysMst.logLevel.NRM, "UpdProc", "確定処理 Start")

        Try
            Dim xx As New ArrayList()
            If ValidateChildren() Then
                ' The search grid's current row decides between cancel and confirm, though the
                ' result below is built from HEAD and TAIL only.
                If dgv027BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv027BRIVIVEL190F010.CurrentRow.Index < 0 Then
                    ' 検索時にRowが0件の場合は値のセットは行わず、「F12閉じる」と同じ処理とする
                    fret = Enum_FormReturn.CANSEL
                    Me.Close()
                Else

                    If Not DataMTM_DISEASE_MDFR_HEAD Is Nothing Then
                        Dim xm As datMTM_DISEASE_MDFR_OneRecAdd
                        ' HEAD rows are added first with CONNECT_POSITION_DIV 0, then TAIL rows
                        ' with 1, each in table order. Only the name, the position and the
                        ' sequence value at column 6 (as a string) are carried.
                        For i As Long = 0 To DataMTM_DISEASE_MDFR_HEAD.Rows.Count - 1 Step 1
                            xm = New datMTM_DISEASE_MDFR_OneRecAdd()
                            xm.MDFR_NM = DataMTM_DISEASE_MDFR_HEAD.Rows(i).Item(1).ToString
                            xm.CONNECT_POSITION_DIV = 0
                            xm.SEQ_NO = DataMTM_DISEASE_MDFR_HEAD.Rows(i).Item(6).ToString
                            xx.Add(xm)
                        Next
                    End If
                    If Not DataMTM_DISEASE_MDFR_TAIL Is Nothing Then
                        Dim xm As datMTM_DISEASE_MDFR_OneRecAdd
                        For i As Long = 0 To DataMTM_DISEASE_MDFR_TAIL.Rows.Count - 1 Step 1
                            xm = New datMTM_DISEASE_MDFR_OneRecAdd()
                            xm.MDFR_NM = DataMTM_DISEASE_MDFR_TAIL.Rows(i).Item(1).ToString
                            xm.CONNECT_POSITION_DIV = 1
                            xm.SEQ_NO = DataMTM_DISEASE_MDFR_TAIL.Rows(i).Item(6).ToString
                            xx.Add(xm)
                        Next
                    End If

                    ''復路フェーズ開始-------------------------------------------------
                    fret = Enum_FormReturn.OK
                    ' The return value and the result list are set before Close, so the caller can
                    ' read them once the form has closed.
                    _MDFROneRec.Value = xx
                    '――フェーズここまで(2)――――――――――――――――――――――――――――――――――――――

                    ' 自画面クローズ
                    Me.Close()

                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub SearchProc()
        log(clsSysMst.logLevel.NRM, "SearchProc", "検索処理 Start")

        Try
            If ValidateChildren() Then
                Cursor.Current = Cursors.WaitCursor
                ' An empty search box loads the whole master table; otherwise the filtered query
                ' runs.
                If String.IsNullOrEmpty(txt023BRIVIVEL190F010.Text) Then
                    dgv027BRIVIVEL190F010.DataSource = getMTM_DISEASE_MDFR_ALL()
                Else
                    dgv027BRIVIVEL190F010.DataSource = getMTM_DISEASE_MDFR()
                End If

                ' No results shows message E0010; otherwise focus moves to the grid so a row can
                ' be picked at once.
                If DirectCast(dgv027BRIVIVEL190F010.DataSource, DataTable).Rows.Count = 0 Then
                    showMsg("E0010")
                Else
                    dgv027BRIVIVEL190F010.Focus()
                End If

            End If
        Catch ex As Exception
            Throw
        Finally
            ' Restores the cursor whether or not the search threw.
            Cursor.Current = Cursors.Default
        End Try

    End Sub
End Class
