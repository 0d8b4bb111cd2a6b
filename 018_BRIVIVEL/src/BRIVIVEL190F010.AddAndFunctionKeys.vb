' Handles function keys and the Enter key on a form that moves a modifier picked in the candidate
' grid dgv027BRIVIVEL190F010 into one of two tables, DataMTM_DISEASE_MDFR_TAIL (shown in
' dgv037BRIVIVEL190F010) or DataMTM_DISEASE_MDFR_HEAD (shown in dgv029BRIVIVEL190F010). F3 and
' Enter on the candidate grid both run AddProc. AddProc checks the new entry against both tables
' and against a shared limit of four rows, then adds it to one table, re-sorts it and rebinds its
' grid. F7, F11 and F12 each call the base handler first and then hand off to UpdProc, SearchProc
' or EndProc.
Imports TELREMEX

Partial Public Class BRIVIVEL190F010
    Inherits BRIVIVEL000F010

#Region "変数定義"

#End Region

#Region "追加処理"
    ''' <summary>
    ''' Adds the modifier selected in dgv027BRIVIVEL190F010 to one of the two lists. A rejected modifier
    ''' shows a message and jumps to Label1, so nothing is added.
    ''' </summary>
    Private Sub AddProc()
        log(clsSysMst.logLevel.NRM, "AddProc", "追加処理 Start")

        Try
            Dim strSeqNo As String
            Dim rowNoTmp As Integer
            Dim rowNoHead As Integer

            ' A table that is Nothing counts as zero rows, so the checks and the four-row limit
            ' below still work before either list has been created.
            If DataMTM_DISEASE_MDFR_TAIL Is Nothing Then
                rowNoTmp = 0
            Else
                rowNoTmp = DataMTM_DISEASE_MDFR_TAIL.Rows.Count()
            End If

            If DataMTM_DISEASE_MDFR_HEAD Is Nothing Then
                rowNoHead = 0
            Else
                rowNoHead = DataMTM_DISEASE_MDFR_HEAD.Rows.Count()
            End If

            If dgv027BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv027BRIVIVEL190F010.CurrentRow.Index < 0 Then Exit Sub

            ' An empty cell 5 becomes "0", and "0" later sends the row to the tail table because
            ' it is below 10.
            If dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(5).Value IsNot Nothing Then
                strSeqNo = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(5).Value.ToString
            Else
                strSeqNo = "0"
            End If

            Dim ExclusiveGrpCd As String
            Dim strMngDiv As String
            ' The duplicate and same-group checks run only when cell 7 holds a value. When cell 7
            ' is Nothing, only the four-row limit below can reject the row.
            If dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(7).Value IsNot Nothing Then

                ExclusiveGrpCd = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(7).Value.ToString
                strMngDiv = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(4).Value.ToString
                If rowNoTmp <> 0 Then
                    For i As Long = 0 To rowNoTmp - 1
                        ' Cell 4 of the picked row is compared with column index 3 of each
                        ' existing row. A match in either table rejects the row.
                        If strMngDiv = DataMTM_DISEASE_MDFR_TAIL.Rows(i).Item(3).ToString Then
                            showMsg("E0012", New String() {"同じ修飾語が入力", Nothing})
                            GoTo Label1
                        End If

                        ' An empty group code skips only the group comparison. The duplicate check
                        ' above has already run for this row.
                        If String.IsNullOrEmpty(ExclusiveGrpCd) Then
                            Continue For
                        End If

                        If ExclusiveGrpCd = DataMTM_DISEASE_MDFR_TAIL.Rows(i).Item(4).ToString Then
                            showMsg("E0012", New String() {"同類の修飾語が選択", Nothing})
                            GoTo Label1
                        End If
                    Next
                End If
                ' The head table gets the same two checks, so a modifier already in either table
                ' blocks the new one.
                If rowNoHead <> 0 Then
                    For i As Long = 0 To rowNoHead - 1
                        If strMngDiv = DataMTM_DISEASE_MDFR_HEAD.Rows(i).Item(3).ToString Then
                            showMsg("E0012", New String() {"同じ修飾語が入力", Nothing})
                            GoTo Label1
                        End If

                        If String.IsNullOrEmpty(ExclusiveGrpCd) Then
                            Continue For
                        End If

                        If ExclusiveGrpCd = DataMTM_DISEASE_MDFR_HEAD.Rows(i).Item(4).ToString Then
                            showMsg("E0012", New String() {"同類の修飾語が選択", Nothing})
                            GoTo Label1
                        End If
                    Next
                End If
            End If

            ' The limit covers both tables together. For example, 3 tail rows and 1 head row give
            ' 4, so the row is rejected. With 2 and 1 the row is accepted and the total becomes 4.
            If rowNoTmp + rowNoHead >= 4 Then
                showMsg("E0012", New String() {"修飾語は４つ入力", Nothing})
                GoTo Label1
            End If

            ' Cell 5 chooses the table. For example, "5" goes to the tail table and "10" goes to
            ' the head table. Text that CDbl cannot convert raises an exception, which the Catch
            ' rethrows.
            If CDbl(strSeqNo) < 10 Then
                Dim newRow As DataRow
                newRow = DataMTM_DISEASE_MDFR_TAIL.NewRow()
                newRow.Item("MDFR_CD") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(0).Value.ToString
                newRow.Item("MDFR_NM") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(1).Value.ToString
                newRow.Item("MNG_DIV") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(3).Value.ToString
                newRow.Item("MNG_NO") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(4).Value.ToString
                newRow.Item("EXCLUSIVE_GRP_CD") = Convert.ToString(dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(7).Value)
                newRow.Item("CONNECT_POSITION_DIV") = strSeqNo
                ' SEQ_NO is taken from the row count before the add, so it numbers rows in the
                ' order they were added, while the sort below sets the order of the rows
                ' themselves.
                newRow.Item("SEQ_NO") = rowNoTmp + 1
                DataMTM_DISEASE_MDFR_TAIL.Rows.Add(newRow)

                ' ToTable builds a new table and replaces the field. The grid must then be rebound
                ' to that new object, or it would keep showing the old one.
                Using dtvSort = New DataView(DataMTM_DISEASE_MDFR_TAIL)
                    dtvSort.Sort = "CONNECT_POSITION_DIV,MDFR_CD"
                    DataMTM_DISEASE_MDFR_TAIL = dtvSort.ToTable
                End Using

                dgv037BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_TAIL
            Else
                Dim newRow As DataRow
                newRow = DataMTM_DISEASE_MDFR_HEAD.NewRow()
                newRow.Item("MDFR_CD") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(0).Value.ToString
                newRow.Item("MDFR_NM") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(1).Value.ToString
                newRow.Item("MNG_DIV") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(3).Value.ToString
                newRow.Item("MNG_NO") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(4).Value.ToString
                newRow.Item("EXCLUSIVE_GRP_CD") = Convert.ToString(dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(7).Value)
                ' The head branch stores the raw cell 5 text, which is non-empty here because only
                ' a value of 10 or more reaches this branch.
                newRow.Item("CONNECT_POSITION_DIV") = dgv027BRIVIVEL190F010.Rows(dgv027BRIVIVEL190F010.CurrentRow.Index).Cells(5).Value.ToString
                newRow.Item("SEQ_NO") = rowNoHead + 1
                DataMTM_DISEASE_MDFR_HEAD.Rows.Add(newRow)

                Using dtvSort = New DataView(DataMTM_DISEASE_MDFR_HEAD)
                    dtvSort.Sort = "CONNECT_POSITION_DIV,MDFR_CD"
                    DataMTM_DISEASE_MDFR_HEAD = dtvSort.ToTable
                End Using

                dgv029BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_HEAD
            End If

        Catch ex As Exception
            Throw
        End Try

