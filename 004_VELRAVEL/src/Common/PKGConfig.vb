' Loads database and run settings from the appSettings section of G9Emenu.exe.config in the
' startup folder. loadSetting first copies every add entry's key and value into a Hashtable. It
' then moves the known keys into the properties, applies a default log folder, and finally
' validates. The first missing or invalid setting throws an ApplicationException with a Japanese
' message. Keys absent from the file leave the matching property unchanged.
Imports System.IO
Imports System.Xml
Namespace Common
Public Class PKGConfig

    Private Const KEY_DS As String = "DS"
    Private Const KEY_IC As String = "IC"
    Private Const KEY_UI As String = "UI"
    Private Const KEY_PW As String = "PW"
    Private Const KEY_LOGDIR As String = "LogDir"
    Private Const KEY_UPG_THS As String = "UPG_THS"
    Private Const KEY_UPG_RWS As String = "UPG_RWS"
    Private Const KEY_STIMEOUT As String = "STimeOut"

    Private dataSourceValue As String
    Private dbNameValue As String
    Private dbUserValue As String
    Private dbPassValue As String
    Private logDirValue As String
    ''' <summary>
    ''' Integer fields set to Nothing hold 0, which loadSetting rejects for MaxThread and MaxRecord.
    ''' </summary>
    Private maxThreadValue As Integer = Nothing
    Private maxRecordValue As Integer = Nothing
    Private dbTimeOut As Integer = Nothing

    Public Property DataSource() As String
        Get
            Return dataSourceValue
        End Get
        Set(ByVal value As String)
            dataSourceValue = value
        End Set
    End Property

    Public Property DbName() As String
        Get
            Return dbNameValue
        End Get
        Set(ByVal value As String)
            dbNameValue = value
        End Set
    End Property

    Public Property DbUser() As String
        Get
            Return dbUserValue
        End Get
        Set(ByVal value As String)
            dbUserValue = value
        End Set
    End Property

    Public Property DbPass() As String
        Get
            Return dbPassValue
        End Get
        Set(ByVal value As String)
            dbPassValue = value
        End Set
    End Property

    ''' <summary>
    ''' Stays 0 when STimeOut is missing or not numeric; loadSetting does not validate it.
    ''' </summary>
    Public Property DbSTimeOut() As Integer
        Get
            Return dbTimeOut
        End Get
        Set(ByVal value As Integer)
            dbTimeOut = value
        End Set
    End Property

    Public Property LogDir() As String
        Get
            ' A Nothing value is returned as an empty string, so this property never returns
            ' Nothing.
            If String.IsNullOrEmpty(logDirValue) Then
                Return ""
            End If

            Return logDirValue
        End Get
        Set(ByVal value As String)
            logDirValue = value
        End Set
    End Property

    Public Property MaxThread() As Integer
        Get
            Return maxThreadValue
        End Get
        Set(ByVal value As Integer)
            maxThreadValue = value
        End Set
    End Property

    Public Property MaxRecord() As Integer
        Get
            Return maxRecordValue
        End Get
        Set(ByVal value As Integer)
            maxRecordValue = value
        End Set
    End Property

    Public Sub loadSetting()
        Dim doc As New XmlDocument
        doc.Load(Application.StartupPath & "\" & "G9Emenu.exe.config")

        ' 無名コンテナに全て読み込む
        Dim container As New Hashtable
        ' If the file lacks a configuration or appSettings element, node is Nothing and the loop
        ' below throws.
        Dim node As XmlNode = doc("configuration")("appSettings")

        For Each n As XmlNode In node.ChildNodes
            If n.Name.Equals("add") Then
                If n.Attributes.GetNamedItem("key") IsNot Nothing And _
                    n.Attributes.GetNamedItem("value") IsNot Nothing Then
                    ' Hashtable.Add throws on a repeated key, so a key listed twice makes loading
                    ' fail; keys are matched case-sensitively.
                    container.Add(n.Attributes.GetNamedItem("key").Value, n.Attributes.GetNamedItem("value").Value)
                End If
            End If
        Next

        ' プロパティに格納
        If container.ContainsKey(KEY_DS) Then
            DataSource = CStr(container(KEY_DS))
        End If
        If container.ContainsKey(KEY_IC) Then
            DbName = CStr(container(KEY_IC))
        End If
        If container.ContainsKey(KEY_UI) Then
            DbUser = CStr(container(KEY_UI))
        End If
        If container.ContainsKey(KEY_PW) Then
            DbPass = CStr(container(KEY_PW))
        End If

        If container.ContainsKey(KEY_STIMEOUT) Then
            If IsNumeric(container(KEY_STIMEOUT)) Then
                DbSTimeOut = CInt(container(KEY_STIMEOUT))
            End If
        End If

        If (container.ContainsKey(KEY_LOGDIR)) Then
            LogDir = CStr(container(KEY_LOGDIR))
        Else
            ' The default log folder is a log directory beside the startup folder: a startup path
            ' X\bin gives X\log.
            LogDir = Directory.GetParent(Application.StartupPath).FullName & "\log"
        End If

        ' 最大スレッド・系／レコード数はなかったら初期値
        Dim hasThreadSetting = If(container.ContainsKey(KEY_UPG_THS) AndAlso IsNumeric(container(KEY_UPG_THS)), 1, 0)
        ' IsNumeric accepts text such as 2.5 or a number beyond the Integer range; CInt then
        ' rounds 2.5 to 2 and throws OverflowException for the latter.
        Dim hasRecordSetting = If(container.ContainsKey(KEY_UPG_RWS) AndAlso IsNumeric(container(KEY_UPG_RWS)), 1, 0)

        ' The 1/0 flags are converted to Boolean here, so 1 means the setting is applied.
        If hasThreadSetting Then
            MaxThread = CInt(container(KEY_UPG_THS))
        End If

        If hasRecordSetting Then
            MaxRecord = CInt(container(KEY_UPG_RWS))
        End If

        ' 最低限の設定ができているか確認する
        If String.IsNullOrEmpty(DataSource) Then
            ' The checks run in this order and stop at the first failure; DbPass may be empty.
            Throw New ApplicationException("サーバ名が指定されていません")
        End If
        If String.IsNullOrEmpty(DbName) Then
            Throw New ApplicationException("DB名が指定されていません")
        End If
        If String.IsNullOrEmpty(DbUser) Then
            Throw New ApplicationException("ログイン名が指定されていません")
        End If
        If MaxThread <= 0 Then
            Throw New ApplicationException("スレッド数が指定されていないか、値が不正です")
        End If
        If MaxRecord <= 0 Then
            Throw New ApplicationException("レコード数が指定されていないか、値が不正です")
        End If

        ' The log folder must already exist, including the default one; it is not created here.
        If Not Directory.Exists(LogDir) Then
            Throw New ApplicationException(String.Format("ログの出力パスが存在しません（{0}）", LogDir))
        End If
    End Sub

End Class
End Namespace
