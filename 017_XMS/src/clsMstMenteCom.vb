' Drives two master-maintenance screens from column metadata: a single-record editor with a result
' grid (XMS000F020) and an all-rows entry form (XMS000F040). For the first form, each clsColumn in
' _Frm.Columns links a table column to an input control. Flags on the column mark it as an update
' item, search item, primary key, required field or sort key. Helper methods turn those flags into
' SELECT, INSERT, UPDATE and DELETE text with @ColumnName placeholders, and matching setSqlParam*
' methods bind the control values by walking the same columns in the same order. Reads open their
' own clsDB, while writes run on a clsDB the caller passes in. For the second form, clsRow and
' clsRowControl describe a grid of row containers and per-row controls, which are loaded,
' validated, and saved by deleting the whole table and inserting every row again.
Option Explicit On

Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsMisc
Imports XCM.PUB_SUB
Imports TELREMEX.clsConst
Imports XCM.msgcls
Imports TELREMEX.BT_MultiComboBox
Imports TELREMEX.clsMSG

Imports System.Windows.Forms

''' <summary>
''' Implements IDisposable so an instance can sit in a Using block, as selectRowFromData does; there
''' is nothing to release beyond setting the disposed flag.
''' </summary>
Public Class clsMstMenteCom
    Implements IDisposable
#Region "変数／定数宣言"
    Protected disposed As Boolean = False

    '2014/04/23 ToolTip文字化け対策

    Public Const C_SORTGLYPH_WIDTH = 12
    Public Const C_MARGIN_WIDTH = 8
    Public Const C_GRIDVSCROLL_WIDTH = 20
    Public Const C_GRIDHEADER_HEIGHT = 25
    Public Const C_GRIDDATA_HEIGHT = 22

    ''' <summary>
    ''' Only one of _Frm and _FrmAllEnt is assigned, depending on which constructor ran. Methods
    ''' outside the XMS000F040 region dereference _Frm, and methods inside it dereference
    ''' _FrmAllEnt, so calling a method meant for the other form raises NullReferenceException.
    ''' </summary>
    Public _Frm As XMS000F020
    Public _FrmAllEnt As XMS000F040

    ''' <summary>
    ''' Saved search state is the SQL text plus three parallel lists, where index i of each list
    ''' holds one parameter's name, DbType and value. setSqlParamSearchDa fills them on a fresh
    ''' instance and setDataToGridFromPrev replays them, so the three counts must stay equal.
    ''' </summary>
    Public strPrevSql As String
    Public aryPrevParam As ArrayList
    Public aryPrevDBType As ArrayList
    Public aryPrevValue As ArrayList

