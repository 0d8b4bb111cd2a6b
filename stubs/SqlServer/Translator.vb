' SQL Server stand-in: T-SQL to PostgreSQL. A tokenizer (strings, [names], comments, @params) and rewrites of the
' forms the code uses: CONVERT/CAST types and styles, ISNULL, TOP, DATEADD/DATEDIFF/DATEPART, dbo., table hints
' (UPDLOCK → FOR UPDATE [NOWAIT]), UPDATE alias ... FROM, DELETE without FROM, select items alias = expression,
' CASE WHEN @p IS NULL THEN x ELSE @p END (COALESCE), CREATE/ALTER TABLE types and options,
' IF/BEGIN..END (run by Executor), transactions, EXEC sp_updatestats, DBCC SHRINKDATABASE, BACKUP DATABASE. Functions
' such as GETDATE, LEN, DATEADD and the string '+' live in PostgreSQL (pg_init.sql). Names fold to lower case in
' PostgreSQL; result columns come back as the statement spelled them, otherwise in upper case (the schema's spelling).
Imports System.Text

''' <summary>
''' Translates T-SQL text for a PostgreSQL back end. Tokenize splits the source into Tok values
''' whose T holds the output text. Parse groups them into Stmt trees: IF statements with a
''' CASE-wrapped condition query, BEGIN..END blocks, and plain statements that ScanEnd cuts at ';'
''' or at a keyword that starts a statement. Translate rewrites a cloned token list for one
''' statement and joins it back with Text into a PgStmt. Rewrites blank tokens by emptying T and put
''' added text in Post, so token indexes stay valid from one pass to the next; the function pass
''' runs right to left so inner calls are rewritten first. Transaction, EXEC, DBCC and BACKUP
''' statements come back only as a Special tag plus Arg for the executor, and Names keeps each
''' identifier's spelling for ColumnName.
''' </summary>
Public Class Tok
    Public K As Char       ' w word, q quoted name, s string, n number, p @param, o operator
    Public T As String     ' text written out ("" = removed)
    Public Pre As String = ""
    Public Post As String = ""
    Public Orig As String
    Public ReadOnly Property U As String
        Get
            Return If(K = "w"c, Orig.ToUpperInvariant(), If(K = "o"c, T, ""))
        End Get
    End Property
    Public Function Clone() As Tok
        Return DirectCast(MemberwiseClone(), Tok)
    End Function
End Class

Public Class Stmt
    Public Kind As String = "sql"
    Public Toks As List(Of Tok)
    Public Cond As List(Of Tok)
    Public Body As New List(Of Stmt)
    Public ElseS As Stmt
End Class

Public Class PgStmt
    Public Sql As String, SqlNoLock As String
    Public Special As String = "", Arg As String
    Public ParamOrder As New List(Of String)
    Public Names As New Dictionary(Of String, String)
    Public Funcs As New HashSet(Of String)
    Public Function ColumnName(pgName As String) As String
        Dim n As String = Nothing
        If Names.TryGetValue(pgName, n) Then Return n
        If pgName = "?column?" OrElse pgName.StartsWith("tsql_") OrElse Funcs.Contains(pgName) Then Return ""
        Return pgName.ToUpperInvariant()
    End Function
End Class

Public Module Translator
    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
    End Function

    Public Function Q(name As String) As String
        Return """" & name.ToLowerInvariant().Replace("""", """""") & """"
    End Function

    Public Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), pre As New StringBuilder(), i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then pre.Append(c) : i += 1 : Continue While
            If c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                Dim j = s.IndexOf(ChrW(10), i) : i = If(j < 0, n, j) : pre.Append(" "c) : Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim j = s.IndexOf("*/", i + 2, StringComparison.Ordinal) : i = If(j < 0, n, j + 2) : pre.Append(" "c) : Continue While
            End If
            Dim t As New Tok With {.Pre = pre.ToString()}
            pre.Clear()
            If (c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c Then i += 1 : c = "'"c
            Dim st = i
            If c = "'"c Then
                Dim j = i + 1
                Do
                    Dim k = s.IndexOf("'"c, j)
                    If k < 0 Then j = n : Exit Do
                    If k + 1 < n AndAlso s(k + 1) = "'"c Then j = k + 2 Else j = k + 1 : Exit Do
                Loop
                t.K = "s"c : t.T = s.Substring(st, j - st) : i = j
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c), sb As New StringBuilder(), j = i + 1
                While j < n
                    If s(j) = close Then
                        If j + 1 < n AndAlso s(j + 1) = close Then sb.Append(close) : j += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(j)) : j += 1
                End While
                t.K = "q"c : t.Orig = sb.ToString() : t.T = Q(t.Orig) : i = j + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                If c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                    Dim j = i + 2
                    While j < n AndAlso Uri.IsHexDigit(s(j)) : j += 1 : End While
                    t.K = "n"c : t.T = "'\x" & s.Substring(i + 2, j - i - 2) & "'::bytea" : i = j
                Else
                    Dim j = i
                    While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                    If j < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(s(j + 1)) OrElse ((s(j + 1) = "-"c OrElse s(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(s(j + 2)))) Then
                        j += 2
                        While j < n AndAlso Char.IsDigit(s(j)) : j += 1 : End While
                    End If
                    t.K = "n"c : t.T = s.Substring(i, j - i) : i = j
                End If
            ElseIf c = "@"c OrElse IsWordChar(c) Then
                Dim j = i + 1
                If c = "@"c AndAlso j < n AndAlso s(j) = "@"c Then j += 1
                While j < n AndAlso IsWordChar(s(j)) : j += 1 : End While
                t.T = s.Substring(i, j - i) : t.Orig = t.T : i = j
                t.K = If(c = "@"c AndAlso Not t.T.StartsWith("@@"), "p"c, "w"c)
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = ">=" OrElse two = "<=" OrElse two = "||" OrElse two = "::" Then
                    t.T = two : i += 2
                ElseIf two = "!<" Then
                    t.T = ">=" : i += 2
                ElseIf two = "!>" Then
                    t.T = "<=" : i += 2
                Else
                    t.T = c.ToString() : i += 1
                End If
                t.K = "o"c : t.Orig = t.T
            End If
            r.Add(t)
        End While
        Return r
    End Function

    ' ---------------------------------------------------------------- statements
    Public Function Parse(sql As String) As List(Of Stmt)
        Dim toks = Tokenize(sql)
        Dim i = 0
        Return ParseList(toks, i, False)
    End Function

    Private Function U(toks As List(Of Tok), i As Integer) As String
        Return If(i >= 0 AndAlso i < toks.Count, toks(i).U, "")
    End Function

    Private Function ParseList(toks As List(Of Tok), ByRef i As Integer, untilEnd As Boolean) As List(Of Stmt)
        Dim l As New List(Of Stmt)
        While i < toks.Count
            If toks(i).T = ";" Then i += 1 : Continue While
            If untilEnd AndAlso U(toks, i) = "END" Then i += 1 : Exit While
            l.Add(ParseOne(toks, i))
        End While
        Return l
    End Function

    Private Function ParseOne(toks As List(Of Tok), ByRef i As Integer) As Stmt
        Dim s As New Stmt()
        Dim w = U(toks, i)
        If w = "IF" Then
            s.Kind = "if"
            Dim e = ScanEnd(toks, i + 1, "IF")
            s.Cond = New List(Of Tok)(Tokenize("SELECT CASE WHEN "))
            s.Cond.AddRange(toks.GetRange(i + 1, e - i - 1))
            s.Cond.AddRange(Tokenize(" THEN 1 ELSE 0 END"))
            i = e
            s.Body.Add(ParseOne(toks, i))
            Dim j = i
            While j < toks.Count AndAlso toks(j).T = ";" : j += 1 : End While
            If U(toks, j) = "ELSE" Then i = j + 1 : s.ElseS = ParseOne(toks, i)
        ElseIf w = "BEGIN" AndAlso Not {"TRAN", "TRANSACTION", "DISTRIBUTED"}.Contains(U(toks, i + 1)) Then
            s.Kind = "block"
            i += 1
            s.Body = ParseList(toks, i, True)
        Else
            Dim e = ScanEnd(toks, i + 1, w)
            s.Toks = toks.GetRange(i, e - i)
            i = e
        End If
        Return s
    End Function

    ' Finds where a statement beginning with first ends: ';' or a keyword that starts another statement at depth 0.
    Private Function ScanEnd(toks As List(Of Tok), k As Integer, first As String) As Integer
        Dim depth = 0, caseDepth = 0, sawSource = False
        While k < toks.Count
            Dim t = toks(k), w = t.U
            If t.T = "(" Then
                depth += 1
            ElseIf t.T = ")" Then
                depth -= 1
            ElseIf depth = 0 Then
                If t.T = ";" Then Return k
                If w = "CASE" Then caseDepth += 1
                If w = "END" AndAlso caseDepth > 0 Then
                    caseDepth -= 1
                ElseIf caseDepth = 0 AndAlso t.K = "w"c AndAlso StartsStmt(toks, k, first, sawSource) Then
                    Return k
                End If
                If (w = "VALUES" OrElse w = "SELECT") AndAlso first <> "IF" Then sawSource = True
            End If
            k += 1
        End While
        Return k
    End Function

    Private Function StartsStmt(toks As List(Of Tok), k As Integer, first As String, sawSource As Boolean) As Boolean
        Dim w = toks(k).U, prev = U(toks, k - 1), nxt = U(toks, k + 1)
        Select Case w
            Case "ELSE", "END", "INSERT", "TRUNCATE", "DECLARE", "BACKUP", "USE", "PRINT", "EXEC", "EXECUTE", "GRANT", "RETURN", "IF", "BEGIN", "COMMIT", "ROLLBACK", "CREATE", "SAVE", "DBCC"
                Return Not (w = "INSERT" AndAlso prev = "BULK")
            Case "UPDATE", "DELETE" : Return prev <> "ON" AndAlso prev <> "FOR"
            Case "ALTER" : Return nxt <> "COLUMN"
            Case "DROP" : Return nxt <> "COLUMN" AndAlso nxt <> "CONSTRAINT"
            Case "SET" : Return first <> "UPDATE" AndAlso prev <> "ON"
            Case "SELECT"
                If {"UNION", "ALL", "EXCEPT", "INTERSECT", "(", "AS"}.Contains(prev) Then Return False
                If (first = "INSERT" OrElse first = "WITH") AndAlso Not sawSource Then Return False
                Return True
        End Select
        Return False
    End Function

    ' ---------------------------------------------------------------- one statement
    ' A bracket as written, even after a rewrite of an inner call changed its text.
    Private Function P(x As Tok) As String
        Return If(x.K = "o"c, x.Orig, x.T)
    End Function

    Private Function MatchParen(t As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For i = open To t.Count - 1
            If P(t(i)) = "(" Then d += 1
            If P(t(i)) = ")" Then d -= 1 : If d = 0 Then Return i
        Next
        Return t.Count - 1
    End Function

    ' commas at depth 1 between open and close
    Private Function Commas(t As List(Of Tok), open As Integer, close As Integer) As List(Of Integer)
        Dim r As New List(Of Integer), d = 0
        For i = open + 1 To close - 1
            If P(t(i)) = "(" Then d += 1
            If P(t(i)) = ")" Then d -= 1
            If d = 0 AndAlso t(i).T = "," Then r.Add(i)
        Next
        Return r
    End Function

    ' end of the query level that contains position i (index of the closing paren, or Count)
    Private Function ScopeEnd(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For k = i To t.Count - 1
            If t(k).T = "(" Then d += 1
            If t(k).T = ")" Then d -= 1 : If d < 0 Then Return k
        Next
        Return t.Count
    End Function

    Private Function TypeName(t As List(Of Tok), i As Integer, ddl As Boolean, ByRef last As Integer) As String
        Dim nm = t(i).Orig.ToLowerInvariant()
        last = i
        Dim a As New List(Of String)
        If i + 1 < t.Count AndAlso t(i + 1).T = "(" Then
            last = MatchParen(t, i + 1)
            For k = i + 2 To last - 1
                If t(k).T <> "," Then a.Add(t(k).T.ToLowerInvariant())
            Next
        End If
        Select Case nm
            Case "int", "integer" : Return "integer"
            ' tinyint and bit both become smallint, which keeps negatives, values above 255, and a
            ' bit set to 5. SQL Server limits tinyint to 0 to 255 and stores any nonzero bit as 1.
            Case "smallint", "tinyint", "bit" : Return "smallint"
            Case "bigint" : Return "bigint"
            Case "decimal", "numeric", "dec" : Return "numeric(" & If(a.Count > 0, a(0), "18") & "," & If(a.Count > 1, a(1), "0") & ")"
            Case "money" : Return "numeric(19,4)"
            Case "smallmoney" : Return "numeric(10,4)"
            Case "float" : Return If(a.Count > 0 AndAlso Val(a(0)) <= 24, "real", "double precision")
            Case "real" : Return "real"
            ' datetime2 is cut to milliseconds here, where SQL Server keeps 100-nanosecond
            ' precision by default. smalldatetime keeps seconds here, while SQL Server rounds it
            ' to the minute.
            Case "datetime", "smalldatetime", "datetime2" : Return "timestamp(3)"
            Case "date" : Return "date"
            Case "time" : Return "time"
            Case "char", "nchar", "varchar", "nvarchar", "text", "ntext", "sysname", "xml"
                ' In DDL, every character type becomes citext whatever length it declares. A value
                ' longer than the declared size is therefore stored, where SQL Server rejects it
                ' with a truncation error.
                If ddl Then Return "citext"
                If a.Count > 0 AndAlso a(0) <> "max" Then Return "varchar(" & a(0) & ")"
                Return If(nm.EndsWith("text") OrElse a.Count > 0, "text", "varchar(30)")
            Case "binary", "varbinary", "image" : Return "bytea"
            Case "uniqueidentifier" : Return "uuid"
        End Select
        Return t(i).T
    End Function

    Private Sub Blank(t As List(Of Tok), a As Integer, b As Integer)
        For k = a To b : t(k).T = "" : Next
    End Sub

    Private Function Text(t As List(Of Tok), Optional a As Integer = 0, Optional b As Integer = -2) As String
        If b = -2 Then b = t.Count - 1
        Dim sb As New StringBuilder(), sp = False
        For k = a To b
            sp = sp OrElse t(k).Pre <> ""
            If t(k).T = "" AndAlso t(k).Post = "" Then Continue For
            sb.Append(If(sb.Length > 0 AndAlso sp, " ", "")).Append(t(k).T).Append(t(k).Post)
            sp = False
        Next
        Return sb.ToString()
    End Function

    Public Function Translate(src As List(Of Tok)) As PgStmt
        Dim r As New PgStmt()
        Dim t = src.Select(Function(x) x.Clone()).ToList()
        For k = 0 To t.Count - 1
            Dim x = t(k)
            If x.K = "w"c OrElse x.K = "q"c Then
                Dim isFunc = k + 1 < t.Count AndAlso t(k + 1).T = "("
                If isFunc Then
                    r.Funcs.Add(x.Orig.ToLowerInvariant())
                ElseIf Not r.Names.ContainsKey(x.Orig.ToLowerInvariant()) OrElse U(t, k - 1) = "AS" Then
                    r.Names(x.Orig.ToLowerInvariant()) = x.Orig
                End If
            ElseIf x.K = "s"c AndAlso U(t, k - 1) = "AS" Then
                x.Orig = x.T.Substring(1, x.T.Length - 2).Replace("''", "'") : x.T = Q(x.Orig) : x.K = "q"c
                r.Names(x.Orig.ToLowerInvariant()) = x.Orig
            End If
        Next
        Dim first = U(t, 0), second = U(t, 1)
        ' statements the executor handles itself
        Select Case first
            Case "BEGIN" : r.Special = "begin" : Return r
            Case "COMMIT" : r.Special = "commit" : Return r
            Case "ROLLBACK" : r.Special = "rollback" : Return r
            ' SET and DECLARE statements are skipped outright, so session options and variable
            ' declarations or assignments have no effect here, unlike SQL Server, which runs them.
            Case "SAVE", "SET", "USE", "PRINT", "GRANT", "DECLARE" : r.Special = "noop" : Return r
            Case "EXEC", "EXECUTE"
                Dim p = t.Skip(1).FirstOrDefault(Function(x) (x.K = "w"c OrElse x.K = "q"c) AndAlso x.Orig.ToLowerInvariant() <> "dbo")
                Dim nm = If(p Is Nothing, "", p.Orig.ToLowerInvariant())
                r.Special = If(nm = "sp_updatestats", "updatestats", "exec") : r.Arg = nm : Return r
            ' DBCC commands other than SHRINKDATABASE and SHRINKFILE do nothing here, unlike SQL
            ' Server.
            Case "DBCC" : r.Special = If(second = "SHRINKDATABASE" OrElse second = "SHRINKFILE", "shrink", "noop") : Return r
            Case "BACKUP"
                Dim s = t.FirstOrDefault(Function(x) x.K = "s"c)
                r.Special = "backup" : r.Arg = If(s Is Nothing, "", s.T.Substring(1, s.T.Length - 2).Replace("''", "'")) : Return r
        End Select
        ' dbo. and database qualifiers
        For k = 0 To t.Count - 2
            If (t(k).K = "w"c OrElse t(k).K = "q"c) AndAlso t(k).Orig.ToLowerInvariant() = "dbo" AndAlso t(k + 1).T = "." Then
                t(k).T = "" : t(k + 1).T = ""
                If k >= 2 AndAlso t(k - 1).T = "." AndAlso (t(k - 2).K = "w"c OrElse t(k - 2).K = "q"c) Then t(k - 1).T = "" : t(k - 2).T = ""
            End If
        Next
        ' parameters
        For Each x In t.Where(Function(y) y.K = "p"c)
            Dim nm = x.T.Substring(1).ToLowerInvariant()
            Dim idx = r.ParamOrder.IndexOf(nm)
            If idx < 0 Then r.ParamOrder.Add(nm) : idx = r.ParamOrder.Count - 1
            x.T = "$" & (idx + 1)
        Next
        ' CASE WHEN @p IS NULL THEN x ELSE @p END → COALESCE(@p, x): PostgreSQL gives @p the type of x (a string parameter
        ' and a float column: SQL Server converts the string by type precedence), where the CASE left one use of @p untyped
        For k = 0 To t.Count - 9
            If Not (t(k).U = "CASE" AndAlso t(k + 1).U = "WHEN" AndAlso t(k + 2).K = "p"c AndAlso t(k + 3).U = "IS" AndAlso t(k + 4).U = "NULL" AndAlso t(k + 5).U = "THEN") Then Continue For
            Dim e = k + 6, d = 0
            While e < t.Count - 2 AndAlso Not (d = 0 AndAlso t(e).U = "ELSE")
                d += If(P(t(e)) = "(" OrElse t(e).U = "CASE", 1, If(P(t(e)) = ")" OrElse t(e).U = "END", -1, 0))
                e += 1
            End While
            If t(e).U <> "ELSE" OrElse t(e + 1).T <> t(k + 2).T OrElse t(e + 2).U <> "END" Then Continue For
            t(k).T = "COALESCE(" & t(k + 2).T & "," : Blank(t, k + 1, k + 5) : Blank(t, e, e + 1) : t(e + 2).T = "" : t(e + 2).Post = ")"
        Next
        ' '' compared with a number or datetime column: typed text, so that pg_init.sql's operators convert it as T-SQL does (0, 1900-01-01)
        Dim cmpOps = {"=", "<>", "!=", "<", ">", "<=", ">="}
        For k = 0 To t.Count - 1
            If t(k).K = "s"c AndAlso t(k).T.Trim("'"c, " "c) = "" AndAlso (cmpOps.Contains(If(k > 0, t(k - 1).T, "")) OrElse cmpOps.Contains(If(k + 1 < t.Count, t(k + 1).T, ""))) Then t(k).T &= "::text"
        Next
        ' functions (right to left, so nested calls are done first)
        For k = t.Count - 2 To 0 Step -1
            If t(k + 1).T <> "(" OrElse t(k).K <> "w"c Then Continue For
            Select Case t(k).U
                Case "ISNULL"
                    t(k).T = "COALESCE"
                    ' ISNULL(column, ''): T-SQL converts '' to the column's type (0, 1900-01-01); tsql_blank (pg_init.sql) does so
                    Dim c = MatchParen(t, k + 1), cs = Commas(t, k + 1, c)
                    If cs.Count = 1 AndAlso cs(0) = c - 2 AndAlso t(c - 1).T = "''" AndAlso
                       Enumerable.Range(k + 2, cs(0) - k - 2).All(Function(j) t(j).K = "w"c OrElse t(j).K = "q"c OrElse t(j).T = ".") Then t(c - 1).T = "tsql_blank(" & Text(t, k + 2, cs(0) - 1) & ")"
                Case "SUM" : t(k).T = "tsql_sum"
                Case "COUNT" ' T-SQL's COUNT is int, PostgreSQL's bigint
                    Dim c = MatchParen(t, k + 1)
                    If U(t, c + 1) <> "OVER" Then t(k).T = "CAST(COUNT" : t(c).Post &= " AS integer)"
                Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                    If k + 2 < t.Count AndAlso t(k + 2).K = "w"c Then t(k + 2).T = "'" & t(k + 2).Orig & "'" : t(k + 2).K = "s"c
                Case "CONVERT"
                    Dim c = MatchParen(t, k + 1), cs = Commas(t, k + 1, c)
                    If cs.Count = 0 Then Continue For
                    Dim last As Integer
                    Dim ty = TypeName(t, k + 2, False, last)
                    Dim isStr = ty.StartsWith("varchar") OrElse ty = "text"
                    Dim styleTxt = If(cs.Count > 1, Text(t, cs(1) + 1, c - 1), "0")
                    Blank(t, k + 2, cs(0))
                    t(k).T = "CAST" : t(k + 1).T = "(" & If(isStr, "tsql_fmt(", "")
                    If cs.Count > 1 Then Blank(t, cs(1), c - 1)
                    t(c).T = If(isStr, ", " & styleTxt & ")", "") & " AS " & ty & ")"
                Case "CAST"
                    Dim c = MatchParen(t, k + 1), d = 0
                    For j = k + 2 To c - 1
                        If t(j).T = "(" Then d += 1
                        If t(j).T = ")" Then d -= 1
                        If d = 0 AndAlso t(j).U = "AS" AndAlso j + 1 < c Then
                            Dim last As Integer
                            Dim ty = TypeName(t, j + 1, False, last)
                            Blank(t, j + 1, last) : t(j + 1).T = ty
                            Exit For
                        End If
                    Next
            End Select
        Next
        ' select items alias = expression → expression AS alias
        For k = 0 To t.Count - 1
            If t(k).U <> "SELECT" Then Continue For
            Dim s = If(U(t, k + 1) = "DISTINCT" OrElse U(t, k + 1) = "ALL", k + 2, k + 1), d = 0, pending As String = Nothing
            If U(t, s) = "TOP" Then s = If(P(t(s + 1)) = "(", MatchParen(t, s + 1), s + 1) + 1
            For j = s To t.Count
                Dim x = If(j < t.Count, t(j), Nothing)
                If x IsNot Nothing AndAlso P(x) = "(" Then d += 1
                If x IsNot Nothing AndAlso P(x) = ")" Then d -= 1
                Dim ends = x Is Nothing OrElse d < 0 OrElse (d = 0 AndAlso {"FROM", "INTO", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "FOR"}.Contains(x.U))
                If pending IsNot Nothing AndAlso (ends OrElse (d = 0 AndAlso x.Orig = ",")) Then t(j - 1).Post &= " AS " & pending : pending = Nothing
                If ends Then Exit For
                If d = 0 AndAlso (x.K = "w"c OrElse x.K = "q"c) AndAlso (j = s OrElse t(j - 1).Orig = ",") AndAlso j + 1 < t.Count AndAlso t(j + 1).T = "=" Then pending = x.T : x.T = "" : t(j + 1).T = ""
            Next
        Next
        ' TOP n → LIMIT n
        For k = 0 To t.Count - 2
            If t(k).U = "TOP" AndAlso (U(t, k - 1) = "SELECT" OrElse U(t, k - 1) = "DISTINCT") Then
                Dim n As String, e As Integer
                If t(k + 1).T = "(" Then
                    e = MatchParen(t, k + 1) : n = Text(t, k + 2, e - 1)
                Else
                    e = k + 1 : n = t(k + 1).T
                End If
                Blank(t, k, e)
                Dim se = ScopeEnd(t, e + 1)
                t(se - 1).Post &= " LIMIT " & n
            End If
        Next
        ' table hints and index options: WITH ( ... )
        Dim locks As New Dictionary(Of Integer, List(Of String)), nowait As New HashSet(Of Integer)
        For k = 1 To t.Count - 2
            If t(k).U <> "WITH" OrElse t(k + 1).T <> "(" Then Continue For
            Dim c = MatchParen(t, k + 1)
            Dim words = t.GetRange(k + 2, Math.Max(0, c - k - 2)).Select(Function(x) x.U).ToList()
            ' Every hint in this list is removed. Only UPDLOCK or XLOCK in a SELECT leaves a
            ' trace, as FOR UPDATE, so READPAST no longer skips locked rows and HOLDLOCK or
            ' TABLOCK no longer take the locks SQL Server would.
            If Not words.Any(Function(x) {"UPDLOCK", "XLOCK", "ROWLOCK", "NOLOCK", "NOWAIT", "HOLDLOCK", "PAGLOCK", "TABLOCK", "TABLOCKX", "READPAST", "READUNCOMMITTED", "INDEX", "PAD_INDEX", "FILLFACTOR", "IGNORE_DUP_KEY", "STATISTICS_NORECOMPUTE", "ALLOW_ROW_LOCKS", "ALLOW_PAGE_LOCKS", "DATA_COMPRESSION", "SORT_IN_TEMPDB", "ONLINE", "DROP_EXISTING"}.Contains(x)) Then Continue For
            If first = "SELECT" AndAlso (words.Contains("UPDLOCK") OrElse words.Contains("XLOCK")) Then
                Dim se = ScopeEnd(t, c + 1)
                If Not locks.ContainsKey(se) Then locks(se) = New List(Of String)
                locks(se).Add(t(k - 1).T)
                If words.Contains("NOWAIT") Then nowait.Add(se)
            End If
            Blank(t, k, c)
        Next
        For Each kv In locks
            t(kv.Key - 1).Post &= " FOR UPDATE OF " & String.Join(", ", kv.Value) & If(nowait.Contains(kv.Key), " NOWAIT", "")
        Next
        ' DDL
        If first = "CREATE" OrElse first = "ALTER" Then
            For k = 0 To t.Count - 1
                Dim w = t(k).U
                If w = "CLUSTERED" OrElse w = "NONCLUSTERED" OrElse w = "ROWGUIDCOL" OrElse (w = "WITH" AndAlso U(t, k + 1) = "SCHEMABINDING") Then t(k).T = ""
                If w = "SCHEMABINDING" AndAlso t(k - 1).T = "" Then t(k).T = ""
                If (w = "ON" OrElse w = "TEXTIMAGE_ON") AndAlso k + 1 < t.Count AndAlso (t(k + 1).K = "q"c OrElse t(k + 1).K = "w"c) AndAlso t(k + 1).Orig.ToUpperInvariant() = "PRIMARY" Then t(k).T = "" : t(k + 1).T = ""
                ' COLLATE clauses in CREATE and ALTER are dropped, so a column's stated collation
                ' is not applied as it would be in SQL Server.
                If w = "COLLATE" Then t(k).T = "" : t(k + 1).T = ""
            Next
        End If
        If first = "CREATE" AndAlso second = "TABLE" Then
            Dim o = t.FindIndex(Function(x) x.T = "(")
            If o > 0 Then ColumnDefs(t, o, MatchParen(t, o), False)
        ElseIf first = "ALTER" AndAlso second = "TABLE" Then
            AlterTable(t)
        End If
        ' INSERT t → INSERT INTO t; DELETE t WHERE → DELETE FROM t WHERE; DELETE a FROM T a JOIN ... → DELETE FROM T WHERE ctid IN (...)
        If first = "INSERT" AndAlso second <> "INTO" Then t(0).Post &= " INTO"
        If first = "DELETE" Then DeleteFrom(t, second)
        If first = "UPDATE" Then UpdateFrom(t)
        r.Sql = Text(t)
        If locks.Count > 0 Then
            For Each kv In locks
                t(kv.Key - 1).Post = t(kv.Key - 1).Post.Substring(0, t(kv.Key - 1).Post.IndexOf(" FOR UPDATE OF "))
            Next
            r.SqlNoLock = Text(t)
        End If
        Return r
    End Function

    ' column definitions of CREATE TABLE (o = "(" ... c = ")") or of ALTER TABLE ADD
    Private Sub ColumnDefs(t As List(Of Tok), o As Integer, c As Integer, alterAdd As Boolean)
        Dim starts = New List(Of Integer) From {o}
        starts.AddRange(Commas(t, o, c))
        For Each s In starts
            Dim k = s + 1
            If k >= c Then Continue For
            Dim w = t(k).U
            If {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX"}.Contains(w) Then
                Dim e = If(starts.IndexOf(s) + 1 < starts.Count, starts(starts.IndexOf(s) + 1), c)
                For j = k To e - 1
                    If t(j).U = "ASC" OrElse t(j).U = "DESC" Then t(j).T = ""
                Next
                If alterAdd Then t(k).Pre = " " : t(k).T = "ADD " & t(k).T
                Continue For
            End If
            If alterAdd Then t(k).T = "ADD COLUMN " & t(k).T
            If k + 1 < c AndAlso (t(k + 1).K = "w"c OrElse t(k + 1).K = "q"c) Then
                Dim last As Integer
                Dim ty = TypeName(t, k + 1, True, last)
                Blank(t, k + 1, last) : t(k + 1).T = ty
                If last + 1 < c AndAlso t(last + 1).U = "IDENTITY" Then
                    Dim e = If(last + 2 < t.Count AndAlso t(last + 2).T = "(", MatchParen(t, last + 2), last + 1)
                    Blank(t, last + 1, e) : t(last + 1).T = "GENERATED BY DEFAULT AS IDENTITY"
                End If
            End If
        Next
    End Sub

    ' ALTER TABLE t ADD DEFAULT (x) FOR c / ADD CONSTRAINT n DEFAULT (x) FOR c / ADD col type, ... / ALTER COLUMN c type [NOT] NULL
    Private Sub AlterTable(t As List(Of Tok))
        Dim a = t.FindIndex(Function(x) x.U = "ADD" OrElse x.U = "ALTER" AndAlso x IsNot t(0))
        If a < 0 Then Return
        If t(a).U = "ADD" Then
            Dim d = a + 1
            If t(d).U = "CONSTRAINT" Then d += 2
            If t(d).U = "DEFAULT" Then
                Dim f = t.FindIndex(d, Function(x) x.U = "FOR")
                If f < 0 Then Return
                Dim expr = Text(t, d + 1, f - 1)
                Dim col = t(f + 1).T
                Blank(t, a, t.Count - 1)
                t(a).T = "ALTER COLUMN " & col & " SET DEFAULT " & expr
                Return
            End If
            If t(d).U = "PRIMARY" OrElse t(d).U = "UNIQUE" OrElse t(d).U = "FOREIGN" OrElse t(d).U = "CHECK" Then
                For j = d To t.Count - 1
                    If t(j).U = "ASC" OrElse t(j).U = "DESC" Then t(j).T = ""
                Next
                Return
            End If
            ' ADD col type, col type
            t(a).T = ""
            Dim fake As New List(Of Tok)(t.GetRange(0, a))
            fake.Add(New Tok With {.K = "o"c, .T = ""})
            fake.AddRange(t.GetRange(a + 1, t.Count - a - 1))
            fake.Add(New Tok With {.K = "o"c, .T = ""})
            ColumnDefs(fake, a, fake.Count - 1, True)
            fake(a).T = "" : fake(fake.Count - 1).T = ""
            t.Clear() : t.AddRange(fake)
        ElseIf U(t, a + 1) = "COLUMN" Then
            Dim col = t(a + 2).T, last As Integer
            Dim ty = TypeName(t, a + 3, True, last)
            Dim tail = If(last + 1 < t.Count, Text(t, last + 1).ToUpperInvariant().Trim(), "")
            Blank(t, a, t.Count - 1)
            t(a).T = "ALTER COLUMN " & col & " TYPE " & ty & If(tail = "NOT NULL", ", ALTER COLUMN " & col & " SET NOT NULL", If(tail = "NULL", ", ALTER COLUMN " & col & " DROP NOT NULL", ""))
        End If
    End Sub

    Private Sub DeleteFrom(t As List(Of Tok), second As String)
        Dim st = If(second = "FROM", 2, 1), f2 = -1, d = 0
        For k = st To t.Count - 1
            If t(k).T = "(" Then d += 1
            If t(k).T = ")" Then d -= 1
            If d = 0 AndAlso t(k).U = "FROM" Then f2 = k : Exit For
        Next
        If f2 < 0 Then
            If second <> "FROM" Then t(0).Post &= " FROM"
            Return
        End If
        Dim target = Text(t, st, f2 - 1), tl = target.ToLowerInvariant(), table = target
        For k = f2 + 1 To t.Count - 1
            Dim x = t(k)
            If (x.K = "w"c OrElse x.K = "q"c) AndAlso x.T.ToLowerInvariant() = tl AndAlso k > f2 + 1 Then
                Dim j = If(t(k - 1).U = "AS", k - 2, k - 1)
                If j > f2 AndAlso (t(j).K = "w"c OrElse t(j).K = "q"c) AndAlso Not {"JOIN", "FROM", "ON", "AND", "OR", "WHERE"}.Contains(t(j).U) Then table = t(j).T : Exit For
            End If
        Next
        Blank(t, 1, f2 - 1)
        t(0).T = "DELETE FROM " & table & " WHERE ctid IN (SELECT " & target & ".ctid"
        t(t.Count - 1).Post &= ")"
    End Sub

    ' UPDATE a SET a.x = ... FROM T a JOIN B b ON ... WHERE ...  →  UPDATE T a SET x = ... FROM B b WHERE (...) AND (...)
    Private Sub UpdateFrom(t As List(Of Tok))
        Dim sIdx = -1, fIdx = -1, wIdx = -1, d = 0
        For k = 1 To t.Count - 1
            If t(k).T = "(" Then d += 1
            If t(k).T = ")" Then d -= 1
            If d <> 0 Then Continue For
            Select Case t(k).U
                Case "SET" : If sIdx < 0 Then sIdx = k
                Case "FROM" : If sIdx > 0 AndAlso fIdx < 0 Then fIdx = k
                Case "WHERE" : If sIdx > 0 AndAlso wIdx < 0 Then wIdx = k
            End Select
        Next
        If sIdx < 0 Then Return
        ' SET a.x = → SET x =
        Dim setEnd = If(fIdx > 0, fIdx, If(wIdx > 0, wIdx, t.Count))
        d = 0
        For k = sIdx + 1 To setEnd - 1
            If t(k).T = "(" Then d += 1
            If t(k).T = ")" Then d -= 1
            If d = 0 AndAlso (k = sIdx + 1 OrElse t(k - 1).T = ",") AndAlso k + 3 < setEnd AndAlso t(k + 1).T = "." AndAlso t(k + 3).T = "=" Then
                t(k).T = "" : t(k + 1).T = ""
            End If
        Next
        If fIdx < 0 Then Return
        Dim target = t.GetRange(1, sIdx - 1).LastOrDefault(Function(x) x.T <> "")
        If target Is Nothing Then Return
        Dim tname = If(target.Orig, target.T).ToLowerInvariant()
        Dim fEnd = If(wIdx > 0, wIdx, t.Count)
        ' split the FROM list into items: (joinStart, refStart, refEnd, onStart(-1), itemEnd)
        Dim items As New List(Of Integer())
        Dim k2 = fIdx + 1, itemStart = fIdx + 1
        d = 0
        Dim refStart = k2, onIdx = -1
        Dim flush = Sub(e As Integer)
                        items.Add({itemStart, refStart, If(onIdx > 0, onIdx, e), onIdx, e})
                    End Sub
        While k2 < fEnd
            Dim x = t(k2)
            If x.T = "(" Then d += 1
            If x.T = ")" Then d -= 1
            If d = 0 Then
                Dim w = x.U
                If (w = "JOIN" OrElse w = "INNER" OrElse w = "LEFT" OrElse w = "RIGHT" OrElse w = "FULL" OrElse w = "CROSS" OrElse x.T = ",") AndAlso refStart < k2 AndAlso Not (t(k2 - 1).U = "INNER" OrElse t(k2 - 1).U = "LEFT" OrElse t(k2 - 1).U = "RIGHT" OrElse t(k2 - 1).U = "OUTER" OrElse t(k2 - 1).U = "FULL" OrElse t(k2 - 1).U = "CROSS") Then
                    flush(k2) : itemStart = k2 : onIdx = -1
                End If
                If w = "JOIN" OrElse x.T = "," Then refStart = k2 + 1
                If w = "ON" AndAlso onIdx < 0 Then onIdx = k2
            End If
            k2 += 1
        End While
        flush(fEnd)
        Dim hit = -1
        For i = 0 To items.Count - 1
            Dim it = items(i)
            Dim refToks = t.GetRange(it(1), it(2) - it(1)).Where(Function(x) x.T <> "" AndAlso x.U <> "AS").ToList()
            If refToks.Count = 0 Then Continue For
            Dim al = refToks.Last()
            If If(al.Orig, al.T).ToLowerInvariant() = tname OrElse If(refToks(0).Orig, refToks(0).T).ToLowerInvariant() = tname Then hit = i : Exit For
        Next
        If hit < 0 Then Return
        Dim h = items(hit)
        ' outer joins, or joins whose ON names the target: PostgreSQL's UPDATE ... FROM can't take the target into the
        ' join, so the whole FROM list (as written) is a derived table joined to the target by ctid
        Dim outerJoin = False
        d = 0
        For k = fIdx + 1 To fEnd - 2
            If t(k).T = "(" Then d += 1
            If t(k).T = ")" Then d -= 1
            If d = 0 AndAlso {"LEFT", "RIGHT", "FULL"}.Contains(t(k).U) AndAlso {"JOIN", "OUTER"}.Contains(t(k + 1).U) Then outerJoin = True
        Next
        If outerJoin OrElse items.Count > 2 Then
            Dim hr = t.GetRange(h(1), h(2) - h(1)).Where(Function(x) x.T <> "" AndAlso x.U <> "AS").ToList()
            Dim cols As New List(Of String), exprs As New List(Of String), a = sIdx + 1
            d = 0
            For k = sIdx + 1 To setEnd
                If k < setEnd AndAlso t(k).T = "(" Then d += 1
                If k < setEnd AndAlso t(k).T = ")" Then d -= 1
                If k = setEnd OrElse (d = 0 AndAlso t(k).T = ",") Then
                    Dim eq = t.FindIndex(a, Function(x) x.T = "=")
                    cols.Add(Text(t, a, eq - 1)) : exprs.Add(Text(t, eq + 1, k - 1)) : a = k + 1
                End If
            Next
            Dim fromText = Text(t, fIdx + 1, fEnd - 1), whereText = If(wIdx > 0, Text(t, wIdx + 1), "")
            Dim sql = "UPDATE " & hr(0).T & " AS tsql_u SET " & String.Join(", ", cols.Select(Function(c, i) c & " = tsql_s.c" & i)) &
                " FROM (SELECT " & hr.Last().T & ".ctid AS tsql_ctid, " & String.Join(", ", exprs.Select(Function(e, i) e & " AS c" & i)) &
                " FROM " & fromText & If(wIdx > 0, " WHERE " & whereText, "") & ") AS tsql_s WHERE tsql_u.ctid = tsql_s.tsql_ctid"
            For Each x In t : x.T = "" : x.Post = "" : Next
            t(0).T = sql
            Return
        End If
        Dim refText = Text(t, h(1), h(2) - 1)
        Dim conds As New List(Of String)
        If h(3) > 0 Then conds.Add("(" & Text(t, h(3) + 1, h(4) - 1) & ")")
        If hit = 0 AndAlso items.Count > 1 Then
            ' the next item becomes the first FROM item: drop its JOIN keywords and move its ON condition
            Dim n = items(1)
            Blank(t, n(0), n(1) - 1)
            If n(3) > 0 Then conds.Add("(" & Text(t, n(3) + 1, n(4) - 1) & ")") : Blank(t, n(3), n(4) - 1)
        End If
        Blank(t, h(0), h(4) - 1)
        If items.Count = 1 Then t(fIdx).T = ""
        Blank(t, 1, sIdx - 1)
        t(1).T = refText
        If conds.Count > 0 Then
            If wIdx > 0 Then
                t(wIdx).T = "WHERE " & String.Join(" AND ", conds) & " AND ("
                t(t.Count - 1).Post &= ")"
            Else
                t(t.Count - 1).Post &= " WHERE " & String.Join(" AND ", conds)
            End If
        End If
    End Sub
End Module
