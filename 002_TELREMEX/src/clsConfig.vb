' Reads and writes a datConfig object as XML in a fixed file in the application's startup folder.
' putConfig replaces the file's contents with the serialized object. getConfig returns the
' deserialized object, or a new cleared instance when the file does not exist. Both locate the
' file through getConfigPath and pass every exception on to the caller.
Imports System.Xml
Imports System.IO
Imports System.Xml.Serialization
Public Class clsConfig
    '-------------------------------------------------------------------------------------------------
    'constants
    '-------------------------------------------------------------------------------------------------
    Public Const CST_CONF_NM As String = "BT4.config"

    Public Sub putConfig(ByVal cliConfig As datConfig)
        'braucht Verweis auf System.Xml.Serialization
        Dim tConfig As Xml.Serialization.XmlSerializer
        Dim strPath As String
        Dim fsConfig As FileStream
        Try
            tConfig = New Xml.Serialization.XmlSerializer(GetType(datConfig))
            strPath = getConfigPath()
            ' FileMode.Create truncates an existing file or creates a new one, so the previous
            ' settings are fully replaced.
            fsConfig = New FileStream(strPath, FileMode.Create)
            Try
                tConfig.Serialize(fsConfig, cliConfig)
            Catch ex As Exception
                Throw
            Finally
                ' Closing in Finally frees the file handle even when serialization fails, though
                ' the file may then be left partly written.
                fsConfig.Close()
                fsConfig = Nothing
                tConfig = Nothing
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Overloads Shared Function getConfigPath() As String
        Try
            ' The path depends only on the executable's folder, not the current working directory.
            getConfigPath = My.Computer.FileSystem.CombinePath(Application.StartupPath, CST_CONF_NM)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getConfig() As datConfig
        'braucht Verweis auf System.Xml.Serialization
        Dim tConfig As Xml.Serialization.XmlSerializer
        Dim strPath As String
        Dim fsConfig As FileStream
        getConfig = Nothing
        Try
            strPath = getConfigPath()
            If File.Exists(strPath) Then
                tConfig = New Xml.Serialization.XmlSerializer(GetType(datConfig))
                ' FileShare.ReadWrite lets the read succeed even while another handle has the file
                ' open for writing.
                fsConfig = New FileStream(strPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Try
                    getConfig = CType(tConfig.Deserialize(fsConfig), datConfig)
                Catch ex As Exception
                    Throw
                Finally
                    fsConfig.Close()
                    fsConfig = Nothing
                    tConfig = Nothing
                End Try
            Else
                ' A missing file is not an error; the caller gets a fresh object reset by Clear.
                getConfig = New datConfig
                getConfig.Clear()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
