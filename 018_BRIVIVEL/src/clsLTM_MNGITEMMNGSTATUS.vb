' Reads the LTM_MNGITEMMNGSTATUS table, where each row is one status of an item, keyed by
' MNGITEM_CD and MNGSTATUS_CD, with three fixed codes, a display order and RGB colour parts. Most
' methods open their own clsDB connection in a Using block, run one parameterized query, and
' return either a DataTable or the first mapped datLTM_MNGITEMMNGSTATUS_Kbn row.
' getDefaultMngStatus_Cd and getDataRowFromMngStatus_Cd instead search an in-memory copy of the
' whole table. That copy is loaded on first use into dtMngItemMngStatus_All and kept for the life
' of the instance. Two methods test FIXED_CD1 or FIXED_CD3 values of an item, either against its
' other statuses or against one of its own rows.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports XCM.clsUtil

Public Class clsLTM_MNGITEMMNGSTATUS

    '===============================================================================
    '   PROPERTY
    '===============================================================================
    Public dtMngItemMngStatus_All As DataTable = Nothing

#Region "データ処理"

    '標準です
    Public Sub New()

        ' Clearing the cache here means each new instance reloads the full table on its first
        ' cached lookup, so each instance sees the table as it was at that moment.
        dtMngItemMngStatus_All = Nothing

    End Sub

    '************************************************************************************************
    '   機能    :   管理項目履歴管理ステータスマスタ一覧取得
    '   備考    :
    '              戻り値         :名称マスタリスト
    '************************************************************************************************
    Public Function getMngItemMngStatusList(strMNGITEM_CD As String) As DataTable
        Try
            Dim dt As New DataTable
            ' The connection is opened per call and disposed by the Using block before the filled
            ' table is returned.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Only six columns are read here, fewer than the full-table query, and rows come
                ' in display order, with MNGSTATUS_CD breaking ties between equal DSPORDER values.
                db.setSQLDa("SELECT MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, " _
                          & " FIXED_CD1, FIXED_CD2, FIXED_CD3 FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD = @MNGITEM_CD " _
                          & " ORDER BY DSPORDER, MNGSTATUS_CD", False)
                db.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@MNGITEM_CD", strMNGITEM_CD)
                db.execQueryDa(dt)
            End Using
            Return dt
        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack trace; every method in
            ' this class uses the same pattern.
            Throw
        End Try
    End Function

    '************************************************************************************************
    '   機能    :   管理項目履歴管理ステータスマスタ全件一覧取得
    '              戻り値         :データテーブル
    '************************************************************************************************
    Public Function getMngItemMngStatusAllList() As DataTable
        Try
            Dim dt As New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' All items are read at once, with MNGITEM_CD and the colour parts included. The
                ' DSPORDER, MNGSTATUS_CD order is what makes the first match in
                ' getDefaultMngStatus_Cd's loops the one earliest in display order.
                db.setSQLDa("SELECT MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, DSPORDER, MNGITEM_CD, " _
                          & " FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B FROM LTM_MNGITEMMNGSTATUS" _
                          & " ORDER BY DSPORDER, MNGSTATUS_CD", False)
                db.execQueryDa(dt)
            End Using
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' This overload runs the same query as the one above, but on a connection the caller owns. The
    ''' connection is neither created nor disposed here, so the caller must keep it open and release
    ''' it.
    ''' </summary>
    Public Function getMngItemMngStatusAllList(ByVal db As clsDB) As DataTable
        Try
            Dim dt As New DataTable
            With db
                .setSQLDa("SELECT MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, DSPORDER, MNGITEM_CD, " _
                          & " FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B FROM LTM_MNGITEMMNGSTATUS" _
                          & " ORDER BY DSPORDER, MNGSTATUS_CD", False)
                .execQueryDa(dt)
            End With
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "共通処理"

    '***************************************************************************
    '   機能    :   入院区分を取得する
    '   引数    :   pMngItem:mngitem,Kbn:Enum_MngItemStat_Fix1
    '   戻り値  :   datLTM_MNGITEMMNGSTATUS_Kbn=入院区分
    '***************************************************************************
    '---------------------------------------------------------------------------
    Public Function getMngItemKbn1(ByVal pMngItem As String, _
                                   ByVal kbn As Enum_MngItemStat_Fix1) As datLTM_MNGITEMMNGSTATUS_Kbn
        ' The list is declared outside Try so that Finally can clear it on both the return path
        ' and the error path.
        Dim list As ArrayList = Nothing
        Try
            list = New ArrayList
            '------------------------------------------------------------
            ' データ取得
            '------------------------------------------------------------
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Rows are filtered by item and by a FIXED_CD1 equal to the requested kind, and
                ' ordered by MNGSTATUS_CD only. When several statuses of the item share that
                ' FIXED_CD1, the one with the lowest status code is returned, whatever its
                ' DSPORDER.
                db.setSQL("SELECT MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, DSPORDER, " _
                              & "FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B " _
                              & "FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD" _
                              & " AND FIXED_CD1=@FIXED_CD1" _
                              & " ORDER BY MNGSTATUS_CD", False)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MNGITEM_CD", pMngItem)
                ' The enum value is bound directly to an NVarChar parameter; how clsDB turns it
                ' into text decides what it matches.
                db.setVal("@FIXED_CD1", kbn)
                ' execQuery collects the result rows into list as datLTM_MNGITEMMNGSTATUS_Kbn
                ' objects, so list(0) below can be cast to that type.
                db.execQuery(GetType(datLTM_MNGITEMMNGSTATUS_Kbn), list, True)
                If list IsNot Nothing AndAlso list.Count > 0 Then
                    Return DirectCast(list(0), datLTM_MNGITEMMNGSTATUS_Kbn)
                Else
                    ' A miss returns a new, unfilled object rather than Nothing, so callers must
                    ' inspect its fields to tell a miss from a hit.
                    Return New datLTM_MNGITEMMNGSTATUS_Kbn
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' This runs after either Return, and the Using block has already disposed db by then.
            list = Nothing
        End Try
    End Function

    '***************************************************************************
    '   機能    :   退院区分を取得する
    '   引数    :   pMngitem,Kbn: Enum_MngItemStat_Fix2
    '   戻り値  :   datLTM_MNGITEMMNGSTATUS_Kbn=退院区分
    '***************************************************************************
    '---------------------------------------------------------------------------
    Public Function getMngItemKbn2(ByVal pMngItem As String, _
                                   ByVal kbn As Enum_MngItemStat_Fix2) As datLTM_MNGITEMMNGSTATUS_Kbn

        Dim list As ArrayList = Nothing
        Try
            list = New ArrayList
            '------------------------------------------------------------
            ' データ取得
            '------------------------------------------------------------
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Same steps as getMngItemKbn1 but filtered on FIXED_CD2; among several matches
                ' the lowest MNGSTATUS_CD wins.
                db.setSQL("SELECT MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, DSPORDER, " _
                              & "FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B" _
                              & " FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD" _
                              & " AND FIXED_CD2=@FIXED_CD2 ORDER BY MNGSTATUS_CD", False)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@FIXED_CD2", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MNGITEM_CD", pMngItem)
                db.setVal("@FIXED_CD2", kbn)
                db.execQuery(GetType(datLTM_MNGITEMMNGSTATUS_Kbn), list, True)
                If list IsNot Nothing AndAlso list.Count > 0 Then
                    Return DirectCast(list(0), datLTM_MNGITEMMNGSTATUS_Kbn)
                Else
                    ' As in getMngItemKbn1, a miss yields an empty object, not Nothing.
                    Return New datLTM_MNGITEMMNGSTATUS_Kbn
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            list = Nothing
        End Try
    End Function

    '***************************************************************************
    '   機能    :   項目、ステータスコードを取得する
    '   引数    :   pMngitem,pMngStatus
    '   戻り値  :   datLTM_MNGITEMMNGSTATUS_Kbn=
    '***************************************************************************
    '---------------------------------------------------------------------------
    Public Function getMngStatusOneRec(ByVal pMngItem As String, _
                                       ByVal pMngStatus As String) As datLTM_MNGITEMMNGSTATUS_Kbn

        Dim list As ArrayList = Nothing
        Try
            list = New ArrayList
            '------------------------------------------------------------
            ' データ取得
            '------------------------------------------------------------
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' This filters on both key columns and takes the first row returned; no ordering
                ' is requested.
                db.setSQL("SELECT MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, DSPORDER, " _
                              & "FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B" _
                              & " FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD" _
                              & " AND MNGSTATUS_CD=@MNGSTATUS_CD", False)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MNGITEM_CD", pMngItem)
                db.setVal("@MNGSTATUS_CD", pMngStatus)
                db.execQuery(GetType(datLTM_MNGITEMMNGSTATUS_Kbn), list, True)
                If list IsNot Nothing AndAlso list.Count > 0 Then
                    Return DirectCast(list(0), datLTM_MNGITEMMNGSTATUS_Kbn)
                Else
                    ' An unknown item and status pair gives an empty object here, so the result is
                    ' never Nothing.
                    Return New datLTM_MNGITEMMNGSTATUS_Kbn
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            list = Nothing
        End Try
    End Function

    '***************************************************************************
    '   機能    :   指定項目のデフォルトの初期ステータスを返す
    '   引数    :   strMngItem_Cd: 項目コード
    '   戻り値  :   ステータス
    '***************************************************************************
    '---------------------------------------------------------------------------
    Public Function getDefaultMngStatus_Cd(strMngItem_Cd As String, MngItemStat_Fix3 As clsConst.Enum_MngItemStat_Fix3) As String

        ' The requested FIXED_CD3 value decides which row is chosen. Receiving looks only
        ' for a Receiving row. NotReciving looks for a NotReciving row and falls back
        ' to an Imp row. Imp looks only for an Imp row. Any other value yields an
        ' empty string.
        Try
            '項目、ステータスマスタ全件取得
            If dtMngItemMngStatus_All Is Nothing Then
                ' The table is loaded lazily on the first lookup and then reused. Rows added or
                ' changed in the table afterwards are not seen by this instance.
                dtMngItemMngStatus_All = getMngItemMngStatusAllList()
            End If

            If dtMngItemMngStatus_All Is Nothing Then Return String.Empty

            ' FIXED_CD3 is compared as text against CStr of the enum member, which yields the
            ' member's number as a string. The column must therefore hold exactly that number,
            ' with no spaces around it.
            If MngItemStat_Fix3 = clsConst.Enum_MngItemStat_Fix3.Receiving Then

                ' The scan follows the cached order, so the first Receiving row of the item in
                ' display order supplies the result.
                For Each objRow As DataRow In dtMngItemMngStatus_All.Rows
                    If objRow("MNGITEM_CD").ToString = strMngItem_Cd Then
                        If objRow("FIXED_CD3").ToString = CStr(clsConst.Enum_MngItemStat_Fix3.Receiving) Then
                            Return objRow("MNGSTATUS_CD").ToString
                        End If
                    End If
                Next objRow

            Else

                If MngItemStat_Fix3 = clsConst.Enum_MngItemStat_Fix3.NotReciving Then

                    ' For a NotReciving request, this loop runs first. If it finds no match,
                    ' control drops through to the Imp search below.
                    For Each objRow As DataRow In dtMngItemMngStatus_All.Rows
                        If objRow("MNGITEM_CD").ToString = strMngItem_Cd Then
                            If objRow("FIXED_CD3").ToString = CStr(clsConst.Enum_MngItemStat_Fix3.NotReciving) Then
                                Return objRow("MNGSTATUS_CD").ToString
                            End If
                        End If
                    Next objRow

                End If

                ' NotReciving only gets here when no NotReciving row was found above, so it
                ' falls back to the item's Imp status.
                Select Case MngItemStat_Fix3
                    Case clsConst.Enum_MngItemStat_Fix3.NotReciving, clsConst.Enum_MngItemStat_Fix3.Imp

                        ' Example: item X has status A with DSPORDER 1 and FIXED_CD3 set to Imp,
                        ' and status B with DSPORDER 2 carrying neither value. A NotReciving
                        ' request finds nothing in the loop above, so this loop returns A; an Imp
                        ' request also returns A.
                        For Each objRow As DataRow In dtMngItemMngStatus_All.Rows
                            If objRow("MNGITEM_CD").ToString = strMngItem_Cd Then
                                If objRow("FIXED_CD3").ToString = CStr(clsConst.Enum_MngItemStat_Fix3.Imp) Then
                                    Return objRow("MNGSTATUS_CD").ToString
                                End If
                            End If
                        Next objRow

                End Select

            End If
            ' This line is reached for an unknown item, for an item lacking a row with the wanted
            ' code, or for any enum value not handled above. An empty string, not Nothing, signals
            ' "no default".
            Return String.Empty

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***************************************************************************
    '   機能    :   DataRowを返す
    '   引数    :   strMngItem_Cd: 項目コード、strMngStatus_Cd: 履歴管理ステータスコード
    '   戻り値  :   DataRow
    '***************************************************************************
    '---------------------------------------------------------------------------
    Public Function getDataRowFromMngStatus_Cd(strMngItem_Cd As String, strMngStatus_Cd As String) As DataRow

        Try
            Dim objRowColl() As DataRow = Nothing

            '項目、ステータスマスタ全件取得
            If dtMngItemMngStatus_All Is Nothing Then
                ' This shares the same lazily loaded cache as getDefaultMngStatus_Cd, so whichever
                ' runs first loads it for both.
                dtMngItemMngStatus_All = getMngItemMngStatusAllList()
            End If
            If dtMngItemMngStatus_All Is Nothing Then Return Nothing

            ' DataTable.Select takes a filter expression, so each single quote in the codes is
            ' doubled to keep it inside its string literal. Example: a status code A'1 becomes
            ' 'A''1' in the filter.
            objRowColl = dtMngItemMngStatus_All.Select("MNGITEM_CD = '" & Replace(strMngItem_Cd, "'", "''") & "' AND MNGSTATUS_CD = '" & Replace(strMngStatus_Cd, "'", "''") & "'")
            If objRowColl.Length > 0 Then
                ' The cached row itself is returned, not a copy, so edits to it change what later
                ' lookups on this instance see.
                Return objRowColl(0)
            End If

            ' Nothing, rather than an empty row, means the item and status pair is not in the
            ' cached table.
            Return Nothing

        Catch ex As Exception
            Throw
        End Try

    End Function


    '***************************************************************************
    '   機能    :   入院区分を取得する
    '   引数    :   pMngitem,Kbn: Enum_MngItemStat_Fix3
    '   戻り値  :   datLTM_MNGITEMMNGSTATUS_Kbn=入院区分
    '***************************************************************************
    '---------------------------------------------------------------------------
    Public Function getMngItemKbn3(ByVal pMngItem As String, _
                                   ByVal kbn As Enum_MngItemStat_Fix3) As datLTM_MNGITEMMNGSTATUS_Kbn

        Dim list As ArrayList = Nothing
        Try
            list = New ArrayList
            '------------------------------------------------------------
            ' データ取得
            '------------------------------------------------------------
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' This filters on FIXED_CD3 and queries the database on every call. Unlike
                ' getDefaultMngStatus_Cd, it has no fallback, and it picks the lowest MNGSTATUS_CD
                ' instead of the first in display order.
                db.setSQL("SELECT MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, DSPORDER, " _
                              & "FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B" _
                              & " FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD" _
                              & " AND FIXED_CD3=@FIXED_CD3 ORDER BY MNGSTATUS_CD", False)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@FIXED_CD3", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MNGITEM_CD", pMngItem)
                db.setVal("@FIXED_CD3", kbn)
                db.execQuery(GetType(datLTM_MNGITEMMNGSTATUS_Kbn), list, True)
                If list IsNot Nothing AndAlso list.Count > 0 Then
                    Return DirectCast(list(0), datLTM_MNGITEMMNGSTATUS_Kbn)
                Else
                    ' A miss returns an empty object, matching getMngItemKbn1 and getMngItemKbn2.
                    Return New datLTM_MNGITEMMNGSTATUS_Kbn
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            list = Nothing
        End Try
    End Function

    '麻酔同時投与の取得
    Public Function getLTM_MNGITEMSTAT_FIXED_CD(ByVal mngitem As String, _
                                                ByVal mngstat As String, _
                                                ByVal fixed As String, _
                                                ByVal cd As sqlLTM_MNGITEMMNGSTATUS.Enum_FixedType) As DataTable

        Try
            Dim dt As New DataTable
            '-------------------------------------------
            ' 取得処理
            '-------------------------------------------
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    ' The query looks for other statuses of the same item that already carry the
                    ' given FIXED_CD1 value. Excluding mngstat keeps the row being edited from
                    ' matching itself, so any returned row means another status holds that value.
                    If cd = sqlLTM_MNGITEMMNGSTATUS.Enum_FixedType.eFixedCd1 Then
                        '項目コードをもとに項目をdoubleクリック、新しい値がFIXED_CD1=2ならば、他の値が2なら変更不可
                        .setSQLDa(" SELECT MNGITEM_CD FROM LTM_MNGITEMMNGSTATUS" _
                                & " WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD<>@MNGSTATUS_CD AND FIXED_CD1=@FIXED_CD1", False)
                        .setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@MNGITEM_CD", mngitem)
                        .setValDa("@MNGSTATUS_CD", mngstat)
                        .setValDa("@FIXED_CD1", [fixed])

                    ElseIf cd = sqlLTM_MNGITEMMNGSTATUS.Enum_FixedType.eFixedCd3 Then
                        '項目コードをもとに項目をdoubleクリック、新しい値がFIXED_CD3= 3or 4if ならば、他の値が3or 4なら変更不可
                        .setSQLDa(" SELECT MNGITEM_CD FROM LTM_MNGITEMMNGSTATUS" _
                                & " WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD<>@MNGSTATUS_CD AND FIXED_CD3=@FIXED_CD3", False)
                        .setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@FIXED_CD3", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@MNGITEM_CD", mngitem)
                        .setValDa("@MNGSTATUS_CD", mngstat)
                        .setValDa("@FIXED_CD3", [fixed])

                    End If
                    ' Only MNGITEM_CD is selected, so the result tells whether rows exist and how
                    ' many, not which statuses matched.
                    .execQueryDa(dt)
                End With
            End Using
            Return dt
        Catch ex As Exception
            Throw
        End Try

    End Function

    '麻酔同時投与の存在チェック
    Public Function chkExist_LTM_MNGITEMSTAT_FIXED_CD(ByVal mngitem As String, _
                                                      ByVal mngstat As String, _
                                                      ByVal fixed_cd1 As String) As Boolean

        Dim dt As DataTable = Nothing
        Dim result As Boolean = False

        Try
            dt = New DataTable
            '取得処理
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    ' Unlike getLTM_MNGITEMSTAT_FIXED_CD, this tests the named status row itself
                    ' (MNGSTATUS_CD equal, not unequal) for the given FIXED_CD1 value.
                    .setSQLDa(" SELECT MNGITEM_CD FROM LTM_MNGITEMMNGSTATUS" _
                            & " WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD=@MNGSTATUS_CD AND FIXED_CD1=@FIXED_CD1", False)
                    .setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@MNGITEM_CD", mngitem)
                    .setValDa("@MNGSTATUS_CD", mngstat)
                    .setValDa("@FIXED_CD1", fixed_cd1)

                    .execQueryDa(dt)
                End With
            End Using
            ' The result is True when at least one row matched and stays False otherwise. On an
            ' error, the exception is rethrown after Finally runs, so nothing is returned.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                result = True
            End If

        Catch ex As Exception
            Throw
        Finally
            ' The table is disposed on every path, since only the Boolean leaves the method.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
        End Try

        Return result

    End Function

#End Region

End Class
