' Stand-in for SQL Server Management Objects (Microsoft.SqlServer.Management.Smo / .Common), which can't run under
' Mono: only the members 001_XSY's backup calls. Each call sends its T-SQL (BACKUP DATABASE ... TO DISK,
' DBCC SHRINKDATABASE) to the server through System.Data.SqlClient (BACKUP on a connection to the database it names).
Imports System.Data.SqlClient

Namespace Microsoft.SqlServer.Management.Common

    Public Class ServerConnection
        Public Property ServerInstance As String
        Public Property LoginSecure As Boolean = True
        Public Property Login As String
        Public Property Password As String
        Public Property StatementTimeout As Integer = 600
        Public Property IsOpen As Boolean

        Public Sub Connect()
            ' The connection is only tested and then closed; SMO keeps one open, whereas here each
            ' statement opens its own.
            Using cn = Open(Nothing)
            End Using
            IsOpen = True
        End Sub

        ''' <summary>Runs one statement on the named database.</summary>
        Public Sub ExecuteNonQuery(database As String, sql As String)
            Using cn = Open(database), cmd As New SqlCommand(sql, cn) With {.CommandTimeout = StatementTimeout}
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Function Open(database As String) As SqlConnection
            Dim b As New SqlConnectionStringBuilder With {.DataSource = ServerInstance, .IntegratedSecurity = LoginSecure}
            If database IsNot Nothing Then b.InitialCatalog = database
            If Not LoginSecure Then b.UserID = Login : b.Password = Password
            Dim cn As New SqlConnection(b.ConnectionString)
            cn.Open()
            Return cn
        End Function
    End Class

    Public Class ServerMessageEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub ServerMessageEventHandler(sender As Object, e As ServerMessageEventArgs)

End Namespace

Namespace Microsoft.SqlServer.Management.Smo

    Public Enum BackupActionType
        Database
        Files
        Log
    End Enum

    Public Enum BackupTruncateLogType
        TruncateOnly
        NoTruncate
        Truncate
    End Enum

    Public Enum DeviceType
        LogicalDevice
        Tape
        File
        Pipe
        VirtualDevice
        Url
    End Enum

    Public Enum ShrinkMethod
        [Default]
        NoTruncate
        TruncateOnly
        EmptyFile
    End Enum

    Public Class PercentCompleteEventArgs
        Inherits Common.ServerMessageEventArgs
        Public Property Percent As Integer
    End Class

    Public Delegate Sub PercentCompleteEventHandler(sender As Object, e As PercentCompleteEventArgs)

    Public Class Server
        Public ReadOnly Property ConnectionContext As New Common.ServerConnection
        Public ReadOnly Property Databases As DatabaseCollection
            Get
                Return New DatabaseCollection With {.Parent = Me}
            End Get
        End Property
    End Class

    Public Class DatabaseCollection
        Public Property Parent As Server
        Default Public ReadOnly Property Item(name As String) As Database
            Get
                ' Any name yields a Database here, where SMO's collection gives Nothing for a
                ' database the server lacks.
                Return New Database With {.Name = name, .Parent = Parent}
            End Get
        End Property
    End Class

    Public Class Database
        Public Property Name As String
        Public Property Parent As Server

        Public Sub Shrink(percentFreeSpace As Integer, shrinkMethod As ShrinkMethod)
            ' shrinkMethod is ignored, so NoTruncate and TruncateOnly run as a plain shrink.
            Parent.ConnectionContext.ExecuteNonQuery(Nothing, "DBCC SHRINKDATABASE([" & Name & "], " & percentFreeSpace & ")")
        End Sub
    End Class

    Public Class BackupDeviceItem
        Public Sub New(name As String, deviceType As DeviceType)
            Me.Name = name : Me.DeviceType = deviceType
        End Sub
        Public Property Name As String
        Public Property DeviceType As DeviceType
    End Class

    Public Class Backup
        Public Property Action As BackupActionType
        Public Property Database As String
        Public Property Incremental As Boolean
        Public Property Initialize As Boolean
        Public Property LogTruncation As BackupTruncateLogType
        Public Property PercentCompleteNotification As Integer
        Public ReadOnly Property Devices As New List(Of BackupDeviceItem)
        Public Event PercentComplete As PercentCompleteEventHandler
        Public Event Complete As Common.ServerMessageEventHandler

        ''' <summary>BACKUP DATABASE [Database] TO DISK = N'...' (full, INIT as Initialize says); one 100% notice, then Complete.</summary>
        Public Sub SqlBackup(srv As Server)
            ' Action, Incremental, LogTruncation and the device types are not read, so each call
            ' makes a full backup to disk files.
            Dim sql = "BACKUP DATABASE [" & Database & "] TO " &
                      String.Join(", ", Devices.Select(Function(d) "DISK = N'" & d.Name.Replace("'", "''") & "'")) &
                      If(Initialize, " WITH INIT", " WITH NOINIT")
            srv.ConnectionContext.ExecuteNonQuery(Database, sql)
            ' Complete carries the same 100% notice (001_XSY handles both events with one PercentCompleteEventArgs handler).
            Dim done As New PercentCompleteEventArgs With {.Percent = 100}
            RaiseEvent PercentComplete(Me, done)
            RaiseEvent Complete(Me, done)
        End Sub
    End Class

End Namespace
