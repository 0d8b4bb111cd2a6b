' Stand-in for System.Data.OleDb (Mono's says "OleDb is not implemented"): the members 004_VELRAVEL and 002_TELREMEX
' clsMDB call. A Jet database keeps its path (Data Source of the Jet connection string, "\" read as "/") and is an
' SQLite file there, opened through Mono.Data.Sqlite, one SQLite connection per OleDbConnection. The SQL passes as
' written; its @name (or ?) parameters bind by position, as Jet's do. Compiled as source into the parts that use it.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Public Property ConnectionString As String
        Friend Inner As SqliteConnection

        Public Sub New()
        End Sub
        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>The Jet file's path from "Data Source=".</summary>
        Public ReadOnly Property DataSource As String
            Get
                ' A quoted value keeps its quotes here, and a path holding ";" or "=" is split or
                ' skipped, where the OleDb connection-string parser reads a quoted value whole.
                For Each part As String In ConnectionString.Split(";"c)
                    Dim kv() As String = part.Split("="c)
                    If kv.Length = 2 AndAlso kv(0).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Return Text.RegularExpressions.Regex.Replace(kv(1).Trim.Replace("\", "/"), "/{2,}", "/")
                    End If
                Next
                Return ""
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, Inner.State)
            End Get
        End Property

        Public Sub Open()
            ' A missing file fails as Jet's does; the busy timeout lets 10 connections share a file.
            Inner = New SqliteConnection("Data Source=" & DataSource & ";Version=3;FailIfMissing=True;Default Timeout=60")
            Inner.Open()
        End Sub
        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub
        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function
        Public Function BeginTransaction() As OleDbTransaction
            ' On a connection that was never opened this fails with NullReferenceException, where
            ' OleDb's BeginTransaction throws InvalidOperationException.
            Return New OleDbTransaction With {.Inner = Inner.BeginTransaction()}
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub
    End Class

    Public Class OleDbTransaction
        Implements IDisposable
        Friend Inner As SqliteTransaction
        Public Sub Commit()
            Inner.Commit()
        End Sub
        Public Sub Rollback()
            Inner.Rollback()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Property Value As Object
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name : Me.Value = value
        End Sub
        Public Sub New(ByVal name As String, ByVal type As OleDbType)
            ParameterName = name : OleDbType = type
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)
        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, type))
        End Function
        Public Overloads Function Add(ByVal p As OleDbParameter) As OleDbParameter
            MyBase.Add(p)
            Return p
        End Function
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                ' A name not in the collection throws InvalidOperationException from First here,
                ' where the OleDb collection throws IndexOutOfRangeException.
                Return Me.First(Function(p) p.ParameterName = name)
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property CommandTimeout As Integer = 30
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub
        Public Sub New(ByVal sql As String, ByVal conn As OleDbConnection)
            CommandText = sql : Connection = conn
        End Sub

        ''' <summary>The SQLite command: each @name or ? (outside '...') becomes ? bound to the next parameter.</summary>
        Friend Function Build() As SqliteCommand
            Dim cmd As SqliteCommand = Connection.Inner.CreateCommand()
            cmd.CommandText = Text.RegularExpressions.Regex.Replace(CommandText, "'[^']*'|@\w+|\?", Function(m) If(m.Value.StartsWith("'"), m.Value, "?"))
            cmd.CommandTimeout = CommandTimeout
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Inner
            For Each p In Parameters
                Dim v As Object = If(p.Value, DBNull.Value)
                If Not Convert.IsDBNull(v) AndAlso (p.OleDbType = OleDbType.Char OrElse p.OleDbType = OleDbType.VarChar OrElse p.OleDbType = OleDbType.WChar) Then v = v.ToString
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader With {.Inner = Build().ExecuteReader()}
        End Function
        Public Function ExecuteNonQuery() As Integer
            Using cmd = Build()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
        Public Function ExecuteScalar() As Object
            Using cmd = Build()
                Return cmd.ExecuteScalar()
            End Using
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Friend Inner As SqliteDataReader
        Public Function Read() As Boolean
            Return Inner.Read()
        End Function
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner.GetValue(Inner.GetOrdinal(name))
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return Inner.GetValue(i)
            End Get
        End Property
        Public ReadOnly Property FieldCount As Integer
            Get
                Return Inner.FieldCount
            End Get
        End Property
        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property
        Public Function GetName(ByVal i As Integer) As String
            Return Inner.GetName(i)
        End Function
        Public Function IsDBNull(ByVal i As Integer) As Boolean
            Return Inner.IsDBNull(i)
        End Function
        Public Sub Close()
            Inner.Close()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Public Property SelectCommand As OleDbCommand
        Public Sub New(ByVal cmd As OleDbCommand)
            SelectCommand = cmd
        End Sub
        Public Sub New(ByVal sql As String, ByVal conn As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, conn)
        End Sub
        Public Function Fill(ByVal table As DataTable) As Integer
            Dim before As Integer = table.Rows.Count
            Using r = SelectCommand.Build().ExecuteReader()
                table.Load(r)
            End Using
            ' Counts only rows that are new to the table; rows that Load merges into existing rows
            ' by primary key are not counted, though the real Fill counts rows added or refreshed.
            Return table.Rows.Count - before
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
