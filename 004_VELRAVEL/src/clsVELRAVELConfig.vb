' Keeps the application settings in datConfig and stores them as XML in BT4.config in the
' application's startup folder. XmlSerializer handles datConfig in both directions, so the
' property names become the XML element names. putConfig replaces the whole file. getConfig
' returns Nothing when the file does not exist, so callers must check for Nothing before using the
' result.
Option Explicit On
Option Strict On

Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports VELRAVEL.Common

''' <summary>
''' Configファイルのデータクラス
''' </summary>
''' <remarks></remarks>
Public Class datConfig
    Public Property DS As String
    Public Property IC As String
    Public Property UI As String
    Public Property PW As String
    Public Property DBGLOG As String
    Public Property LTimeOut As Int32
    Public Property RTimeOut As Int32
    Public Property STimeOut As Int32
    Public Property LogDir As String
    Public Property LogDate As Int32
    Public Property TemplateDir As String
    Public Property TempDir As String
    Public Property SvDir As String
    Public Property BtgDir As String

    ''' <summary>
    ''' Sets the defaults, such as timeouts of 15, 60 and 300 and LogDate 3. Deserializing does not
    ''' call this, so a setting missing from the file is left as Nothing or 0.
    ''' </summary>
    Public Sub Clear()
        DS = Nothing
        IC = Nothing
        UI = Nothing
        PW = Nothing
        DBGLOG = "NRM"
        LTimeOut = 15
        RTimeOut = 60
        STimeOut = 300
        LogDir = Nothing
        LogDate = 3
        TemplateDir = Nothing
        TempDir = Nothing
        SvDir = Nothing
        BtgDir = Nothing
    End Sub
End Class

''' <summary>
''' Configファイルの読み書きクラス
''' </summary>
''' <remarks></remarks>
Public Class clsVELRAVELConfig
    ''' <summary>
    ''' putConfig and getConfigPath both join this name to Application.StartupPath, so reads and
    ''' writes use the same file.
    ''' </summary>
    Public Const CST_CONF_NM As String = "BT4.config"

    ''' <summary>
    ''' Configファイルの書き込み処理
    ''' </summary>
    ''' <param name="cliConfig"></param>
    ''' <remarks></remarks>
    Public Sub putConfig(ByVal cliConfig As datConfig)
        Try
            Dim xs As New XmlSerializer(GetType(datConfig))
            Const PATH As String = CST_CONF_NM
            Dim fileName As String = My.Computer.FileSystem.CombinePath(Application.StartupPath, PATH)

            ' FileMode.Create truncates an existing file, so each save fully replaces the previous
            ' settings.
            Dim fs As New FileStream(fileName, FileMode.Create)
            Try
                xs.Serialize(fs, cliConfig)
            Catch ex As Exception
                Throw
            Finally
                ' Runs even when Serialize throws, so the file handle is released before the
                ' exception is passed on.
                fs.Close()
                fs = Nothing
                xs = Nothing
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Configファイルのパスの取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function getConfigPath() As String
        Try
            Const PATH As String = CST_CONF_NM
            Return My.Computer.FileSystem.CombinePath(Application.StartupPath, PATH)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Configファイルの存在確認
    ''' </summary>
    ''' <remarks></remarks>
    Public Function chkConfigPath() As Boolean
        Try
            ' File.Exists returns False rather than throwing when the path is missing or cannot be
            ' checked.
            Return File.Exists(getConfigPath)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Configファイルの読み込み処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Function getConfig() As datConfig
        Dim config As datConfig = Nothing

        Try
            If Me.chkConfigPath Then
                Dim xs As New XmlSerializer(GetType(datConfig))
                ' A file that exists but does not hold valid datConfig XML makes Deserialize
                ' throw; the stream is closed first.
                Dim fs As New FileStream(getConfigPath, FileMode.Open)
                Try
                    config = CType(xs.Deserialize(fs), datConfig)
                Catch ex As Exception
                    Throw
                Finally
                    fs.Close()
                    fs = Nothing
                    xs = Nothing
                End Try
            Else
                config = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
        Return config
    End Function

End Class
