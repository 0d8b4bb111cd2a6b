' Saves a datBackupConfig object as XML in a file beside the running executable, and reads it
' back. putConfig serializes the object into that file, creating it or replacing its contents.
' getConfig deserializes the same file. When the file is absent, getConfig returns a new instance
' reset by Clear instead of raising an error. Both methods close the stream in Finally and rethrow
' any exception unchanged.
Imports System.IO
Imports System.Xml.Serialization
Imports TELREMEX

Public Class clsBackupConfig
    ''' <summary>
    ''' Both methods join this name to Application.StartupPath, so reads and writes address the same
    ''' single file.
    ''' </summary>
    Public Const CST_CONF_NM As String = "BT4Backup.config"

    Public Sub putConfig(ByVal cliConfig As datBackupConfig)
        Try
            Dim fs As FileStream
            Dim xms As XmlSerializer
            Dim strFullPath As String


            xms = Nothing
            strFullPath = Nothing
            fs = Nothing

            Try
                xms = New XmlSerializer(GetType(datBackupConfig))
                strFullPath = My.Computer.FileSystem.CombinePath(Application.StartupPath, CST_CONF_NM)
                ' FileMode.Create truncates an existing file, so the serialized XML replaces the
                ' old settings rather than being added to them.
                fs = New FileStream(strFullPath, FileMode.Create)
                xms.Serialize(fs, cliConfig)

            Catch ex As Exception
                Throw

            Finally
                If fs IsNot Nothing Then
                    fs.Close()
                End If
                fs = Nothing
                xms = Nothing
            End Try

        Catch ex As Exception
            Throw
        End Try


    End Sub

    Public Function getConfig() As datBackupConfig
        Dim cliConfig As datBackupConfig

        Dim strFullPath As String = Nothing

        cliConfig = Nothing

        Try

            strFullPath = My.Computer.FileSystem.CombinePath(Application.StartupPath, CST_CONF_NM)
            If File.Exists(strFullPath) = True Then
                Dim xms As XmlSerializer
                Dim fs As FileStream

                xms = Nothing
                fs = Nothing

                Try
                    xms = New XmlSerializer(GetType(datBackupConfig))
                    ' The file is opened read-only, because getConfig only deserializes.
                    fs = New FileStream(strFullPath, FileMode.Open, FileAccess.Read)
                    cliConfig = DirectCast(xms.Deserialize(fs), datBackupConfig)

                Catch ex As Exception
                    Throw

                Finally
                    If fs IsNot Nothing Then
                        fs.Close()
                    End If
                    fs = Nothing
                    xms = Nothing
                End Try
            Else
                ' A missing file yields the Clear defaults: Generation 5 and all folder properties
                ' Nothing.
                cliConfig = New datBackupConfig
                cliConfig.Clear()

            End If

        Catch ex As Exception
            Throw
        End Try

        Return cliConfig

    End Function

End Class