' Each rejection jumps here, so no row is added and no grid is rebound.
Label1:
    End Sub
#End Region

#Region "ファンクション"
    ''' <summary>
    ''' Adds the picked candidate row through AddProc, showing a wait cursor while it runs.
    ''' </summary>
    Public Overrides Function F3KeyProc() As Boolean

        log(clsSysMst.logLevel.DBG, "F3KeyProc", "Ｆ３キー押下 Start")

        Try
            ' The base handler runs first, and its return value is ignored.
            MyBase.F3KeyProc()

            log(clsSysMst.logLevel.DBG, "btn033BRIVIVEL190F010_Click", "追加ボタンクリック Start")

            ' Leaving here returns the Boolean default, False, instead of True. The Finally block
            ' still resets the cursor.
            If dgv027BRIVIVEL190F010.CurrentRow Is Nothing OrElse dgv027BRIVIVEL190F010.CurrentRow.Index < 0 Then Exit Function

            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            AddProc()

        Catch ex As Exception
            Throw
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Runs the base F7 handler, then UpdProc, and returns True unless an exception is rethrown.
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean

        log(clsSysMst.logLevel.DBG, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            MyBase.F7KeyProc()

            UpdProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Closes the screen through EndProc after the base F12 handler.
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean

        log(clsSysMst.logLevel.DBG, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            MyBase.F12KeyProc()

            ' Turning off automatic validation first means the focused control's validation cannot
            ' block EndProc while the form closes.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            Call EndProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Runs the base F11 handler, then SearchProc.
    ''' </summary>
    Public Overrides Function F11KeyProc() As Boolean

        log(clsSysMst.logLevel.DBG, "F11KeyProc", "Ｆ１１キー押下 Start")

        Try
            MyBase.F11KeyProc()

            SearchProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

#End Region

#Region "ＥＮＴＥＲキー押下"

    ''' <summary>
    ''' Enter on the candidate grid adds the current row. For any other control, handling passes to
    ''' the base class.
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean

        log(clsSysMst.logLevel.DBG, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try

            Select Case Me.ActiveControl.Name

                Case dgv027BRIVIVEL190F010.Name

                    Windows.Forms.Cursor.Current = Cursors.WaitCursor

                    ' When the grid has no valid current cell, the base Enter behaviour applies
                    ' and nothing is added.
                    If dgv027BRIVIVEL190F010.CurrentCell Is Nothing OrElse _
                        dgv027BRIVIVEL190F010.CurrentCell.ColumnIndex < 0 OrElse _
                        dgv027BRIVIVEL190F010.CurrentCell.RowIndex < 0 Then

                        Return MyBase.EnterProc()
                    End If

                    AddProc()

                    ' Returning True here skips the base Enter handling once AddProc has run.
                    Return True
            End Select
            Return MyBase.EnterProc()

        Catch ex As Exception
            Throw
        Finally
            ' The cursor is reset on every path, including the ones that never set the wait
            ' cursor.
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Function
#End Region

End Class
