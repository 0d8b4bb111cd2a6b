''' <summary>
''' Holds the program's settings in plain get/set properties with no checks: database connection
''' values (data source, initial catalog, user id, password), a debug-log flag, three online
''' timeouts in seconds, a log folder and its retention in months, and four folder paths. Clear puts
''' defaults in place, and Copy returns a separate instance carrying all fourteen values. The
''' constructor does not call Clear, so a fresh object has timeouts and retention of 0 and Nothing
''' strings until Clear runs or values are assigned.
''' </summary>
Public Class datConfig

    ''' <summary>
    ''' データソース
    ''' </summary>
    Private _DS As String


    ''' <summary>
    ''' 初期カタログ
    ''' </summary>
    Private _IC As String


    ''' <summary>
    ''' ユーザＩＤ
    ''' </summary>
    Private _UI As String

    ''' <summary>
    ''' パスワード
    ''' </summary>
    Private _PW As String

    ''' <summary>
    ''' デバッグログフラグ
    ''' </summary>
    Private _DBGLOG As String

    ''' <summary>
    ''' オンライン通信（起動・ログイン時）タイムアウト時間(sec)
    ''' </summary>
    Private _LTimeOut As Integer

    ''' <summary>
    ''' オンライン通信（リアル）タイムアウト時間(sec)
    ''' </summary>
    Private _RTimeOut As Integer

    ''' <summary>
    ''' オンライン通信（システム関連）タイムアウト時間(sec)
    ''' </summary>
    Private _STimeOut As Integer

    ''' <summary>
    ''' ログフォルダパス
    ''' </summary>
    Private _LogDir As String

    ''' <summary>
    ''' ログファイル保存期間(月)
    ''' </summary>
    Private _LogDate As Integer

    ''' <summary>
    ''' テンプレートファイル配置フォルダパス
    ''' </summary>
    Private _TemplateDir As String

    ''' <summary>
    ''' 一時格納フォルダパス
    ''' </summary>
    Private _TempDir As String

    ''' <summary>
    ''' 共通作業フォルダパス
    ''' </summary>
    Private _SvDir As String

    ''' <summary>
    ''' バーコード印刷格納フォルダパス
    ''' </summary>
    Private _BtgDir As String


    Public Property DS() As String

        Get
            Return _DS
        End Get
        Set(ByVal value As String)
            _DS = value
        End Set
    End Property


    Public Property IC() As String
        Get
            Return _IC
        End Get
        Set(ByVal value As String)
            _IC = value
        End Set
    End Property


    Public Property UI() As String
        Get
            Return _UI
        End Get
        Set(ByVal value As String)
            _UI = value
        End Set
    End Property

    Public Property PW() As String
        Get
            Return _PW
        End Get
        Set(ByVal value As String)
            _PW = value
        End Set
    End Property

    Public Property DBGLOG() As String
        Get
            Return _DBGLOG
        End Get
        Set(ByVal value As String)
            _DBGLOG = value
        End Set
    End Property


    Public Property LTimeOut() As Integer
        Get
            Return _LTimeOut
        End Get
        Set(ByVal value As Integer)
            _LTimeOut = value
        End Set
    End Property

    Public Property RTimeOut() As Integer
        Get
            Return _RTimeOut
        End Get
        Set(ByVal value As Integer)
            _RTimeOut = value
        End Set
    End Property


    Public Property STimeOut() As Integer
        Get
            Return _STimeOut
        End Get
        Set(ByVal value As Integer)
            _STimeOut = value
        End Set
    End Property

    Public Property LogDir() As String
        Get
            Return _LogDir
        End Get
        Set(ByVal value As String)
            _LogDir = value
        End Set
    End Property


    Public Property LogDate() As Integer
        Get
            Return _LogDate
        End Get
        Set(ByVal value As Integer)
            _LogDate = value
        End Set
    End Property


    Public Property TemplateDir() As String
        Get
            Return _TemplateDir
        End Get
        Set(ByVal value As String)
            _TemplateDir = value
        End Set
    End Property

    Public Property TempDir() As String
        Get
            Return _TempDir
        End Get
        Set(ByVal value As String)
            _TempDir = value
        End Set
    End Property

    Public Property SvDir() As String
        Get
            Return _SvDir
        End Get
        Set(ByVal value As String)
            _SvDir = value
        End Set
    End Property


    Public Property BtgDir() As String
        Get
            Return _BtgDir
        End Get
        Set(ByVal value As String)
            _BtgDir = value
        End Set
    End Property


    ''' <summary>
    ''' Resets every field. The connection values and all folder paths become Nothing, and the other
    ''' five fields get the defaults below.
    ''' </summary>
    Public Sub Clear()

        _DS = Nothing

        _IC = Nothing


        _UI = Nothing

        _PW = Nothing


        ' The defaults are log flag NRM, timeouts of 15, 60 and 300 seconds for startup/login,
        ' real-time and system communication, and 3 months of log retention.
        _DBGLOG = "NRM"

        _LTimeOut = 15

        _RTimeOut = 60

        _STimeOut = 300

        _LogDir = Nothing

        _LogDate = 3

        _TemplateDir = Nothing

        _TempDir = Nothing

        _SvDir = Nothing

        _BtgDir = Nothing

    End Sub

    ''' <summary>
    ''' Copies all fourteen properties into a new instance. Strings are immutable and the rest are
    ''' Integers, so later changes to either object do not reach the other.
    ''' </summary>
    Public Function Copy() As TELREMEX.datConfig
        ' The new object is not cleared first, which has no effect because every property is
        ' assigned below.
        Dim cp As New datConfig
        With cp
            .DS = DS
            .IC = IC
            .UI = UI
            .PW = PW

            .DBGLOG = DBGLOG
            .LTimeOut = LTimeOut
            .RTimeOut = RTimeOut
            .STimeOut = STimeOut

            .LogDir = LogDir
            .LogDate = LogDate

            .TemplateDir = TemplateDir
            .TempDir = TempDir
            .SvDir = SvDir
            .BtgDir = BtgDir

        End With
        Return cp
    End Function


End Class
