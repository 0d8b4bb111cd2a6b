Imports System.Data.OleDb

Imports VELRAVEL.Common

Namespace Db
Public Class XTM_USER
    Inherits VELRAVEL.Common.DbAccess

    ''' <summary>
    ''' Names of the source Access file and table, and of the target table (Japanese and internal
    ''' names); the overridden properties below hand these to the base class.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "XTM_使用者マスタ"
    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    Private Const FROM_TABLE As String = "TM_使用者マスタ"
    Private Const TO_TABLE As String = "XTM_USER"

    ''' <summary>
    ''' Reads the user code, password and permission flag columns from the source table;
    ''' convertDataRow reads its columns from this query by name.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 使用者コード, 使用者名, パスワード, 使用可能フラグ, 使用可能フラグ２ FROM TM_使用者マスタ"
    ''' <summary>
    ''' Holds the user code, the only column that identifies a source row.
    ''' </summary>
    Private primaryKeys As String() = {"使用者コード"}

    ''' <summary>
    ''' Supplies the SQL Server adapter of the typed XTM_USER table adapter, so inserts use that
    ''' adapter's commands.
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim targetAdapter As New VELRAVEL.XTM_USERDataSetTableAdapters.XTM_USERTableAdapter
        Return targetAdapter.GetAdapter()
    End Function

    ''' <summary>
    ''' Each row passed to convertDataRow comes from this typed dataset, so the cast to XTM_USERRow
    ''' there holds.
    ''' </summary>
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New XTM_USERDataSet()
    End Function

    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property

    ''' <summary>
    ''' Fills one target row from the current reader row. It hashes the password and turns the
    ''' source permission string into the 20-character flag strings. It always returns True and
    ''' leaves errMsg untouched.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

        Dim dataTable As XTM_USERDataSet.XTM_USERDataTable
        Dim row As XTM_USERDataSet.XTM_USERRow
        Dim ret As Boolean
        Dim enabled_flg2 As String
        Dim enabled_flg As String
        Dim detail_flg As String

        row = CType(toRow, XTM_USERDataSet.XTM_USERRow)
        dataTable = CType(row.Table, XTM_USERDataSet.XTM_USERDataTable)

        ' Each working flag string starts as twenty "0" characters. Only the positions set below
        ' change.
        enabled_flg2 = StrDup(20, "0")
        enabled_flg = StrDup(20, "0")
        detail_flg = StrDup(20, "0")

        ' Copies the user code into USER_CD through the base helper before the other columns are
        ' filled.
        setColumnData(reader.Item("使用者コード"), row, dataTable.USER_CDColumn)

        With row
            ' When the source password is empty, the stored hash is built from "@" plus the user
            ' code instead. The fallback is logged as a warning against this row.
            If String.IsNullOrEmpty(reader.Item("パスワード").ToString) Then
                .PASSWORD = clsVELRAVELCom.getSha1Hash("@" + reader.Item("使用者コード").ToString)
                '「Ⅸ　例外IDの登録・運用管理」
                WriteWarningDataLog(row, "パスワードが空白だったため、使用者コードを初期パスワードとして設定しました。")
            Else
                ' Both branches hash "@" followed by the value. A password "abc" is stored as the
                ' SHA-1 hash of "@abc".
                .PASSWORD = clsVELRAVELCom.getSha1Hash("@" + reader.Item("パスワード").ToString)
            End If
            ' The user whose code equals UPDATE_ID gets "1" in all twenty positions of all twenty
            ' flag columns.
            If reader.Item("使用者コード").ToString = UPDATE_ID Then
                .ENABLED_FLG = StrDup(20, "1")
                .ENABLED_FLG2 = StrDup(20, "1")
                .ENABLED_FLG3 = StrDup(20, "1")
                .ENABLED_FLG4 = StrDup(20, "1")
                .ENABLED_FLG5 = StrDup(20, "1")
                .ENABLED_FLG6 = StrDup(20, "1")
                .ENABLED_FLG7 = StrDup(20, "1")
                .ENABLED_FLG8 = StrDup(20, "1")
                .ENABLED_FLG9 = StrDup(20, "1")
                .ENABLED_FLG10 = StrDup(20, "1")
                .ENABLED_FLG11 = StrDup(20, "1")
                .ENABLED_FLG12 = StrDup(20, "1")
                .ENABLED_FLG13 = StrDup(20, "1")
                .ENABLED_FLG14 = StrDup(20, "1")
                .ENABLED_FLG15 = StrDup(20, "1")
                .ENABLED_FLG16 = StrDup(20, "1")
                .ENABLED_FLG17 = StrDup(20, "1")
                .ENABLED_FLG18 = StrDup(20, "1")
                .ENABLED_FLG19 = StrDup(20, "1")
                .ENABLED_FLG20 = StrDup(20, "1")

                ' Sets position 1 of DETAIL_FLG to "0" and the other nineteen positions to "1".
                .DETAIL_FLG = "0" + StrDup(19, "1")
                .SetLASTLOGIN_DTNull()
                .SetLOGIN_FLGNull()
                .SetLASTPASSWDUPD_DTNull()
            Else
                ' ENABLED_FLG and ENABLED_FLG5 are not cleared here. They and DETAIL_FLG receive
                ' values only when the source flag is non-empty.
                .ENABLED_FLG2 = StrDup(20, "0")
                .ENABLED_FLG3 = StrDup(20, "0")
                .ENABLED_FLG4 = StrDup(20, "0")
                .ENABLED_FLG6 = StrDup(20, "0")
                .ENABLED_FLG7 = StrDup(20, "0")
                .ENABLED_FLG8 = StrDup(20, "0")
                .ENABLED_FLG9 = StrDup(20, "0")
                .ENABLED_FLG10 = StrDup(20, "0")
                .ENABLED_FLG11 = StrDup(20, "0")
                .ENABLED_FLG12 = StrDup(20, "0")
                .ENABLED_FLG13 = StrDup(20, "0")
                .ENABLED_FLG14 = StrDup(20, "0")
                .ENABLED_FLG15 = StrDup(20, "0")
                .ENABLED_FLG16 = StrDup(20, "0")
                .ENABLED_FLG17 = StrDup(20, "0")
                .ENABLED_FLG18 = StrDup(20, "0")
                .ENABLED_FLG19 = StrDup(20, "0")
                .ENABLED_FLG20 = StrDup(20, "0")

                .SetLASTLOGIN_DTNull()
                .SetLOGIN_FLGNull()
                .SetLASTPASSWDUPD_DTNull()
                ' For an empty source flag string, no permission flags are derived.
                If Not String.IsNullOrEmpty(reader.Item("使用可能フラグ").ToString) Then
                    ' Positions 8, 9 and 10 of ENABLED_FLG and position 1 of ENABLED_FLG5 are set
                    ' for every user who has any source flag.
                    setEnabledV4Flg(enabled_flg, 8, "1")
                    setEnabledV4Flg(enabled_flg, 9, "1")
                    setEnabledV4Flg(enabled_flg, 10, "1")

                    setEnabledV4Flg(enabled_flg2, 1, "1")

                    ' 使用可能フラグ
                    setEnabledV4Flg(enabled_flg, 1, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 1))  ' 受付
                    setEnabledV4Flg(enabled_flg, 2, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 2))  ' 診療
                    setEnabledV4Flg(enabled_flg, 4, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 2))

                    setEnabledV4Flg(enabled_flg, 3, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 3))  ' 請求
                    setEnabledV4Flg(enabled_flg, 5, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 3))

                    setEnabledV4Flg(enabled_flg2, 5, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 4))  '各種設定

                    setEnabledV4Flg(enabled_flg, 11, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 5))   ' データ抽出
                    setEnabledV4Flg(enabled_flg, 12, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 8))   ' データ抽出(保険)

                    setEnabledV4Flg(enabled_flg2, 3, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 8))   ' データ抽出(保険)
                    setEnabledV4Flg(enabled_flg2, 2, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 10))

                    ' Source positions 11 and 13 go to positions 3 and 4 of DETAIL_FLG.
                    setEnabledV4Flg(detail_flg, 3, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 11))  ' パラメータの一覧表示
                    setEnabledV4Flg(detail_flg, 4, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 13))


                    setEnabledV4Flg(enabled_flg, 7, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 6))   ' 回収情報作成

                    ' .KENGEN_FLG = "1" は
                    ' or .KENGEN_FLG = "3"
                    ' に該当する
                    If getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 6) = "1" Then  '回収情報作成の場合
                        setEnabledV4Flg(detail_flg, 1, "0") '個人情報
                    Else
                        If getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 7) = "1" OrElse _
                        getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 12) = "1" Then
                            setEnabledV4Flg(detail_flg, 1, "1")
                        Else
                            setEnabledV4Flg(detail_flg, 1, "0")
                        End If
                    End If

                    setEnabledV4Flg(detail_flg, 2, getEnabledV3Flg(reader.Item("使用可能フラグ").ToString, 12))  ' 送信情報作成

                    ' The built strings are written to the row only now, after every position has
                    ' been set.
                    .ENABLED_FLG = enabled_flg
                    .ENABLED_FLG5 = enabled_flg2
                    .DETAIL_FLG = detail_flg

                End If
            End If
            ' Every converted row is stamped with the current time and UPDATE_ID as the last
            ' updater.
            .LASTUPD_DT = Now
            .LASTUPDUSER_CD = UPDATE_ID
        End With
        Return True
    End Function

    ''' <summary>
    ''' Replaces the character at a position counted from 1. It acts only when the string is longer
    ''' than the position, so in a 20-character string position 20 stays unchanged.
    ''' </summary>
    Private Sub setEnabledV4Flg(ByRef strEnabled As String, ByVal byteidx As Integer, ByVal setFlg As Char)
        Try
            If strEnabled.Length > byteidx Then
                strEnabled = strEnabled.Remove(byteidx - 1, 1)
                strEnabled = strEnabled.Insert(byteidx - 1, setFlg)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the character at a position counted from 1. It returns "0" for an empty string or a
    ''' position past the end, so short source flags read as "not set".
    ''' </summary>
    Private Function getEnabledV3Flg(ByVal strEnabled As String, ByVal byteidx As Integer) As Char
        Try
            If String.IsNullOrEmpty(strEnabled) OrElse strEnabled.Length < byteidx Then
                Return "0"
            Else
                Return strEnabled.Substring(byteidx - 1, 1)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Sets up the data checks for the source table and runs them through the base
    ''' CheckDataProcess. The CheckFunction is disposed when the checks finish.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)

        Try
            ' Labels for the two checks run on this table: the user master entry exists, and the
            ' password is registered.
            Check_ProcessName = New String() {
                "職員マスタ存在",
                "パスワード未登録"}

            Using cliCheckFunction As New Common.CheckFunction()
                cliCheckFunction.Check_DBConn = dbaseConn
                ' Uses the user code column as the key for reported records. Hospital history and
                ' chart numbers do not apply to this table and are left empty.
                cliCheckFunction.Check_PatientNo = "使用者コード"
                cliCheckFunction.Check_HspHistoryNo = String.Empty
                cliCheckFunction.Check_ChNo = String.Empty
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Called per reader row during the checks and hands the row to the user-specific check,
    ''' together with the source table name.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction, ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)
        Try
            cliCheckFunction.Check_User(reader, fromTableName)

        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
End Namespace
