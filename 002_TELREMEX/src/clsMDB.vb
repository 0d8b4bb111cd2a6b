' Wraps an OleDb connection to one password-protected Jet database file and keeps a single
' connection and a single command alive across calls. setSQLOle opens the connection on first use
' and loads the SQL. setParamOle and the setValOle overloads declare and fill parameters on that
' same command. execNonQuery, execNonQueryOle or execQueryOle then run it. ctlTranOle attaches a
' transaction to the shared command, so later executes run inside it until it is committed or
' rolled back. The timeout from the config is parsed on each execution, and the non-query and
' typed-query executes log the failing SQL and parameters through putLog before rethrowing.
Option Explicit On
Imports System.Text

''' <summary>
''' MDB接続クラス
''' </summary>
''' <remarks>
''' </remarks>
Public Class clsMDB
    Implements IDisposable

    ''' <summary>
    ''' Message for the exception thrown when a parameter or execute method runs before setSQLOle or
    ''' ctlTranOle has created the connection and command.
    ''' </summary>
    Private Const NOTCONNECT As String = "接続が確立していません"
    Public Const MDBPASSWORD As String = "YOUR_MDB_PASSWORD"

    ''' <summary>
    ''' Full OleDb connection string, built once in the constructor and used each time a new
    ''' connection is opened, including after a retry.
    ''' </summary>
    Private url As String = Nothing
    ''' <summary>
    ''' Kept as text and parsed by getSTimeOut on every execute, so a value that does not parse
    ''' leaves the command's own default timeout in place.
    ''' </summary>
    Private STimeOut As String = Nothing

    ''' <summary>
    ''' One connection and one command are shared by every call on the instance; both are created
    ''' lazily and released only by a retry or by Dispose.
    ''' </summary>
    Private oleConn As System.Data.OleDb.OleDbConnection
    Private oleCmd As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Replaced with a new adapter on each DataTable fill.
    ''' </summary>
    Private oleAdp As System.Data.OleDb.OleDbDataAdapter
    Private dts As DataSet

#Region "<< 列挙体 >>"
    ''' <summary>
    ''' The numeric values 0 to 4 are used directly as indexes into the array in getOleDBtype, so
    ''' adding or reordering members here must be matched there.
    ''' </summary>
    Public Enum dbType

        ''' <summary>INTEGER型</summary>
        dbInteger = 0

        ''' <summary>VARCHAR型</summary>
        dbVarChar

        ''' <summary>DATE型</summary>
        dbDate

        ''' <summary>DATETIME型</summary>
        dbDateTime

        ''' <summary>NUMERIC型</summary>
        dbNumeric

    End Enum

    ''' <summary>
    ''' ctlTranOle takes the mode as an Integer and compares it with these values; any other number
    ''' leaves the transaction untouched.
    ''' </summary>
    Public Enum Enum_TranMode

        ''' <summary>トランザクション開始</summary>
        Begin = 0

        ''' <summary>トランザクションコミット</summary>
        Commit

        ''' <summary>トランザクションロールバック</summary>
        RollBack

    End Enum

#End Region

