' SQL Server stand-in: a small TDS 7.4 server on 127.0.0.1 that hands each statement to PostgreSQL.
' The code connects with System.Data.SqlClient unchanged (Data Source=127.0.0.1,PORT); Translator.vb turns its
' T-SQL into PostgreSQL. Settings (environment): SQLSS_PORT (TDS, default 14330), SQLSS_PGPORT (default: the port of
' the cluster in SQLSS_DIR, else 54330), SQLSS_DIR (/tmp/sqlss),
' SQLSS_PGHOST (127.0.0.1), SQLSS_PGUSER (postgres), SQLSS_PGBIN (pg_dump for BACKUP DATABASE), SQLSS_DEFAULTDB (bt4db).
' Modes: no argument = serve; --create DB = drop and create the database and run pg_init.sql;
' --run DB FILE... = run T-SQL files through the translator (db/create.sh uses both).
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Npgsql

Module Program
    Public PgHost As String = Env("SQLSS_PGHOST", "127.0.0.1")
    Public PgPort As String = Env("SQLSS_PGPORT", ClusterPort())
    Public PgUser As String = Env("SQLSS_PGUSER", "postgres")
    Public DefaultDb As String = Env("SQLSS_DEFAULTDB", "bt4db")

    Function Env(name As String, def As String) As String
        Dim v = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(v), def, v)
    End Function

    ' Without SQLSS_PGPORT: the port of the cluster start.sh runs in SQLSS_DIR (postmaster.pid's fourth line), so that
    ' --run and --create reach the stand-in's own database and not another cluster on the default port.
    Function ClusterPort() As String
        Dim pid = IO.Path.Combine(Env("SQLSS_DIR", "/tmp/sqlss"), "pg", "postmaster.pid")
        Dim lines = If(IO.File.Exists(pid), IO.File.ReadAllLines(pid), Array.Empty(Of String)())
        Return If(lines.Length > 3, lines(3).Trim(), "54330")
    End Function

    Function PgConnString(db As String) As String
        Return $"Host={PgHost};Port={PgPort};Username={PgUser};Database={db};Include Error Detail=true;Timeout=15;Command Timeout=0;Pooling=false"
    End Function

    Function Main(args As String()) As Integer
        Text.Encoding.RegisterProvider(Text.CodePagesEncodingProvider.Instance)
        If args.Length >= 2 AndAlso args(0) = "--create" Then Return CreateDb(args(1).ToLowerInvariant())
        If args.Length >= 2 AndAlso args(0) = "--run" Then Return RunFiles(args(1).ToLowerInvariant(), args.Skip(2))
        If args.Length >= 1 AndAlso args(0) = "--translate" Then
            For Each st In Translator.Parse(Console.In.ReadToEnd()) : Dump(st, "") : Next
            Return 0
        End If
        If args.Length >= 2 AndAlso args(0) = "--check" Then Return Check(args(1).ToLowerInvariant())
        Dim port = Integer.Parse(Env("SQLSS_PORT", "14330"))
        Dim lsn As New TcpListener(IPAddress.Loopback, port)
        lsn.Start()
        Console.WriteLine($"listening on 127.0.0.1,{port}; PostgreSQL {PgHost}:{PgPort}")
        Do
            Dim c = lsn.AcceptTcpClient()
            Dim s As New Session(c)
            Dim t As New Thread(AddressOf s.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    Sub Dump(s As Stmt, ind As String)
        Select Case s.Kind
            Case "if" : Console.WriteLine(ind & "IF " & Translator.Translate(s.Cond).Sql) : Dump(s.Body(0), ind & "  ")
                If s.ElseS IsNot Nothing Then Console.WriteLine(ind & "ELSE") : Dump(s.ElseS, ind & "  ")
            Case "block" : For Each b In s.Body : Dump(b, ind & "  ") : Next
            Case Else
                Dim p = Translator.Translate(s.Toks)
                Console.WriteLine(ind & If(p.Special <> "", "[" & p.Special & " " & p.Arg & "] ", "") & p.Sql & If(p.ParamOrder.Count > 0, "   -- " & String.Join(",", p.ParamOrder), ""))
        End Select
    End Sub

    ' --check DB: each stdin line is one batch; every statement is translated and prepared (not run) in PostgreSQL.
    Function Check(db As String) As Integer
        Dim bad = 0
        Using c As New NpgsqlConnection(PgConnString(db))
            c.Open()
            Dim line As String = Console.ReadLine()
            While line IsNot Nothing
                Dim todo As New List(Of Stmt)(Translator.Parse(line))
                While todo.Count > 0
                    Dim s = todo(0) : todo.RemoveAt(0)
                    If s.Kind = "block" Then todo.AddRange(s.Body) : Continue While
                    If s.Kind = "if" Then todo.AddRange(s.Body) : If s.ElseS IsNot Nothing Then todo.Add(s.ElseS)
                    Dim p = Translator.Translate(If(s.Kind = "if", s.Cond, s.Toks))
                    If p.Special <> "" Then Continue While
                    Try
                        Do
                            Try
                                Using cmd As New NpgsqlCommand("PREPARE tds_chk AS " & p.Sql, c) : cmd.ExecuteNonQuery() : End Using
                                Exit Do
                            Catch e As PostgresException When Executor.BlankLiteral(p.Sql, e, 19) IsNot Nothing
                                p.Sql = Executor.BlankLiteral(p.Sql, e, 19)
                            End Try
                        Loop
                        Using cmd As New NpgsqlCommand("DEALLOCATE tds_chk", c) : cmd.ExecuteNonQuery() : End Using
                    Catch e As PostgresException
                        bad += 1
                        Dim at = If(e.Position > 16, p.Sql.Substring(Math.Max(0, e.Position - 17 - 60), Math.Min(80, p.Sql.Length - Math.Max(0, e.Position - 17 - 60))), "")
                        Console.WriteLine($"{e.SqlState} {e.MessageText}{vbLf}   AT:    {at}{vbLf}   T-SQL: {line}{vbLf}   PG:    {p.Sql}")
                    End Try
                End While
                line = Console.ReadLine()
            End While
        End Using
        Return If(bad = 0, 0, 1)
    End Function

    Function CreateDb(db As String) As Integer
        Using c As New NpgsqlConnection(PgConnString("postgres"))
            c.Open()
            Using cmd As New NpgsqlCommand($"DROP DATABASE IF EXISTS ""{db}"" WITH (FORCE)", c) : cmd.ExecuteNonQuery() : End Using
            Using cmd As New NpgsqlCommand($"CREATE DATABASE ""{db}"" TEMPLATE template0 ENCODING 'UTF8'", c) : cmd.ExecuteNonQuery() : End Using
        End Using
        Using c As New NpgsqlConnection(PgConnString(db))
            c.Open()
            Dim init = IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "pg_init.sql"))
            Using cmd As New NpgsqlCommand(init, c) : cmd.ExecuteNonQuery() : End Using
        End Using
        Console.WriteLine($"database {db} created")
        Return 0
    End Function

    ' Runs T-SQL files through the same path as a TDS batch; stops at the first error.
    Function RunFiles(db As String, files As IEnumerable(Of String)) As Integer
        Dim ex As New Executor(db)
        Try
            For Each f In files
                Try
                    ex.RunBatch(IO.File.ReadAllText(f), Nothing, Nothing)
                Catch e As SqlError
                    Console.Error.WriteLine($"{f}: Msg {e.Number}: {e.Message}")
                    Return 1
                End Try
            Next
        Finally
            ex.Close()
        End Try
        Return 0
    End Function
End Module
