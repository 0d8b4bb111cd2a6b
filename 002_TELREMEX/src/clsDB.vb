' Wraps one SQL Server connection that carries a single reusable SqlCommand and a single
' SqlDataAdapter, built from the settings in a datConfig. Callers prepare a statement with setSQL
' or setSQLDa, which open the connection on first use. They then declare parameters with setParam
' or setParamDa, assign values with setVal or setValDa, and run one of the exec methods.
' Transactions live on the shared command's Transaction property: an exec call may begin and
' finish its own, a query carrying the forupdate hint keeps one open (tracked by forUpdTran) for a
' later execNonQuery, or ctlTran drives one explicitly and statTran reports it. On failure the
' exec methods roll back the transaction they own, log the SQL and its parameter values, and
' rethrow. Dispose rolls back a pending FOR UPDATE transaction and releases the command and the
' connection.
Imports System.Text
Public Class clsDB
    Implements IDisposable
    '   変数宣言
    Private Url As String = Nothing '接続文字列
    ''' <summary>
    ''' Kept as text and parsed again on each execution by getSTimeOut, so a value that does not
    ''' parse means the command keeps its own CommandTimeout.
    ''' </summary>
    Private STimeOut As String = Nothing 'SQLタイムアウト秒数
    Private con As SqlClient.SqlConnection = Nothing 'SqlConnectionオブジェクト
    Private sqlCmd As SqlClient.SqlCommand = Nothing 'SqlCommandオブジェクト
    Private sqlDa As SqlClient.SqlDataAdapter = Nothing 'SqlDataAdapterオブジェクト
    ''' <summary>
    ''' True only while a transaction begun by execQuery for a forupdate statement is still open.
    ''' The following execNonQuery runs in that transaction and commits it instead of starting one.
    ''' The exec methods clear the flag in their Finally blocks, and initSqlCmd rolls the
    ''' transaction back when the flag is set.
    ''' </summary>
    Private forUpdTran As Boolean = False 'forUpdateトランザクション
    Private Const NOTCONNECT = "接続が確立していません" 'メッセージ定数
    ''' <summary>
    ''' Callers put this table hint after a table name in their SELECT text. execQuery finds it with
    ''' IndexOf and opens a transaction so the update locks last until a later execNonQuery. Because
    ''' of NOWAIT, a row locked elsewhere fails at once instead of waiting, which the retry overload
    ''' of execQuery handles.
    ''' </summary>
    Public Const forupdate = " WITH(UPDLOCK,ROWLOCK,NOWAIT) " 'forUpdate定数
    ''' <summary>
    ''' Used only by the Retry path of execQuery: up to 30 attempts with a 1000 ms sleep between
    ''' them. A lock that never clears therefore costs about 29 seconds of sleeping before the error
    ''' reaches the caller.
    ''' </summary>
    Private dbRetryCnt As Integer = 30
    Private dbRetryTime As Integer = 1000
    ''' <summary>
    ''' Set by the first Dispose so that later calls release nothing twice.
    ''' </summary>
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    '   接続文字列作成
    Public Sub New(ByVal pCfg As datConfig, Optional pLogin As Boolean = False)
        If (pLogin) Then
            Url = getXMLurl(pCfg, True)
        Else
            Url = getXMLurl(pCfg)
        End If
        STimeOut = pCfg.STimeOut.ToString
    End Sub
    ''' <summary>
    ''' Builds the connection string only when DS, IC, UI and PW are all set. If any of them is
    ''' Nothing, the function returns Nothing.
    ''' </summary>
    Private Function getXMLurl(ByVal pCfg As datConfig, Optional pLogin As Boolean = False) As String
        Dim wURL As String = Nothing
        Dim DS As String
        Dim IC As String
        Dim UI As String
        Dim PW As String
        Dim wRTO As Integer

        DS = pCfg.DS
        IC = pCfg.IC
        UI = pCfg.UI
        PW = pCfg.PW
        Try
            If (Not DS Is Nothing AndAlso Not IC Is Nothing AndAlso Not UI Is Nothing AndAlso Not PW Is Nothing) Then
                wURL = "Data Source=" & DS & ";Initial Catalog=" & IC & ";User ID=" & UI & ";Password=" & PW
                If (pLogin) Then
                    ' A negative timeout, for example -1, leaves Connect Timeout out of the
                    ' string, so the provider default applies. A value of 0 is written as Connect
                    ' Timeout=0, which SqlClient treats as waiting without limit.
                    If (pCfg.LTimeOut >= 0) Then
                        wRTO = pCfg.LTimeOut
                        wURL &= ";Connect Timeout=" & wRTO.ToString
                    End If
                Else
                    If (pCfg.RTimeOut >= 0) Then
                        wRTO = pCfg.RTimeOut
                        wURL &= ";Connect Timeout=" & wRTO.ToString
                    End If
                End If
            End If
            Return wURL
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns -1 when STimeOut is Nothing or not a whole number. Every caller treats -1 as "leave
    ''' CommandTimeout unchanged". A parsed 0 is passed through, and SqlCommand reads 0 as no limit.
    ''' </summary>
    Private Function getSTimeOut() As Integer
        Dim wSTO As Integer = -1
        Try
            wSTO = Integer.Parse(STimeOut)
        Catch ex As Exception
            wSTO = -1
        End Try
        Return wSTO
    End Function
    '   接続クローズ
    Private Sub initCon()
        If (con Is Nothing) Then
            Exit Sub
        End If

        Try
            con.Dispose()
        Catch ex As Exception

        Finally
            con = Nothing
        End Try
    End Sub
    '   SqlCommand初期化
    Private Sub initSqlCmd()
        If (sqlCmd Is Nothing) Then
            Exit Sub
        End If
        Try
            If (forUpdTran AndAlso Not (sqlCmd.Transaction Is Nothing)) Then
                sqlCmd.Transaction.Rollback()
            End If
            sqlCmd.Dispose()

        Catch ex As Exception

        Finally
            sqlCmd = Nothing
            forUpdTran = False
        End Try
    End Sub
    '   SqlDataAdapter初期化
    Private Sub initSqlDa()
        If (sqlDa Is Nothing) Then
            Exit Sub
        End If
        Try
            sqlDa.Dispose()
        Catch ex As Exception

        Finally
            sqlDa = Nothing
        End Try
    End Sub
    '   SqlCommand設定
    Public Sub setSQL(ByVal str As String, Optional ByVal retryFlg As Boolean = False)
        Try
            If (retryFlg) Then
                initSqlCmd()
                initCon()
            End If
            If (con Is Nothing) Then
                con = New SqlClient.SqlConnection(Url)
                con.Open()
                sqlCmd = New SqlClient.SqlCommand(str, con)
            Else
                If (Not sqlCmd Is Nothing) Then
                    sqlCmd.CommandText = str
                    sqlCmd.Parameters.Clear()
                Else
                    sqlCmd = New SqlClient.SqlCommand(str, con)
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '   SqlDataAdapter設定
    Public Sub setSQLDa(ByVal str As String, Optional ByVal retryFlg As Boolean = False)
        Try
            If (retryFlg) Then
                initSqlDa()
                initCon()
            End If
            If (con Is Nothing) Then
                con = New SqlClient.SqlConnection(Url)
                con.Open()
                sqlDa = New SqlClient.SqlDataAdapter
                sqlDa.SelectCommand = New SqlClient.SqlCommand(str, con)
            Else
                If (Not sqlDa Is Nothing) Then
                    ' Reusing the adapter keeps its SelectCommand object; only the text and the
                    ' parameter list are reset for the new statement.
                    sqlDa.SelectCommand.CommandText = str
                    sqlDa.SelectCommand.Parameters.Clear()
                Else
                    sqlDa = New SqlClient.SqlDataAdapter
                    sqlDa.SelectCommand = New SqlClient.SqlCommand(str, con)
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '   接続可能性チェック
    Public Function chkConnection() As Boolean
        Try
            con = New SqlClient.SqlConnection(Url)
            con.Open()    '接続
            con.Close()   '正常に接続できた時は切断
            Return True
        Catch ex As Exception
            Return False
        Finally
            initCon()
        End Try
    End Function
    '   SqlDataAdapter設定(種類別)
    Public Sub setSQLDa(ByVal str As String, ByVal mode As Enum_sqlMode, Optional ByVal retryFlg As Boolean = False)
        Try
            If (retryFlg) Then
                initSqlDa()
                initCon()
            End If
            If (con Is Nothing) Then
                con = New SqlClient.SqlConnection(Url)
                con.Open()
            Else
                If (Not sqlDa Is Nothing) Then
                    initSqlDa()
                End If
            End If
            sqlDa = New SqlClient.SqlDataAdapter
            Select Case mode
                Case Enum_sqlMode.sqlSel
                    sqlDa.SelectCommand = New SqlClient.SqlCommand(str, con)
                Case Enum_sqlMode.sqlIns
                    sqlDa.InsertCommand = New SqlClient.SqlCommand(str, con)
                Case Enum_sqlMode.sqlUpd
                    sqlDa.UpdateCommand = New SqlClient.SqlCommand(str, con)
                Case Enum_sqlMode.sqlDel
                    sqlDa.DeleteCommand = New SqlClient.SqlCommand(str, con)
            End Select
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '   SqlCommandのパラメータ設定
    Public Sub setParam(ByVal str As String, ByVal dbTypeNo As Integer)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            sqlCmd.Parameters.Add(str, getDBtype(dbTypeNo))
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '   パラメータ設定(SqlDbType・DbType指定)
    Public Sub setParam(ByVal str As String, ByVal sqlType As SqlDbType)
        If (con Is Nothing OrElse sqlCmd Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        sqlCmd.Parameters.Add(str, sqlType)
    End Sub
    ''' <summary>
    ''' The parameter starts with value Nothing and only its DbType set; SqlParameter derives the
    ''' matching SqlDbType from that DbType.
    ''' </summary>
    Public Sub setParam(ByVal str As String, ByVal type As DbType)
        If (con Is Nothing OrElse sqlCmd Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        sqlCmd.Parameters.Add(New SqlClient.SqlParameter(str, Nothing) With {.DbType = type})
    End Sub
    ''' <summary>
    ''' This overload, and the others named setParamDa with two arguments, add parameters to
    ''' SelectCommand only.
    ''' </summary>
    Public Sub setParamDa(ByVal str As String, ByVal sqlType As SqlDbType)
        If (con Is Nothing OrElse sqlDa Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        sqlDa.SelectCommand.Parameters.Add(str, sqlType)
    End Sub
    Public Sub setParamDa(ByVal str As String, ByVal type As DbType)
        If (con Is Nothing OrElse sqlDa Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        sqlDa.SelectCommand.Parameters.Add(New SqlClient.SqlParameter(str, Nothing) With {.DbType = type})
    End Sub
    '   SqlDataAdapterのパラメータ設定
    Public Sub setParamDa(ByVal str As String, ByVal dbTypeNo As Integer)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            sqlDa.SelectCommand.Parameters.Add(str, getDBtype(dbTypeNo))
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '   SqlDataAdapterのパラメータ設定(文字列時)
    Public Sub setParamDa(ByVal str As String, ByVal dbTypeNo As Integer, ByVal size As Integer, ByVal colstr As String)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            Dim dcmd As SqlClient.SqlCommand = Nothing
            Dim bcase As Boolean = True

            ' Select Case on True compares each Case expression with True, so the first Case whose
            ' condition holds wins and the later ones are skipped.
            Select Case bcase
                Case Not sqlDa.InsertCommand Is Nothing
                    dcmd = sqlDa.InsertCommand
                Case Not sqlDa.UpdateCommand Is Nothing
                    dcmd = sqlDa.UpdateCommand
                Case Not sqlDa.DeleteCommand Is Nothing
                    dcmd = sqlDa.DeleteCommand
            End Select
            dcmd.Parameters.Add(str, getDBtype(dbTypeNo), size, colstr)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The numbers in the comments are indexes into the getDBtype array: 0 gives Int, 2 DateTime, 3
    ''' Decimal, 5 NVarChar and 6 Float. Index 4 also resolves to Int in that array, and index 1
    ''' (VarChar) has no member here.
    ''' </summary>
    Public Enum Enum_dbType
        dbInt = 0   'int(0)
        dbDateTime = 2  'datetime(2)
        dbNumeric = 3   'decimal(3)
        dbNull = 4      '(4)"DBNull.Value"を返す：n二項演算子用
        dbNVarChar = 5  'nvarchar(5)
        dbFloat = 6     'float(6)
    End Enum
    ''' <summary>
    ''' ctlTran takes these values as a plain Integer and compares them in its Select Case.
    ''' </summary>
    Public Enum Enum_TranMode
        Begin = 0
        Commit = 1
        RollBack = 2
    End Enum
    Public Enum Enum_sqlMode
        sqlSel = 1  'selectCommand
        sqlIns = 2  'insertCommand
        sqlUpd = 3  'updateCommand
        sqlDel = 4  'deleteCommand
    End Enum
    ''' <summary>
    ''' Retry lets the retry overload of execQuery run up to dbRetryCnt attempts when a lock error
    ''' occurs; NonRetry allows a single attempt.
    ''' </summary>
    Public Enum Enum_Retry
        Retry = 0
        NonRetry = 1

    End Enum
    ''' <summary>
    ''' Maps a number to a SqlDbType by array position. For example, getDBtype(1) returns VarChar
    ''' and getDBtype(6) returns Float. Any number outside 0 to 6 throws IndexOutOfRangeException.
    ''' </summary>
    Public Function getDBtype(ByVal dbNo As Integer) As SqlDbType
        Try
            Dim dbt() As SqlDbType
            dbt = {SqlDbType.Int, SqlDbType.VarChar, SqlDbType.DateTime, _
                SqlDbType.Decimal, SqlDbType.Int, SqlDbType.NVarChar, _
                SqlDbType.Float}

            Return dbt(dbNo)

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Nothing and "" both become DBNull, so an empty string cannot be written through this
    ''' overload; the nullFlg overload with False stores "" as it is. The parameter must already
    ''' have been declared with setParam, because looking up an unknown name in the collection
    ''' throws.
    ''' </summary>
    Public Sub setVal(ByVal strPrm As String, ByVal strVal As String)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (strVal Is Nothing OrElse strVal.Equals(String.Empty)) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = strVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' These nullFlg overloads make the choice explicit: True writes NULL, and False writes the
    ''' value unchanged, including 0, "" or DateTime.MinValue.
    ''' </summary>
    Public Sub setVal(ByVal strPrm As String, ByVal strVal As String, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = strVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setVal(ByVal strPrm As String, ByVal intVal As Integer)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (intVal = 0) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = intVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setVal(ByVal strPrm As String, ByVal intVal As Integer, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = intVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as the Integer overload: a decimal 0, which is also what chgNumeric returns for
    ''' blank or unparsable text, is written as NULL.
    ''' </summary>
    Public Sub setVal(ByVal strPrm As String, ByVal numericVal As Decimal)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (numericVal = 0) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = numericVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setVal(ByVal strPrm As String, ByVal numericVal As Decimal, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = numericVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '   Sqlpara Value 浮動小数点対応
    Public Sub setVal(ByVal strPrm As String, ByVal dblval As Double)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (dblval = 0) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = dblval
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '   Sqlpara Value 浮動小数点対応
    Public Sub setVal(ByVal strPrm As String, ByVal dblval As Double, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = dblval
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' DateTime.MinValue stands for "no date". A Date variable set to Nothing in VB holds that same
    ''' value, so an unassigned date is written as NULL.
    ''' </summary>
    Public Sub setVal(ByVal strPrm As String, ByVal dtVal As DateTime)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (dtVal = DateTime.MinValue) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = dtVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setVal(ByVal strPrm As String, ByVal dtVal As DateTime, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlCmd.Parameters.Item(strPrm).Value = dtVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Writes NULL unconditionally, whatever the parameter's declared type.
    ''' </summary>
    Public Sub setVal(ByVal strPrm As String)
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            sqlCmd.Parameters.Item(strPrm).Value = DBNull.Value
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' The setValDa overloads follow the same NULL rules as setVal, but they write to the
    ''' SelectCommand parameters declared by setParamDa.
    ''' </summary>
    Public Sub setValDa(ByVal strPrm As String, ByVal strVal As String)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (strVal Is Nothing OrElse strVal.Equals(String.Empty)) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = strVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setValDa(ByVal strPrm As String, ByVal strVal As String, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = strVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' As with setVal, 0 here becomes NULL; the nullFlg overload is needed to store a real zero.
    ''' </summary>
    Public Sub setValDa(ByVal strPrm As String, ByVal intVal As Integer)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (intVal = 0) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = intVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setValDa(ByVal strPrm As String, ByVal intVal As Integer, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = intVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setValDa(ByVal strPrm As String, ByVal numericVal As Decimal)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (numericVal = 0) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = numericVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setValDa(ByVal strPrm As String, ByVal numericVal As Decimal, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = numericVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' DateTime.MinValue, or a Date left as Nothing, is sent as NULL.
    ''' </summary>
    Public Sub setValDa(ByVal strPrm As String, ByVal dtVal As DateTime)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (dtVal = DateTime.MinValue) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = dtVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Public Sub setValDa(ByVal strPrm As String, ByVal dtVal As DateTime, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = dtVal
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '   Sqlpara Value 浮動小数点対応
    Public Sub setValDa(ByVal strPrm As String, ByVal dblval As Double)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (dblval = 0) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = dblval
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '   Sqlpara Value 浮動小数点対応
    Public Sub setValDa(ByVal strPrm As String, ByVal dblval As Double, ByVal nullFlg As Boolean)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (nullFlg) Then
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
            Else
                sqlDa.SelectCommand.Parameters.Item(strPrm).Value = dblval
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Always writes NULL to the named SelectCommand parameter.
    ''' </summary>
    Public Sub setValDa(ByVal strPrm As String)
        Try
            If (con Is Nothing OrElse sqlDa Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            sqlDa.SelectCommand.Parameters.Item(strPrm).Value = DBNull.Value
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '   SQL実行（Select）：アクセスエラー時リトライ
    Public Function execQuery(ByVal t As Type, ByRef ar As ArrayList, Optional ByVal autoTran As Boolean = True) As Integer
        Dim forUpd As Boolean = False
        Dim lst As ArrayList = Nothing
        Dim flds As Reflection.FieldInfo()
        ' メンバーの情報を取得する
        flds = t.GetFields(Reflection.BindingFlags.DeclaredOnly Or _
                            Reflection.BindingFlags.Instance Or _
                            Reflection.BindingFlags.Public)
        Dim wCount As Integer = 0
        Dim colName As String = Nothing
        Dim eTime As DateTime = Nothing
        'タイムアウト時間
        Dim STO As Integer
        Try
            lst = New ArrayList
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            For Each fld As Reflection.FieldInfo In flds
                lst.Add(fld.Name)
            Next fld
            'forupdateがある場合はトランザクション開始
            If (sqlCmd.CommandText.IndexOf(forupdate) > 0) Then
                forUpd = True
            End If
            ' A transaction is started only when autoTran is True and the command holds none yet.
            ' When ctlTran has already begun one, the query simply runs inside it and forUpdTran
            ' stays False, so that transaction is still finished through ctlTran.
            If (forUpd AndAlso autoTran AndAlso Not statTran()) Then
                sqlCmd.Transaction = con.BeginTransaction
                forUpdTran = True
            End If
            'タイムアウト時間設定
            STO = getSTimeOut()
            If (STO > -1) Then
                sqlCmd.CommandTimeout = STO
            End If
            eTime = Now
            Using wDr As SqlClient.SqlDataReader = sqlCmd.ExecuteReader
                While wDr.Read
                    Dim obj As Object = Activator.CreateInstance(t)

                    'クラスのメンバー数ループする
                    For Each colName In lst
                        If (wDr(colName) IsNot DBNull.Value) Then
                            obj.GetType().
                                InvokeMember(colName,
                                                Reflection.BindingFlags.SetField Or
                                                Reflection.BindingFlags.Public Or
                                                Reflection.BindingFlags.Instance,
                                                Nothing, obj, New Object() {wDr(colName)})
                        End If
                    Next
                    ar.Add(obj)
                    wCount += 1
                End While
                wDr.Close()
            End Using
        Catch ex As Exception
            ' On any failure, a pending FOR UPDATE transaction is rolled back, the SQL is logged,
            ' and the rows this call appended are removed. This leaves ar exactly as the caller
            ' passed it.
            If (forUpdTran = True) Then
                sqlCmd.Transaction.Rollback()
                forUpdTran = False
            End If
            putLog()
            If (wCount > 0) Then
                ' Example: ar held 3 items and 2 rows were read before the error, so RemoveRange(5
                ' - 2, 2) takes back items 3 and 4 and leaves the original 3.
                ar.RemoveRange(ar.Count - wCount, wCount)
            End If
            Throw
        Finally
            If (wCount < 0) Then
                ar.Clear()
            End If
        End Try
        lst.Clear()
        Return wCount
    End Function
    '   SQL実行（Select）：アクセスリトライ
    Public Function execQuery(ByVal t As Type, ByRef ar As ArrayList, ByVal pRetry As Enum_Retry, Optional ByVal autoTran As Boolean = True) As Integer
        Dim forUpd As Boolean = False 'forupdate指定有り
        Dim lst As ArrayList = Nothing
        Dim flds As Reflection.FieldInfo()
        Dim colName As String = Nothing
        Dim eTime As DateTime = Nothing
        Dim wCount As Integer = 0 'レコード数
        Dim rtyCnt As Integer = 1 'リトライ回数
        Dim rtyTime As Integer = 0 'リトライ時間（ミリ秒）
        Dim STO As Integer 'タイムアウト時間
        If (con Is Nothing OrElse sqlCmd Is Nothing) Then
            Throw New Exception(NOTCONNECT)
        End If
        lst = New ArrayList
        eTime = Nothing
        ' メンバーの情報を取得する
        flds = t.GetFields(Reflection.BindingFlags.DeclaredOnly Or _
                          Reflection.BindingFlags.Instance Or _
                          Reflection.BindingFlags.Public)
        For Each fld As Reflection.FieldInfo In flds
            lst.Add(fld.Name)
        Next fld
        wCount = 0
        'forupdateがある場合はトランザクション開始
        If (sqlCmd.CommandText.IndexOf(forupdate) > 0) Then
            forUpd = True
        End If
        'リトライ数
        If (pRetry = Enum_Retry.Retry) Then
            rtyCnt = dbRetryCnt
            rtyTime = dbRetryTime
        End If
        For iCnt As Integer = 1 To rtyCnt
            Try
                ' Only the first attempt begins the transaction. A retry after a lock error does
                ' not roll it back, so later attempts run inside the same transaction.
                If (iCnt = 1 AndAlso forUpd AndAlso autoTran AndAlso Not statTran()) Then
                    sqlCmd.Transaction = con.BeginTransaction
                    forUpdTran = True
                End If
                'タイムアウト時間設定
                STO = getSTimeOut()
                If (STO > -1) Then
                    sqlCmd.CommandTimeout = STO
                End If
                eTime = Now
                Using wDr As SqlClient.SqlDataReader = sqlCmd.ExecuteReader
                    While wDr.Read
                        Dim obj As Object = Activator.CreateInstance(t)

                        'クラスのメンバー数ループする
                        For Each colName In lst
                            If (wDr(colName) IsNot DBNull.Value) Then
                                obj.GetType().
                                    InvokeMember(colName, _
                                                    Reflection.BindingFlags.SetField Or _
                                                    Reflection.BindingFlags.Public Or _
                                                    Reflection.BindingFlags.Instance, _
                                                    Nothing, obj, New Object() {wDr(colName)})
                            End If
                        Next
                        ar.Add(obj)
                        wCount += 1
                    End While
                    wDr.Close()
                End Using
                Exit For
            Catch sex As SqlClient.SqlException
                ' 1222 is the lock timeout raised by NOWAIT. Only this error is retried; any other
                ' SQL error rolls back the pending FOR UPDATE transaction, is logged and is
                ' rethrown at once. Either way the rows this try appended are taken back first.
                ar.RemoveRange(ar.Count - wCount, wCount)
                ' Reset so that the next attempt, and the count returned when it succeeds, cover
                ' only that attempt's rows.
                wCount = 0
                If (sex.Number() = 1222) Then
                    'アクセスエラー時リトライ
                    If (iCnt <> rtyCnt AndAlso pRetry = Enum_Retry.Retry) Then
                        System.Threading.Thread.Sleep(rtyTime)
                    Else
                        If (forUpdTran = True) Then
                            sqlCmd.Transaction.Rollback()
                            forUpdTran = False
                        End If
                        putLog()
                        Throw
                    End If

                Else
                    If (forUpdTran = True) Then
                        sqlCmd.Transaction.Rollback()
                        forUpdTran = False
                    End If
                    putLog()
                    Throw
                End If
            Catch ex As Exception
                ' Errors other than SqlException, such as a field with no matching column or a
                ' failed field assignment, are never retried.
                If (forUpdTran = True) Then
                    sqlCmd.Transaction.Rollback()
                    forUpdTran = False
                End If
                putLog()
                If (wCount > 0) Then
                    ar.RemoveRange(ar.Count - wCount, wCount)
                End If
                Throw
            Finally
                If (wCount < 0) Then
                    ar.Clear()
                End If
            End Try
        Next
        lst.Clear()
        Return wCount
    End Function
    '   SQL実行（Update,Delete等）
    Public Function execNonQuery() As Integer
        Dim eTime As DateTime = Nothing
        'タイムアウト時間
        Dim STO As Integer
        Dim wCnt As Integer = 0
        Dim joinTran As Boolean = False     'ctlTran で開始済みのトランザクションに参加する（確定・取消は ctlTran 側）
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            ' A SqlTransaction that has been committed or rolled back reports Connection as
            ' Nothing. So a finished ctlTran transaction still sitting on the command is not
            ' joined, and a new transaction is begun instead.
            joinTran = (Not forUpdTran) AndAlso statTran() AndAlso sqlCmd.Transaction.Connection IsNot Nothing
            If (Not forUpdTran AndAlso Not joinTran) Then
                sqlCmd.Transaction = con.BeginTransaction
            End If
            'タイムアウト時間設定
            STO = getSTimeOut()
            If (STO > -1) Then
                sqlCmd.CommandTimeout = STO
            End If
            eTime = Now
            wCnt = sqlCmd.ExecuteNonQuery
            If Not joinTran Then sqlCmd.Transaction.Commit()
        Catch ex As Exception
            wCnt = -1
            ' Only a transaction this call owns is rolled back. A joined ctlTran transaction stays
            ' open for the caller to settle.
            If (Not sqlCmd.Transaction Is Nothing AndAlso Not joinTran) Then
                sqlCmd.Transaction.Rollback()
            End If
            putLog()
            Throw
        Finally
            ' Cleared on success and on failure alike, because a pending FOR UPDATE transaction
            ' has by now been either committed or rolled back.
            forUpdTran = False
        End Try
        Return wCnt
    End Function
    '   SQL実行（Update,Delete等）
    Public Function execNonQuery(ByVal autoTran As Boolean) As Integer
        Dim eTime As DateTime = Nothing
        'タイムアウト時間
        Dim STO As Integer
        Dim wCnt As Integer = 0
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (Not forUpdTran AndAlso autoTran) Then
                sqlCmd.Transaction = con.BeginTransaction
            End If
            'タイムアウト時間設定
            STO = getSTimeOut()
            If (STO > -1) Then
                sqlCmd.CommandTimeout = STO
            End If
            eTime = Now
            wCnt = sqlCmd.ExecuteNonQuery
            If (autoTran) Then
                sqlCmd.Transaction.Commit()
            End If
        Catch ex As Exception
            wCnt = -1
            If (Not sqlCmd.Transaction Is Nothing AndAlso autoTran) Then
                sqlCmd.Transaction.Rollback()
            End If
            putLog()
            Throw
        Finally
            forUpdTran = False
        End Try
        Return wCnt
    End Function
    '   SQL実行（Select）：DataAdapterから呼ぶ場合
    Public Sub execQueryDa(ByVal tbl As DataTable)
        Dim eTime As DateTime = Nothing
        'タイムアウト時間
        Dim STO As Integer

        Try
            If (con Is Nothing) Then
                con = New SqlClient.SqlConnection(Url)
                'データベースのオープン
                con.Open()
            End If
            'タイムアウト時間設定
            STO = getSTimeOut()
            If (STO > -1) Then
                sqlDa.SelectCommand.CommandTimeout = STO
            End If
            eTime = Now
            ' A read between ctlTran(Begin) and its end runs in that transaction.
            If statTran() AndAlso sqlCmd.Transaction.Connection IsNot Nothing Then sqlDa.SelectCommand.Transaction = sqlCmd.Transaction
            sqlDa.Fill(tbl)
        Catch ex As Exception
            putLogDa()
            Throw
        End Try
    End Sub
    '   SQL実行（Update,Delete等）：DataAdapterから呼ぶ場合（レコード数を返す）
    Public Function execNonQueryDa(ByVal tbl As DataTable, ByVal autoTran As Boolean) As Integer
        Dim cmd As SqlClient.SqlCommand = Nothing
        Dim eTime As DateTime = Nothing
        Dim STO As Integer
        Dim wCnt As Integer = 0
        Try
            If (con Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            Else
                '種類別ＳＱＬ決定
                'CommandTextの指示に従って実行するSqlCommandオブジェクトを設定する。
                Dim bcase As Boolean = True
                ' The first command present wins, in the order Insert, Update, Delete; the mode
                ' overload of setSQLDa fills only one of them.
                Select Case bcase
                    Case Not sqlDa.InsertCommand Is Nothing
                        cmd = sqlDa.InsertCommand
                    Case Not sqlDa.UpdateCommand Is Nothing
                        cmd = sqlDa.UpdateCommand
                    Case Not sqlDa.DeleteCommand Is Nothing
                        cmd = sqlDa.DeleteCommand
                End Select

            End If
            If (Not forUpdTran AndAlso autoTran) Then
                cmd.Transaction = con.BeginTransaction
            End If
            'タイムアウト時間設定
            STO = getSTimeOut()
            If (STO > -1) Then
                cmd.CommandTimeout = STO
            End If
            eTime = Now
            wCnt = sqlDa.Update(tbl)
            If (autoTran) Then
                cmd.Transaction.Commit()
            End If
        Catch ex As Exception
            wCnt = -1
            If (Not cmd.Transaction Is Nothing AndAlso autoTran) Then
                cmd.Transaction.Rollback()
            End If
            putLogDa()
            Throw
        Finally
            forUpdTran = False
        End Try
        Return wCnt
    End Function
    '   ストアドプロシージャ実行(結果はoutput変数で返す。)
    Public Function execStoredProc() As Integer
        Dim eTime As DateTime = Nothing
        'タイムアウト時間
        Dim STO As Integer
        Dim wCnt As Integer = 0
        Try
            If (con Is Nothing OrElse sqlCmd Is Nothing) Then
                Throw New Exception(NOTCONNECT)
            End If
            If (Not forUpdTran) Then
                sqlCmd.Transaction = con.BeginTransaction
            End If
            'タイムアウト時間設定
            STO = getSTimeOut()
            If (STO > -1) Then
                sqlCmd.CommandTimeout = STO
            End If
            eTime = Now
            sqlCmd.CommandType = CommandType.StoredProcedure
            wCnt = sqlCmd.ExecuteNonQuery
            'ストアドはトランザクション処理をするので
            If (statTran()) Then
                sqlCmd.Transaction.Commit()
            End If

        Catch ex As Exception
            wCnt = -1
            If (statTran()) Then
                sqlCmd.Transaction.Rollback()
            End If
            putLog()
            Throw
        Finally
            forUpdTran = False
        End Try
        Return wCnt
    End Function
    '   トランザクション制御
    Public Sub ctlTran(ByVal mode As Integer, Optional ByVal retryFlg As Boolean = False)
        Try
            If (retryFlg) Then
                initSqlCmd()
                initCon()
            End If
            If (con Is Nothing) Then
                con = New SqlClient.SqlConnection(Url)
                con.Open()
                ' The command text is only a placeholder so the command can carry the transaction;
                ' setSQL replaces it before anything runs.
                sqlCmd = New SqlClient.SqlCommand(DBNull.Value.ToString, con)
            Else
                If (sqlCmd Is Nothing) Then
                    sqlCmd = New SqlClient.SqlCommand(DBNull.Value.ToString, con)
                End If
            End If

            Select Case mode
                Case Enum_TranMode.Begin
                    sqlCmd.Transaction = con.BeginTransaction
                Case Enum_TranMode.Commit
                    sqlCmd.Transaction.Commit()
                Case Enum_TranMode.RollBack
                    sqlCmd.Transaction.Rollback()
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub
    'トランザクションの開始中であればtrue
    Public Function statTran() As Boolean
        Try
            If (sqlCmd Is Nothing OrElse sqlCmd.Transaction Is Nothing) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    '   入力文字列がnull or "" ならFalse返却
    Public Function isNull(ByVal iStr As String) As Boolean
        If (iStr Is Nothing OrElse iStr.Equals(String.Empty)) Then
            Return False
        End If
        Return True
    End Function
    '   文字列をDecimalに変換
    Public Function chgNumeric(ByVal iStr As String) As Decimal
        Dim Num As Decimal = Nothing
        If (Not iStr Is Nothing AndAlso Not iStr.Equals(String.Empty)) Then
            Try
                Num = Decimal.Parse(iStr)
            Catch ex As Exception

            End Try
        End If
        Return Num
    End Function
    '   文字列をIntegerに変換
    Public Function chgInt(ByVal iStr As String) As Integer
        Dim Num As Integer = 0
        If (Not iStr Is Nothing AndAlso Not iStr.Equals(String.Empty)) Then
            Try
                Num = Integer.Parse(iStr)
            Catch ex As Exception

            End Try
        End If
        Return Num
    End Function
    '   文字列をString
    Public Function chgStr(ByVal iStr As String) As String
        Dim Str As String = Nothing
        If (Not iStr Is Nothing AndAlso Not iStr.Equals(String.Empty)) Then
            Try
                Str = iStr
            Catch ex As Exception

            End Try
        End If
        Return Str
    End Function
    ''' <summary>
    ''' Returns Nothing until setSQL or ctlTran has created the command.
    ''' </summary>
    Public Function getSQL() As String
        Try
            If (sqlCmd Is Nothing) Then
                Return Nothing
            Else
                Return sqlCmd.CommandText
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Writes the failed statement's text to the error log through clsSysMst.logEx, then writes its
    ''' parameters as name=value pairs joined by commas. Each text is passed in pieces cut by
    ''' clsMisc.fMidB with length 1024. Any error while logging, such as a parameter whose Value is
    ''' Nothing, stops the logging quietly, so the caller's Throw still rethrows the original
    ''' exception.
    ''' </summary>
    Private Sub putLog(Optional ByVal str As String = Nothing)
        Dim wSql As String
        Dim wStr As String
        Dim wItem As System.Text.StringBuilder = New System.Text.StringBuilder
        Const wLen As Integer = 1024
        Dim pj As String = Me.GetType().Assembly.GetName().Name
        Dim cl As String = Me.GetType().Name
        Try
            If (str Is Nothing) Then
                wSql = sqlCmd.CommandText
            Else
                wSql = str
            End If

            ' Text longer than one piece is logged as several entries, and each pass advances by
            ' the length of the piece just logged.
            While wSql.Length > 0
                wStr = clsMisc.fMidB(wSql, 0, wLen)
                clsSysMst.logEx(clsSysMst.logLevel.ERR, pj, cl, "-", "-", "-", wStr)
                wSql = wSql.Substring(wStr.Length)
            End While

            Dim Ix As Integer
            For Ix = 0 To sqlCmd.Parameters.Count - 1
                wItem.Append(sqlCmd.Parameters(Ix).ParameterName & "=")
                wItem.Append(sqlCmd.Parameters(Ix).Value.ToString & ",")
            Next

            If (wItem.Length > 0) Then
                ' Drops the trailing comma, turning "@a=1,@b=x," into "@a=1,@b=x".
                wItem.Remove(wItem.Length - 1, 1)
                wSql = wItem.ToString
                While wSql.Length > 0
                    wStr = clsMisc.fMidB(wSql, 0, wLen)
                    clsSysMst.logEx(clsSysMst.logLevel.ERR, pj, cl, "-", "-", "-", wStr)
                    wSql = wSql.Substring(wStr.Length)
                End While
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Logs the text of the first command present, in the order Select, Insert, Update, Delete, in
    ''' pieces of length 1000. Parameter values are taken only from SelectCommand.
    ''' </summary>
    Private Sub putLogDa()
        Dim wSql As String
        Dim wStr As String
        Dim wItem As StringBuilder = Nothing
        Const wLen As Integer = 1000
        Dim pj As String = Me.GetType().Assembly.GetName().Name
        Dim cl As String = Me.GetType().Name
        Try
            wItem = New StringBuilder

            Dim bcase As Boolean = True
            Select Case bcase
                Case Not sqlDa.SelectCommand Is Nothing
                    wSql = sqlDa.SelectCommand.CommandText
                Case Not sqlDa.InsertCommand Is Nothing
                    wSql = sqlDa.InsertCommand.CommandText
                Case Not sqlDa.UpdateCommand Is Nothing
                    wSql = sqlDa.UpdateCommand.CommandText
                Case Not sqlDa.DeleteCommand Is Nothing
                    wSql = sqlDa.DeleteCommand.CommandText
                Case Else
                    wSql = Nothing
            End Select
            ' When the adapter has no command, wSql is Nothing and reading Length throws. The
            ' empty Catch then ends logging without any output.
            While wSql.Length > 0
                wStr = clsMisc.fMidB(wSql, 0, wLen)
                clsSysMst.logEx(clsSysMst.logLevel.ERR, pj, cl, "-", "-", "-", wStr)
                wSql = wSql.Substring(wStr.Length)
            End While

            Dim Ix As Integer
            For Ix = 0 To sqlDa.SelectCommand.Parameters.Count - 1
                wItem.Append(sqlDa.SelectCommand.Parameters(Ix).ParameterName & "=")
                wItem.Append(sqlDa.SelectCommand.Parameters(Ix).Value.ToString & ",")
            Next

            If (wItem.Length > 0) Then
                wItem.Remove(wItem.Length - 1, 1)
                wSql = wItem.ToString
                While wSql.Length > 0
                    wStr = clsMisc.fMidB(wSql, 0, wLen)
                    clsSysMst.logEx(clsSysMst.logLevel.ERR, pj, cl, "-", "-", "-", wStr)
                    wSql = wSql.Substring(wStr.Length)
                End While
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When disposing is True, it releases the command, rolling back a pending FOR UPDATE
    ''' transaction, and then the connection; errors are ignored. disposedValue is set even when
    ''' disposing is False, so any later call does nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Try
                    initSqlCmd()
                    initCon()
                Catch ex As Exception

                End Try
            End If
        End If
        Me.disposedValue = True
    End Sub
    ' Visual Basic のコードは、正しく実装できるように Dispose の呼び出し内でこの関数を追加します。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' Tells the runtime that no finalization is needed for this object after an explicit
        ' Dispose.
        GC.SuppressFinalize(Me)
    End Sub


End Class
