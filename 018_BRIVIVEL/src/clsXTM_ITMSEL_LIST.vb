Public Class clsXTM_ITMSEL_LIST

#Region "private 定数"
    ''' <summary>
    ''' Selects the parameter set that setSqlParam registers. The two select modes match the two
    ''' getter queries, the delete and insert modes serve exeUpdDispClm, and only the insert mode
    ''' adds the per-column parameters.
    ''' </summary>
    Private Enum Enum_SqlParam
        sqlSel_ITEMLIST = 1
        sqlSel_SELECTLIST = 2
        sqlDel_SELECTLIST = 3
        sqlIns_SELECTLIST = 4
    End Enum
#End Region

#Region "表示カラム取得"
    ''' <summary>
    ''' デフォルトのカラム一覧取得
    ''' </summary>
    ''' <param name="pScreencd">画面CD</param>
    ''' <param name="pGridcd">GRIDCD</param>
    ''' <returns>カラム一覧</returns>
    ''' <remarks></remarks>
    Public Function getDispDefaultClm(ByVal pScreencd As String, ByVal pGridcd As String) As ArrayList

        Dim arrData As ArrayList = Nothing
        Try
            arrData = New ArrayList
            ' Opens its own connection from the system config and disposes it when the Using block
            ' ends, so this query never runs inside a caller's transaction. The overload below
            ' shares the caller's connection instead.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)

                'SQL
                With db
                    ' Placeholder names must match the names setSqlParam registers, including
                    ' @SCREE_CD. Rows are sorted by DSPORDER, and setDispClm relies on this list
                    ' order rather than on the DSPORDER values themselves.
                    .setSQL("SELECT SCREEN_CD, GRID_CD, KEY_NO, DSP_NM, CHKSTATE, DSPORDER " _
                          & "FROM XTM_ITEMLIST " _
                          & "WHERE SCREEN_CD=@SCREE_CD AND GRID_CD=@GRID_CD " _
                          & "ORDER BY DSPORDER", False)

                    'sqlパラメータ設定
                    setSqlParam(db, Enum_SqlParam.sqlSel_ITEMLIST, pScreencd, pGridcd)

                    'SQL実行
                    .execQuery(GetType(datXTM_ITEMLIST), arrData, True)

                    'データが１件以上ある場合
                    If arrData.Count > 0 Then

                        Return arrData

                    Else
                        ' No rows gives Nothing, not an empty list, so callers must test for
                        ' Nothing before passing the result to setDispClm, whose loops read
                        ' parDisp.Count.
                        Return Nothing

                    End If

                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' デフォルトのカラム一覧取得
    ''' </summary>
    ''' <param name="pScreencd">画面CD</param>
    ''' <param name="pGridcd">GRIDCD</param>
    ''' <returns>カラム一覧</returns>
    ''' <remarks></remarks>
    Public Function getDispDefaultClm(ByVal db As TELREMEX.clsDB, ByVal pScreencd As String, ByVal pGridcd As String) As ArrayList

        ' Runs the same query as the overload above, but on the caller's clsDB, which is neither
        ' created nor disposed here. This lets the read share a connection or transaction the
        ' caller already holds.
        Dim arrData As ArrayList = Nothing
        Try
            arrData = New ArrayList
            'SQL
            With db
                .setSQL("SELECT SCREEN_CD, GRID_CD, KEY_NO, DSP_NM, CHKSTATE, DSPORDER " _
                      & "FROM XTM_ITEMLIST " _
                      & "WHERE SCREEN_CD=@SCREE_CD AND GRID_CD=@GRID_CD " _
                      & "ORDER BY DSPORDER", False)

                'sqlパラメータ設定
                setSqlParam(db, Enum_SqlParam.sqlSel_ITEMLIST, pScreencd, pGridcd)

                'SQL実行
                .execQuery(GetType(datXTM_ITEMLIST), arrData, True)

                'データが１件以上ある場合
                If arrData.Count > 0 Then

                    Return arrData

                Else
                    Return Nothing

                End If

            End With

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ユーザーごとの表示カラム一覧取得
    ''' </summary>
    ''' <param name="pScreencd">画面CD</param>
    ''' <param name="pGridcd">GRIDCD</param>
    ''' <param name="pUsercd">USERCD</param>
    ''' <returns>表示カラム一覧</returns>
    ''' <remarks></remarks>
    Public Function getDispClm(ByVal pScreencd As String, ByVal pGridcd As String, ByVal pUsercd As String) As ArrayList

        Dim arrData As ArrayList = Nothing
        Try
            arrData = New ArrayList
            ' Reads the per-user selection that exeUpdDispClm saves. Rows come back ordered by the
            ' DSPORDER values it stored from each column's DisplayIndex.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                'SQL
                With db
                    .setSQL("SELECT USER_CD, SCREEN_CD, GRID_CD, KEY_NO, CHKSTATE, DSPORDER " _
                          & "FROM XTM_SELECTLIST " _
                          & "WHERE USER_CD=@USER_CD AND SCREEN_CD=@SCREE_CD AND GRID_CD=@GRID_CD " _
                          & "ORDER BY DSPORDER", False)

                    'sqlパラメータ設定
                    setSqlParam(db, Enum_SqlParam.sqlSel_SELECTLIST, pScreencd, pGridcd, pUsercd)

                    'SQL実行
                    .execQuery(GetType(datXTM_SELECTLIST), arrData, True)

                    'データが１件以上ある場合
                    If arrData.Count > 0 Then

                        Return arrData

                    Else
                        ' Nothing means no XTM_SELECTLIST row matches this user, screen and grid,
                        ' so callers can fall back to getDispDefaultClm.
                        Return Nothing

                    End If

                End With
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' ユーザーごとの表示カラム一覧取得
    ''' </summary>
    ''' <param name="pScreencd">画面CD</param>
    ''' <param name="pGridcd">GRIDCD</param>
    ''' <param name="pUsercd">USERCD</param>
    ''' <returns>表示カラム一覧</returns>
    ''' <remarks></remarks>
    Public Function getDispClm(ByVal db As TELREMEX.clsDB, ByVal pScreencd As String, ByVal pGridcd As String, ByVal pUsercd As String) As ArrayList

        ' Shares the caller's clsDB in the same way as the second getDispDefaultClm, and leaves
        ' the connection's lifetime to the caller.
        Dim arrData As ArrayList = Nothing
        Try
            arrData = New ArrayList
            'SQL
            With db
                .setSQL("SELECT USER_CD, SCREEN_CD, GRID_CD, KEY_NO, CHKSTATE, DSPORDER " _
                      & "FROM XTM_SELECTLIST " _
                      & "WHERE USER_CD=@USER_CD AND SCREEN_CD=@SCREE_CD AND GRID_CD=@GRID_CD " _
                      & "ORDER BY DSPORDER", False)

                'sqlパラメータ設定
                setSqlParam(db, Enum_SqlParam.sqlSel_SELECTLIST, pScreencd, pGridcd, pUsercd)

                'SQL実行
                .execQuery(GetType(datXTM_SELECTLIST), arrData, True)

                'データが１件以上ある場合
                If arrData.Count > 0 Then

                    Return arrData

                Else
                    Return Nothing

                End If

            End With

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' DBにユーザーの表示カラムが無い場合、デフォルトでDBに登録
    ''' </summary>
    ''' <param name="pDgv">対象のDGV</param>
    ''' <param name="parDisp">表示カラム一覧</param>
    ''' <remarks></remarks>
    Public Sub setDispClm(ByVal pDgv As DataGridView, ByVal parDisp As ArrayList)

        Dim iChkState As Integer = 0
        Dim iDisOrder As Integer = 1
        Dim strClmNm As String = Nothing

        Try
            'DBにない場合の表示順番号用
            Dim Cnt As Integer = 0

            ' Makes a first pass over the grid to count the columns whose Name matches no KEY_NO
            ' in the list. Items of both data types are read, so either getter's result can be
            ' passed in.
            For Each col As DataGridViewColumn In pDgv.Columns

                Dim blcheck As Boolean = False

                'DBから取得したデータの件数だけLoop
                For i = 0 To parDisp.Count - 1

                    Dim typechk As Boolean = True

                    If TypeOf parDisp(i) Is datXTM_ITEMLIST Then

                        Dim data As datXTM_ITEMLIST = CType(parDisp(i), datXTM_ITEMLIST)
                        strClmNm = data.KEY_NO
                        data = Nothing

                    ElseIf TypeOf parDisp(i) Is datXTM_SELECTLIST Then

                        Dim data As datXTM_SELECTLIST = CType(parDisp(i), datXTM_SELECTLIST)
                        strClmNm = data.KEY_NO
                        data = Nothing

                    End If

                    'DBにある場合
                    If col.Name = strClmNm Then
                        blcheck = True
                        Exit For

                    End If

                Next

                ' Example: a grid of 5 columns and a list naming 3 of them leaves Cnt at 2.
                If Not blcheck Then

                    'DBに無い場合に後ろに表示するための
                    Cnt = Cnt + 1

                End If

            Next

            ' Makes a second pass in list order, giving listed columns display indexes from Cnt
            ' upward and leaving the first Cnt positions to unlisted columns. With Cnt = 2 and 3
            ' listed columns, those columns receive 2, 3 and 4. A list entry that names no grid
            ' column uses up no index.
            iDisOrder = Cnt

            'DBから取得したデータの件数だけLoop
            For i = 0 To parDisp.Count - 1

                Dim typechk As Boolean = True

                If TypeOf parDisp(i) Is datXTM_ITEMLIST Then

                    Dim data As datXTM_ITEMLIST = CType(parDisp(i), datXTM_ITEMLIST)
                    iChkState = data.CHKSTATE
                    strClmNm = data.KEY_NO
                    data = Nothing

                ElseIf TypeOf parDisp(i) Is datXTM_SELECTLIST Then

                    Dim data As datXTM_SELECTLIST = CType(parDisp(i), datXTM_SELECTLIST)
                    iChkState = data.CHKSTATE
                    strClmNm = data.KEY_NO
                    data = Nothing

                End If

                '指定の列のヘッダー名称とデータのヘッダーの名称が同じ場合
                For Each col As DataGridViewColumn In pDgv.Columns

                    With col
                        ' Only the first column whose Name equals the key is changed, and then the
                        ' inner loop exits. The column is made visible only when CHKSTATE equals
                        ' CheckOn; any other stored value hides it.
                        If .Name = strClmNm Then

                            '表示非表示設定
                            .Visible = IIf(iChkState = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn, True, False)
                            '列の順番をセット
                            .DisplayIndex = iDisOrder
                            ' The counter advances only on a match, which keeps the assigned
                            ' display indexes consecutive.
                            iDisOrder = iDisOrder + 1
                            Exit For

                        End If

                    End With

                Next col

            Next

        Catch ex As Exception

            Throw

        End Try

    End Sub
#End Region

#Region "ユーザー表示カラムの更新"
    ''' <summary>
    ''' ユーザー表示カラム更新
    ''' </summary>
    ''' <param name="pUserId">ユーザーID</param>
    ''' <param name="pScreenCd">画面CD</param>
    ''' <param name="pGridcd">マスタのグリッドコード</param>
    ''' <param name="pDgv">表示可能なカラムか確認する為</param>
    ''' <param name="pUnExeClm">更新対象外のカラム</param>
    ''' <remarks></remarks>
    Public Sub exeUpdDispClm(ByVal pUserId As String, ByVal pScreenCd As String, _
                             ByVal pGridcd As String, ByVal pDgv As DataGridView, ByVal ParamArray pUnExeClm() As String)

        Dim blCheck As Boolean = False

        Try

            ' Replaces the user's saved selection for this screen and grid. It deletes all of the
            ' user's rows, then inserts one row per grid column not named in pUnExeClm, all inside
            ' one transaction.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                With db
                    Try
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)

                        ' The delete runs even when no insert follows, so if the counts below are
                        ' equal the user's selection is simply cleared.
                        .setSQL("DELETE FROM XTM_SELECTLIST " _
                              & "WHERE USER_CD=@USER_CD " _
                              & "AND SCREEN_CD=@SCREE_CD " _
                              & "AND GRID_CD=@GRID_CD", False)

                        'sqlパラメータ設定
                        setSqlParam(db, Enum_SqlParam.sqlDel_SELECTLIST, pScreenCd, pGridcd, pUserId)

                        'SQL実行
                        .execNonQuery()

                        'デフォルトのカラムのみじゃない場合はInsert
                        If Not pDgv.Columns.Count = pUnExeClm.Length Then

                            ' Inserts are skipped when the column count equals the number of names
                            ' in pUnExeClm; only counts are compared there. Otherwise, example: 6
                            ' columns with 2 excluded names inserts 4 rows.
                            For Each item As DataGridViewColumn In pDgv.Columns
                                Dim oColumn As DataGridViewColumn = item
                                '更新
                                blCheck = False

                                ' Each column name is compared for exact equality against every
                                ' excluded name, and a match skips that column.
                                For Each s As String In pUnExeClm
                                    If oColumn.Name = s Then
                                        blCheck = True
                                        Exit For
                                    End If
                                Next

                                If blCheck Then

                                Else
                                    ' setSQL and setSqlParam are called again for each column,
                                    ' registering the parameters afresh before this column's own
                                    ' values are set below.
                                    db.setSQL("INSERT INTO XTM_SELECTLIST (" _
                                          & "USER_CD " _
                                          & ",SCREEN_CD " _
                                          & ",GRID_CD " _
                                          & ",KEY_NO " _
                                          & ",CHKSTATE " _
                                          & ",DSPORDER " _
                                          & ",LASTUPDUSER_CD " _
                                          & ",LASTUPD_DT) VALUES (" _
                                          & "@USER_CD " _
                                          & ",@SCREE_CD " _
                                          & ",@GRID_CD " _
                                          & ",@KEY_NO " _
                                          & ",@CHKSTATE " _
                                          & ",@DSPORDER " _
                                          & ",@LASTUPDUSER_CD " _
                                          & ",@LASTUPD_DT)", False)

                                    'sqlパラメータ設定
                                    setSqlParam(db, Enum_SqlParam.sqlIns_SELECTLIST, pScreenCd, pGridcd, pUserId)

                                    db.setVal("@KEY_NO", oColumn.Name)
                                    ' Visible is stored as CheckOn and hidden as 0, which
                                    ' setDispClm reads back as visible and hidden.
                                    db.setVal("@CHKSTATE", IIf(oColumn.Visible, TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn, 0), False)
                                    ' DisplayIndex is stored as DSPORDER, which getDispClm sorts
                                    ' by, so the on-screen order at save time is the order read
                                    ' back next time.
                                    db.setVal("@DSPORDER", oColumn.DisplayIndex, False)
                                    ' The user being saved is also recorded as the last updater,
                                    ' and the stamp is the local clock time.
                                    db.setVal("@LASTUPDUSER_CD", pUserId)
                                    db.setVal("@LASTUPD_DT", Now)

                                    '実行
                                    db.execNonQuery(False)
                                    oColumn = Nothing
                                End If

                            Next

                        End If

                        ' Commits only after the delete and every insert have succeeded; an
                        ' exception from any of them goes to the catch below instead.
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)

                    Catch ex As Exception
                        ' Rolls back only when statTran reports an open transaction, then rethrows
                        ' the original exception to the caller.
                        If .statTran() Then .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                        Throw
                    End Try

                End With
            End Using

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "sqlパラメータ"
    ''' <summary>
    ''' sqlパラメータセット
    ''' </summary>
    ''' <param name="db">clsDB</param>
    ''' <param name="pParamIndex">パラメータ区分</param>
    ''' <param name="pScreenCd">SCREEN_CD</param>
    ''' <param name="pGridCd">GRID_CD</param>
    ''' <param name="pUsercd">USER_CD</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam(ByVal db As TELREMEX.clsDB, ByVal pParamIndex As Enum_SqlParam, _
                            Optional ByVal pScreenCd As String = Nothing, _
                            Optional ByVal pGridCd As String = Nothing, _
                            Optional ByVal pUsercd As String = Nothing)

        ' Every mode registers and fills @SCREE_CD and @GRID_CD, and the three XTM_SELECTLIST
        ' modes add @USER_CD. For the insert mode, the five column parameters are only registered
        ' here, and exeUpdDispClm sets their values afterwards. So for each name, setParam always
        ' comes before setVal.
        Try
            With db
                .setParam("@SCREE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@SCREE_CD", pScreenCd)

                .setParam("@GRID_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@GRID_CD", pGridCd)

                If pParamIndex = Enum_SqlParam.sqlDel_SELECTLIST _
                    OrElse pParamIndex = Enum_SqlParam.sqlIns_SELECTLIST _
                    OrElse pParamIndex = Enum_SqlParam.sqlSel_SELECTLIST Then
                    .setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@USER_CD", pUsercd)
                End If

                If pParamIndex = Enum_SqlParam.sqlIns_SELECTLIST Then
                    .setParam("@KEY_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@CHKSTATE", clsDB.Enum_dbType.dbInt)
                    .setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                End If

            End With

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "グリッドのヘッダーにテキストのツールチップを設定"
    ''' <summary>
    ''' グリッドのヘッダーに表示名のツールチップを設定
    ''' </summary>
    ''' <param name="pDgv">対象のDGV</param>
    ''' <param name="parDisp">表示カラム一覧</param>
    ''' <remarks></remarks>
    Public Sub setGridToolTip(ByVal pDgv As DataGridView, ByVal parDisp As ArrayList)

        Try

            ' The typed For Each converts every element to datXTM_ITEMLIST, so parDisp must come
            ' from getDispDefaultClm. A KEY_NO with no matching grid column is skipped.
            For Each data As datXTM_ITEMLIST In parDisp

                If pDgv.Columns.Contains(data.KEY_NO) Then
                    pDgv.Columns(data.KEY_NO).ToolTipText = data.DSP_NM
                End If

            Next

        Catch ex As Exception

            Throw

        End Try

    End Sub
