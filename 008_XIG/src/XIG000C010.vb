' Reads ODBC connection settings once, when an instance is constructed, and keeps them in
' ODBCConfig for derived classes that open connections. The settings come from the appSettings
' section of the config file that belongs to the concrete class's assembly. The constructor calls
' getXMLurl, which throws when that section is empty or has no driver name, so no instance exists
' without a driver. Dispose releases the settings object once, guarded by the disposed flag that
' derived overrides test before calling back into the base. getSubstringEx gives derived classes a
' substring that is cut short instead of throwing when the range runs past the end.
Imports System.Configuration
Imports TELREMEX

Public MustInherit Class XIG000C010
    Implements IDisposable

    '#Region "メンバー変数"
    '****************************************************************************
    ' メンバー変数
    '****************************************************************************

    Private Const CST_NO_CONFIG As String = "Configファイルがありません。（{0}）"
    Private Const CST_NO_ODBC_DRIVER As String = "ODBCドライバー名がありません。（{0}）"
    Private Const CST_NO_DATASOURCE As String = "データソース名がありません。（{0}）"
    ''' <summary>
    ''' Setting keys are matched without regard to case, because both the key and these names are
    ''' lowered before comparison.
    ''' </summary>
    Private Const CST_ODBC_DRIVER As String = "ODBCDriver"
    Private Const CST_DATASOURCE_Symfoware As String = "DSN"
    Private Const CST_USERID As String = "UID"
    Private Const CST_PASSWORD As String = "PWD"
    Private Const CST_PATIENT_TABLE As String = "PATIENT_TBL"

    ''' <summary>
    ''' The constructor fills this and Dispose(True) clears it; derived classes read the driver,
    ''' DSN, credentials and table name from it.
    ''' </summary>
    Protected Friend ODBCConfig As datODBCConfig

    '#End Region '"メンバー変数"

    '#Region "Dispose"
    '****************************************************************************
    ' Dispose
    '****************************************************************************

    ''' <summary>
    ''' 多重コール防止
    ''' </summary>
    ''' <remarks></remarks>
    Protected disposed As Boolean = False 'ダブルコール防止

    ''' <summary>
    ''' Dispose
    ''' </summary>
    ''' <remarks></remarks>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Dispose
    ''' </summary>
    ''' <param name="disposing">True:Happens from the Dispose method</param>
    ''' <remarks>
    ''' リソース解法処理を実装
    ''' </remarks>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        ' The release runs at most once, because the flag is set after it whether or not disposing
        ' is True, so later calls do nothing.
        If Not Me.disposed Then
            Try

                If disposing Then

                    ' Only this managed reference is dropped, and a call with False releases
                    ' nothing.
                    ODBCConfig = Nothing


                End If

            Finally
            End Try
        End If

        disposed = True

    End Sub

    '#End Region '"Dispose"

    '#Region "Public 関数"
    '****************************************************************************
    ' Public 関数
    '****************************************************************************
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Any exception from reading the config escapes the constructor, so the object is never
        ' created.
        ODBCConfig = getXMLurl()
    End Sub

    ''' <summary>
    ''' configからurl読込処理する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getXMLurl() As datODBCConfig

        clsSysMst.logEx(clsSysMst.logLevel.NRM _
                         , Me.GetType.Assembly.GetName.Name _
                         , Me.GetType.Name _
                         , Reflection.MethodBase.GetCurrentMethod().Name _
                         , "DWH-GX連携" _
                         , "継承元" _
                         , "初期値ファイルのURL読み込み Start")


        ' URL
        Dim datODBCConfig As datODBCConfig = Nothing

        Dim strDSN As String = Nothing
        Dim strODBCDriver As String = Nothing
        Dim strUserId As String = Nothing
        Dim strPassword As String = Nothing
        Dim strPatientTable As String = Nothing
        Dim path As String = Nothing
        Dim config As Configuration = Nothing

        Dim appSettingSection As AppSettingsSection = Nothing

        Try

            ' アプリ.configのファイルパス取得
            path = Me.GetType().Assembly.Location

            ' OpenExeConfiguration with a path opens that path with .config appended, so the
            ' settings come from the config of the assembly that defines the runtime type, which
            ' may not be the running executable.
            config = ConfigurationManager.OpenExeConfiguration(path) ' 設定ファイル開く

            appSettingSection = config.AppSettings ' CongigのAppSettingsだけを取得する

            ' A section with no keys at all aborts loading, and the message names the file path.
            If appSettingSection.Settings.Count = 0 Then
                Dim msg As String = String.Format(CST_NO_CONFIG, config.FilePath)


                Throw New Exception(msg)

            End If

            ' appSettingに記載されているタグの数だけ処理する
            For Each setting As KeyValueConfigurationElement In appSettingSection.Settings

                ' Keys not listed here are ignored; a listed key that is absent from the file
                ' leaves its variable as Nothing.
                Select Case setting.Key.ToLower
                    Case CST_ODBC_DRIVER.ToLower

                        strODBCDriver = setting.Value

                    Case CST_DATASOURCE_Symfoware.ToLower

                        strDSN = setting.Value

                    Case CST_USERID.ToLower

                        strUserId = setting.Value

                    Case CST_PASSWORD.ToLower

                        strPassword = appSettingSection.Settings(CST_PASSWORD).Value

                    Case CST_PATIENT_TABLE.ToLower

                        strPatientTable = setting.Value

                End Select

            Next

            datODBCConfig = New datODBCConfig

            ' ODBCドライバ名がない場合、エラー
            If String.IsNullOrWhiteSpace(strODBCDriver) Then
                Dim msg As String = String.Format(CST_NO_ODBC_DRIVER, config.FilePath)
                Throw New Exception(msg)
            End If

            ' Only the driver name is required; the DSN, user, password and table name are copied
            ' as found and may be Nothing.
            datODBCConfig.ODBCDriver = strODBCDriver
            datODBCConfig.DSN = strDSN
            datODBCConfig.UID = strUserId
            datODBCConfig.PWD = strPassword
            datODBCConfig.PATIENT_TABLE = strPatientTable

        Catch ex As Exception
            ' The rethrow keeps the original stack trace; the Finally block only drops local
            ' references.
            Throw
        Finally
            config = Nothing
            appSettingSection = Nothing
        End Try

        Return datODBCConfig


    End Function


    ''' <summary>
    ''' Cuts the range short instead of throwing: for "ABCDE" with start 3 and length 5 it returns
    ''' "DE" through Substring(3), start 5 gives "", and start 6 returns String.Empty. A negative
    ''' start or length, or a Nothing target, still raises an exception, which is rethrown.
    ''' </summary>
    Public Function getSubstringEx(ByVal target As String, ByVal startIndex As Integer, ByVal length As Integer) As String

        Try
            If target.Length < startIndex Then
                Return String.Empty
            End If

            If target.Length < startIndex + length Then
                Return target.Substring(startIndex)

            End If

            Return target.Substring(startIndex, length)

        Catch ex As Exception
            Throw
        End Try

    End Function
    '#End Region '"Public 関数"

End Class