#End Region
    Protected Sub Dispose(ByVal disposing As Boolean)

        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Call Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Leaves the saved-search fields Nothing, so calling setDataToGridFromPrev on such an instance
    ''' runs no query and binds an empty DataTable.
    ''' </summary>
    Sub New(pFrm As XMS000F020)
        MyBase.New()
        _Frm = pFrm
    End Sub

    ''' <summary>
    ''' With bClear True the saved-search fields start as an empty SQL string and three empty lists,
    ''' ready for setSqlParamSearchDa to append to. With False they stay Nothing, as with the
    ''' one-argument constructor.
    ''' </summary>
    Sub New(pFrm As XMS000F020, bClear As Boolean)
        MyBase.New()
        Try
            _Frm = pFrm
            If bClear Then
                strPrevSql = String.Empty
                aryPrevParam = New ArrayList
                aryPrevDBType = New ArrayList
                aryPrevValue = New ArrayList
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Used for the all-rows entry form; _Frm stays Nothing, so only the methods in the XMS000F040
    ''' region apply to this instance.
    ''' </summary>
    Sub New(pFrm As XMS000F040)
        MyBase.New()
        _FrmAllEnt = pFrm
    End Sub


    ''' <summary>
    ''' Blanks the controls of update-item columns. With the default True every such control is
    ''' cleared; with False, search-item columns keep their text so the search key stays on screen.
    ''' Example: with CODE (search and update item) and NAME (update item), True clears both and
    ''' False clears only NAME. Columns that are not update items, or have no control, are never
    ''' touched.
    ''' </summary>
    Public Sub clearScreen(Optional bSearchKeyClear As Boolean = True)
        Dim bcls As BRIVIVEL.clsCom = Nothing
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return

            bcls = New BRIVIVEL.clsCom()
            For Each column As clsColumn In _Frm.Columns
                If column.UpdateItem AndAlso column.Control IsNot Nothing Then
                    If bSearchKeyClear = False Then
                        If column.SearchItem = False Then
                            ' Multi-column combo boxes are reset through setComboValue rather than
                            ' Text, the same way setDataFromGrid and selectRowFromData fill them.
                            If TypeOf (column.Control) Is BT_MultiComboBox Then
                                Call bcls.setComboValue(column.Control, String.Empty)
                            Else
                                column.Control.Text = String.Empty
                            End If
                        End If
                    Else
                        If TypeOf (column.Control) Is BT_MultiComboBox Then
                            Call bcls.setComboValue(column.Control, String.Empty)
                        Else
                            column.Control.Text = String.Empty
                        End If
                    End If
                End If
            Next
        Catch
            Throw
        Finally
            bcls = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the whole table, or the form's own SelectText query, into the grid with no WHERE
    ''' clause and no parameters. The sort order from getOrderString is appended only when at least
    ''' one column has a sort number.
    ''' </summary>
    Public Sub setDataToGrid()
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return

            Using db As New clsDB(ctlConfigData, False)            '----- DB接続
                Using dtData As New DataTable()
                    With db
                        Dim strOrderString As String = getOrderString()
                        Dim strSql As String
                        ' Without SelectText, the select list is every update-item column. With
                        ' it, the custom query is wrapped as a derived table named TBL so that
                        ' ORDER BY applies to its output. Example: SelectText "SELECT A,B FROM T"
                        ' sorted on A gives SELECT * FROM (SELECT A,B FROM T) TBL ORDER BY A plus
                        ' the direction word.
                        If String.IsNullOrEmpty(_Frm.SelectText) Then
                            Dim strOrder As String = String.Empty
                            Dim strItem As String = getItemString()
                            If Not String.IsNullOrEmpty(strOrderString) Then strOrder = String.Format("ORDER BY {0}", strOrderString)
                            strSql = String.Format("SELECT {0} FROM {1} {2}", strItem, _Frm.TableName, strOrder)
                        Else
                            strSql = String.Format("SELECT * FROM ({0}) TBL {1}", _Frm.SelectText, If(String.IsNullOrEmpty(strOrderString), String.Empty, String.Format("ORDER BY {0}", strOrderString)))
                        End If
                        .setSQLDa(strSql, False)
                        .execQueryDa(dtData)
                    End With
                    _Frm.dgv001XMS000F020.DataSource = dtData
                End Using
            End Using
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs the query saved by an earlier setDataToGridFromSearch, binding each saved parameter
    ''' by index. If the SQL or any list is missing, no query runs, and the grid still receives a
    ''' new empty DataTable, which clears it.
    ''' </summary>
    Public Sub setDataToGridFromPrev()
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            Using db As New clsDB(ctlConfigData, False)
                Using dtData As New DataTable()
                    With db
                        If Not String.IsNullOrEmpty(strPrevSql) AndAlso aryPrevParam IsNot Nothing AndAlso aryPrevDBType IsNot Nothing AndAlso aryPrevValue IsNot Nothing Then
                            .setSQLDa(strPrevSql, False)
                            ' The three lists are read with the same index, so a list shorter than
                            ' aryPrevParam throws ArgumentOutOfRangeException.
                            For i As Integer = 0 To aryPrevParam.Count - 1
                                .setParamDa(aryPrevParam(i), aryPrevDBType(i))
                                .setValDa(aryPrevParam(i), aryPrevValue(i))
                            Next
                            .execQueryDa(dtData)
                        End If
                    End With
                    _Frm.dgv001XMS000F020.DataSource = dtData
                End Using
            End Using
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs a search filtered by the non-blank search controls, shows the result, and returns a new
    ''' instance that carries the SQL and bound parameters so the grid can later be refreshed
    ''' through setDataToGridFromPrev. Returns Nothing without querying when the form has no
    ''' columns. With bScreenClear True, clearScreen runs afterwards with its default, so the search
    ''' keys are cleared too.
    ''' </summary>
    Public Function setDataToGridFromSearch(Optional bScreenClear As Boolean = True) As clsMstMenteCom
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing
            Dim strOrderBy As String = String.Empty
            Dim strItem As String = getItemString()
            Dim strWhere As String = getSearchString()
            Dim strOrder As String = getOrderString()
            Dim strSql As String
            Dim tmpSearch As clsMstMenteCom
            If Not String.IsNullOrEmpty(strOrder) Then strOrderBy = String.Format("ORDER BY {0}", strOrder)
            ' The WHERE text from getSearchString goes before ORDER BY. On the SelectText path,
            ' the filtered column names refer to columns of the TBL derived table.
            If String.IsNullOrEmpty(_Frm.SelectText) Then
                strSql = String.Format("SELECT {0} FROM {1} {2} {3}", strItem, _Frm.TableName, strWhere, strOrderBy)
            Else
                strSql = String.Format("SELECT * FROM ({0}) TBL {1} {2}", _Frm.SelectText, strWhere, strOrderBy)
            End If

            Using db As New clsDB(ctlConfigData, False)
                Using dtData As New DataTable()
                    With db
                        .setSQLDa(strSql, False)
                        ' Parameters are bound after setSQLDa and before execQueryDa. The returned
                        ' instance already holds their names, types and values, and only the SQL
                        ' text is added here.
                        tmpSearch = setSqlParamSearchDa(db)
                        tmpSearch.strPrevSql = strSql
                        .execQueryDa(dtData)
                    End With
                    _Frm.dgv001XMS000F020.DataSource = dtData
                End Using
            End Using
            If bScreenClear Then Call clearScreen()
            Return tmpSearch
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the matching rows as a DataTable instead of showing them, using the same SELECT text
    ''' as a table-based search. It binds a parameter for every column through
    ''' setSqlParamWhereAllDa, including columns that the WHERE text does not reference.
    ''' </summary>
    Public Function getDataTable(SearchColumns As clsColumnCollection) As DataTable
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing
            Dim strOrderBy As String = String.Empty
            Dim strItem As String = getItemString()
            Dim strWhere As String = getSearchString()
            Dim strOrder As String = getOrderString()
            If Not String.IsNullOrEmpty(strOrder) Then strOrderBy = String.Format("ORDER BY {0}", strOrder)
            Dim strSql As String = String.Format("SELECT {0} FROM {1} {2} {3}", strItem, _Frm.TableName, strWhere, strOrderBy)
            Using db As New clsDB(ctlConfigData, False)
                Using dtData As New DataTable()
                    With db
                        .setSQLDa(strSql, False)
                        setSqlParamWhereAllDa(db)
                        .execQueryDa(dtData)
                    End With
                    Return dtData
                End Using
            End Using
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Attaches each column's ToolTipText to its control on a new ToolTip with ShowAlways set, so
    ''' tips appear even when the form is not active. Columns without text or without a control are
    ''' skipped.
    ''' </summary>
    Public Sub setToolTips(ByVal ttp As ToolTip)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Exit Sub
            ttp = New ToolTip

            '2014/04/23 ToolTipがVistaで文字化けする障害に対応

            ttp.ShowAlways = True
            '2014/04/23 ToolTipがVistaで文字化けする障害に対応

            For Each column As clsColumn In _Frm.Columns
                If Not String.IsNullOrEmpty(column.ToolTipText) AndAlso column.Control IsNot Nothing Then
                    ttp.SetToolTip(column.Control, column.ToolTipText)
                End If
            Next
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any column is flagged as a search item; returns False when no column
    ''' is, or when there are no columns.
    ''' </summary>
    Public Function isSearch() As Boolean
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return False
            For Each column As clsColumn In _Frm.Columns
                If column.SearchItem Then Return True
            Next
            Return False
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs ValidateChildren first and returns False at once if any child control's validation
    ''' fails. Then each required column whose control value is empty gets an E0001 entry, with its
    ''' control name and caption, in the form's error list. The final check reads the form's total
    ''' error count, so entries added before this call also make it fail. With no columns there is
    ''' nothing to check, so it returns True. GetValue trims only BT_Mask text, so an ordinary text
    ''' box holding spaces counts as filled.
    ''' </summary>
    Public Function isRequired() As Boolean
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return True
            If Not _Frm.ValidateChildren Then Return False
            For Each column As clsColumn In _Frm.Columns
                If column.Required Then
                    If String.IsNullOrEmpty(GetValue(column.Control)) Then _Frm.addErrList("E0001", column.Control.Name, column.Caption)
                End If
            Next
            If _Frm.getErrCount > 0 Then Return False

            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns True when a row with the current primary-key control values exists. It uses its own
    ''' clsDB connection, separate from the db that modifyData's caller supplies for the write. The
    ''' function name doubles as the result variable: it starts True and is set False when the query
    ''' returns no rows. With no key column the WHERE text is empty, so any row in the table gives
    ''' True.
    ''' </summary>
    Private Function selectData() As Boolean
        Selectdata = True
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return False
            Dim strItem As String = String.Empty
            strItem = getItemString()
            Dim strWhere As String = getWhereString()
            Dim strSql As String = String.Format("SELECT {0} FROM {1} {2}", strItem, _Frm.TableName, strWhere)
            Using db As New clsDB(ctlConfigData, False)
                Using dtData As New DataTable()
                    With db
                        .setSQLDa(strSql, False)
                        setSqlParamWhereDa(db)
                        .execQueryDa(dtData)
                    End With
                    If dtData Is Nothing OrElse dtData.Rows.Count <= 0 Then SelectData = False
                End Using
            End Using
            Return SelectData
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Saves the current record as an upsert: UPDATE when selectData finds the key, INSERT
    ''' otherwise. Both writes go through the caller's db, while the existence check does not.
    ''' </summary>
    Public Sub modifyData(db As clsDB)
        Try
            If selectData() Then
                Call updateData(db)
            Else
                Call insertData(db)
            End If
        Catch
            Throw
        End Try
    End Sub

    Private Sub updateData(db As clsDB)
        Try
            If (_Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0) Then Return
            Dim strSet As String = getUpdateItemString()
            Dim strWhere As String = getWhereString()
            Dim strSql As String = String.Format("UPDATE {0} SET {1} {2}", _Frm.TableName, strSet, strWhere)
            With db
                .setSQL(strSql, False)
                setSqlParam(db)
                .execNonQuery(False)
            End With
        Catch ex As SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row. The column list is the update items followed by the two audit columns,
    ''' getInsertItemString emits placeholders in the same order, and setSqlParam binds them. All
    ''' three must keep walking _Frm.Columns with the same UpdateItem filter.
    ''' </summary>
    Private Sub insertData(db As clsDB)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count < 0 Then Return
            Dim strItem As String = getItemString() & ", LASTUPDUSER_CD, LASTUPD_DT"
            Dim strValues As String = getInsertItemString()
            Dim strSql As String = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", _Frm.TableName, strItem, strValues)
            With db
                .setSQL(strSql, False)
                setSqlParam(db)
                .execNonQuery(False)
            End With
        Catch ex As SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the rows matching the primary-key controls, binding only the key parameters through
    ''' setSqlParamWhere. With no key column, getWhereString returns an empty string and the
    ''' statement has no WHERE clause.
    ''' </summary>
    Public Sub deleteData(db As clsDB)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            Dim strWhere As String = getWhereString()
            Dim strSql As String = String.Format("DELETE FROM {0} {1}", _Frm.TableName, strWhere)
            With db
                .setSQL(strSql, False)
                setSqlParamWhere(db)
                .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the update-item column names, comma-separated in collection order, used both as a
    ''' SELECT list and as the INSERT column list. Substring removes the trailing comma, so at least
    ''' one update item is needed; with none, Substring(0, -1) throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Function getItemString() As String
        Try
            Dim strItem As String = String.Empty
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count < 0 Then Return Nothing
            For Each column As clsColumn In _Frm.Columns
                If column.UpdateItem Then strItem &= column.ColumnName & ","
            Next
            strItem = strItem.Substring(0, strItem.Length - 1)
            Return strItem
        Catch
            Throw
        End Try
    End Function


    Private Function getUpdateItemString() As String
        Try
            Dim strItem As String = String.Empty
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing
            Dim cnt As Integer = 0
            For Each column As clsColumn In _Frm.Columns
                If column.UpdateItem Then
                    cnt += 1
                    Dim strParam As String = "@" & column.ColumnName
                    strItem &= String.Format("{0} = {1}", column.ColumnName, strParam) & ","
                End If
            Next
            strItem &= String.Format("{0} = {1}", "LASTUPDUSER_CD", "@LASTUPDUSER_CD") & ","
            strItem &= String.Format("{0} = {1}", "LASTUPD_DT", "@LASTUPD_DT")
            Return strItem
        Catch
            Throw
        End Try
    End Function

    Private Function getInsertItemString() As String
        Try
            Dim strItem As String = String.Empty
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing
            Dim cnt As Integer = 0
            For Each column As clsColumn In _Frm.Columns
                If column.UpdateItem Then
                    cnt += 1
                    strItem &= "@" & column.ColumnName & ","
                End If
            Next
            strItem &= "@LASTUPDUSER_CD, @LASTUPD_DT"
            Return strItem
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds the ORDER BY text from columns with a positive SortItemNo and a SortOrder other than
    ''' None. The SortedDictionary keyed by SortItemNo puts them in ascending number order whatever
    ''' their column order, and each entry uses the enum member name as its direction word. Example:
    ''' NAME with number 1 and CODE with number 2 give "NAME x,CODE y", where x and y are their
    ''' SortOrder names. Two columns sharing a number make Add throw ArgumentException. With no sort
    ''' columns the result is empty, which callers treat as no ORDER BY.
    ''' </summary>
    Private Function getOrderString() As String
        Dim dic As SortedDictionary(Of Integer, String)
        Dim strOrder As String = String.Empty
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing

            dic = New SortedDictionary(Of Integer, String)
            For Each column As clsColumn In _Frm.Columns
                If column.SortItemNo > 0 AndAlso column.SortOrder <> clsColumn.ENUM_SORT_ORDER.None Then
                    dic.Add(column.SortItemNo, column.ColumnName & Space(1) & column.SortOrder.ToString())
                End If
            Next
            For Each kvp As KeyValuePair(Of Integer, String) In dic
                strOrder &= kvp.Value & ","
            Next
            If strOrder.Length > 0 Then strOrder = strOrder.Substring(0, strOrder.Length - 1)
            Return strOrder
        Catch
            Throw
        Finally
            dic = Nothing
        End Try
    End Function

    Private Function fSort(ByVal kvp1 As KeyValuePair(Of Integer, String), _
            ByVal kvp2 As KeyValuePair(Of Integer, String)) As Integer
        Try
            Return kvp2.Value - kvp1.Value
        Catch ex As Exception
            Throw
        End Try

    End Function

    Private Function getWhereString() As String
        Try
            Dim strItem As String = String.Empty
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing
            Dim cnt As Integer = 0
            For Each column As clsColumn In _Frm.Columns
                If column.PrimaryKey Then
                    cnt += 1
                    Dim strParam As String = String.Format("@{0}", column.ColumnName)
                    If cnt = 1 Then
                        strItem &= String.Format("WHERE {0} = {1}", column.ColumnName, strParam)
                    Else
                        strItem &= String.Format(" AND {0} = {1}", column.ColumnName, strParam)
                    End If
                End If
            Next
            Return strItem

        Catch
            Throw
        End Try
    End Function

    Private Function getSearchString() As String
        Try
            Dim strItem As String = String.Empty
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing
            Dim cnt As Integer = 0
            For Each column As clsColumn In _Frm.Columns
                ' This test must stay identical to the one in setSqlParamSearchDa, or a
                ' placeholder in the text would have no bound parameter.
                If Not String.IsNullOrEmpty(GetValue(column.Control).Trim) Then
                    If column.SearchItem Then
                        cnt += 1
                        Dim strParam As String = String.Format("@{0}", column.ColumnName)
                        If cnt = 1 Then
                            If column.SearchLike Then
                                strItem &= String.Format("WHERE {0} Like {1}", column.ColumnName, strParam)
                            Else
                                strItem &= String.Format("WHERE {0} = {1}", column.ColumnName, strParam)
                            End If
                        Else
                            If column.SearchLike Then
                                strItem &= String.Format(" AND {0} Like {1}", column.ColumnName, strParam)
                            Else
                                strItem &= String.Format(" AND {0} = {1}", column.ColumnName, strParam)
                            End If

                        End If
                    End If
                End If
            Next
            Return strItem

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Binds one parameter per primary-key column, named as in getWhereString, using the non-Da
    ''' calls that pair with setSQL and execNonQuery in deleteData.
    ''' </summary>
    Private Sub setSqlParamWhere(db As clsDB)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            Dim cnt As Integer = 0
            With db
                For Each column As clsColumn In _Frm.Columns
                    If column.PrimaryKey Then
                        cnt += 1
                        Dim strParam As String = String.Format("@{0}", column.ColumnName)
                        .setParam(strParam, CInt(column.DbType))
                        .setVal(strParam, GetValue(column.Control))
                    End If
                Next
            End With
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Does the same key binding with the Da calls, for selectData's query that fills a DataTable.
    ''' </summary>
    Private Sub setSqlParamWhereDa(db As clsDB)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            Dim cnt As Integer = 0
            With db
                For Each column As clsColumn In _Frm.Columns
                    If column.PrimaryKey Then
                        cnt += 1
                        Dim strParam As String = String.Format("@{0}", column.ColumnName)
                        .setParamDa(strParam, CInt(column.DbType))
                        .setValDa(strParam, GetValue(column.Control))
                    End If
                Next
            End With
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Binds every column, not only search items, so any placeholder getSearchString can emit has a
    ''' value. SearchLike search items get their value wrapped in %, so abc becomes %abc%; every
    ''' other column gets the raw control value.
    ''' </summary>
    Private Sub setSqlParamWhereAllDa(db As clsDB)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            Dim cnt As Integer = 0
            With db
                For Each column As clsColumn In _Frm.Columns
                    cnt += 1
                    Dim strParam As String = String.Format("@{0}", column.ColumnName)
                    .setParamDa(strParam, CInt(column.DbType))
                    .setValDa(strParam, If(column.SearchItem AndAlso column.SearchLike, "%" & GetValue(column.Control) & "%", GetValue(column.Control)))
                Next
            End With
        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Binds the search parameters and records each one on a new instance built with bClear True,
    ''' so its three lists grow by one entry together per bound parameter. The loop applies the same
    ''' blank-and-SearchItem test as getSearchString, and the caller adds strPrevSql afterwards.
    ''' </summary>
    Private Function setSqlParamSearchDa(db As clsDB) As clsMstMenteCom
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return Nothing
            Dim cnt As Integer = 0

            Dim tmpSearch As New clsMstMenteCom(_Frm, True)

            With db
                For Each column As clsColumn In _Frm.Columns
                    If Not String.IsNullOrEmpty(GetValue(column.Control).Trim) Then
                        If column.SearchItem Then
                            cnt += 1
                            Dim strParam As String = String.Format("@{0}", column.ColumnName)
                            .setParamDa(strParam, CInt(column.DbType))
                            tmpSearch.aryPrevParam.Add(strParam)
                            tmpSearch.aryPrevDBType.Add(column.DbType)
                            ' The stored value is the same %-wrapped string that was bound, so a
                            ' replay matches what the original search matched.
                            If column.SearchLike Then
                                .setValDa(strParam, "%" & GetValue(column.Control) & "%")
                                tmpSearch.aryPrevValue.Add("%" & GetValue(column.Control) & "%")
                            Else
                                .setValDa(strParam, GetValue(column.Control))
                                tmpSearch.aryPrevValue.Add(GetValue(column.Control))
                            End If
                        End If
                    End If
                Next
            End With
            Return tmpSearch
        Catch
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Binds every update item from its control, then the audit pair: LASTUPDUSER_CD from the
    ''' form's _userID and LASTUPD_DT from Now, the local clock at bind time. updateData and
    ''' insertData share this method, and their SQL references exactly these names.
    ''' </summary>
    Private Sub setSqlParam(db As clsDB)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            Dim cnt As Integer = 0
            With db
                For Each column As clsColumn In _Frm.Columns
                    If column.UpdateItem Then
                        cnt += 1
                        Dim strParam As String = "@" & column.ColumnName
                        .setParam(strParam, CInt(column.DbType))
                        Dim strVAl As String = GetValue(column.Control)
                        .setVal(strParam, strVAl)
                    End If
                Next
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", _Frm._userID)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)
            End With
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies the grid's current row into the controls. With bSearchOnly True only search-item
    ''' controls are filled; with False only the other controls are, so the two modes split the
    ''' columns between them. Each value comes from the cell named after ColumnName via ToString, so
    ''' a DBNull cell becomes an empty string.
    ''' </summary>
    Public Sub setDataFromGrid(Optional ByVal bSearchOnly As Boolean = False)
        Dim bcls As BRIVIVEL.clsCom = Nothing
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            If _Frm.dgv001XMS000F020.CurrentRow.Index < 0 Then Return


            bcls = New BRIVIVEL.clsCom()
            For Each column As clsColumn In _Frm.Columns
                If column.Control IsNot Nothing Then
                    If bSearchOnly Then    '       Searchのみの時
                        If column.SearchItem Then
                            If TypeOf (column.Control) Is BT_MultiComboBox Then
                                Call bcls.setComboValue(column.Control, _Frm.dgv001XMS000F020.Rows(_Frm.dgv001XMS000F020.CurrentRow.Index) _
                                                                              .Cells(column.ColumnName) _
                                                                              .Value.ToString _
                                               )
                            Else
                                column.Control.Text = _Frm.dgv001XMS000F020.Rows(_Frm.dgv001XMS000F020.CurrentRow.Index) _
                                                        .Cells(column.ColumnName) _
                                                        .Value.ToString
                            End If
                        End If
                    Else
                        If column.SearchItem = False Then
                            If TypeOf (column.Control) Is BT_MultiComboBox Then
                                Call bcls.setComboValue(column.Control, _Frm.dgv001XMS000F020.Rows(_Frm.dgv001XMS000F020.CurrentRow.Index) _
                                                                              .Cells(column.ColumnName) _
                                                                              .Value.ToString _
                                               )
                            Else
                                column.Control.Text = _Frm.dgv001XMS000F020.Rows(_Frm.dgv001XMS000F020.CurrentRow.Index) _
                                                        .Cells(column.ColumnName) _
                                                        .Value.ToString
                            End If
                        End If
                    End If
                End If
            Next
        Catch
            Throw
        Finally
            bcls = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first control, in column order, that exists and is enabled; if none qualifies,
    ''' focus is left where it was.
    ''' </summary>
    Public Sub setFocus()
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return
            For Each column As clsColumn In _Frm.Columns
                If column.Control IsNot Nothing AndAlso column.Control.Enabled Then
                    column.Control.Select()
                    Exit For
                End If
            Next
        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Applies input permission in two passes. First, each hashtable entry maps a control name to a
    ''' stored Boolean; the control is looked up with getControl and given that value, and entries
    ''' whose value is Nothing are skipped. Second, every column control gets _enable, except
    ''' controls whose name is a key in the hashtable. Example: {txtCode: False} with _enable True
    ''' leaves txtCode disabled and enables the rest.
    ''' </summary>
    Public Sub setEnabled(ByVal _enable As Boolean, _
                            ByVal _haOriginalCtlArray As Hashtable)
        Try
            If _Frm.Columns Is Nothing OrElse _Frm.Columns.Count <= 0 Then Return

            '----- ハッシュテーブルキーの抽出
            Dim _originalEnable As Boolean = False

            If _haOriginalCtlArray IsNot Nothing Then
                For Each _key As String In _haOriginalCtlArray.Keys
                    If _haOriginalCtlArray(_key) Is Nothing Then
                        Continue For
                    End If
                    _originalEnable = _haOriginalCtlArray(_key)
                    Dim obj As System.Windows.Forms.Control

                    '------ コントロールの取得（ふだんは出てこない奴らがいるので、そのためのパッチあてコード
                    obj = TELREMEX.clsMisc.getControl(_Frm, _key)

                    '------ 取得したコントロールに使用可能制御ををかける
                    Select Case True
                        ' The custom BT_ controls are switched through CanInput rather than
                        ' Enabled; Labels are left alone, and any other control has Enabled set.
                        Case TypeOf (obj) Is TELREMEX.BT_MultiComboBox
                            CType(obj, TELREMEX.BT_MultiComboBox).CanInput = _originalEnable
                        Case TypeOf (obj) Is TELREMEX.BT_TextBox
                            CType(obj, TELREMEX.BT_TextBox).CanInput = _originalEnable
                        Case TypeOf (obj) Is TELREMEX.BT_Date
                            CType(obj, TELREMEX.BT_Date).CanInput = _originalEnable
                        Case TypeOf (obj) Is TELREMEX.BT_Number
                            CType(obj, TELREMEX.BT_Number).CanInput = _originalEnable
                        Case TypeOf (obj) Is Label
                            '-----(Labelに対しては操作を行いません
                        Case Else
                            obj.Enabled = _originalEnable
                    End Select
                Next
            End If

            '----- 画面に登録されているデフォルトのコントロールに対して使用可能制御をかける
            For Each col As clsColumn In _Frm.Columns
                _originalEnable = _enable

                If col.Control Is Nothing Then
                    Continue For
                End If

                '----- ハッシュテーブルに登録されているコントロールは変更しない
                If _haOriginalCtlArray IsNot Nothing AndAlso _
                    _haOriginalCtlArray.ContainsKey(col.Control.Name) Then
                    ' Both branches continue, so a control named in the hashtable is skipped here
                    ' whatever its stored value, keeping what the first pass gave it.
                    If _haOriginalCtlArray(col.Control.Name) Is Nothing Then
                        Continue For
                    End If
                    If Not _haOriginalCtlArray(col.Control.Name) Is Nothing Then
                        Continue For
                    End If
                End If

                '----- 取得したコントロールに対し、使用可能制御をかける
                Select Case True
                    Case TypeOf (col.Control) Is BT_MultiComboBox
                        CType(col.Control, BT_MultiComboBox).CanInput = _originalEnable
                    Case TypeOf (col.Control) Is BT_TextBox
                        CType(col.Control, BT_TextBox).CanInput = _originalEnable
                    Case TypeOf (col.Control) Is BT_Date
                        CType(col.Control, BT_Date).CanInput = _originalEnable
                    Case TypeOf (col.Control) Is BT_Number
                        CType(col.Control, BT_Number).CanInput = _originalEnable
                    Case TypeOf (col.Control) Is Label
                        '-----(Labelに対しては操作を行いません
                    Case Else
                        col.Control.Enabled = _originalEnable
                End Select
            Next
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Selects the grid row whose primary-key cells equal the key control values, stops at the
    ''' first match, and scrolls that row into view when it is visible but off screen. If nothing
    ''' matches, or the form has no key column, the selection is cleared.
    ''' </summary>
    Public Sub selectRow()
        Try
            Dim colIndex As Integer = -1                    '----- 初期表示colIndex
            Dim allColIndex As Integer = -1                    '----- 初期表示colIndex
            Dim rowSelected As Boolean = False           '----- Row選択制御用

            If _Frm.dgv001XMS000F020.Rows Is Nothing OrElse _Frm.dgv001XMS000F020.Rows.Count <= 0 Then Return

            Dim cnt As Integer = 0
            For Each row As DataGridViewRow In _Frm.dgv001XMS000F020.Rows
                Dim select_data As Boolean = True

                ' allColIndex keeps growing across rows, but colIndex is set only once, during the
                ' first row, to the position in _Frm.Columns of the first Visible column. That
                ' position is used as the grid's column index when scrolling, so the grid columns
                ' must follow _Frm.Columns order.
                For Each col As clsColumn In _Frm.Columns
                    allColIndex += 1

                    '----- 0から始まる
                    If col.PrimaryKey Then
                        ' cnt is never reset per row; it only shows that at least one key column
                        ' exists, so a form without a key never selects a row.
                        cnt += 1
                        ' Cells are compared through ToString against GetValue's text, so a number
                        ' or date cell matches only when its string form equals the control text
                        ' exactly.
                        If GetValue(col.Control) <> row.Cells(col.ColumnName).Value.ToString Then
                            select_data = False
                        End If
                    End If

                    '----- 一番最初に表示されているcolIndex
                    If col.Visible Then
                        If colIndex <= -1 Then
                            colIndex = allColIndex
                        End If
                    End If
                Next

                If select_data AndAlso cnt > 0 Then
                    row.Selected = True
                    rowSelected = True
                    '----- Row所得
                    If _Frm.dgv001XMS000F020.Rows(row.Index).Displayed = False Then
                        If _Frm.dgv001XMS000F020.Rows(row.Index).Visible Then
                            '----- 表示されていないかつ、Visibleの場合
                            _Frm.dgv001XMS000F020.FirstDisplayedScrollingRowIndex = row.Index

                            '----- colIndexも同様に
                            If colIndex > -1 Then
                                _Frm.dgv001XMS000F020.FirstDisplayedScrollingColumnIndex = colIndex
                            End If
                        End If
                    End If
                    Exit For
                End If
            Next

            If rowSelected = False Then
                _Frm.dgv001XMS000F020.ClearSelection()
            End If

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Finds the grid row matching the entered key through selectRow, called on a temporary
    ''' instance for the same form. It then copies that row's non-key update-item values into the
    ''' controls and enables btn007XMS000F010. Without a selected row, those controls are cleared
    ''' and the button is disabled. Key controls are never overwritten, so the entered key stays as
    ''' typed.
    ''' </summary>
    Public Sub selectRowFromData()
        Dim bcls As BRIVIVEL.clsCom = Nothing
        Try
            bcls = New BRIVIVEL.clsCom()
            Using srow As New clsMstMenteCom(_Frm)
                srow.selectRow()
            End Using
            If _Frm.dgv001XMS000F020.SelectedRows IsNot Nothing AndAlso _Frm.dgv001XMS000F020.SelectedRows.Count > 0 Then
                For Each column As clsColumn In _Frm.Columns
                    If column.PrimaryKey = False AndAlso column.UpdateItem Then
                        If TypeOf (column.Control) Is BT_MultiComboBox Then
                            Call bcls.setComboValue(column.Control, _Frm.dgv001XMS000F020.SelectedRows(0).Cells(column.ColumnName).Value.ToString)
                        Else
                            column.Control.Text = _Frm.dgv001XMS000F020.SelectedRows(0).Cells(column.ColumnName).Value.ToString
                        End If
                    End If
                Next
                _Frm.btn007XMS000F010.Enabled = True
            Else
                For Each column As clsColumn In _Frm.Columns
                    If column.PrimaryKey = False AndAlso column.UpdateItem Then
                        If TypeOf (column.Control) Is BT_MultiComboBox Then
                            Call bcls.setComboValue(column.Control, String.Empty)
                        Else
                            column.Control.Text = String.Empty
                        End If
                    End If
                Next
                _Frm.btn007XMS000F010.Enabled = False
            End If
        Catch
            Throw
        Finally
            bcls = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns a control's text for SQL values and checks. BT_Mask text is trimmed, any other
    ''' control's Text is returned as is, and a missing control gives an empty string, so callers
    ''' never receive Nothing. Example: " 123 " in a BT_Mask yields 123, but in a plain text box it
    ''' stays " 123 ".
    ''' </summary>
    Private Function GetValue(ByVal ctl As Control) As String
        Try
            If ctl IsNot Nothing Then
                If TypeOf (ctl) Is BT_Mask Then
                    Return CType(ctl, BT_Mask).Text.Trim
                Else
                    Return ctl.Text
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first column whose ColumnName equals the argument, or Nothing when none does.
    ''' </summary>
    Public Function getMstMenteColumn(ColumnName As String) As clsColumn
        Try
            For Each column As clsColumn In _Frm.Columns
                If column.ColumnName = ColumnName Then Return column
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function