#Region "<< コンストラクタ >>"

    ''' <summary>
    ''' クラスコンストラクタ
    ''' </summary>
    ''' <param name="pCfg">設定クラス</param>
    ''' <param name="pMdbFullPath">MDBファイルパス(フルパス)</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pCfg As datConfig, ByVal pMdbFullPath As String)

        With Me
            ' Jet 4.0 provider with the given file path, the database password and the Admin user;
            ' nothing is opened until setSQLOle or ctlTranOle runs.
            .url = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pMdbFullPath & _
                    ";Jet OLEDB:Database Password =YOUR_MDB_PASSWORD;User ID=Admin;"
            .STimeOut = pCfg.STimeOut.ToString
        End With

    End Sub

#End Region

#Region "<< Private メソッド >>"

    ''' <summary>
    '''  OleConnectionの破棄/初期化
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub initOleCon()

        ' Disposes the connection and clears the field, so the next setSQLOle or ctlTranOle opens
        ' a fresh one; an error from Dispose is ignored and the field is still cleared in Finally.
        If Not oleConn Is Nothing Then

            Try
                oleConn.Dispose()

            Catch ex As Exception

            Finally
                oleConn = Nothing

            End Try

        End If

    End Sub

    ''' <summary>
    '''  OleCommandの破棄/初期化
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub initOleCmd()

        ' Same pattern for the command; it is released before the connection whenever both are
        ' reset, and any transaction attached to it is dropped with it.
        If Not oleCmd Is Nothing Then

            Try

                oleCmd.Dispose()

            Catch ex As Exception

            Finally
                oleCmd = Nothing

            End Try

        End If

    End Sub

    ''' <summary>
    ''' エラーログの書き込み
    ''' </summary>
    ''' <param name="str">出力SQL(デフォはNothing)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub putLog(Optional ByVal str As String = Nothing)

        Dim assAlias As String
        Dim fncAlias As String
        Dim sqlstr As String
        Dim logstr As String

        Dim strb As New Text.StringBuilder
        assAlias = Me.GetType.Assembly.GetName.Name
        fncAlias = Me.GetType.Name

        Try

            ' With no argument the command's current SQL is logged; if there is no command the
            ' resulting exception is swallowed by the Catch below.
            If str Is Nothing Then

                sqlstr = oleCmd.CommandText

            Else

                sqlstr = str

            End If

            ' Splits the text into chunks of at most 1024 bytes as measured by fMidB, so each log
            ' entry stays bounded; for 3000 ASCII characters the chunks are 1024, 1024 and 952
            ' characters.
            Do While sqlstr.Length > 0

                logstr = clsMisc.fMidB(sqlstr, 0, 1024)
                clsSysMst.logEx(clsSysMst.logLevel.ERR, assAlias, fncAlias, "-", "-", "-", logstr)

                ' fMidB returns whole characters, so cutting by the chunk's character length
                ' continues exactly where the chunk ended.
                sqlstr = sqlstr.Substring(logstr.Length)

            Loop

            'パラメーターが存在すれば連結して出力
            For i As Integer = 0 To oleCmd.Parameters.Count - 1

                strb.Append(oleCmd.Parameters(i).ParameterName & "=")
                strb.Append(Convert.ToString(oleCmd.Parameters(i).Value) & ",")

            Next

            '連結あり
            If strb.Length > 0 Then
                '最後の","を取り除く
                strb.Remove(strb.Length - 1, 1)
                sqlstr = strb.ToString

                Do While sqlstr.Length > 0

                    logstr = clsMisc.fMidB(sqlstr, 0, 1024)
                    clsSysMst.logEx(clsSysMst.logLevel.ERR, assAlias, fncAlias, "-", "-", "-", logstr)

                    sqlstr = sqlstr.Substring(logstr.Length)

                Loop

            End If

        Catch ex As Exception

        Finally
            strb = Nothing
            assAlias = Nothing
            fncAlias = Nothing
            sqlstr = Nothing
            logstr = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' データベースタイプ列挙体を具象DBTypeに変換する
    ''' </summary>
    ''' <param name="dbNo">列挙体データベースタイプ番号</param>
    ''' <returns>具象DBType</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function getOleDBtype(ByVal dbNo As Integer) As System.Data.OleDb.OleDbType


        ' Indexed by the dbType value: 0 Integer, 1 VarChar, 2 DBDate, 3 DBTimeStamp, 4 Decimal.
        ' Any number outside 0 to 4 throws IndexOutOfRangeException, which setParamOle rethrows.
        Dim dbTypeString() As System.Data.OleDb.OleDbType = _
                {System.Data.OleDb.OleDbType.Integer, _
                 System.Data.OleDb.OleDbType.VarChar, _
                 System.Data.OleDb.OleDbType.DBDate, _
                 System.Data.OleDb.OleDbType.DBTimeStamp, _
                 System.Data.OleDb.OleDbType.Decimal}

        Return dbTypeString(dbNo)

    End Function

    ''' <summary>
    ''' Returns -1 when the stored text is Nothing or not an integer; callers only apply values
    ''' above -1, so a negative setting also keeps the default timeout.
    ''' </summary>
    Private Function getSTimeOut() As Integer

        Dim result As Integer = -1

        Try

            result = System.Int32.Parse(STimeOut)

        Catch ex As Exception
            result = -1

        End Try

        Return result

    End Function

#End Region

