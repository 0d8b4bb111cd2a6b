' Abstract base for moving one table's records from an Access database (read through OleDb) into
' SQL Server, and for running read-only checks over the same source. doConvert builds the Access
' connection string from a shared template and opens both connections. It then optionally drops a
' view, truncates the target tables in insert mode, runs a pre-process hook, streams source rows
' through the subclass conversion into a DataSet that a SqlDataAdapter flushes in batches, and
' optionally re-creates the view. The shared connection settings and the command timeout must be
' set through setCommonParam and setCmdTimeout before any instance runs. The per-run counters and
' the row-to-key hashtable are instance fields shared by the batching loop and the error loggers,
' while doCheckData follows a parallel path that uses only the Access connection and its own
' worker.
Imports System.Data.OleDb
Imports System.Data.SqlClient


Namespace Common
Public MustInherit Class DbAccess
    ''' <summary>
    ''' Chooses how rows reach SQL Server: Ins truncates the target tables first and sends rows
    ''' through the adapter's InsertCommand, while Upd keeps existing data and forces every row
    ''' through the UpdateCommand.
    ''' </summary>
    Public Enum Enum_Exe
        Ins
        Upd
    End Enum

#Region "定数"
    ''' <summary>
    ''' The batching loop in dbaseToMssql flushes to SQL Server whenever the running count of
    ''' accepted rows is a multiple of this value, and the check loop tests for cancellation at the
    ''' same interval.
    ''' </summary>
    Private Const CST_UPDCNT As Integer = 10000 '10000件毎にメッセージを出力する
    ''' <summary>
    ''' Assigned to SqlDataAdapter.UpdateBatchSize, so each row's statement is sent to the server in
    ''' its own round trip.
    ''' </summary>
    Private Const CST_SQLUPDCNT As Integer = 1

    Protected Const UPDATE_ID As String = "ZZZZ"

#End Region

#Region "メンバ"
    ''Accessからの接続
    Protected Shared mdbConnectionString As String
    ''mdb接続文字列テンプレート（クラス共有）
    Protected Shared mdbTmpConnectionString As String
    ''SQLServerへの接続
    Protected Shared mssqlConnectionString As String


    ''' <summary>
    ''' Set by doConvert, and read by isCanceled and writeLog, so those two may only be called after
    ''' a conversion has started.
    ''' </summary>
    Protected worker As ConvertWorker
    ''' <summary>
    ''' Set by doCheckData, and read by iscCanceled and cwriteLog; it plays the same role as worker
    ''' for the check path.
    ''' </summary>
    Protected cworker As CheckDataWorker
    ''全処理件数
    Protected allCount As Integer
    ''実行件数
    Protected exeCnt As Integer
    ''' <summary>
    ''' Maps each DataRow created in addToDataSet to its source key text, so the error loggers can
    ''' name the failing record; it is rebuilt for every dbaseToMssql run and set back to Nothing
    ''' when the run ends.
    ''' </summary>
    Protected pkHash As Hashtable = Nothing
    ''' <summary>
    ''' When True, addToDataSet hands each source record to convertDataRows, which may add any
    ''' number of rows, instead of calling convertDataRow once.
    ''' </summary>
    Protected manyRows As Boolean = False  ''一度に複数レコードDataSetに追加する場合、True。そうでない場合、False。


    ''v3Mdbパス
    Protected Shared mdbPathString As String

    ''' <summary>
    ''' A blank or whitespace-only value means doDropView does nothing.
    ''' </summary>
    Protected Overridable Property dropViewSQL As String = Nothing
    ''' <summary>
    ''' A blank value skips view creation in doCreateView, and createIndexSQL is then never executed
    ''' either.
    ''' </summary>
    Protected Overridable Property createViewSQL As String = Nothing
    Protected Overridable Property createIndexSQL As String = Nothing
    ''' <summary>
    ''' CheckDataProcess joins these names into its progress label, so a subclass that uses that
    ''' method must assign this array.
    ''' </summary>
    Public Overridable Property Check_ProcessName As String() = Nothing

#End Region