#End Region

#Region "グリッドのカラム名と表示カラムのテキストの設定"
    ''' <summary>
    ''' グリッドのカラム名を設定
    ''' </summary>
    ''' <param name="pDgv">対象のDGV</param>
    ''' <param name="parDisp">表示カラム一覧</param>
    ''' <param name="colname">カラム名</param>
    ''' <param name="text">タイトルテキスト</param>
    ''' <remarks></remarks>
    Public Sub setGridAndDispClm(ByVal pDgv As DataGridView, ByVal parDisp As ArrayList, ByVal colname As String, ByVal text As String)

        Try

            ' Sets the header text first, then writes the same text into the matching list item's
            ' DSP_NM, so a later setGridToolTip with that list shows the new name.
            setGridList(pDgv, colname, text)
            setDispClm(pDgv, parDisp, colname, text)

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' グリッドのカラム名を設定
    ''' </summary>
    ''' <param name="pDgv">対象のDGV</param>
    ''' <param name="colname">カラム名</param>
    ''' <param name="text">タイトルテキスト</param>
    ''' <remarks></remarks>
    Public Sub setGridList(ByVal pDgv As DataGridView, ByVal colname As String, ByVal text As String)

        Try

            '引数のチェック
            If text Is Nothing Then
                ' A Nothing text is treated as empty, and empty text leaves the header and tooltip
                ' unchanged rather than blanking them.
                text = String.Empty
            End If

            If pDgv.Columns.Contains(colname) = False Then
                ' An unknown column name returns silently, with nothing changed.
                Return
            End If

            With pDgv.Columns(colname)

                'タイトルテキストがある場合
                If 0 < text.Length Then
                    .HeaderText = text
                    .ToolTipText = text
                End If

            End With

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 表示カラムの名を更新
    ''' </summary>
    ''' <param name="pDgv">対象のDGV</param>
    ''' <param name="parDisp">表示カラム一覧</param>
    ''' <param name="colname">カラム名</param>
    ''' <param name="text">タイトルテキスト</param>
    ''' <remarks></remarks>
    Public Sub setDispClm(ByVal pDgv As DataGridView, ByVal parDisp As ArrayList, ByVal colname As String, ByVal text As String)

        Try

            '引数のチェック
            If text Is Nothing Then
                text = String.Empty
            End If
            ' Changes only the in-memory list, never the database, and a Nothing list is ignored.
            If parDisp IsNot Nothing Then

                '更新前のキー名にて検索
                For index As Integer = 0 To parDisp.Count - 1
                    ' Items must be datXTM_ITEMLIST, as getDispDefaultClm returns; the cast throws
                    ' for any other type.
                    Dim data As datXTM_ITEMLIST = CType(parDisp(index), datXTM_ITEMLIST)

                    If data.KEY_NO = colname Then

                        'データがあった場合
                        If 0 < text.Length Then
                            'タイトルテキストがある場合書き換える
                            data.DSP_NM = text
                        End If

                        ' Only the first item whose KEY_NO equals colname is updated, and empty
                        ' text keeps its existing DSP_NM.
                        Exit For

                    End If

                Next

            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub
#End Region

End Class