#Region "XMS000F040"

    ''' <summary>
    ''' Blanks every named row control in every row. Controls are looked up by name inside each
    ''' row's own container, so the same ControlName appears once per row.
    ''' </summary>
    Public Sub clearScreenAllEnt()
        Try
            If _FrmAllEnt.Rows Is Nothing OrElse _FrmAllEnt.Rows.Count <= 0 Then Return
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count <= 0 Then Return
            For Each row As clsRow In _FrmAllEnt.Rows
                For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                    If Not String.IsNullOrEmpty(rowCtl.ControlName) Then row.Control.Controls(rowCtl.ControlName).Text = String.Empty
                Next
            Next

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the whole table, ordered by the primary-key row controls, into the row-by-column
    ''' layout. Row-header controls get each row's RowCaption. Each data row is then matched to the
    ''' screen row whose RowID equals the data row's header-column value, and that row's non-header
    ''' controls receive the matching column values. Data rows without a matching RowID are not
    ''' shown, and screen rows without data keep their current text.
    ''' </summary>
    Public Sub setDataToFormAllEnt()
        Try

            If _FrmAllEnt.Rows Is Nothing OrElse _FrmAllEnt.Rows.Count <= 0 Then Return
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count <= 0 Then Return
            Using db As New clsDB(ctlConfigData, False)            '----- DB接続
                Using dtData As New DataTable()
                    With db
                        Dim strSql As String
                        Dim strOrderBy As String = String.Empty
                        Dim strItem As String = getItemStringAllEnt()
                        Dim strOrder As String = getOrderStringAllEnt()

                        If Not String.IsNullOrEmpty(strOrder) Then strOrderBy = String.Format("ORDER BY {0}", strOrder)
                        strSql = String.Format("SELECT {0} FROM {1} {2}", strItem, _FrmAllEnt.TableName, strOrderBy)
                        .setSQLDa(strSql, False)
                        .execQueryDa(dtData)

                        '---------------------------------------------
                        '       行見出し項目の設定
                        '---------------------------------------------
                        For Each r As clsRow In _FrmAllEnt.Rows
                            ' Exit For means only the first RowHeader control in the list receives
                            ' the caption.
                            For Each rCol As clsRowControl In _FrmAllEnt.RowControls
                                If rCol.RowHeader Then
                                    r.Control.Controls(rCol.ControlName).Text = r.RowCaption
                                    Exit For
                                End If
                            Next
                        Next

                        '---------------------------------------------
                        '       項目の設定
                        '---------------------------------------------
                        For Each dRow As DataRow In dtData.Rows
                            For Each r As clsRow In _FrmAllEnt.Rows
                                For Each rCol As clsRowControl In _FrmAllEnt.RowControls
                                    If rCol.RowHeader = False Then
                                        ' The IDs are compared as strings: a screen row with RowID
                                        ' 01 takes its values from the data row whose header
                                        ' column reads 01, and a value of 1 would not match it.
                                        If r.RowID = GetRowIDAllEnt(dRow) Then
                                            r.Control.Controls(rCol.ControlName).Text = dRow(rCol.ColumnName).ToString
                                        End If
                                    End If
                                Next
                            Next
                        Next
                    End With
                End Using
            End Using

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same tooltip setup as setToolTips to each named row control in every row
    ''' container.
    ''' </summary>
    Public Sub setToolTipsAllEnt(ByVal ttp As ToolTip)
        Try
            If _FrmAllEnt.Rows Is Nothing OrElse _FrmAllEnt.Rows.Count <= 0 Then Exit Sub
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count <= 0 Then Exit Sub
            ttp = New ToolTip

            '2014/04/23 ToolTipがVistaで文字化けする障害に対応

            ttp.ShowAlways = True
            '2014/04/23 ToolTipがVistaで文字化けする障害に対応

            For Each r As clsRow In _FrmAllEnt.Rows
                For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                    If Not String.IsNullOrEmpty(rowCtl.ToolTipText) AndAlso Not String.IsNullOrEmpty(rowCtl.ControlName) Then
                        ttp.SetToolTip(r.Control.Controls(rowCtl.ControlName), rowCtl.ToolTipText)
                    End If
                Next
            Next
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs ValidateChildren, then adds an E0001 entry through addErrListParent, naming the row
    ''' container and the control, for each required row control whose value is empty. Unlike
    ''' isRequired, it returns False when there are no row controls. The result is False whenever
    ''' the form's error count is above zero.
    ''' </summary>
    Public Function isRequiredAllEnt() As Boolean
        Try
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count <= 0 Then Return False
            If Not _FrmAllEnt.ValidateChildren Then Return False
            For Each r As clsRow In _FrmAllEnt.Rows
                For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                    If rowCtl.Required Then
                        If String.IsNullOrEmpty(GetValueAllEnt(r, rowCtl.ControlName)) Then
                            _FrmAllEnt.addErrListParent("E0001", r.Control.Name, rowCtl.ControlName, rowCtl.Caption)
                        End If
                    End If
                Next rowCtl
            Next
            If _FrmAllEnt.getErrCount > 0 Then Return False
            Return True
        Catch
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Replaces the table's contents: every existing row is deleted, then the screen rows are
    ''' inserted again, both on the caller's db. The delete has to run first, or the new rows would
    ''' sit alongside the old ones.
    ''' </summary>
    Public Sub modifyDataAllEnt(db As clsDB, bCreateNotEntered As Boolean)
        Try
            Call deleteAllDataAllEnt(db)
            Call insertAllDataAllEnt(db, bCreateNotEntered)
        Catch ex As SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes every row of the table, with no filter and no parameters.
    ''' </summary>
    Public Sub deleteAllDataAllEnt(db As clsDB)
        Try
            With db
                .setSQL(String.Format("DELETE FROM {0}", _FrmAllEnt.TableName), False)
                .execNonQuery(False)
            End With
        Catch ex As SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Builds one INSERT text and runs it once per screen row, rebinding the parameters each time.
    ''' With bCreateNotEntered True every row is inserted; with False, only rows where
    ''' isEnteredAllEnt finds a filled non-header update control. The column list holds all row
    ''' controls while the placeholders hold only update items, so they line up only when every row
    ''' control is an update item.
    ''' </summary>
    Public Sub insertAllDataAllEnt(db As clsDB, bCreateNotEntered As Boolean)
        Try
            Dim strItem As String = getItemStringAllEnt() & ", LASTUPDUSER_CD, LASTUPD_DT"
            Dim strValues As String = getInsertItemStringAllEnt()
            Dim strSql As String = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", _FrmAllEnt.TableName, strItem, strValues)
            For Each r As clsRow In _FrmAllEnt.Rows
                If bCreateNotEntered Then
                    With db
                        .setSQL(strSql, False)
                        setSqlParamAllEnt(db, r)
                        .execNonQuery(False)
                    End With
                Else
                    If isEnteredAllEnt(r) Then
                        With db
                            .setSQL(strSql, False)
                            setSqlParamAllEnt(db, r)
                            .execNonQuery(False)
                        End With
                    End If
                End If

            Next

        Catch ex As SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Joins the column names of all row controls with commas, in order. Substring removes the
    ''' trailing comma, so at least one row control is needed.
    ''' </summary>
    Private Function getItemStringAllEnt() As String
        Dim strItem As String = String.Empty
        Try
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count < 0 Then Return Nothing
            For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                strItem &= rowCtl.ColumnName & ","
            Next
            strItem = strItem.Substring(0, strItem.Length - 1)
            Return strItem
        Catch
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Builds the ORDER BY text from the primary-key row controls in collection order; the result
    ''' is empty when no row control is a key.
    ''' </summary>
    Private Function getOrderStringAllEnt() As String
        Dim strItem As String = String.Empty
        Try
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count <= 0 Then Return Nothing
            For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                If rowCtl.PrimaryKey Then strItem &= rowCtl.ColumnName & ","
            Next
            If strItem.Length > 0 Then strItem = strItem.Substring(0, strItem.Length - 1)
            Return strItem
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the data row's value in the first RowHeader control's column, as a string, or
    ''' Nothing when no row control is a row header.
    ''' </summary>
    Private Function GetRowIDAllEnt(drow As DataRow) As String
        Try
            Dim strItem As String = Nothing
            For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                If rowCtl.RowHeader Then
                    strItem = drow(rowCtl.ColumnName).ToString
                    Exit For
                End If
            Next
            Return strItem
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reads a control in the row container by name and trims BT_Mask text, as GetValue does. An
    ''' unknown name makes Controls(name) return Nothing, and the Text access then throws.
    ''' </summary>
    Private Function GetValueAllEnt(row As clsRow, name As String) As String
        Try
            If TypeOf (row.Control.Controls(name)) Is BT_Mask Then
                Return CType(row.Control.Controls(name), BT_Mask).Text.Trim
            Else
                Return row.Control.Controls(name).Text
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function getInsertItemStringAllEnt() As String
        Dim strItem As String = String.Empty
        Try
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count <= 0 Then Return Nothing
            For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                If rowCtl.UpdateItem Then strItem &= "@" & rowCtl.ColumnName & ","
            Next
            strItem &= "@LASTUPDUSER_CD, @LASTUPD_DT"
            Return strItem
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Binds one row's values. The row-header column takes row.RowID rather than its control's
    ''' text, the other update items take their control values through GetValue, and the audit pair
    ''' uses the form's _userID and Now.
    ''' </summary>
    Private Sub setSqlParamAllEnt(db As clsDB, row As clsRow)
        Try
            If _FrmAllEnt.RowControls Is Nothing OrElse _FrmAllEnt.RowControls.Count <= 0 Then Return
            With db
                For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                    If rowCtl.UpdateItem Then
                        Dim strParam As String = "@" & rowCtl.ColumnName
                        .setParam(strParam, CInt(rowCtl.DbType))
                        If rowCtl.RowHeader Then
                            .setVal(strParam, row.RowID)
                        Else
                            .setVal(strParam, GetValue(row.Control.Controls(rowCtl.ControlName)))
                        End If
                    End If
                Next
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", _FrmAllEnt._userID)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)
            End With
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any non-header update control in the row has non-empty Text. The text is
    ''' not trimmed, so a control holding only spaces counts as entered.
    ''' </summary>
    Private Function isEnteredAllEnt(row As clsRow) As Boolean
        Try
            For Each rowCtl As clsRowControl In _FrmAllEnt.RowControls
                If rowCtl.RowHeader = False AndAlso rowCtl.UpdateItem Then
                    If (Not String.IsNullOrEmpty(row.Control.Controls(rowCtl.ControlName).Text)) Then Return True
                End If
            Next
            Return False
        Catch
            Throw
        End Try
    End Function


#End Region
End Class
