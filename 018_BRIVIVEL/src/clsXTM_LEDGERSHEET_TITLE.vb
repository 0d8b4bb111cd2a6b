''' <summary>
''' 帳票タイトルアクセス
''' </summary>
''' <remarks></remarks>
Public Class clsXTM_LEDGERSHEET_TITLE
#Region "private 定数"
    ''' <summary>
    ''' Chooses which parameter groups setSqlParam registers, with values starting at 0 by default.
    ''' eSqlSel and eSqlMaxSel go with data-adapter queries prepared by setSQLDa; the other modes go
    ''' with command queries prepared by setSQL.
    ''' </summary>
    Private Enum Enum_SqlParam
        eSqlSel
        eSqlLockSel
        eSqlIns
        eSqlUpd
        eSqlDel
        eSqlMaxSel
    End Enum
#End Region

    ''' <summary>
    ''' 帳票タイトル取得
    ''' </summary>
    ''' <returns>帳票タイトルデータテーブル</returns>
    ''' <remarks></remarks>
    Public Function getTitle(ByVal pScreenCd As String) As DataTable

        Dim dt As DataTable = Nothing

        Try

            dt = New DataTable
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)

                'SQL
                With db
                    ' Returns the screen's titles ordered by TITLESERIAL_NO. Unlike the getters in
                    ' clsXTM_ITMSEL_LIST, an empty result is not turned into Nothing here, so
                    ' callers check Rows.Count instead.
                    .setSQLDa("SELECT TITLESERIAL_NO, TITLE " _
                            & "FROM XTM_LEDGERSHEET_TITLE " _
                            & "WHERE SCREEN_CD=@SCREEN_CD " _
                            & "ORDER BY TITLESERIAL_NO ASC", False)

                    'sqlパラメータ設定
                    setSqlParam(db, Enum_SqlParam.eSqlSel, pScreenCd)

                    'SQL実行
                    .execQueryDa(dt)

                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    ''' <summary>
    ''' sqlパラメータセット
    ''' </summary>
    ''' <param name="db">clsDB</param>
    ''' <param name="pPrmIdx">パラメータ区分</param>
    ''' <param name="pScreenCd">スクリーンCD</param>
    ''' <param name="pTitleNo">タイトル連番</param>
    ''' <param name="pTitle">タイトル文字</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam(ByVal db As TELREMEX.clsDB, ByVal pPrmIdx As Enum_SqlParam _
                            , Optional ByVal pScreenCd As String = Nothing _
                            , Optional ByVal pTitleNo As Integer = 0 _
                            , Optional ByVal pTitle As String = Nothing _
                            )

        ' Three independent groups of parameters are added. eSqlSel and eSqlMaxSel get only
        ' @SCREEN_CD, through the Da calls. The lock-select, insert, update and delete modes get
        ' @SCREEN_CD and @TITLESERIAL_NO on the command. Insert and update also get @TITLE plus
        ' the two last-update fields.
        Try
            With db
                If pPrmIdx = Enum_SqlParam.eSqlSel OrElse _
                   pPrmIdx = Enum_SqlParam.eSqlMaxSel Then
                    .setParamDa("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)                                   'SCREEN_CD
                    .setValDa("@SCREEN_CD", pScreenCd)
                End If

                If pPrmIdx = Enum_SqlParam.eSqlLockSel OrElse pPrmIdx = Enum_SqlParam.eSqlIns OrElse _
                   pPrmIdx = Enum_SqlParam.eSqlUpd OrElse pPrmIdx = Enum_SqlParam.eSqlDel Then
                    .setParam("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@TITLESERIAL_NO", clsDB.Enum_dbType.dbInt)
                    .setVal("@SCREEN_CD", pScreenCd)
                    .setVal("@TITLESERIAL_NO", pTitleNo, False)
                End If

                If pPrmIdx = Enum_SqlParam.eSqlIns OrElse pPrmIdx = Enum_SqlParam.eSqlUpd Then
                    .setParam("@TITLE", clsDB.Enum_dbType.dbNVarChar)                 'タイトル文字
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)        '最終更新者ｺｰﾄﾞ
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)            '最終更新時刻

                    .setVal("@TITLE", pTitle)
                    ' The last updater is taken from clsSysMst.getLoginId rather than from a
                    ' parameter, so every insert and update is stamped with the logged-in user and
                    ' the local time.
                    .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                    .setVal("@LASTUPD_DT", Now)

                End If

            End With

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 帳票のタイトル連番の最大を取得
    ''' </summary>
    ''' <param name="pScreenCd">スクリーンCD</param>
    ''' <returns>連番</returns>
    ''' <remarks></remarks>
    Public Function getMaxTitleNo(ByVal pScreenCd As String) As Integer

        Dim dt As DataTable = Nothing

        Try

            dt = New DataTable
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)

                'SQL
                With db
                    ' MAX over no matching rows still yields one row, holding NULL. Its ToString
                    ' is empty, and the check below treats that as no data.
                    .setSQLDa("SELECT MAX(TITLESERIAL_NO) AS TITLESERIAL_NO " _
                            & "FROM XTM_LEDGERSHEET_TITLE " _
                            & "WHERE SCREEN_CD=@SCREEN_CD", False)

                    'sqlパラメータ設定
                    setSqlParam(db, Enum_SqlParam.eSqlMaxSel, pScreenCd)

                    'SQL実行
                    .execQueryDa(dt)

                    ' Returns the next serial: a screen with no titles gives 1, and a current
                    ' maximum of 7 gives 8. A maximum of Integer.MaxValue returns -1 because
                    ' adding 1 would overflow, so callers must treat -1 as no serial available.
                    If dt IsNot Nothing AndAlso 0 < dt.Rows.Count AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("TITLESERIAL_NO").ToString) Then
                        'データがある場合
                        If CInt(dt.Rows(0)("TITLESERIAL_NO").ToString) = Integer.MaxValue Then
                            Return -1
                        Else
                            Return CInt(dt.Rows(0)("TITLESERIAL_NO").ToString) + 1
                        End If
                    Else
                        '無い場合
                        Return 1
                    End If

                End With
            End Using

        Catch ex As Exception
            Throw
        Finally
            ' This Finally block runs after any of the Returns above, so the table is disposed
            ' whichever branch was taken.
            If Not dt Is Nothing Then dt.Dispose()
            dt = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 帳票タイトル追加
    ''' </summary>
    ''' <param name="pScreenCd">スクリーンCD</param>
    ''' <param name="pTitleNo">タイトル連番</param>
    ''' <param name="pTitle">タイトル文字</param>
    ''' <remarks></remarks>
    Public Sub exeInsTitle(ByVal pScreenCd As String, ByVal pTitleNo As Integer, ByVal pTitle As String)

        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                With db
                    ' The transaction begins outside the inner Try, so a failure to begin skips
                    ' the rollback and goes straight to the outer handler.
                    .ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)

                    Try
                        ' pTitleNo is inserted as given, with no check against existing rows
                        ' before the insert.
                        .setSQL("INSERT INTO XTM_LEDGERSHEET_TITLE(" _
                               & " SCREEN_CD" _
                               & ", TITLESERIAL_NO" _
                               & ", TITLE" _
                               & ", LASTUPDUSER_CD" _
                               & ", LASTUPD_DT" _
                               & ") VALUES (" _
                               & "@SCREEN_CD" _
                               & ",@TITLESERIAL_NO" _
                               & ",@TITLE" _
                               & ",@LASTUPDUSER_CD" _
                               & ",@LASTUPD_DT" _
                               & ")", False)

                        'sqlパラメータ設定
                        setSqlParam(db, Enum_SqlParam.eSqlIns, pScreenCd, pTitleNo, pTitle)

                        '実行
                        .execNonQuery(False)

                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)

                    Catch ex As Exception
                        ' Any failure after Begin rolls back unconditionally and rethrows.
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                        Throw
                    End Try

                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 帳票タイトル更新
    ''' </summary>
    ''' <param name="pScreenCd">スクリーンCD</param>
    ''' <param name="pTitleNo">タイトル連番</param>
    ''' <param name="pTitle">タイトル文字</param>
    ''' <remarks></remarks>
    Public Function exeUpdTitle(ByVal pScreenCd As String, ByVal pTitleNo As Integer, ByVal pTitle As String) As Boolean

        Dim arrXTM_LEDGERSHEET_TITLE As ArrayList = Nothing
        Dim count As Integer = 0
        Dim dt As DataTable = Nothing

        Try

            arrXTM_LEDGERSHEET_TITLE = New ArrayList
            dt = New DataTable
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                With db
                    ' Locks the target row before changing it. UPDLOCK with ROWLOCK takes an
                    ' update lock on just that row, and NOWAIT makes SQL Server raise an error at
                    ' once if another session holds a conflicting lock; that error is rolled back
                    ' and rethrown below.
                    Try
                        '排他情報取得
                        .setSQL("SELECT" _
                               & " SCREEN_CD" _
                               & ", TITLESERIAL_NO" _
                               & ", TITLE" _
                               & ", LASTUPDUSER_CD" _
                               & ", LASTUPD_DT" _
                               & " FROM XTM_LEDGERSHEET_TITLE " _
                               & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
                               & " WHERE SCREEN_CD=@SCREEN_CD" _
                               & " AND TITLESERIAL_NO=@TITLESERIAL_NO", False)

                        'sqlパラメータ設定
                        setSqlParam(db, Enum_SqlParam.eSqlLockSel, pScreenCd, pTitleNo)

                        'SQL実行
                        count = .execQuery(GetType(datXTM_LEDGERSHEET_TITLE), arrXTM_LEDGERSHEET_TITLE, True)

                        ' A positive row count leads to the update and a commit, and the method
                        ' returns True. A count of zero rolls back any open transaction and
                        ' returns False with nothing changed.
                        If 0 < count Then
                            '更新

                            'SQL
                            .setSQL("UPDATE XTM_LEDGERSHEET_TITLE " _
                                  & "SET TITLE=@TITLE" _
                                  & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                  & " ,LASTUPD_DT=@LASTUPD_DT" _
                                  & " WHERE SCREEN_CD=@SCREEN_CD" _
                                  & " AND TITLESERIAL_NO=@TITLESERIAL_NO", False)

                            'sqlパラメータ設定
                            setSqlParam(db, Enum_SqlParam.eSqlUpd, pScreenCd, pTitleNo, pTitle)

                            '実行
                            .execNonQuery(False)

                        Else
                            '存在しない場合エラー
                            If .statTran() Then .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                            Return False
                        End If
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)
                        Return True

                    Catch ex As Exception
                        If .statTran() Then .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                        Throw
                    End Try
                End With
            End Using

        Catch ex As Exception
            Throw
        Finally
            ' Clears the fetched lock rows and releases the table on every exit, including the
            ' Returns inside the Try.
            If dt IsNot Nothing Then dt.Dispose()
            If arrXTM_LEDGERSHEET_TITLE IsNot Nothing Then arrXTM_LEDGERSHEET_TITLE.Clear()
            dt = Nothing
            arrXTM_LEDGERSHEET_TITLE = Nothing
            count = 0
        End Try

    End Function

    ''' <summary>
    ''' 帳票タイトルの削除
    ''' </summary>
    ''' <param name="pScreenCd">スクリーンCD</param>
    ''' <param name="pTitleNo">タイトル連番</param>
    ''' <remarks></remarks>
    Public Sub exeDelTitle(ByVal pScreenCd As String, ByVal pTitleNo As Integer)

        Dim arrXTM_LEDGERSHEET_TITLE As ArrayList = Nothing
        Dim count As Integer = 0

        Try

            arrXTM_LEDGERSHEET_TITLE = New ArrayList
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)

                With db
                    ' Runs the same locking select as exeUpdTitle, so a row held by another
                    ' session fails the NOWAIT query before anything is deleted. The delete then
                    ' runs whether or not a row was found, and the commit happens only if statTran
                    ' reports an open transaction.
                    Try
                        '排他情報取得
                        .setSQL("SELECT" _
                               & " SCREEN_CD" _
                               & ", TITLESERIAL_NO" _
                               & ", TITLE" _
                               & ", LASTUPDUSER_CD" _
                               & ", LASTUPD_DT" _
                               & " FROM XTM_LEDGERSHEET_TITLE " _
                               & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
                               & " WHERE SCREEN_CD=@SCREEN_CD" _
                               & " AND TITLESERIAL_NO=@TITLESERIAL_NO", False)

                        'sqlパラメータ設定
                        setSqlParam(db, Enum_SqlParam.eSqlLockSel, pScreenCd, pTitleNo)

                        'SQL実行
                        count = .execQuery(GetType(datXTM_LEDGERSHEET_TITLE), arrXTM_LEDGERSHEET_TITLE, True)

                        '削除
                        .setSQL("DELETE FROM XTM_LEDGERSHEET_TITLE " _
                              & "WHERE SCREEN_CD=@SCREEN_CD" _
                              & " AND TITLESERIAL_NO=@TITLESERIAL_NO", False)

                        'sqlパラメータ設定
                        setSqlParam(db, Enum_SqlParam.eSqlDel, pScreenCd, pTitleNo)

                        '実行
                        .execNonQuery(False)

                        'コミット
                        If .statTran Then .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)

                    Catch ex As Exception
                        ' Rolls back only an open transaction, then rethrows to the caller.
                        If .statTran Then .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
                        Throw
                    End Try
                End With
            End Using

        Catch ex As Exception
            Throw
        Finally
            ' Clears the lock-select list on every exit path.
            If arrXTM_LEDGERSHEET_TITLE IsNot Nothing Then arrXTM_LEDGERSHEET_TITLE.Clear()
            arrXTM_LEDGERSHEET_TITLE = Nothing
            count = 0
        End Try

    End Sub
End Class
