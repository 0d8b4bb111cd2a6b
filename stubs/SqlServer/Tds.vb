' SQL Server stand-in: the TDS side (pre-login without encryption, LOGIN7, SQL batch, RPC incl. sp_executesql,
' transaction manager requests, attention) and the token writer for result sets, DONE and errors.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports Npgsql
Imports NpgsqlTypes

Public Class TdsWriter
    Public Buf As New MemoryStream()
    Private lastDone As Long = -1
    ' Japanese_CI_AS: the client encodes varchar parameters with code page 932
    Public Shared ReadOnly Collation As Byte() = {&H11, &H4, &H10, &H0, &H0}

    Public Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Public Sub U32(v As UInteger)
        Buf.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Public Sub I32(v As Integer)
        Buf.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Public Sub I64(v As Long)
        Buf.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub Done(count As Long, hasCount As Boolean, isSelect As Boolean, Optional token As Integer = &HFD, Optional status As Integer = 1)
        B(token)
        lastDone = Buf.Position
        U16(status Or If(hasCount, &H10, 0))
        U16(If(isSelect, &HC1, 0))
        I64(count)
    End Sub
    ' The last DONE of a response carries no DONE_MORE bit.
    Public Sub FinishDone()
        If lastDone < 0 Then Done(0, False, False)
        Dim p = Buf.Position
        Buf.Position = lastDone
        Dim st = Buf.ReadByte()
        Buf.Position = lastDone
        B(st And Not 1)
        Buf.Position = p
    End Sub

    Public Sub EnvChange(type As Integer, newV As Byte(), oldV As Byte(), Optional isBytes As Boolean = True)
        B(&HE3) : U16(3 + newV.Length + oldV.Length) : B(type)
        B(If(isBytes, newV.Length, newV.Length \ 2)) : Bytes(newV)
        B(If(isBytes, oldV.Length, oldV.Length \ 2)) : Bytes(oldV)
    End Sub
    Public Sub EnvChangeStr(type As Integer, newV As String, oldV As String)
        EnvChange(type, Encoding.Unicode.GetBytes(newV), Encoding.Unicode.GetBytes(oldV), False)
    End Sub

    Public Sub ErrorToken(e As SqlError)
        Dim msg = If(e.Message.Length > 4000, e.Message.Substring(0, 4000), e.Message)
        Dim srv = "SQLSS", proc = ""
        B(&HAA) : U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + srv.Length * 2 + 1 + proc.Length * 2 + 4)
        I32(e.Number) : B(1) : B(e.Severity) : UsVarChar(msg) : BVarChar(srv) : BVarChar(proc) : I32(1)
    End Sub

    ' Writes COLMETADATA and ROW tokens for the current result of rd; returns the row count.
    Public Function ResultSet(rd As NpgsqlDataReader, pg As PgStmt) As Long
        Dim n = rd.FieldCount
        ' Every row is read into memory before COLMETADATA is written, whereas SQL Server streams
        ' rows. Column types come from the values Npgsql returns, so decimal scale and string
        ' length are known only after the read.
        Dim kinds(n - 1) As Char, prec(n - 1) As Integer, scale(n - 1) As Integer, maxLen(n - 1) As Integer
        Dim rows As New List(Of Object())
        While rd.Read()
            Dim r(n - 1) As Object
            rd.GetValues(r)
            rows.Add(r)
        End While
        For i = 0 To n - 1
            Dim ft = rd.GetFieldType(i)
            Dim tn = rd.GetDataTypeName(i)
            Select Case True
                Case ft Is GetType(Short) : kinds(i) = "s"c
                Case ft Is GetType(Integer) : kinds(i) = "i"c
                Case ft Is GetType(Long), ft Is GetType(UInteger) : kinds(i) = "l"c
                Case ft Is GetType(Boolean) : kinds(i) = "b"c
                Case ft Is GetType(Double) : kinds(i) = "d"c
                Case ft Is GetType(Single) : kinds(i) = "f"c
                Case ft Is GetType(Decimal) : kinds(i) = "m"c
                ' Date, timestamp and timestamptz values all go out as the 8-byte datetime type,
                ' rounded to 1/300 second. SQL Server would send a date column as date and a
                ' datetime2 column as datetime2.
                Case ft Is GetType(DateTime), ft Is GetType(DateTimeOffset), ft Is GetType(DateOnly) : kinds(i) = "t"c
                Case ft Is GetType(Byte()) : kinds(i) = "x"c
                ' Any other field type, Guid included, is sent as nvarchar text. SQL Server sends
                ' a uniqueidentifier column with its own GUID type.
                Case Else : kinds(i) = "n"c
            End Select
            If kinds(i) = "m"c Then
                Dim m = Text.RegularExpressions.Regex.Match(tn, "\((\d+),(\d+)\)")
                If m.Success Then
                    prec(i) = CInt(m.Groups(1).Value) : scale(i) = CInt(m.Groups(2).Value)
                Else
                    prec(i) = 38
                    For Each r In rows
                        If r(i) IsNot DBNull.Value Then scale(i) = Math.Max(scale(i), (Decimal.GetBits(CDec(r(i)))(3) >> 16) And &HFF)
                    Next
                End If
                If prec(i) > 38 Then prec(i) = 38
            End If
            If kinds(i) = "n"c OrElse kinds(i) = "x"c Then
                For Each r In rows
                    If r(i) IsNot DBNull.Value Then
                        Dim l = If(kinds(i) = "x"c, CType(r(i), Byte()).Length, ToStr(r(i)).Length * 2)
                        maxLen(i) = Math.Max(maxLen(i), l)
                    End If
                Next
            End If
        Next
        ' COLMETADATA
        B(&H81) : U16(n)
        For i = 0 To n - 1
            ' Every column gets the same flags and user type 0, so each is reported as nullable
            ' whatever the PostgreSQL column allows. SQL Server reports each column's own
            ' nullability.
            I32(0) : U16(&H9)
            Select Case kinds(i)
                Case "s"c : B(&H26) : B(2)
                Case "i"c : B(&H26) : B(4)
                Case "l"c : B(&H26) : B(8)
                Case "b"c : B(&H68) : B(1)
                Case "d"c : B(&H6D) : B(8)
                Case "f"c : B(&H6D) : B(4)
                ' Decimals always take 17 bytes whatever their precision, whereas SQL Server sizes
                ' them at 5, 9, 13 or 17 bytes by precision.
                Case "m"c : B(&H6A) : B(17) : B(prec(i)) : B(scale(i))
                Case "t"c : B(&H6F) : B(8)
                Case "x"c : B(&HA5) : U16(If(maxLen(i) > 8000, &HFFFF, 8000))
                Case Else : B(&HE7) : U16(If(maxLen(i) > 8000, &HFFFF, 8000)) : Bytes(Collation)
            End Select
            BVarChar(pg.ColumnName(rd.GetName(i)))
        Next
        For Each r In rows
            B(&HD1)
            For i = 0 To n - 1
                WriteValue(kinds(i), r(i), scale(i), maxLen(i) > 8000)
            Next
        Next
        Return rows.Count
    End Function

    Private Shared Function ToStr(v As Object) As String
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
        If TypeOf v Is Array Then Return String.Join(",", CType(v, Array).Cast(Of Object)())
        Return v.ToString()
    End Function

    Private Sub WriteValue(k As Char, v As Object, scale As Integer, plp As Boolean)
        If v Is DBNull.Value OrElse v Is Nothing Then
            Select Case k
                Case "n"c, "x"c
                    If plp Then I64(-1) Else U16(&HFFFF)
                Case Else : B(0)
            End Select
            Return
        End If
        Select Case k
            Case "s"c : B(2) : U16(CShort(v))
            Case "i"c : B(4) : I32(CInt(v))
            Case "l"c : B(8) : I64(Convert.ToInt64(v))
            Case "b"c : B(1) : B(If(CBool(v), 1, 0))
            Case "d"c : B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
            Case "f"c : B(4) : Bytes(BitConverter.GetBytes(CSng(v)))
            Case "m"c
                Dim d = Math.Round(CDec(v), scale, MidpointRounding.AwayFromZero)
                Dim s = Math.Abs(d).ToString("F" & scale, Globalization.CultureInfo.InvariantCulture).Replace(".", "")
                Dim bi = BigInteger.Parse(s)
                Dim mag(15) As Byte
                Dim bb = bi.ToByteArray()
                Array.Copy(bb, mag, Math.Min(16, bb.Length))
                B(17) : B(If(d < 0, 0, 1)) : Bytes(mag)
            Case "t"c
                Dim dt As DateTime
                If TypeOf v Is DateTimeOffset Then
                    dt = CType(v, DateTimeOffset).LocalDateTime
                ElseIf TypeOf v Is DateOnly Then
                    dt = CType(v, DateOnly).ToDateTime(TimeOnly.MinValue)
                Else
                    dt = CDate(v)
                End If
                Dim days = (dt.Date - New DateTime(1900, 1, 1)).Days
                Dim ticks = CLng(Math.Round(dt.TimeOfDay.Ticks / 10000.0 * 0.3))
                If ticks >= 25920000 Then ticks = 25919999
                B(8) : I32(days) : I32(CInt(ticks))
            Case "x"c
                Dim bs = CType(v, Byte())
                If plp Then
                    I64(bs.Length) : If bs.Length > 0 Then I32(bs.Length) : Bytes(bs)
                    I32(0)
                Else
                    U16(bs.Length) : Bytes(bs)
                End If
            Case Else
                Dim bs = Encoding.Unicode.GetBytes(ToStr(v))
                If plp Then
                    I64(bs.Length) : If bs.Length > 0 Then I32(bs.Length) : Bytes(bs)
                    I32(0)
                Else
                    U16(bs.Length) : Bytes(bs)
                End If
        End Select
    End Sub
