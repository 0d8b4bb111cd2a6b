' SQL Server stand-in: runs one T-SQL batch on PostgreSQL (statement by statement, IF/BEGIN..END evaluated here),
' keeps SQL Server's transaction behaviour (a failed statement does not end the transaction: savepoints) and maps
' PostgreSQL errors to the SQL Server numbers the code checks. A blank string literal PostgreSQL cannot read as a number
' or datetime is rewritten as T-SQL converts it (BlankLiteral) and the statement run again.
Imports Npgsql
Imports NpgsqlTypes

Public Class SqlError
    Inherits Exception
    Public Number As Integer, Severity As Byte
    Public Sub New(num As Integer, sev As Byte, msg As String)
        MyBase.New(msg) : Number = num : Severity = sev
    End Sub
End Class

Public Class RpcParam
    Public Name As String      ' lower case, without @
    Public Value As Object     ' DBNull.Value for NULL
    Public IsString As Boolean
    Public NullType As NpgsqlDbType = NpgsqlDbType.Unknown  ' a NULL's type as the request declares it
End Class

Public Class Executor
    Public Conn As NpgsqlConnection
    Public Db As String
    Public InTran As Boolean
    Public TranId As Long
    Private cur As NpgsqlCommand
    Private Shared TypeOids As New Concurrent.ConcurrentDictionary(Of String, Long)

    ' ATTENTION from the client: cancels the running statement
    Public Sub Cancel()
        Try
            Dim c = cur
            If c IsNot Nothing Then c.Cancel()
        Catch
        End Try
    End Sub

    Public Sub New(dbName As String)
        Db = dbName
        Conn = New NpgsqlConnection(PgConnString(dbName))
        Try
            Conn.Open()
        Catch ex As PostgresException When ex.SqlState = "3D000"
            Throw New SqlError(4060, 11, $"Cannot open database ""{dbName}"" requested by the login. The login failed.")
        End Try
        ' db/create.sh may have made the database anew while the stand-in runs: Npgsql's cached types (citext) are then stale
        Using c As New NpgsqlCommand("SELECT oid FROM pg_type WHERE typname = 'citext'", Conn)
            Dim oid = Convert.ToInt64(If(c.ExecuteScalar(), 0L)), old As Long
            If TypeOids.TryGetValue(dbName, old) AndAlso old <> oid Then Conn.ReloadTypes()
            TypeOids(dbName) = oid
        End Using
    End Sub

    Public Sub Close()
        Try : Conn.Dispose() : Catch : End Try
    End Sub

    Private Sub Raw(sql As String)
        Using c As New NpgsqlCommand(sql, Conn) : c.ExecuteNonQuery() : End Using
    End Sub

    Public Sub BeginTran()
        ' A BEGIN inside an open transaction is ignored, so the first COMMIT or ROLLBACK ends it
        ' all; SQL Server counts nesting in @@TRANCOUNT, and there an inner COMMIT only lowers the
        ' count.
        If Not InTran Then Raw("BEGIN") : InTran = True : TranId += 1
    End Sub
    Public Sub EndTran(commit As Boolean)
        ' With no open transaction, COMMIT and ROLLBACK do nothing here, where SQL Server raises
        ' error 3902 or 3903.
        If InTran Then Raw(If(commit, "COMMIT", "ROLLBACK")) : InTran = False
    End Sub

    ' Runs a batch. w receives result sets and DONE tokens (Nothing: results are read and dropped).
    Public Sub RunBatch(sql As String, prms As List(Of RpcParam), w As TdsWriter)
        Dim stmts = Translator.Parse(sql)
        RunList(stmts, prms, w)
    End Sub

    Private Sub RunList(stmts As List(Of Stmt), prms As List(Of RpcParam), w As TdsWriter)
        For Each s In stmts
            RunOne(s, prms, w)
        Next
    End Sub

    Private Sub RunOne(s As Stmt, prms As List(Of RpcParam), w As TdsWriter)
        Select Case s.Kind
            Case "block" : RunList(s.Body, prms, w)
            Case "if"
                Dim cond = Translator.Translate(s.Cond)
                Dim v = Scalar(cond, prms)
                If v = 1 Then
                    RunOne(s.Body(0), prms, w)
                ElseIf s.ElseS IsNot Nothing Then
                    RunOne(s.ElseS, prms, w)
                End If
            Case Else
                Dim pg = Translator.Translate(s.Toks)
                Select Case pg.Special
                    Case "" : Exec(pg, prms, w, False)
                    Case "begin" : BeginTran() : If w IsNot Nothing Then w.Done(0, False, False)
                    Case "commit", "rollback" : EndTran(pg.Special = "commit") : If w IsNot Nothing Then w.Done(0, False, False)
                    Case "updatestats"
                        Raw("ANALYZE") : If w IsNot Nothing Then w.Done(0, False, False)
                    ' VACUUM cannot run inside a PostgreSQL transaction block, so within one only
                    ' ANALYZE runs and nothing is shrunk.
                    Case "shrink" : Raw(If(InTran, "ANALYZE", "VACUUM")) : If w IsNot Nothing Then w.Done(0, False, False)
                    Case "backup" : Backup(pg.Arg) : If w IsNot Nothing Then w.Done(0, False, False)
                    Case "noop" : If w IsNot Nothing Then w.Done(0, False, False)
                    Case Else : Throw New SqlError(2812, 16, $"Could not find stored procedure '{pg.Arg}'.")
                End Select
        End Select
    End Sub

    Private Function Scalar(pg As PgStmt, prms As List(Of RpcParam)) As Integer
        Dim r As Integer = 0
        Exec(pg, prms, Nothing, False, Sub(v) r = CInt(v))
        Return r
    End Function

    Private Sub Backup(path As String)
        Dim pgbin = Env("SQLSS_PGBIN", "/usr/lib/postgresql/15/bin")
        Dim dir = IO.Path.GetDirectoryName(path)
        If Not String.IsNullOrEmpty(dir) Then IO.Directory.CreateDirectory(dir)
        Dim psi As New ProcessStartInfo(IO.Path.Combine(pgbin, "pg_dump"))
        ' pg_dump writes a PostgreSQL custom-format archive, not a SQL Server backup set, and -f
        ' writes the file afresh each time, so nothing is appended as BACKUP ... WITH NOINIT does
        ' in SQL Server.
        For Each a In {"-h", PgHost, "-p", PgPort, "-U", PgUser, "-Fc", "-f", path, Db} : psi.ArgumentList.Add(a) : Next
        psi.RedirectStandardError = True
        Using p = Process.Start(psi)
            Dim err = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New SqlError(3201, 16, $"Cannot open backup device '{path}'. {err.Trim()}")
        End Using
    End Sub

    ' Executes one translated statement; retries once with looser parameter types when PostgreSQL cannot match them.
    Private Sub Exec(pg As PgStmt, prms As List(Of RpcParam), w As TdsWriter, retry As Boolean, Optional scalarCb As Action(Of Object) = Nothing, Optional mode As Integer = 0)
        If InTran Then Raw("SAVEPOINT tds_sp")
        Try
            Using cmd As New NpgsqlCommand(If(mode = 3, pg.SqlNoLock, pg.Sql), Conn)
                cmd.CommandTimeout = 0
                cur = cmd
                For Each n In pg.ParamOrder
                    Dim p = If(prms Is Nothing, Nothing, prms.Find(Function(x) x.Name = n))
                    If p Is Nothing Then Throw New SqlError(137, 15, $"Must declare the scalar variable ""@{n}"".")
                    cmd.Parameters.Add(MakeParam(p, mode))
                Next
                Using rd = cmd.ExecuteReader()
                    Do
                        If rd.FieldCount > 0 Then
                            If scalarCb IsNot Nothing Then
                                If rd.Read() Then scalarCb(rd.GetValue(0))
                                While rd.Read() : End While
                            ElseIf w IsNot Nothing Then
                                Dim n = w.ResultSet(rd, pg)
                                w.Done(n, True, True)
                            Else
                                While rd.Read() : End While
                            End If
                        ElseIf w IsNot Nothing Then
                            w.Done(Math.Max(rd.RecordsAffected, 0), rd.RecordsAffected >= 0, False)
                        End If
                    Loop While rd.NextResult()
                End Using
            End Using
            cur = Nothing
            If InTran Then Raw("RELEASE SAVEPOINT tds_sp")
            If LostViews.ContainsKey(Db) AndAlso Text.RegularExpressions.Regex.IsMatch(pg.Sql, "^\s*(CREATE|ALTER|SELECT\b.*\bINTO)\b", Text.RegularExpressions.RegexOptions.IgnoreCase) Then RemakeViews()
        Catch ex As PostgresException
            cur = Nothing
            ' Any error, a deadlock (40P01, mapped to 1205) included, undoes only this statement
            ' and leaves the transaction open, where SQL Server rolls back the whole transaction
            ' of a deadlock victim.
            If InTran Then Raw("ROLLBACK TO SAVEPOINT tds_sp") : Raw("RELEASE SAVEPOINT tds_sp")
            ' An index on a view (SQL Server's indexed view) has no PostgreSQL form: the view itself answers the same rows.
            If ex.SqlState = "42809" AndAlso pg.Sql.TrimStart().StartsWith("CREATE", StringComparison.OrdinalIgnoreCase) AndAlso
               pg.Sql.IndexOf(" INDEX ", StringComparison.OrdinalIgnoreCase) > 0 Then
                If w IsNot Nothing Then w.Done(0, False, False)
                Return
            End If
            ' SQL Server drops a table or view that views read and keeps those views (they work again once it is made again)
            If ex.SqlState = "2BP01" AndAlso Text.RegularExpressions.Regex.IsMatch(pg.Sql, "^\s*DROP (TABLE|VIEW) ", Text.RegularExpressions.RegexOptions.IgnoreCase) AndAlso Not pg.Sql.EndsWith(" CASCADE") Then
                Dim before = ViewDefs()
                pg.Sql &= " CASCADE"
                Exec(pg, prms, w, retry, scalarCb, mode)
                Dim lost = LostViews.GetOrAdd(Db, Function(k) New Concurrent.ConcurrentDictionary(Of String, String))
                Dim after = ViewDefs()
                For Each kv In before.Where(Function(x) Not after.ContainsKey(x.Key) AndAlso Not Text.RegularExpressions.Regex.IsMatch(pg.Sql, "(^|\W)""?" & Text.RegularExpressions.Regex.Escape(x.Key) & """?(\W|$)", Text.RegularExpressions.RegexOptions.IgnoreCase))
                    lost(kv.Key) = kv.Value
                Next
                Return
            End If
            Dim fixedSql = BlankLiteral(If(mode = 3, pg.SqlNoLock, pg.Sql), ex, 0)
            If fixedSql IsNot Nothing Then
                If mode = 3 Then pg.SqlNoLock = fixedSql Else pg.Sql = fixedSql
                Exec(pg, prms, w, retry, scalarCb, mode) : Return
            End If
            If mode = 0 AndAlso ex.SqlState = "0A000" AndAlso pg.SqlNoLock IsNot Nothing Then
                Exec(pg, prms, w, True, scalarCb, 3) : Return
            End If
            If mode = 0 AndAlso pg.ParamOrder.Count > 0 AndAlso (ex.SqlState = "42P18" OrElse ex.SqlState = "42P08" OrElse ex.SqlState = "42883" OrElse ex.SqlState = "42804" OrElse ex.SqlState = "22P02" OrElse ex.SqlState = "22007") Then
                Exec(pg, prms, w, True, scalarCb, If(ex.SqlState.StartsWith("42P") OrElse ex.SqlState.StartsWith("22"), 1, 2)) : Return
            End If
            If (mode = 1 OrElse mode = 2) AndAlso (ex.SqlState = "42804" OrElse ex.SqlState = "42883") Then
                Exec(pg, prms, w, True, scalarCb, mode + If(mode = 1, 1, 2)) : Return
            End If
            Throw MapError(ex)
        End Try
    End Sub

    ' Views dropped with a table (per database: name → definition), made again after a later CREATE/ALTER/SELECT INTO.
    Private Shared LostViews As New Concurrent.ConcurrentDictionary(Of String, Concurrent.ConcurrentDictionary(Of String, String))

    Private Function ViewDefs() As Dictionary(Of String, String)
        Dim r As New Dictionary(Of String, String)
        Using c As New NpgsqlCommand("SELECT viewname::text, definition FROM pg_views WHERE schemaname = 'public'", Conn)
            Using rd = c.ExecuteReader()
                While rd.Read() : r(rd.GetString(0)) = rd.GetString(1) : End While
            End Using
        End Using
        Return r
    End Function

    Private Sub RemakeViews()
        Dim lost = LostViews(Db), again = True
        While again
            again = False
            For Each kv In lost.ToArray()
                If InTran Then Raw("SAVEPOINT tds_vw")
                Try
                    Raw("CREATE VIEW " & Translator.Q(kv.Key) & " AS " & kv.Value)
                    again = True : lost.TryRemove(kv.Key, Nothing)
                    If InTran Then Raw("RELEASE SAVEPOINT tds_vw")
                Catch ex As PostgresException
                    If InTran Then Raw("ROLLBACK TO SAVEPOINT tds_vw") : Raw("RELEASE SAVEPOINT tds_vw")
                    If ex.SqlState = "42P07" Then lost.TryRemove(kv.Key, Nothing)
                End Try
            Next
        End While
    End Sub

    ' A string of blanks that PostgreSQL had to read as a number or datetime (COALESCE(dt, ''), CASE ... THEN '' ELSE
    ' intcol END, a UNION column, CAST('' AS int)): T-SQL converts it to 0 / 1900-01-01; the statement text with that
    ' literal written so, or Nothing. off: characters sent before sql (--check's PREPARE).
    Public Shared Function BlankLiteral(sql As String, ex As PostgresException, off As Integer) As String
        If (ex.SqlState <> "22007" AndAlso ex.SqlState <> "22P02") OrElse ex.Position <= off OrElse sql Is Nothing Then Return Nothing
        Dim m = Text.RegularExpressions.Regex.Match(ex.MessageText, "^invalid input syntax for type ([a-z ]+): ""\s*""$")
        Dim i = ex.Position - 1 - off, j = If(i < sql.Length AndAlso sql(i) = "'"c, sql.IndexOf("'"c, i + 1), -1)
        If Not m.Success OrElse j < 0 OrElse sql.Substring(i + 1, j - i - 1).Trim() <> "" OrElse (j + 1 < sql.Length AndAlso sql(j + 1) = "'"c) Then Return Nothing
        Dim ty = m.Groups(1).Value
        ' A blank cast to numeric becomes 0 here, where SQL Server raises a conversion error
        ' instead.
        Dim v = If(ty.StartsWith("timestamp") OrElse ty = "date", "'1900-01-01'", If(ty.StartsWith("time"), "'00:00:00'",
                If({"smallint", "integer", "bigint", "numeric", "real", "double precision"}.Contains(ty), "'0'", Nothing)))
        Return If(v Is Nothing, Nothing, sql.Substring(0, i) & v & sql.Substring(j + 1))
    End Function

    ' mode 0: strings as unknown (PostgreSQL infers the column's type), others typed; 1: strings as text; 2: all as unknown text;
    ' 4: strings that are whole numbers as int (CASE @s WHEN 2 THEN 1 ELSE @s END: T-SQL's result is int), others as in 0
    Private Shared Function MakeParam(p As RpcParam, mode As Integer) As NpgsqlParameter
        Dim np As New NpgsqlParameter()
        Dim v = p.Value, n As Integer
        If mode = 4 AndAlso p.IsString AndAlso Integer.TryParse(Convert.ToString(v), n) Then
            np.NpgsqlDbType = NpgsqlDbType.Integer : np.Value = n : Return np
        End If
        If mode = 2 AndAlso v IsNot DBNull.Value Then
            If TypeOf v Is DateTime Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff")
            If TypeOf v Is Byte() Then
                np.NpgsqlDbType = NpgsqlDbType.Bytea
            Else
                np.NpgsqlDbType = NpgsqlDbType.Unknown : v = Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
            End If
        ElseIf p.IsString OrElse mode = 2 Then
            np.NpgsqlDbType = If(mode = 1, NpgsqlDbType.Text, NpgsqlDbType.Unknown)
        ElseIf v Is DBNull.Value Then
            np.NpgsqlDbType = p.NullType
        Else
            Select Case True
                Case TypeOf v Is Byte : v = CShort(CByte(v)) : np.NpgsqlDbType = NpgsqlDbType.Smallint
                Case TypeOf v Is Short : np.NpgsqlDbType = NpgsqlDbType.Smallint
                Case TypeOf v Is Integer : np.NpgsqlDbType = NpgsqlDbType.Integer
                Case TypeOf v Is Long : np.NpgsqlDbType = NpgsqlDbType.Bigint
                Case TypeOf v Is Boolean : v = If(CBool(v), 1S, 0S) : np.NpgsqlDbType = NpgsqlDbType.Smallint
                Case TypeOf v Is Double : np.NpgsqlDbType = NpgsqlDbType.Double
                Case TypeOf v Is Single : np.NpgsqlDbType = NpgsqlDbType.Real
                Case TypeOf v Is Decimal : np.NpgsqlDbType = NpgsqlDbType.Numeric
                Case TypeOf v Is DateTime : np.NpgsqlDbType = NpgsqlDbType.Timestamp
                Case TypeOf v Is Byte() : np.NpgsqlDbType = NpgsqlDbType.Bytea
                Case TypeOf v Is Guid : np.NpgsqlDbType = NpgsqlDbType.Uuid
                Case Else : v = v.ToString() : np.NpgsqlDbType = NpgsqlDbType.Unknown
            End Select
        End If
        np.Value = v
        Return np
    End Function

    Public Shared Function MapError(ex As PostgresException) As SqlError
        Dim msg = ex.MessageText
        Select Case ex.SqlState
            ' Every unique violation reads as a PRIMARY KEY one with number 2627, while SQL Server
            ' names a UNIQUE KEY constraint in that message and gives 2601 for a unique index.
            Case "23505" : Return New SqlError(2627, 14, $"Violation of PRIMARY KEY constraint '{ex.ConstraintName?.ToUpperInvariant()}'. Cannot insert duplicate key in object 'dbo.{ex.TableName?.ToUpperInvariant()}'. {ex.Detail}")
            Case "55P03" : Return New SqlError(1222, 16, "Lock request time out period exceeded. " & msg)
            Case "40P01" : Return New SqlError(1205, 13, "Transaction was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction.")
            Case "23502" : Return New SqlError(515, 16, $"Cannot insert the value NULL into column '{ex.ColumnName}', table '{ex.TableName}'; column does not allow nulls.")
            Case "23503" : Return New SqlError(547, 16, "The statement conflicted with a FOREIGN KEY constraint. " & msg)
            Case "22001" : Return New SqlError(8152, 16, "String or binary data would be truncated.")
            Case "22012" : Return New SqlError(8134, 16, "Divide by zero error encountered.")
            Case "42P01" : Return New SqlError(208, 16, "Invalid object name. " & msg)
            Case "42703" : Return New SqlError(207, 16, "Invalid column name. " & msg)
            Case "42P07" : Return New SqlError(2714, 16, "There is already an object in the database. " & msg)
            Case "57014" : Return New SqlError(3617, 16, "Query canceled. " & msg)
            ' Other PostgreSQL errors take 50000, SQL Server's number for user-raised messages, so
            ' no check for a specific number matches them.
            Case Else : Return New SqlError(50000, 16, $"{msg} [PostgreSQL {ex.SqlState}]")
        End Select
    End Function
End Class
