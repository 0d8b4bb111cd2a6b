''' <summary>
''' ODBC接続設定格納クラス
''' </summary>
''' <remarks></remarks>
Public Class datODBCConfig

    ''' <summary>
    ''' The fields start as Nothing. The base class fills them from appSettings and only ensures
    ''' that the driver name is not blank.
    ''' </summary>
    Private _Driver As String = Nothing
    Private _DSN As String = Nothing
    Private _UID As String = Nothing
    Private _PWD As String = Nothing
    Private _PATIENT_TABLE As String = Nothing

    ''' <summary>
    ''' 患者テーブル名
    ''' </summary>
    Public Property PATIENT_TABLE() As String
        Get
            Return _PATIENT_TABLE
        End Get
        Set(ByVal value As String)
            ' The value is stored as given and later substituted directly for the table
            ' placeholder in the patient query text.
            _PATIENT_TABLE = value
        End Set
    End Property

    ''' <summary>
    ''' ODBCドライバー名
    ''' </summary>
    Public Property ODBCDriver() As String
        Get
            ' This is never blank after the base constructor finishes, because a blank driver name
            ' stops the load.
            Return _Driver
        End Get
        Set(ByVal value As String)
            _Driver = value
        End Set
    End Property

    ''' <summary>
    ''' データソース名
    ''' </summary>
    Public Property DSN() As String
        Get
            Return _DSN
        End Get
        Set(ByVal value As String)
            _DSN = value
        End Set
    End Property

    ''' <summary>
    ''' ユーザーID
    ''' </summary>
    Public Property UID() As String
        Get
            Return _UID
        End Get
        Set(ByVal value As String)
            _UID = value
        End Set
    End Property

    ''' <summary>
    ''' パスワード
    ''' </summary>
    Public Property PWD() As String
        Get
            Return _PWD
        End Get
        Set(ByVal value As String)
            _PWD = value
        End Set
    End Property

End Class