End Class

' Reader over one received TDS message.
Public Class TdsReader
    Public D As Byte(), P As Integer
    Public Sub New(data As Byte())
        D = data
    End Sub
    Public Function B() As Integer
        P += 1 : Return D(P - 1)
    End Function
    Public Function U16() As Integer
        P += 2 : Return D(P - 2) Or (CInt(D(P - 1)) << 8)
    End Function
    Public Function I32() As Integer
        P += 4 : Return BitConverter.ToInt32(D, P - 4)
    End Function
    Public Function I64() As Long
        P += 8 : Return BitConverter.ToInt64(D, P - 8)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte : Array.Copy(D, P, r, 0, n) : P += n : Return r
    End Function
    Public Function UStr(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(D, P, chars * 2) : P += chars * 2 : Return s
    End Function
    Public Sub SkipAllHeaders()
        Dim tot = BitConverter.ToInt32(D, P)
        P += tot
    End Sub
    Public Function Plp() As Byte()
        Dim total = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(D, P, n) : P += n
        Loop
        Return ms.ToArray()
    End Function
End Class

Public Class Session
    Private ReadOnly cli As TcpClient
    Private ns As NetworkStream
    Private packetSize As Integer = 4096
    Private ex As Executor
    Private Shared ReadOnly Cp932 As Encoding = Encoding.GetEncoding(932)

    Public Sub New(c As TcpClient)
        cli = c
    End Sub

    Public Sub Run()
        Try
            cli.NoDelay = True
            ns = cli.GetStream()
            ' A reader thread queues the requests, so an ATTENTION that arrives while a statement runs cancels it at once.
            Dim q As New Concurrent.BlockingCollection(Of Tuple(Of Integer, Integer, Byte()))()
            Dim rt As New Threading.Thread(
                Sub()
                    Try
                        Do
                            Dim ty As Integer, st As Integer
                            Dim m = ReadMessage(ty, st)
                            If m Is Nothing Then Exit Do
                            If ty = &H6 AndAlso ex IsNot Nothing Then ex.Cancel()
                            q.Add(Tuple.Create(ty, st, m))
                        Loop
                    Catch e As Exception
                    End Try
                    q.CompleteAdding()
                End Sub) With {.IsBackground = True}
            rt.Start()
            Do
                Dim item As Tuple(Of Integer, Integer, Byte()) = Nothing
                If Not q.TryTake(item, -1) Then Exit Do
                Dim type = item.Item1, status = item.Item2, msg = item.Item3
                Dim w As New TdsWriter()
                Try
                    ' Only an open transaction is ended here. SQL Server's connection reset also
                    ' restores other session state, which this stub leaves as it was.
                    If (status And &H18) <> 0 AndAlso ex IsNot Nothing AndAlso (status And &H10) = 0 Then
                        ' RESETCONNECTION: a pooled connection starts again without a transaction
                        If ex.InTran Then ex.EndTran(False)
                    End If
                    Select Case type
                        Case &H12 : PreLogin(w)
                        Case &H10 : Login(New TdsReader(msg), w)
                        Case &H1 : Batch(New TdsReader(msg), w)
                        Case &H3 : Rpc(New TdsReader(msg), w)
                        Case &HE : TranMgr(New TdsReader(msg), w)
                        Case &H6 : w.Done(0, False, False, &HFD, &H20)
                        Case Else : Throw New SqlError(50000, 16, $"TDS message type {type} is not supported by the stand-in")
                    End Select
                Catch e As SqlError
                    w = ErrorResponse(w, e, type)
                Catch e As IOException
                    Throw
                Catch e As Exception When TypeOf e IsNot SocketException
                    w = ErrorResponse(w, New SqlError(If(TypeOf e Is OperationCanceledException, 3617, 50000), 16, e.Message), type)
                End Try
                If type <> &H12 Then w.FinishDone()
                Send(w.Buf.ToArray())
                If type = &H10 AndAlso ex Is Nothing Then Exit Do
            Loop
        Catch e As IOException
        Catch e As Exception
            Console.Error.WriteLine(e.ToString())
        Finally
            If ex IsNot Nothing Then ex.Close()
            cli.Close()
        End Try
    End Sub

    Private Function ErrorResponse(w As TdsWriter, e As SqlError, type As Integer) As TdsWriter
        ' result sets already written stay; the error and a DONE with the error bit follow
        w.ErrorToken(e)
        w.Done(0, False, False, If(type = &H3, &HFE, &HFD), &H3)
        Return w
    End Function

    Private Function ReadFull(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim r = ns.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim first = True
        Do
            Dim h = ReadFull(8)
            If h Is Nothing Then Return Nothing
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body = ReadFull(len - 8)
            If body Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub Send(data As Byte())
        Dim max = packetSize - 8, pos = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = (pos + n >= data.Length)
            Dim pk(n + 7) As Byte
            pk(0) = 4 : pk(1) = If(last, 1, 0)
            pk(2) = CByte((n + 8) >> 8) : pk(3) = CByte((n + 8) And &HFF)
            ' The SPID in the packet header is the same fixed value for every session, whereas SQL
            ' Server puts each session's own SPID there.
            pk(4) = 0 : pk(5) = 51 : pk(6) = CByte(id And &HFF) : pk(7) = 0
            Array.Copy(data, pos, pk, 8, n)
            ns.Write(pk, 0, pk.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Sub PreLogin(w As TdsWriter)
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS
        Dim opts = {(0, 6), (1, 1), (2, 1), (3, 4), (4, 1)}
        Dim off = opts.Length * 5 + 1
        For Each o In opts
            w.B(o.Item1) : w.B(off >> 8) : w.B(off And &HFF) : w.B(0) : w.B(o.Item2) : off += o.Item2
        Next
        w.B(&HFF)
        ' Encryption is always refused, so a client that requires encryption cannot connect,
        ' whereas SQL Server can negotiate TLS at this step.
        w.Bytes({11, 0, &H8, &H34, 0, 0}) : w.B(2) : w.B(0) : w.I32(0) : w.B(0)
    End Sub

    Private Sub Login(r As TdsReader, w As TdsWriter)
        Dim reqPacket = BitConverter.ToInt32(r.D, 8)
        Dim f = Function(pos As Integer) As String
                    Dim o = r.D(pos) Or (CInt(r.D(pos + 1)) << 8), l = r.D(pos + 2) Or (CInt(r.D(pos + 3)) << 8)
                    Return Encoding.Unicode.GetString(r.D, o, l * 2)
                End Function
        Dim user = f(40), dbName = f(68)
        Dim po = r.D(44) Or (CInt(r.D(45)) << 8), pl = r.D(46) Or (CInt(r.D(47)) << 8)
        Dim pw(pl * 2 - 1) As Byte
        For i = 0 To pw.Length - 1
            Dim x = r.D(po + i) Xor &HA5
            pw(i) = CByte(((x And &HF) << 4) Or (x >> 4))
        Next
        Dim pass = Encoding.Unicode.GetString(pw)
        ' the stand-in's logins take the user ID plus "p" as their password (the shipped BT4.config's UI and PW)
        If user = "" OrElse pass <> user & "p" Then Throw New SqlError(18456, 14, $"Login failed for user '{user}'.")
        If dbName = "" Then dbName = DefaultDb
        ex = New Executor(dbName.ToLowerInvariant())
        If reqPacket >= 512 AndAlso reqPacket <= 32767 Then packetSize = reqPacket
        w.EnvChangeStr(1, dbName, "master")
        w.EnvChange(7, TdsWriter.Collation, Array.Empty(Of Byte)())
        w.EnvChangeStr(2, "us_english", "")
        Dim prog = "Microsoft SQL Server"
        w.B(&HAD) : w.U16(1 + 4 + 1 + prog.Length * 2 + 4)
        w.B(1) : w.Bytes({&H74, 0, 0, 4}) : w.BVarChar(prog) : w.Bytes({11, 0, &H8, &H34})
        w.EnvChangeStr(4, packetSize.ToString(), "4096")
        w.Done(0, False, False, &HFD, 0)
    End Sub

    Private Sub Batch(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Dim sql = Encoding.Unicode.GetString(r.D, r.P, r.D.Length - r.P)
        ex.RunBatch(sql, Nothing, w)
    End Sub

    Private Sub TranMgr(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Dim req = r.U16()
        Dim tid = BitConverter.GetBytes(ex.TranId + 1)
        Select Case req
            Case 5 ' begin
                ex.BeginTran()
                w.EnvChange(8, BitConverter.GetBytes(ex.TranId), Array.Empty(Of Byte)())
            Case 7, 8 ' commit, rollback
                Dim old = BitConverter.GetBytes(ex.TranId)
                ex.EndTran(req = 7)
                w.EnvChange(If(req = 7, 9, 10), Array.Empty(Of Byte)(), old)
            Case Else ' savepoints and DTC are not used by the code
        End Select
        w.Done(0, False, False, &HFD, 0)
    End Sub

    Private Sub Rpc(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Dim nameLen = r.U16()
        Dim proc As String
        If nameLen = &HFFFF Then
            Dim id = r.U16()
            proc = If(id = 10, "sp_executesql", "#" & id)
        Else
            proc = r.UStr(nameLen)
        End If
        r.U16() ' option flags
        Dim prms As New List(Of RpcParam)
        While r.P < r.D.Length
            If r.D(r.P) = &H80 OrElse r.D(r.P) = &HFF Then Exit While
            Dim pn = r.UStr(r.B())
            r.B() ' status
            prms.Add(ReadParam(r, pn))
        End While
        Dim pname = proc.ToLowerInvariant()
        If pname.StartsWith("dbo.") Then pname = pname.Substring(4)
        Dim w2 As New TdsWriter()
        If pname = "sp_executesql" Then
            Dim sql = CStr(prms(0).Value)
            ex.RunBatch(sql, prms.Skip(2).ToList(), w2)
        ElseIf pname = "sp_updatestats" Then
            ex.RunBatch("EXEC sp_updatestats", Nothing, w2)
        Else
            ' Any procedure other than sp_executesql and sp_updatestats fails with error 2812,
            ' whereas SQL Server runs any stored procedure the database holds.
            Throw New SqlError(2812, 16, $"Could not find stored procedure '{proc}'.")
        End If
        ' statement DONEs inside a procedure are DONEINPROC
        Dim data = w2.Buf.ToArray()
        ConvertDones(data)
        w.Bytes(data)
        w.B(&H79) : w.I32(0)
        w.Done(0, False, False, &HFE, 0)
    End Sub

    ' Walks the tokens this stand-in wrote and turns each DONE (FD) into DONEINPROC (FF).
    Private Shared Sub ConvertDones(d As Byte())
        Dim p = 0
        Dim cols As New List(Of (t As Integer, l As Integer))
        While p < d.Length
            Select Case d(p)
                Case &HFD : d(p) = &HFF : p += 13
                Case &HAA, &HE3 : p += 3 + (d(p + 1) Or (CInt(d(p + 2)) << 8))
                Case &H81
                    Dim n = d(p + 1) Or (CInt(d(p + 2)) << 8) : p += 3 : cols.Clear()
                    For i = 1 To n
                        p += 6
                        Dim t = d(p) : p += 1
                        Dim l As Integer
                        Select Case t
                            Case &H6A : l = d(p) : p += 3
                            Case &HA5 : l = d(p) Or (CInt(d(p + 1)) << 8) : p += 2
                            Case &HE7 : l = d(p) Or (CInt(d(p + 1)) << 8) : p += 7
                            Case Else : l = d(p) : p += 1
                        End Select
                        cols.Add((t, l))
                        p += 1 + d(p) * 2
                    Next
                Case &HD1
                    p += 1
                    For Each c In cols
                        If (c.t = &HA5 OrElse c.t = &HE7) AndAlso c.l = &HFFFF Then
                            Dim tot = BitConverter.ToInt64(d, p) : p += 8
                            If tot <> -1 Then
                                Do
                                    Dim n = BitConverter.ToInt32(d, p) : p += 4 + n
                                    If n = 0 Then Exit Do
                                Loop
                            End If
                        ElseIf c.t = &HA5 OrElse c.t = &HE7 Then
                            Dim n = d(p) Or (CInt(d(p + 1)) << 8) : p += 2 + If(n = &HFFFF, 0, n)
                        Else
                            p += 1 + d(p)
                        End If
                    Next
                Case Else : Exit While
            End Select
        End While
    End Sub

    Private Function ReadParam(r As TdsReader, name As String) As RpcParam
        Dim p As New RpcParam With {.Name = name.TrimStart("@"c).TrimEnd().ToLowerInvariant(), .Value = DBNull.Value}
        Dim t = r.B()
        Dim lenType As Integer = 0, maxLen As Integer = 0, prec As Integer = 0, scale As Integer = 0
        Select Case t
            Case &H30, &H32 : lenType = -1 : maxLen = 1
            Case &H34 : lenType = -1 : maxLen = 2
            Case &H38, &H3A, &H3B, &H7A : lenType = -1 : maxLen = 4
            Case &H7F, &H3D, &H3E, &H3C : lenType = -1 : maxLen = 8
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 : maxLen = r.B()
            Case &H6A, &H6C : maxLen = r.B() : prec = r.B() : scale = r.B()
            Case &H28
            Case &H29, &H2A, &H2B : scale = r.B()
            Case &HA7, &HAF, &HE7, &HEF : maxLen = r.U16() : r.Take(5) : lenType = 2
            Case &HA5, &HAD : maxLen = r.U16() : lenType = 2
            Case &H23, &H63 : r.I32() : r.Take(5) : lenType = 4
            Case &H22 : r.I32() : lenType = 4
            ' Parameter types not listed above, such as sql_variant, xml or table-valued
            ' parameters, are rejected here, whereas SQL Server accepts them.
            Case Else : Throw New SqlError(50000, 16, $"parameter type 0x{t:X2} is not supported by the stand-in")
        End Select
        Dim isStr = (t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF OrElse t = &H23 OrElse t = &H63)
        Dim uni = (t = &HE7 OrElse t = &HEF OrElse t = &H63)
        p.IsString = isStr
        Select Case t ' the declared type, for a NULL
            Case &H30, &H32, &H68, &H34 : p.NullType = NpgsqlDbType.Smallint
            Case &H38 : p.NullType = NpgsqlDbType.Integer
            Case &H7F : p.NullType = NpgsqlDbType.Bigint
            Case &H26 : p.NullType = If(maxLen = 8, NpgsqlDbType.Bigint, If(maxLen = 4, NpgsqlDbType.Integer, NpgsqlDbType.Smallint))
            Case &H3B, &H3E, &H6D : p.NullType = NpgsqlDbType.Double
            Case &H3C, &H7A, &H6E, &H6A, &H6C : p.NullType = NpgsqlDbType.Numeric
            Case &H3A, &H3D, &H6F, &H28, &H2A : p.NullType = NpgsqlDbType.Timestamp
            Case &H24 : p.NullType = NpgsqlDbType.Uuid
            Case &HA5, &HAD, &H22 : p.NullType = NpgsqlDbType.Bytea
        End Select
        Dim data As Byte()
        If lenType = 2 AndAlso maxLen = &HFFFF Then
            data = r.Plp()
        ElseIf lenType = 2 Then
            Dim l = r.U16() : data = If(l = &HFFFF, Nothing, r.Take(l))
        ElseIf lenType = 4 Then
            Dim l = r.I32() : data = If(l = -1, Nothing, r.Take(l))
        ElseIf lenType = -1 Then
            data = r.Take(maxLen)
        Else
            Dim l = r.B() : data = If(l = 0, Nothing, r.Take(l))
        End If
        If data Is Nothing Then Return p
        If isStr Then p.Value = If(uni, Encoding.Unicode.GetString(data), Cp932.GetString(data)) : Return p
        Select Case t
            Case &HA5, &HAD, &H22 : p.Value = data
            Case &H30 : p.Value = data(0)
            Case &H32, &H68 : p.Value = data(0) <> 0
            Case &H34, &H38, &H7F, &H26
                Select Case data.Length
                    Case 1 : p.Value = data(0)
                    Case 2 : p.Value = BitConverter.ToInt16(data, 0)
                    Case 4 : p.Value = BitConverter.ToInt32(data, 0)
                    Case Else : p.Value = BitConverter.ToInt64(data, 0)
                End Select
            Case &H3B, &H3E, &H6D : p.Value = If(data.Length = 4, CDbl(BitConverter.ToSingle(data, 0)), BitConverter.ToDouble(data, 0))
            Case &H3C, &H7A, &H6E
                If data.Length = 4 Then
                    p.Value = BitConverter.ToInt32(data, 0) / 10000D
                Else
                    p.Value = ((CLng(BitConverter.ToInt32(data, 0)) << 32) Or BitConverter.ToUInt32(data, 4)) / 10000D
                End If
            Case &H3A, &H3D, &H6F
                If data.Length = 4 Then
                    p.Value = New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(data, 0)).AddMinutes(BitConverter.ToUInt16(data, 2))
                Else
                    p.Value = New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(Math.Round(BitConverter.ToInt32(data, 4) / 0.3))
                End If
            Case &H6A, &H6C
                Dim mag(data.Length - 1) As Byte
                Array.Copy(data, 1, mag, 0, data.Length - 1)
                Dim bi As New BigInteger(mag)
                Dim d = CDec(bi) / CDec(Math.Pow(10, scale))
                p.Value = If(data(0) = 0, -d, d)
            Case &H24 : p.Value = New Guid(data)
            Case &H28 : p.Value = New DateTime(1, 1, 1).AddDays(data(0) Or (CInt(data(1)) << 8) Or (CInt(data(2)) << 16))
            Case &H2A, &H29
                Dim tl = If(t = &H2A, data.Length - 3, data.Length)
                Dim tb(7) As Byte : Array.Copy(data, 0, tb, 0, tl)
                Dim tm = BitConverter.ToInt64(tb, 0) * CLng(Math.Pow(10, 7 - scale))
                Dim dd = If(t = &H2A, data(tl) Or (CInt(data(tl + 1)) << 8) Or (CInt(data(tl + 2)) << 16), 0)
                p.Value = New DateTime(1, 1, 1).AddDays(dd).AddTicks(tm)
            Case Else : p.Value = Encoding.Unicode.GetString(data)
        End Select
        Return p
    End Function
End Class
