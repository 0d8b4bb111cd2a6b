''' <summary>
''' ODBC接続クラス(clsDBのOdbcConnection版: DataAdapterでのSelectのみ)
''' </summary>
Public Class clsODBC
    Implements IDisposable
    '   変数宣言
    Private Url As String = Nothing '接続文字列
    ''' <summary>
    ''' Opened on the first setSQLDa call and reused by every later query on this instance until
    ''' Dispose.
    ''' </summary>
    Private con As Odbc.OdbcConnection = Nothing 'OdbcConnectionオブジェクト
    ''' <summary>
    ''' Created once and reused. Later setSQLDa calls only swap the command text and clear the old
    ''' parameters.
    ''' </summary>
    Private odbcDa As Odbc.OdbcDataAdapter = Nothing 'OdbcDataAdapterオブジェクト
    ''' <summary>
    ''' Message thrown by setParamDa, setValDa and execQueryDa when setSQLDa has not yet run.
    ''' </summary>
    Private Const NOTCONNECT = "接続が確立していません" 'メッセージ定数
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    '   接続文字列作成
    Public Sub New(ByVal pCfg As datODBCConfig)
        ' The driver name is wrapped in braces, and DSN, UID and PWD follow as name=value pairs
        ' separated by semicolons.
        Url = "Driver={" & pCfg.ODBCDriver & "};DSN=" & pCfg.DSN & ";UID=" & pCfg.UID & ";PWD=" & pCfg.PWD
    End Sub
    '   OdbcDataAdapter設定
    Public Sub setSQLDa(ByVal str As String)
        ' The connection is opened lazily, so connection failures surface on the first setSQLDa
        ' rather than in the constructor.
        If (con Is Nothing) Then
            con = New Odbc.OdbcConnection(Url)
            con.Open()
        End If
        If (odbcDa Is Nothing) Then
            odbcDa = New Odbc.OdbcDataAdapter
            odbcDa.SelectCommand = New Odbc.OdbcCommand(str, con)
        Else
            odbcDa.SelectCommand.CommandText = str
            ' Clearing the parameters means callers must call setParamDa again after each setSQLDa
            ' before setting values.
            odbcDa.SelectCommand.Parameters.Clear()
        End If
    End Sub
    '   OdbcDataAdapterのパラメータ設定
    Public Sub setParamDa(ByVal str As String, ByVal odbcType As Odbc.OdbcType)
        If (con Is Nothing OrElse odbcDa Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        odbcDa.SelectCommand.Parameters.Add(str, odbcType)
    End Sub
    '   OdbcDataAdapterのパラメータ値設定(空文字はNULL)
    Public Sub setValDa(ByVal strPrm As String, ByVal strVal As String)
        If (con Is Nothing OrElse odbcDa Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        ' Both Nothing and "" are sent as DBNull. The named parameter must already exist from
        ' setParamDa.
        If (strVal Is Nothing OrElse strVal.Equals(String.Empty)) Then
            odbcDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
        Else
            odbcDa.SelectCommand.Parameters.Item(strPrm).Value = strVal
        End If
    End Sub
    '   SQL実行（Select）：DataAdapterから呼ぶ場合
    Public Sub execQueryDa(ByVal tbl As DataTable)
        If (con Is Nothing OrElse odbcDa Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        odbcDa.Fill(tbl)
    End Sub
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If (Not odbcDa Is Nothing) Then odbcDa.Dispose()
                If (Not con Is Nothing) Then con.Dispose()
                odbcDa = Nothing
                con = Nothing
            End If
        End If
        ' Marked disposed even when called with disposing False, so a later Dispose(True) releases
        ' nothing.
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
