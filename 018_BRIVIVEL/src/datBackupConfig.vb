''' <summary>
''' Holds backup settings that clsBackupConfig stores as XML. Clear resets them to five generations
''' and no folders (Nothing).
''' </summary>
Public Class datBackupConfig
    Public Property Generation As Integer
    Public Property BackupFolder As String

    Public Property DbBkupFolderFromSv As String
    Public Property DbBkupFolderFromCl As String

    Public Sub Clear()
        Me.Generation = 5
        Me.BackupFolder = Nothing

        Me.DbBkupFolderFromSv = Nothing
        Me.DbBkupFolderFromCl = Nothing

    End Sub


End Class
