' Builds sort strings for DataTable-bound grids from named sets of column criteria. Callers
' register criteria lists with Add. SortRow or SortNoItemRow then joins one list into a
' DataView.Sort expression. SortRow also toggles the clicked column's header glyph and scrolls
' back to the top.
Imports System.Collections
Imports TELREMEX
Public Class clsGridSort

#Region "Declaration Constant and Variables"
    
    Enum Enum_SortType
        SortNone = 0
        SortAsc = 1
        SortDesc = 2
    End Enum
    ''' <summary>
    ''' Keyed by item name. Each value is an ArrayList of DictionaryEntry, whose Key is a column
    ''' name and whose Value is an Enum_SortType. SortedList.Add throws on a duplicate key.
    ''' </summary>
    Dim _CriteriaList As New SortedList

#End Region

    Sub Clear()
        Try
            _CriteriaList.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Sub Add(ByVal key As String, ByVal arData As ArrayList)
        Try
            _CriteriaList.Add(key, arData)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Function getItm(ByVal key As String) As ArrayList
        Try
            Return CType(_CriteriaList(key), ArrayList)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Sub SortRow(ByVal dgv As DataGridView, ByVal itemname As String, ByVal colidx As Integer)
        Try
            SortRowMain(dgv, itemname, colidx, True)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Sub SortRow(ByVal dgv As DataGridView, ByVal itemname As String, ByVal colidx As Integer, ByVal setFocus As Boolean)
        Try
            SortRowMain(dgv, itemname, colidx, setFocus)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Sub SortNoItemRow(ByVal dgv As DataGridView, ByVal itemname As String)
        Try
            Dim sort As String = Nothing
            ' DirectCast throws unless the grid is bound directly to a DataTable. Sorting its
            ' DefaultView reorders the bound rows.
            Dim dt As DataTable = DirectCast(dgv.DataSource, DataTable)
            Dim dv As DataView = dt.DefaultView
            Dim stat As ArrayList = CType(_CriteriaList(itemname), ArrayList)

            ' Here SortNone counts as ascending. Entries are joined in list order, so the first
            ' entry is the primary sort key.
            For Each i1 As DictionaryEntry In stat
                Select Case i1.Value
                    Case Enum_SortType.SortNone
                        sort &= i1.Key & ","
                    Case Enum_SortType.SortAsc
                        sort &= i1.Key & ","
                    Case Enum_SortType.SortDesc
                        sort &= i1.Key & " DESC,"
                End Select
            Next

            If Not String.IsNullOrEmpty(sort) Then
                ' Drops the trailing comma left by the last entry.
                sort = sort.Substring(0, sort.Length - 1)
                dv.Sort = sort
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SortRowMain(ByVal dgv As DataGridView, ByVal itemname As String, ByVal colidx As Integer, ByVal setFocus As Boolean)
        Dim sort As String = Nothing
        Dim sortdir As SortOrder = SortOrder.None
        Dim cls As clsCom = Nothing

        Try
            cls = New clsCom
            With dgv
                ' Sorting is skipped for an empty grid or a column whose SortMode is not
                ' Programmatic.
                If .Rows.Count <= 0 Then Exit Sub
                If .Columns(colidx).SortMode <> DataGridViewColumnSortMode.Programmatic Then Exit Sub
                If TypeOf dgv Is BT_DataGridView Then
                    CType(dgv, BT_DataGridView).HeadSort = True
                End If

                Dim dt As DataTable = DirectCast(dgv.DataSource, DataTable)
                Dim dv As DataView = dt.DefaultView
                Dim col As DataGridViewColumn = .Columns(colidx)
                Dim stat As ArrayList = CType(_CriteriaList(itemname), ArrayList)

                ' An unregistered item name gives Nothing, which fails the TypeOf test, so the
                ' method returns without sorting.
                If TypeOf stat Is ArrayList = False OrElse stat.Count = 0 Then
                    Exit Sub
                End If

                For Each i1 As DictionaryEntry In stat
                    Select Case i1.Value
                        Case Enum_SortType.SortNone
                            ' SortNone entries follow the clicked column's glyph, which flips them
                            ' to DESC when it is currently ascending. Fixed SortAsc and SortDesc
                            ' entries never change. Example: (A, SortNone), (B, SortDesc) with an
                            ' ascending glyph gives "A DESC,B DESC".
                            If i1.Value = Enum_SortType.SortNone Then
                                If col.HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                                    sort &= i1.Key & " DESC,"
                                Else
                                    sort &= i1.Key & ","
                                End If
                            End If
                        Case Enum_SortType.SortAsc
                            sort &= i1.Key & ","
                        Case Enum_SortType.SortDesc
                            sort &= i1.Key & " DESC,"
                    End Select
                Next

                ' The glyph is the only stored toggle state. It is set by hand because
                ' programmatic sort mode does not draw it.
                If col.HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                    sortdir = SortOrder.Descending
                Else
                    sortdir = SortOrder.Ascending
                End If

                sort = sort.Substring(0, sort.Length - 1)
                dv.Sort = sort

                col.HeaderCell.SortGlyphDirection = sortdir
                col = Nothing

                With dgv
                    If .Rows.Count > 0 Then
                        'scroll to to the top after Grid Sort
                        cls.setFirstCellSelect(dgv, Nothing, -1)
                        ' Returns the view to the first row, since the old scroll position points
                        ' at unrelated rows after reordering.
                        .FirstDisplayedScrollingRowIndex = 0

                        If setFocus = True Then .Select()
                    End If
                End With
            End With
        Catch ex As Exception
            Throw
        Finally
            cls = Nothing
        End Try
    End Sub
End Class