#Region "<< Public メソッド >>"

    ''' <summary>
    ''' Ole用SQL文設定
    ''' </summary>
    ''' <param name="strSQL">SQL文</param>
    ''' <param name="retryFlg">リトライフラグ(デフォはfalse)</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub setSQLOle(ByVal strSQL As String,
                         Optional ByVal retryFlg As Boolean = False)

        Dim ex As Exception

        ' A retry drops the command and then the connection, so a broken connection is replaced by
        ' a newly opened one.
        If retryFlg Then

            Call Me.initOleCmd()
            Call Me.initOleCon()

        End If

        Try

            ' First use opens the connection and creates the command holding this SQL.
            If oleConn Is Nothing Then

                oleConn = New System.Data.OleDb.OleDbConnection(url)
                oleConn.Open()

                oleCmd = oleConn.CreateCommand
                oleCmd.CommandText = strSQL

            Else

                ' Reusing the command keeps any transaction attached through ctlTranOle, while the
                ' Clear drops the previous statement's parameters so they cannot bind to the new
                ' SQL.
                If Not oleCmd Is Nothing Then

                    oleCmd.CommandText = strSQL
                    oleCmd.Parameters.Clear()

                Else
                    oleCmd = oleConn.CreateCommand
                    oleCmd.CommandText = strSQL

                End If

            End If

        Catch ex

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Ole・パラメータ設定
    ''' </summary>
    ''' <param name="strPara">パラメータ名</param>
    ''' <param name="dbTypeNo">パラメータタイプ</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub setParamOle(ByVal strPara As String,
                           ByVal dbTypeNo As Integer)

        Dim ex As Exception

        ' Requires setSQLOle or ctlTranOle to have created both objects.
        If (Not oleConn Is Nothing) AndAlso
           (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' OleDb binds parameters by position, so these calls must follow the order of the
            ' placeholders in the SQL. The declared type comes from getOleDBtype.
            oleCmd.Parameters.Add(strPara, getOleDBtype(dbTypeNo))

        Catch ex
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' ・パラメータに値を設定する
    ''' </summary>
    ''' <param name="strPrm">パラメータ名</param>
    ''' <param name="strVal">設定値</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal strVal As String)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' Nothing and "" are both stored as DBNull, so an empty string cannot be written
            ' through this overload. The name must match a parameter already added by setParamOle,
            ' or the collection indexer throws.
            If (strVal Is Nothing) OrElse (strVal.Equals("")) Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = strVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal strVal As String,
                         ByVal nullFlg As Boolean)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' The caller decides NULL explicitly, so an empty string or Nothing is passed through
            ' as it is.
            If nullFlg Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = strVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    ''' <summary>
    ''' ・パラメータに数値を設定する
    ''' </summary>
    ''' <param name="strPrm">パラメータ名</param>
    ''' <param name="intVal">設定値</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal intVal As Integer)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' Zero is treated as "no value" and stored as DBNull; use the nullFlg overload to
            ' store a real 0.
            If intVal = 0 Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = intVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal intVal As Integer,
                         ByVal nullFlg As Boolean)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' The flag alone decides NULL, so 0 can be stored here.
            If nullFlg Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = intVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    ''' <summary>
    ''' ・パラメータに数値を設定する
    ''' </summary>
    ''' <param name="strPrm">パラメータ名</param>
    ''' <param name="numericVal">数値</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal numericVal As Decimal)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' Decimal zero becomes DBNull, the same rule as the Integer overload.
            If numericVal = Decimal.Zero Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = numericVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal numericVal As Decimal,
                         ByVal nullFlg As Boolean)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' Stores the exact value unless the flag asks for NULL.
            If nullFlg Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = numericVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    ''' <summary>
    ''' パラメータに日付を設定する
    ''' </summary>
    ''' <param name="strPrm">パラメータ名</param>
    ''' <param name="dtVal">日付</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal dtVal As Date)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' Date.MinValue, the value of an unassigned Date, is written as DBNull.
            If dtVal = Date.MinValue Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = dtVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    Public Sub setValOle(ByVal strPrm As String,
                         ByVal dtVal As Date,
                         ByVal nullFlg As Boolean)

        Dim ex As Exception

        If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' Stores the exact date, including Date.MinValue, unless the flag is set.
            If nullFlg Then
                oleCmd.Parameters(strPrm).Value = DBNull.Value
            Else
                oleCmd.Parameters(strPrm).Value = dtVal
            End If

        Catch ex

            Throw

        End Try

    End Sub
    ''' <summary>
    ''' トランザクション状態取得
    ''' </summary>
    ''' <returns>True = トランザクション開始中 False = トランザクション停止中</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function statTranOle() As Boolean

        Try

            ' True when a transaction is attached to the shared command. It throws
            ' NullReferenceException if no command has been created yet.
            Return IIf(oleCmd.Transaction Is Nothing, False, True)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Ole・トランザクション制御
    ''' </summary>
    ''' <param name="mode">TRAN_MODE列挙体</param>
    ''' <param name="retryFlg">リトライフラグ(デフォはfalse)</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub ctlTranOle(ByVal mode As Integer, _
                       Optional ByVal retryFlg As Boolean = False)

        Dim ex As Exception

        Try

            ' A retry discards the command and connection first, so a transaction attached to the
            ' old command is lost and Begin starts from a new connection.
            If retryFlg Then

                Call Me.initOleCmd()
                Call Me.initOleCon()

            End If

            ' Ensures both objects exist, so a transaction can be begun before any SQL is set;
            ' setSQLOle later reuses this command and keeps its transaction.
            If oleConn Is Nothing Then

                oleConn = New OleDb.OleDbConnection(url)
                oleConn.Open()
                'Command生成
                oleCmd = Me.oleConn.CreateCommand

            Else

                If oleCmd Is Nothing Then

                    '設定されていなければ生成。
                    oleCmd = Me.oleConn.CreateCommand

                End If

            End If

            ' Begin attaches a new transaction to the shared command. Commit and RollBack act on
            ' that attached transaction and throw NullReferenceException if Begin was never
            ' called.
            Select Case mode

                Case Enum_TranMode.Begin

                    '接続方法によってはコマンドにトランザクションを結びつける必要あり
                    oleCmd.Transaction = oleConn.BeginTransaction()

                Case Enum_TranMode.Commit

                    oleCmd.Transaction.Commit()

                Case Enum_TranMode.RollBack

                    oleCmd.Transaction.Rollback()

            End Select

        Catch ex

            Throw

        End Try

    End Sub
    ''' <summary>
    ''' Oleプロ及びSQL実行
    ''' </summary>
    ''' <returns>影響行数</returns>
    ''' <remarks>
    ''' 本メソッドは、更新処理(トランザクション使用)に対応
    ''' </remarks>
    Public Function execNonQuery() As Integer


        Dim ex As Exception

        Dim cntRow As Integer = 0

        Dim nTimeOut As Integer

        If (Not oleConn Is Nothing) AndAlso
           (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' Starts a transaction only when none is attached, so the statement always runs inside
            ' one.
            If (Not statTranOle()) Then

                oleCmd.Transaction = oleConn.BeginTransaction()

            End If

            ' A timeout of 0 passes the check and is applied to the command.
            nTimeOut = getSTimeOut()
            If nTimeOut > -1 Then

                oleCmd.CommandTimeout = nTimeOut

            End If

            cntRow = oleCmd.ExecuteNonQuery

            ' The check holds whether the transaction was begun above or earlier through
            ' ctlTranOle, so the attached transaction is committed after this statement in either
            ' case.
            If statTranOle() Then

                oleCmd.Transaction.Commit()

            End If

        Catch ex

            cntRow = -1
            ' On failure any attached transaction is rolled back, including one begun by the
            ' caller, and the SQL and parameters are logged before the exception is rethrown.
            If statTranOle() Then

                oleCmd.Transaction.Rollback()

            End If


            Call putLog()


            Throw

        End Try

        Return cntRow

    End Function

    ''' <summary>
    ''' Oleプロ及びSQL実行
    ''' </summary>
    ''' <param name="autoTran">自動トランザクションの制御を行うか</param>
    ''' <returns>影響行数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function execNonQueryOle(ByVal autoTran As Boolean) As Integer

        Dim ex As Exception

        Dim cntRow As Integer = 0

        Dim nTimeOut As Integer

        If (Not oleConn Is Nothing) AndAlso
           (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Try

            ' With autoTran False nothing is begun or committed here. The statement runs in
            ' whatever transaction ctlTranOle attached, and the caller finishes it.
            If autoTran AndAlso (Not statTranOle()) Then

                oleCmd.Transaction = oleConn.BeginTransaction()

            End If

            nTimeOut = getSTimeOut()
            If nTimeOut > -1 Then

                oleCmd.CommandTimeout = nTimeOut

            End If
            cntRow = oleCmd.ExecuteNonQuery

            If autoTran AndAlso statTranOle() Then

                oleCmd.Transaction.Commit()

            End If

        Catch ex

            cntRow = -1

            ' Only the transaction managed by this call is rolled back; with autoTran False the
            ' caller's transaction is left for the caller to handle.
            If autoTran AndAlso statTranOle() Then

                oleCmd.Transaction.Rollback()

            End If

            Call putLog()


            Throw

        End Try

        Return cntRow

    End Function

    ''' <summary>
    ''' Oleプロ及びSQL実行(データセット)
    ''' </summary>
    ''' <param name="tbl">データセットテーブル</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub execQueryOle(ByVal tbl As DataTable)

        Dim ex As Exception
        Dim nTimeOut As Integer

        Try

            If (Not oleConn Is Nothing) AndAlso
              (Not oleCmd Is Nothing) Then
                'OK
            Else
                Throw New Exception(NOTCONNECT)
            End If

            nTimeOut = getSTimeOut()
            If nTimeOut > -1 Then

                oleCmd.CommandTimeout = nTimeOut

            End If

            ' A new adapter is created around the shared command for each call. Fill adds rows to
            ' whatever tbl already holds. Failures here are rethrown without logging.
            oleAdp = New System.Data.OleDb.OleDbDataAdapter(oleCmd)
            oleAdp.Fill(tbl)

        Catch ex

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Ole・プロ及びSQL実行
    ''' </summary>
    ''' <param name="t">クラス型</param>
    ''' <param name="ar">データセット(クラスインスタンスの配列)</param>
    ''' <returns>取得件数</returns>
    ''' <remarks>
    ''' この機能でユーザー定義型を作成しようかと思ったけど
    ''' 汎用的に作成すると検証に時間かかる絵面が浮かんだため一旦中止。
    ''' </remarks>
    Public Function execQueryOle(ByVal t As Type, ByRef ar As ArrayList) As Integer

        Dim fi As Reflection.FieldInfo

        If (Not oleConn Is Nothing) AndAlso
          (Not oleCmd Is Nothing) Then
            'OK
        Else
            Throw New Exception(NOTCONNECT)
        End If

        Dim arName As New ArrayList

        'パブリックフィールド一覧スキャン
        For Each fi In t.GetFields(Reflection.BindingFlags.DeclaredOnly _
                                            Or Reflection.BindingFlags.Instance _
                                            Or Reflection.BindingFlags.Public)
            arName.Add(fi.Name)

        Next

        Dim cntRow As Integer = 0

        Dim sSql As String = oleCmd.CommandText
        Dim xID As String
        Dim cls As Object
        Dim nTimeOut As Integer
        Try

            nTimeOut = getSTimeOut()
            If nTimeOut > -1 Then

                oleCmd.CommandTimeout = nTimeOut

            End If

            ' t must have a public parameterless constructor for Activator.CreateInstance to build
            ' one instance per row.
            Dim reader As System.Data.OleDb.OleDbDataReader = oleCmd.ExecuteReader()

            Using reader

                While reader.Read

                    'カレント行のインスタンス生成 
                    cls = Activator.CreateInstance(t)

                    For Each xID In arName

                        ' A NULL column leaves the field at its default value, e.g. Nothing for
                        ' String or 0 for Integer.
                        If Not reader(xID) Is DBNull.Value Then

                            cls.GetType.InvokeMember(xID, Reflection.BindingFlags.SetField _
                                                     Or Reflection.BindingFlags.Instance _
                                                     Or Reflection.BindingFlags.Public, Nothing,
                                                     cls, New Object() {reader(xID)})

                        End If

                    Next

                    ' Rows are appended to the caller's list without clearing it first; cntRow
                    ' counts only the rows added by this call.
                    ar.Add(cls)

                    cntRow += 1

                End While

                reader.Close()

            End Using

        Catch ex As Exception

            Call putLog()

            ' Removes only the rows this call added. If ar held 5 items and 3 rows were read
            ' before the failure, items 5 to 7 are removed and the original 5 remain.
            If cntRow > 0 Then

                ar.RemoveRange(ar.Count - cntRow, cntRow)

            End If

            Throw

        Finally

            If cntRow < 0 Then

                ar.Clear()

            End If

        End Try

        arName.Clear()

        Return cntRow

    End Function

#End Region

#Region "IDisposable Support"

    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Releases the command before the connection, and only on explicit Dispose; later calls do
        ' nothing because disposedValue is set.
        If Not Me.disposedValue Then
            If disposing Then

                initOleCmd() 'MDB用
                initOleCon() 'MDB用

            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードについては、上の Dispose(Boolean) を参照してください。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#End Region

End Class