#Region "抽象プロパティ／メソッド"

    Public MustOverride ReadOnly Property fromMdbName() As String
    Public MustOverride ReadOnly Property toTableNameJpn() As String
    Public MustOverride ReadOnly Property toTableName() As String
    Public MustOverride ReadOnly Property fromTableName() As String

    ''' <summary>
    ''' These column names are read from the current source record to build the key text; Nothing
    ''' gives an empty key.
    ''' </summary>
    Public MustOverride ReadOnly Property fromPrimaryKeyNames() As String()
    ''' <summary>
    ''' Run against the Access connection; its result set is the only input to both the conversion
    ''' and the check loops.
    ''' </summary>
    Public MustOverride ReadOnly Property selectSQL() As String

    ''' <summary>
    ''' The returned adapter must have the InsertCommand (Ins mode) or UpdateCommand (Upd mode) that
    ''' initSqlDataAdapter configures; the other command is left untouched.
    ''' </summary>
    Protected MustOverride Function createDataAdapter(ByVal mssqlConn As SqlConnection) As SqlDataAdapter
    ''' <summary>
    ''' Only Tables(0) of the returned DataSet is filled and inspected by the batching loop.
    ''' </summary>
    Protected MustOverride Function createDataSet() As DataSet
    ''' <summary>
    ''' データ行を変換する
    ''' </summary>
    ''' <param name="reader">Dbaseのデータリーダー</param>
    ''' <param name="toRow">移行先DataSetに追加する行</param>
    ''' <param name="errMsg">エラー情報</param>
    ''' <returns>True:正常データ、False:異常データ</returns>
    ''' <remarks>
    ''' 戻り値を利用して変換した異常データの件数をカウントすること。
    ''' </remarks>
    Protected MustOverride Function convertDataRow(ByVal reader As OleDbDataReader, ByVal toRow As DataRow, ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean

#End Region

    ''' <summary>
    ''' Protected, so only subclasses can be instantiated; the shared connection settings are
    ''' supplied separately through setCommonParam.
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Shared by all instances; the default of 0 is ADO.NET's value for no command time limit.
    ''' </summary>
    Private Shared CmdTimeout As Integer = 0

    ''' <summary>
    ''' 共通パラメータのセットを行う
    ''' </summary>
    ''' <param name="mdbconnectionstring">mdb接続文字列テンプレート</param>
    ''' <param name="mssqlConnectionStringValue">SQL-Server接続文字列</param>
    ''' <param name="v3mdbPath">v3mdbファイルパス</param>
    ''' <remarks>コンストラクタとは別に行う必要があるため、共通パラメータに切り出している</remarks>
    Public Shared Sub setCommonParam(ByVal mdbconnectionstring As String, ByVal mssqlConnectionStringValue As String, ByVal v3mdbPath As String)
        ' The template must contain a {0} placeholder; doConvert and doCheckData fill it with the
        ' source file name.
        DbAccess.mdbTmpConnectionString = mdbconnectionstring
        DbAccess.mssqlConnectionString = mssqlConnectionStringValue
        DbAccess.mdbPathString = v3mdbPath

    End Sub
    ''' <summary>
    ''' Applies to every instance, through the view/index commands, the adapter commands and the
    ''' check select command.
    ''' </summary>
    Public Shared Sub setCmdTimeout(ByVal ptimeout As Integer)
        CmdTimeout = ptimeout
    End Sub


    ''' <summary>
    ''' データの変換を行う
    ''' </summary>
    ''' <param name="worker">ワーカー。UIへの通知等を行う橋渡し</param>
    ''' <remarks></remarks>
    Public Sub doConvert(ByVal worker As ConvertWorker)
        ' Stored before anything else, because writeLog and isCanceled dereference this field.
        Me.worker = worker
        My.Application.Log.WriteEntry(Me.toTableNameJpn & "テーブル開始")

        writeLog(System.DateTime.Now.ToString() & Space(1) & Me.toTableNameJpn & "テーブル　処理開始")
        ' Visual Basic does not escape backslashes, so two backslash characters precede the name;
        ' for example, a fromMdbName of "a.mdb" fills the {0} placeholder with "\\a.mdb".
        mdbConnectionString = String.Format(mdbTmpConnectionString, "\\" & fromMdbName)

        Try

            ' A False result from the overridable pre-check skips the whole run silently; only the
            ' end-of-table log entry is still written.
            If chkConPreCheck() Then
                Using dbaseConn As New OleDbConnection(mdbConnectionString)
                    dbaseConn.Open()
                    Using mssqlConn As New SqlConnection(mssqlConnectionString)
                        mssqlConn.Open()

                        ''ビューの削除（指定がある場合）
                        doDropView(mssqlConn)

                        ''Truncate
                        If getExeMode = Enum_Exe.Ins Then
                            ' Truncation happens only in insert mode, so an update run modifies
                            ' rows already in the table instead of replacing them.
                            truncate(mssqlConn)
                        End If
                        ' Runs after the truncate and before any row is read, so a subclass can
                        ' prepare or stage data on either connection.
                        doPreProcess(dbaseConn, mssqlConn)

                        '' Dbaseからの読込
                        dbaseToMssql(dbaseConn, mssqlConn)

                        ''ビューの作成（指定がある場合）
                        doCreateView(mssqlConn)
                    End Using
                End Using
            End If

            My.Application.Log.WriteEntry(Me.toTableName & "テーブル終了")
        Catch ex As Exception
            ' Every exception from connecting through view creation ends up here: it is written to
            ' the application log and reported through the worker, and it is not rethrown to the
            ' caller.
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
            Me.writeLog(System.DateTime.Now.ToString() & Space(1) & Me.toTableNameJpn & "テーブル　変換中にエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' 変換処理実行前のチェックを行う。
    ''' </summary>
    ''' <remarks>
    '''<list type="">
    ''' <item>
    ''' チェック項目
    ''' </item>
    '''</list>
    ''' </remarks>
    Protected Overridable Function chkConPreCheck() As Boolean

        Return True

    End Function


    ''' <summary>
    ''' ビューDrop
    ''' </summary>
    ''' <remarks>
    ''' Dropする対象のビューがある場合にオーバーライドする
    ''' </remarks>
    Protected Overridable Sub doDropView(ByVal mssqlConn As SqlClient.SqlConnection)
        ' The command runs outside any transaction, so a dropped view stays dropped even if the
        ' later steps fail.
        If Not String.IsNullOrWhiteSpace(dropViewSQL) Then
            Using comm As SqlClient.SqlCommand = mssqlConn.CreateCommand
                comm.CommandText = dropViewSQL
                comm.ExecuteNonQuery()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' ビュー作成
    ''' </summary>
    ''' <remarks>
    ''' Dropする対象のビューがある場合にオーバーライドする
    ''' </remarks>
    Protected Overridable Sub doCreateView(ByVal mssqlConn As SqlClient.SqlConnection)
        If Not String.IsNullOrWhiteSpace(createViewSQL) Then
            Using comm As SqlClient.SqlCommand = mssqlConn.CreateCommand
                ''テーブルがinsert後直ぐにselectしないと情報がおちないため、トランザクションをかけるように修正
                comm.Transaction = mssqlConn.BeginTransaction()
                Try
                    comm.CommandTimeout = CmdTimeout
                    comm.CommandText = createViewSQL
                    comm.ExecuteNonQuery()
                    ' Without index SQL the transaction is committed right away; Exit Sub still
                    ' disposes the command through the Using block.
                    If String.IsNullOrWhiteSpace(createIndexSQL) Then
                        comm.Transaction.Commit()
                        Exit Sub
                    End If
                    comm.CommandText = createIndexSQL
                    comm.ExecuteNonQuery()
                    comm.Transaction.Commit()
                Catch ex As Exception
                    Try
                        ' A rollback failure is swallowed so that Throw rethrows the original
                        ' exception, which doConvert then logs.
                        comm.Transaction.Rollback()
                    Catch ex2 As Exception
                        ''何もしない（取り切れなかったExceptionを握りつぶす）;
                    End Try
                    Throw
                End Try
            End Using
        End If
    End Sub

    ''' <summary>
    ''' 前処理が必要な場合にOverrideすること
    ''' </summary>
    Protected Overridable Sub doPreProcess(dbaseConn As OleDbConnection, mssqlConn As SqlConnection)

    End Sub

    ''' <summary>
    ''' 移行処理
    ''' </summary>
    ''' <param name="dbaseConn">Dbase接続用コネクション</param>
    ''' <param name="mssqlConn">Mssql接続用コネクション</param>
    ''' <remarks>
    ''' <list type="">
    '''     <item>一度にAddするRowは１レコードです。</item>
    ''' </list>
    ''' </remarks>
    Protected Overridable Sub dbaseToMssql(ByVal dbaseConn As OleDbConnection, ByVal mssqlConn As SqlConnection)

        '' Dbaseからの読込
        Dim reader As OleDbDataReader
        ' The select command is disposed in the Finally block; the reader it opens is left to the
        ' connection's Using block in doConvert.
        Dim selectCommand As OleDbCommand = dbaseConn.CreateCommand
        allCount = 0
        Dim rc As Integer
        Dim tx As SqlTransaction = Nothing
        Dim isCommit As Boolean = False

        Dim toDataSet As DataSet
        Dim adapter As SqlDataAdapter
        Try
            ''プライマリーキーにより変更を検出する為のハッシュの生成
            pkHash = New Hashtable

            selectCommand.CommandText = Me.selectSQL
            reader = selectCommand.ExecuteReader
            ' The adapter's target connection, timeout and error behaviour are set by
            ' initSqlDataAdapter before the first Update call.
            adapter = createDataAdapter(mssqlConn)
            Call initSqlDataAdapter(adapter, mssqlConn)
            toDataSet = createDataSet()

            exeCnt = 0
            Dim errcnt As Integer = 0
            ' This outer loop always runs exactly once (see the Exit While at its end); it exists
            ' so that Exit While can leave the batching from a cancellation point inside nested
            ' loops.
            While True
                toDataSet.Clear()
                pkHash.Clear()
                Dim i As Integer = 0

                ' Each source record adds zero or more rows to the DataSet; i counts accepted rows
                ' cumulatively and is not reset after a flush, so flushes happen at 10000, 20000
                ' and so on.
                While reader.Read()


                    allCount = allCount + 1
                    ' rc is the number of rows added for this record; failures return 0 after
                    ' being logged inside addToDataSet, so they never reach the adapter.
                    rc = addToDataSet(reader, toDataSet, dbaseConn)
                    If rc > 0 Then
                        i = i + rc
                    End If

                    If (i Mod CST_UPDCNT) = 0 Then

                        ''更新の場合、すべてのRowに対してSetModifiedメソッドを呼び出す必要がある
                        If getExeMode = Enum_Exe.Upd Then
                            ' AcceptChanges turns the Added rows into Unchanged rows and
                            ' SetModified marks them Modified, so Update issues the UpdateCommand
                            ' for each row instead of the InsertCommand.
                            toDataSet.Tables(0).AcceptChanges()
                            For Each row As DataRow In toDataSet.Tables(0).Rows
                                row.SetModified()
                            Next
                        End If

                        ''Insert or Update

                        rc = 0
                        ' With ContinueUpdateOnError set, a failing row gets a RowError and the
                        ' loop continues; the return value counts only the rows that succeeded.
                        rc = adapter.Update(toDataSet)
                        If isCanceled() Then
                            ' This exits only the inner reader loop; the cancellation test after
                            ' that loop then leaves the outer loop.
                            Exit While
                        End If
                        ' A shortfall means some rows failed; for example, 10000 rows with rc 9997
                        ' logs 3 and writes one error line per row returned by GetErrors, using
                        ' its RowError text.
                        If rc <> toDataSet.Tables(0).Rows.Count Then
                            My.Application.Log.WriteEntry("insertできなかったレコードがあります:" & (toDataSet.Tables(0).Rows.Count - rc), TraceEventType.Warning)
                            For Each row As DataRow In toDataSet.Tables(0).GetErrors
                                writeErrorLog(row)
                                If isCanceled() Then
                                    Exit While
                                End If
                            Next
                            errcnt += toDataSet.Tables(0).GetErrors.Length

                        End If


                        exeCnt = exeCnt + rc
                        My.Application.Log.WriteEntry(toTableName & " " & exeCnt & "件登録")

                        ' The DataSet is emptied after every flush, so it never holds more than
                        ' one batch of rows.
                        toDataSet.Clear()
                    End If
                    If isCanceled() Then
                        Exit While
                    End If

                End While
                If isCanceled() Then
                    Exit While
                End If

                ' Flushes the remainder left after the last full batch; for example, 23456
                ' accepted rows leave 3456 rows here.
                If Not toDataSet Is Nothing AndAlso toDataSet.Tables.Count > 0 AndAlso toDataSet.Tables(0).Rows.Count > 0 Then
                    ''更新の場合、すべてのRowに対してSetModifiedメソッドを呼び出す必要がある
                    If getExeMode = Enum_Exe.Upd Then
                        toDataSet.Tables(0).AcceptChanges()
                        For Each row As DataRow In toDataSet.Tables(0).Rows
                            row.SetModified()
                        Next
                    End If
                    rc = 0
                    ' Same mode handling and error accounting as the in-loop flush above.
                    rc = adapter.Update(toDataSet)
                    If isCanceled() Then
                        Exit While
                    End If
                    If rc <> toDataSet.Tables(0).Rows.Count Then
                        My.Application.Log.WriteEntry("insertできなかったレコードがあります:" & (toDataSet.Tables(0).Rows.Count - rc), TraceEventType.Warning)
                        For Each row As DataRow In toDataSet.Tables(0).GetErrors
                            writeErrorLog(row)
                            If isCanceled() Then
                                Exit While
                            End If
                        Next
                        errcnt += toDataSet.Tables(0).GetErrors.Length
                    End If


                    exeCnt = exeCnt + rc
                    My.Application.Log.WriteEntry(toTableName & " " & exeCnt & "件登録")

                    toDataSet.Clear()


                End If
                ' Leaves the single-pass outer loop once the remainder has been flushed.
                Exit While
            End While

            ' A cancelled run ends without the completion message; the counters stay as they were
            ' at the point of cancellation.
            If Not isCanceled() Then
                Me.setPutEndLog(exeCnt, allCount, errcnt)
            End If

        Finally
            If Not selectCommand Is Nothing Then
                selectCommand.Dispose()
            End If
            selectCommand = Nothing
            If Not tx Is Nothing Then
                tx.Dispose()
            End If
            tx = Nothing
            ' The key map is cleared and released on every exit, including after exceptions, so
            ' the next run starts with a fresh map.
            If Not pkHash Is Nothing Then
                pkHash.Clear()
            End If
            pkHash = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 処理完了ログを書く
    ''' </summary>
    ''' <param name="execount"></param>
    ''' <param name="allcnt"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setPutEndLog(ByVal execount As Long, ByVal allcnt As Integer, ByVal errcount As Integer)
        ''メッセージ
        writeLog(String.Format(DateTime.Now.ToString() & Space(1) & Me.toTableNameJpn & "テーブル  変換完了  ({0}/{1})", execount, allcnt))
    End Sub

    ''' <summary>
    ''' SqlDataAdapterの設定の初期化を行う。
    ''' </summary>
    ''' <param name="mssqlAdapter">SqlDataAdapter</param>
    ''' <param name="conn">接続</param>
    ''' <remarks>
    ''' </remarks>
    Protected Sub initSqlDataAdapter(ByVal mssqlAdapter As SqlDataAdapter, ByVal conn As SqlConnection)
        Try
            With mssqlAdapter
                ' Only the command used in the current mode is wired to the connection; the other
                ' one is not touched.
                If getExeMode = Enum_Exe.Ins Then
                    .InsertCommand.Connection = conn
                    .InsertCommand.CommandTimeout = CmdTimeout
                    ''パラメータの場所が異なることによりエラーが発生すること防ぐため、
                    ''SQL-Serverコマンド利用時はUpdatedRowSource.Noneとする必要がある
                    .InsertCommand.UpdatedRowSource = UpdateRowSource.None
                Else
                    .UpdateCommand.Connection = conn
                    .UpdateCommand.CommandTimeout = CmdTimeout
                    .UpdateCommand.UpdatedRowSource = UpdateRowSource.None
                End If
                .UpdateBatchSize = CST_SQLUPDCNT

                ' Lets one bad row fail without aborting the rest of the batch; failures are then
                ' found through GetErrors in dbaseToMssql.
                .ContinueUpdateOnError = True
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データをセットする
    ''' </summary>
    ''' <param name="reader">Dbaseから１レコード呼んだだけで位置を変更していないDataReader</param>
    ''' <param name="toDataSet">新しい行をAddするDataSet</param>
    ''' <remarks></remarks>
    Protected Function addToDataSet(ByVal reader As OleDbDataReader, ByVal toDataSet As DataSet, ByVal conn As OleDbConnection) As Integer
        ' Returns the number of rows added to Tables(0): 1 or 0 in single-row mode, or the
        ' subclass count in manyRows mode.
        Dim convertMsg As String = Nothing
        ''新しいRowを生成
        Dim toRow As DataRow = toDataSet.Tables(0).NewRow
        ''プライマリキーをハッシュに登録する
        Dim pk As String = buildPrimaryKeyString(reader, Me.fromPrimaryKeyNames)
        ' The key is registered before conversion, so error logs written during or after
        ' conversion can show the source key for this row.
        pkHash.Add(toRow, pk)
        Try
            ''コンバートを行う
            If manyRows Then
                ' In manyRows mode toRow itself is never added; it only serves as the lookup key
                ' for error messages about this record.
                Dim ret As Integer = convertDataRows(reader, toDataSet, pk, convertMsg, conn)
                If ret > 0 Then
                    Return ret
                ElseIf ret <= -1 AndAlso Not String.IsNullOrEmpty(convertMsg) Then
                    ''エラーメッセージが設定されている場合、エラーレコードとする。
                    writeErrorLog(toRow, convertMsg)
                    Return 0
                Else
                    Return 0
                End If
            ElseIf convertDataRow(reader, toRow, convertMsg, conn) Then
                toDataSet.Tables(0).Rows.Add(toRow)
                Return 1
            Else
                ' A False result with no message drops the record without any log entry.
                If Not String.IsNullOrEmpty(convertMsg) Then
                    writeErrorLog(toRow, convertMsg)
                End If
                Return 0
            End If
        Catch ex As Exception
            ' Every conversion exception is reported per record and the row is skipped, so one bad
            ' record does not stop the table.
            writeErrorLog(toRow, ex.Message)
            ' The expected validation exceptions are reported only through the error line; any
            ' other type is also written to the application log.
            If Not TypeOf ex Is ConvertException AndAlso _
               Not TypeOf ex Is ArgumentNullException AndAlso _
               Not TypeOf ex Is NotNullException AndAlso _
               Not TypeOf ex Is ConstraintException Then
                My.Application.Log.WriteException(ex, TraceEventType.Warning, "addToDataSetエラー")
            End If
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' エラーログにエラーレコードの内容を記録する
    ''' </summary>
    ''' <param name="row">変換に失敗したDataRow</param>
    ''' <remarks></remarks>
    Protected Sub writeErrorLog(ByVal row As DataRow, Optional ByVal msg As String = Nothing)
        Dim sbErr As New Text.StringBuilder()
        Try
            sbErr.Append(toTableNameJpn + "[" + toTableName + "]テーブル.キー（")
            ' Rows that are not in the key map, such as rows added by convertDataRows, are logged
            ' with empty key brackets.
            If Me.pkHash.ContainsKey(row) Then
                sbErr.Append(CStr(Me.pkHash(row)))
            End If
            sbErr.Append("）は変換エラー：")
            ' With no explicit message, the row's RowError is used, which the adapter sets when
            ' ContinueUpdateOnError keeps a failing row.
            If msg Is Nothing Then
                sbErr.Append(row.RowError)
            Else
                sbErr.Append(msg)
            End If
            writeLog(sbErr.ToString())
        Catch ex As Exception
            Throw
        Finally
            sbErr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' エラーログにエラーレコードの内容を記録する
    ''' </summary>
    ''' <param name="row">変換に失敗したDataRow</param>
    ''' <remarks></remarks>
    Protected Sub writeErrorDataLog(ByVal row As DataRow, _
                                    ByVal column As DataColumn, _
                                    Optional ByVal pBikou As String = Nothing)
        ' Logs a column that received a substitute value, naming the record key and the column
        ' plus an optional note; unlike writeErrorLog it does not reject the row.
        Dim sbErr As New Text.StringBuilder()
        Try
            sbErr.Append(toTableNameJpn + "[" + toTableName + "]テーブル.キー（")
            If Me.pkHash.ContainsKey(row) Then
                sbErr.Append(CStr(Me.pkHash(row)))
            End If
            sbErr.Append("）でエラー値を設定：")
            sbErr.Append("列＝")
            sbErr.Append(column.ColumnName)
            If Not pBikou Is Nothing Then
                sbErr.Append(" " + pBikou)
            End If
            writeLog(sbErr.ToString())
        Catch ex As Exception
            Throw
        Finally
            sbErr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Writes a free-form warning prefixed by the table names and the record key, when the row is
    ''' registered in the key map.
    ''' </summary>
    Protected Sub writeWarningDataLog(ByVal row As DataRow, ByVal pBikou As String)
        Dim sbErr As New Text.StringBuilder()
        Try
            sbErr.Append(toTableNameJpn + "[" + toTableName + "]テーブル.キー（")
            If Me.pkHash.ContainsKey(row) Then
                sbErr.Append(CStr(Me.pkHash(row)))
            End If
            sbErr.Append("）で")
            sbErr.Append(pBikou)
            writeLog(sbErr.ToString())
        Catch ex As Exception
            Throw
        Finally
            sbErr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Dbase内容をMssqlへ設定する際、Null、及び長さのチェックを行う
    ''' </summary>
    ''' <param name="data"></param>
    ''' <param name="column"></param>
    ''' <remarks>
    ''' <list type="bullet">
    '''     <item>不可である場合、NotNullException を返します。</item>
    '''     <item>不可である場合、ConstraintException を返します。</item>
    ''' </list>
    ''' </remarks>
    Public Sub checkNullAndLength(ByRef data As Object, ByVal column As DataColumn)
        ' data is ByRef, so callers get the right-trimmed string back; for example, "ABC  " in a
        ' String column comes back as "ABC".
        Dim str As String
        ' A DBNull value is accepted only when the column allows nulls; no type or length check is
        ' applied to it.
        If Convert.IsDBNull(data) Then
            ''Nullチェック
            If Not column.AllowDBNull Then
                Throw New NotNullException(column.ColumnName)
            End If
        Else
            ''右トリム
            If Not data Is Nothing AndAlso _
               Not String.IsNullOrEmpty(data.ToString) AndAlso _
               column.DataType.Equals(GetType(String)) Then
                data = RTrim(data.ToString)
            End If
            ' Char columns get the length check but not the right trim above.
            If column.DataType.Equals(GetType(String)) OrElse _
               column.DataType.Equals(GetType(Char)) Then
                ''文字列長のチェック
                str = data
                ' The length check is applied to the value after trimming, so trailing spaces
                ' never count against MaxLength.
                If Not StringUtil.checkLength(str, column.MaxLength) Then
                    Throw New ConvertException(column.ColumnName + "の桁数がオーバーしています")
                End If
            ElseIf column.DataType.Equals(GetType(Decimal)) OrElse _
                   column.DataType.Equals(GetType(Integer)) Then
                ''数値チェック
                If Not IsNumeric(data) Then
                    Throw New ConvertException(String.Format("{0}に指定されたデータ({1})が数値ではありません", _
                                                             column.ColumnName, _
                                                             data))
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Dbase内容をMssqlのカラムに設定する
    ''' </summary>
    ''' <param name="data">DBaseデータ</param>
    ''' <param name="row">MssqlRow</param>
    ''' <param name="column">DataColumn</param>
    ''' <remarks></remarks>
    Public Sub setColumnData(ByVal data As Object, ByVal row As DataRow, ByVal column As DataColumn)
        ' data is passed ByRef here, so the row receives the trimmed value that the check
        ' produced.
        checkNullAndLength(data, column)
        ''設定を行う
        row.Item(column.ColumnName) = data
    End Sub
    ''' <summary>
    ''' Dbaseの内容をMssqlのカラムに設定する。
    ''' エラー時はEraseValueをエラー値としてMssqlのカラムに設定する
    ''' </summary>
    ''' <param name="data">Dbaseのデータ</param>
    ''' <param name="row">MssqlのRow</param>
    ''' <param name="column">DataColumn</param>
    ''' <param name="errorValue">エラー値</param>
    ''' <remarks></remarks>
    Public Sub setColumnDataOrErrorValue(ByVal data As Object, ByVal row As DataRow, ByVal column As DataColumn, ByVal errorValue As Object)
        ' Any failure from the check or the assignment is replaced by errorValue, and nothing is
        ' logged.
        Try
            setColumnData(data, row, column)
        Catch ex As Exception
            row(column.ColumnName) = errorValue
        End Try
    End Sub

    ''' <summary>
    ''' Decimal値のDbase内容をMssqlのカラムに設定する
    ''' </summary>
    ''' <param name="data">Dbaseの内容</param>
    ''' <param name="row">MssqlのRow</param>
    ''' <param name="column">Decimal型のカラム</param>
    ''' <param name="maxValue">最大値</param>
    ''' <param name="errorValue">エラー値</param>
    ''' <remarks>
    ''' MssqlにNULLの設定が可能な場合Null、Dbase項目がNULL、及び数値以外の場合（但し、不可能な場合はエラー値を設定する）エラー値を設定。
    ''' ※呼ばれる前にNotNullチェックは行われている為、エラーにはしない
    ''' </remarks>
    Public Sub setColumnDataAsDecimal(ByVal data As Object, ByVal row As DataRow, ByVal column As DataColumn, ByVal maxValue As Decimal, Optional ByVal errorValue As Object = 0D)
        ' Only Decimal columns are accepted; a mismatch is a programming error, and addToDataSet
        ' then logs it and drops the record.
        If Not column.DataType.Equals(GetType(Decimal)) Then
            Throw New ArgumentException("列の型がDecimalではありません")
        End If
        ' DBNull always becomes errorValue (0 by default), whether or not the column allows nulls.
        If Convert.IsDBNull(data) Then
            row(column.ColumnName) = errorValue
        Else
            ' Non-numeric text makes CDec throw, which drops the record in addToDataSet.
            Dim val As Decimal = CDec(data)
            ' Values are clamped only at the top; for example, with maxValue 999.99, 1500 is
            ' stored as 999.99 while -5000 is stored unchanged.
            If val > maxValue Then
                row(column.ColumnName) = maxValue
            Else
                row(column.ColumnName) = val
            End If
        End If
    End Sub
    ''' <summary>
    ''' Decimal値のDbase内容をMssqlのカラムに設定し、桁数オーバーや数値でない場合Null値を設定する。
    ''' </summary>
    ''' <param name="data">Dbaseの内容</param>
    ''' <param name="row">MssqlのRow</param>
    ''' <param name="column">Decimal型のカラム</param>
    ''' <param name="maxValue">最大値</param>
    ''' <param name="errorValue"></param>
    ''' <remarks>
    ''' MssqlにNULLの設定が可能な場合Null、Dbase項目がNULL、及び数値以外の場合（但し、不可能な場合はエラー値を設定する）
    ''' </remarks>
    Public Sub setColumnDataAsDecimal_NULL(ByVal data As Object, ByVal row As DataRow, ByVal column As DataColumn, ByVal maxValue As Decimal, Optional ByVal errorValue As Object = 0D)
        ' Non-numeric input is rejected before any assignment, so the row column is left
        ' unchanged.
        If Not Convert.IsDBNull(data) AndAlso Not IsNumeric(data) Then
            Throw New ConvertException(String.Format("{0}に指定されたデータ({1})が数値ではありません", _
                                                     column.ColumnName, _
                                                     data))
        End If

        If Convert.IsDBNull(data) Then
            ' DBNull is kept as null when the column allows it; otherwise errorValue takes its
            ' place.
            If column.AllowDBNull Then
                row(column.ColumnName) = data
            Else
                row(column.ColumnName) = errorValue
            End If
        Else
            Dim val As Decimal = CDec(data)
            ' An over-limit value is replaced by errorValue instead of being clamped, and the
            ' substitution is logged with the column name.
            If val > maxValue Then
                row(column.ColumnName) = errorValue
                writeErrorDataLog(row, _
                                  column, _
                                  " [エラー内容：桁数をオーバーしています。" + _
                                        " エラー値：" + errorValue.ToString + "]")
            Else
                row(column.ColumnName) = val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Integer値のDbase内容をMssqlのカラムに設定し、桁数オーバーや数値でない場合、Null値を設定する。
    ''' </summary>
    ''' <param name="data">Dbaseの内容</param>
    ''' <param name="row">MssqlのRow</param>
    ''' <param name="column">Integer型のカラム</param>
    ''' <param name="maxValue">最大値</param>
    ''' <param name="errorValue"></param>
    ''' <remarks>
    ''' MssqlにNULLの設定が可能な場合Null
    ''' </remarks>
    Public Sub setColumnDataAsInteger_NULL(ByVal data As Object, ByVal row As DataRow, ByVal column As DataColumn, ByVal maxValue As Integer, Optional ByVal errorValue As Object = 0)
        ' Same validation as the Decimal variant above: non-numeric, non-null input throws
        ' ConvertException.
        If Not Convert.IsDBNull(data) AndAlso Not IsNumeric(data) Then
            Throw New ConvertException(String.Format("{0}に指定されたデータ({1})が数値ではありません", _
                                                     column.ColumnName, _
                                                     data))
        End If

        If Convert.IsDBNull(data) Then
            If column.AllowDBNull Then
                row(column.ColumnName) = data
            Else
                row(column.ColumnName) = errorValue
            End If
        Else
            ' CLng converts the value to a whole number before the range check.
            Dim val As Decimal = CLng(data)
            ' An over-limit value is replaced by errorValue without a log line; for example,
            ' maxValue 9999 and data 12000 store 0 with the default errorValue.
            If val > maxValue Then
                row(column.ColumnName) = errorValue
            Else
                row(column.ColumnName) = CInt(val)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Integer値のDbase内容をMssqlのカラムに設定する。(NULLは入れない）
    ''' </summary>
    ''' <param name="data">Dbaseの内容</param>
    ''' <param name="row">MssqlのRow</param>
    ''' <param name="column">Integer型のカラム</param>
    ''' <param name="maxValue">最大値</param>
    ''' <param name="errorValue"></param>
    ''' <remarks>
    ''' MssqlにNULLの設定が可能な場合Null
    ''' </remarks>
    Public Sub setColumnDataAsInteger(ByVal data As Object, ByVal row As DataRow, ByVal column As DataColumn, ByVal maxValue As Integer, Optional ByVal errorValue As Object = 0)
        ' Only Integer columns are accepted here.
        If Not column.DataType.Equals(GetType(Integer)) Then
            Throw New ArgumentException("列の型がIntegerではありません")
        End If
        If Convert.IsDBNull(data) Then
            If column.AllowDBNull Then
                row(column.ColumnName) = data
            Else
                row(column.ColumnName) = errorValue
            End If
        Else
            ' CLng throws on non-numeric text, and that exception drops the record in
            ' addToDataSet.
            Dim val As Long = CLng(data)
            ' Unlike the _NULL variant, an over-limit value is clamped to maxValue; for example,
            ' maxValue 999 and data 5000 store 999.
            If val > maxValue Then
                row(column.ColumnName) = maxValue
            Else
                row(column.ColumnName) = CInt(val)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Subclasses override this to switch to update mode; it controls truncation, the adapter
    ''' command that is configured and the SetModified step.
    ''' </summary>
    Public Overridable ReadOnly Property getExeMode As Enum_Exe
        Get
            '' デフォルトはInsert
            Return Enum_Exe.Ins
        End Get
    End Property


    ''' <summary>
    ''' Dbaseのデータを複数のDataRowにコンバートしてDataSetに追加する
    ''' </summary>
    ''' <param name="reader">Dbaseのデータリーダー</param>
    ''' <param name="toDataSet">移行先DataSet</param>
    ''' <param name="pk">プライマリキー</param>
    ''' <param name="errMsg">失敗時のメッセージ</param>
    ''' <returns>追加した件数</returns>
    ''' <remarks>
    ''' 追加した件数を返してください。
    ''' </remarks>
    Protected Overridable Function convertDataRows( _
            ByVal reader As OleDbDataReader, _
            ByVal toDataSet As DataSet, _
            ByVal pk As String, _
            ByRef errMsg As String, _
            ByVal conn As OleDbConnection) As Integer
        ''何もしない
        Return 0
    End Function

    ''' <summary>
    ''' Mssqlデータのtruncateを行う
    ''' </summary>
    ''' <param name="mssqlConn">Mssql接続用コネクション</param>
    ''' <remarks></remarks>
    Public Overridable Sub truncate(ByVal mssqlConn As SqlConnection)
        ' One command object is reused for every table name; a failing statement throws, and the
        ' remaining tables are not truncated.
        Using comm As SqlCommand = mssqlConn.CreateCommand
            Dim tnames As String() = toTableNames()
            For i As Integer = 0 To tnames.Length - 1
                ' Table names are concatenated into the SQL text without quoting; for example, a
                ' toTableName of "A, B" runs "truncate table A" and then "truncate table B".
                comm.CommandText = "truncate table " & tnames(i)
                comm.ExecuteNonQuery()
            Next
            tnames = Nothing
        End Using
    End Sub

    Public Function toTableNames() As String()
        ' Splits on commas and trims each part, so a toTableName of "T1 , T2" yields {"T1", "T2"}.
        Dim ary As String() = toTableName.Split(",".ToCharArray)
        Try
            For i As Integer = 0 To ary.Length - 1
                ary(i) = ary(i).Trim
            Next
            Return ary
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ワーカースレッドから中止が求められている場合を検出する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isCanceled() As Boolean
        ' Depends on worker having been set by doConvert.
        Return worker.CancellationPending()
    End Function
    ''' <summary>
    ''' ログファイルに記録しないメッセージを出力する
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <remarks></remarks>
    Public Sub writeLog(ByVal msg As String)
        Try
            ' Any failure from the worker is swallowed, so logging can never abort a conversion.
            worker.writeLog(msg)
        Catch ex As Exception
            ''何もしない
        End Try
    End Sub

    ''' <summary>
    ''' キー内容のコネクションを行う
    ''' </summary>
    ''' <param name="reader">OleDbDataReader</param>
    ''' <param name="columnNames">プライマリキー名群</param>
    ''' <returns>キー名=キー内容[スペース]形式の文字列</returns>
    ''' <remarks></remarks>
    Public Function buildPrimaryKeyString(ByVal reader As OleDbDataReader, ByVal columnNames As String()) As String
        Dim i As Integer
        Dim sb As New Text.StringBuilder
        Try
            ' Nothing yields an empty key string; an empty array yields "" as well, through the
            ' loop.
            If columnNames Is Nothing Then
                Return ""
            End If


            For Each colName As String In columnNames
                sb.Append(colName)
                sb.Append("=")
                ' Each name must be a column in the select result, or reading it throws.
                Dim val As Object = reader.Item(colName)
                If Convert.IsDBNull(val) Then
                    sb.Append("null")
                Else
                    sb.Append(CStr(val))
                End If
                ' A space separates the parts but does not follow the last one; for example, names
                ' {"ID","NO"} with values 5 and null give "ID=5 NO=null".
                If i < columnNames.Length - 1 Then
                    sb.Append(" ")
                End If
                i += 1
            Next
        Catch ex As Exception
            Throw
        End Try
        Return sb.ToString
    End Function

    ''' <summary>
    ''' キー内容のコネクションを行う
    ''' </summary>
    ''' <param name="row">DataRow</param>
    ''' <param name="columnNames">プライマリキー名群</param>
    ''' <returns>キー名=キー内容[スペース]形式の文字列</returns>
    ''' <remarks></remarks>
    Public Function buildPrimaryKeyRowString(ByVal row As DataRow, ByVal columnNames As String()) As String
        Dim i As Integer
        Dim sb As New Text.StringBuilder
        Try
            ' Builds the same "name=value" format as the reader overload, but reads the values
            ' from a DataRow.
            For Each colName As String In columnNames
                sb.Append(colName)
                sb.Append("=")
                Dim val As Object = row.Item(colName)
                If Convert.IsDBNull(val) Then
                    sb.Append("null")
                Else
                    sb.Append(CStr(val))
                End If
                If i < columnNames.Length - 1 Then
                    sb.Append(" ")
                End If
                i += 1
            Next
        Catch ex As Exception
            Throw
        End Try
        Return sb.ToString
    End Function

    ''' <summary>
    ''' キー内容のコネクションを行う
    ''' </summary>
    ''' <param name="values">キー内容配列</param>
    ''' <param name="columnNames">プライマリキー名群</param>
    ''' <returns>キー名=キー内容[スペース]形式の文字列</returns>
    ''' <remarks></remarks>
    Public Function buildPrimaryKeyString(ByVal values As Object(), ByVal columnNames As String()) As String
        Dim sb As New Text.StringBuilder
        Dim i As Integer = 0
        Try
            For Each colName As String In columnNames
                sb.Append(colName)
                sb.Append("=")
                ' The values array is read by position alongside columnNames, so it must be at
                ' least as long as the names array.
                Dim val As Object = values(i)
                If Convert.IsDBNull(val) Then
                    sb.Append("null")
                Else
                    sb.Append(CStr(val))
                End If
                If i < columnNames.Length - 1 Then
                    sb.Append(" ")
                End If
                i += 1
            Next
        Catch ex As Exception
            Throw
        End Try
        Return sb.ToString
    End Function


    ''' <summary>
    ''' 共通パラメータのセットを行う
    ''' </summary>
    ''' <param name="mdbconnectionstring">mdb接続文字列テンプレート</param>
    ''' <param name="v3mdbPath">v3mdbファイルパス</param>
    ''' <remarks>コンストラクタとは別に行う必要があるため、共通パラメータに切り出している</remarks>
    Public Shared Sub setCommonParam(ByVal mdbconnectionstring As String, _
                                     ByVal v3mdbPath As String)
        ' This overload leaves the SQL Server connection string as it was, which is enough for
        ' doCheckData because that method opens only the Access connection.
        DbAccess.mdbTmpConnectionString = mdbconnectionstring
        DbAccess.mdbPathString = v3mdbPath
    End Sub


    ''' <summary>
    ''' データのチェックを行う
    ''' </summary>
    ''' <param name="cworker">ワーカー。UIへの通知等を行う橋渡し</param>
    ''' <remarks></remarks>
    Public Sub doCheckData(ByVal cworker As CheckDataWorker)
        Me.cworker = cworker

        ' Builds the connection string in the same way as doConvert.
        mdbConnectionString = String.Format(mdbTmpConnectionString, "\\" & fromMdbName)

        Try

            ' A failed pre-check ends the data check quietly, with no log entry.
            If (Not chkConPreCheck()) Then
                Exit Sub
            End If

            Using dbaseConn As New OleDbConnection(mdbConnectionString)
                dbaseConn.Open()

                ' The subclass hook is expected to call CheckDataProcess with its check function.
                doCheckDataProcess(dbaseConn)

            End Using

        Catch ex As Exception
            ' Failures are reported through the check worker and the application log, and they are
            ' not rethrown.
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
            Me.cwriteLog(System.DateTime.Now.ToString() & Space(1) & Me.toTableNameJpn & "テーブル　データチェック中にエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' 変換処理実行前のチェックを行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub doCheckDataProcess(ByVal dbaseConn As OleDbConnection)

    End Sub
    ''' <summary>
    ''' Per-record hook called by CheckDataProcess; the base version does nothing.
    ''' </summary>
    Protected Overridable Sub CheckDataSub(ByVal cliCheckFunction As CheckFunction, ByVal reader As OleDbDataReader, ByVal toTableNameJpn As String)

    End Sub

    Protected Sub CheckDataProcess(ByVal dbaseConn As OleDbConnection, ByVal cliCheckFunction As CheckFunction)
        Dim reader As OleDbDataReader
        Dim selectCommand As OleDbCommand = dbaseConn.CreateCommand
        allCount = 0
        exeCnt = 0
        Dim tx As SqlTransaction = Nothing
        Dim isCommit As Boolean = False
        Dim rc As Integer = 0
        Dim checkLabel As String = ""
        ' Joins the names into one label; for example, {"A","B"} becomes "A・Bチェック". A single name
        ' gets the "チェック" suffix directly.
        For i As Integer = 0 To Check_ProcessName.Length - 1
            If (i = Check_ProcessName.Length - 1) Then
                checkLabel &= Check_ProcessName(i) & "チェック"
            Else
                checkLabel &= Check_ProcessName(i) & "・"
            End If
        Next


        Try
            My.Application.Log.WriteEntry(Me.fromTableName & "テーブル開始")

            Me.cwriteLog(System.DateTime.Now.ToString() & Space(1) & String.Format("{0}　{1}  処理開始", Me.fromTableName, checkLabel))

            selectCommand.CommandTimeout = CmdTimeout
            selectCommand.CommandText = Me.selectSQL
            ' Unlike the conversion path, the select command here uses the shared timeout.
            reader = selectCommand.ExecuteReader

            While reader.Read()

                allCount = allCount + 1
                ' exeCnt and allCount always move together here, because every record read counts
                ' as checked.
                exeCnt = exeCnt + 1

                CheckDataSub(cliCheckFunction, reader, Me.fromTableName)

                ' Cancellation is tested only every 10000 records and once more after the loop, so
                ' a cancel request can wait for up to one interval.
                If (allCount Mod CST_UPDCNT) = 0 Then
                    My.Application.Log.WriteEntry(Me.fromTableName & Space(1) & allCount.ToString() & " 件終了")
                    If iscCanceled() Then
                        Exit Sub
                    End If
                End If

            End While

            ' A cancelled check exits without the completion message.
            If iscCanceled() Then
                Exit Sub
            End If

            Me.cwriteLog(System.DateTime.Now.ToString() & Space(1) & String.Format("{0}　{1}  処理完了 ({2})", Me.fromTableName, checkLabel, allCount))

            My.Application.Log.WriteEntry(Me.fromTableName & "テーブル終了")
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 処理完了ログを書く
    ''' </summary>
    ''' <param name="execount"></param>
    ''' <param name="allcnt"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setcPutEndLog(ByVal execount As Long, ByVal allcnt As Integer, ByVal errcount As Integer)
        ''メッセージ
        Me.cwriteLog(String.Format(DateTime.Now.ToString() & Space(1) & Me.fromTableName & "テーブル  データチェック完了  ({0}/{1})", execount, allcnt))
    End Sub

    ''' <summary>
    ''' ワーカースレッドから中止が求められている場合を検出する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function iscCanceled() As Boolean
        ' Depends on cworker having been set by doCheckData.
        Return cworker.CancellationPending()
    End Function
    ''' <summary>
    ''' ログファイルに記録しないメッセージを出力する
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <remarks></remarks>
    Public Sub cwriteLog(ByVal msg As String)
        Try
            ' Failures while passing messages to the check worker are swallowed, as in writeLog.
            cworker.writeLog(msg)
        Catch ex As Exception
            ''何もしない
        End Try
    End Sub

End Class
End Namespace
