' Reads the whole pathway table from BT3DINF3.mdb with an unfiltered SELECT and writes it into the
' LORRIRIA_PATH SQL Server table through a typed dataset and adapter. The base DbAccess takes the
' file, table, key and query names from the constant properties here. convertDataRow copies the
' reader's current fields into one typed row, puts in Now when the last-update date is empty, and
' stamps UPDATE_ID. doCheckDataProcess lists four date fields on a CheckFunction before handing it
' to CheckDataProcess, and CheckDataSub applies the date check to a reader.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Db
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Moves TI_パス情報 from BT3DINF3.mdb into LORRIRIA_PATH. Rows are keyed by 患者番号, 入退院歴番号, 科歴番号 and パス連番.
''' Several pathway rows can therefore share the first three keys and differ only in パス連番.
''' </summary>
Public Class LORRIRIA_PATH
    Inherits DbAccess

    ' *******************************************************************************-
    ' *  <<< 定数宣言 >>>                                                            *
    ' *******************************************************************************-
    ' 移行先テーブル日本語名
    Private Const TO_TABLE_JPN As String = "LORRIRIA_パス情報"
    ' 移行元MDBファイル名
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    ' 移行元テーブル名
    Private Const FROM_TABLE As String = "TI_パス情報"
    ' 移行先テーブル名
    Private Const TO_TABLE As String = "LORRIRIA_PATH"
    ' SELECT SQL
    Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,パス連番, " & _
                                         "パスコード,開始日,終了日,医師コード,バリアンス日, " & _
                                         "有無コード,種類コード,理由コード１,理由コード２,理由コード３,理由コード４, " & _
                                         "コメント,最終更新日 FROM TI_パス情報"

    ' *******************************************************************************-
    ' *  <<< メンバー変数 >>>                                                        *
    ' *******************************************************************************-
    ' 移行元テーブルのキー
    Private primaryKeys As String() = New String() {"患者番号", _
                                                    "入退院歴番号", _
                                                    "科歴番号", _
                                                    "パス連番"}

    ' ***************************************************************************************************************-
    ' *  機能 : データアダプタを取得する
    ' ***************************************************************************************************************-
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' The adapter comes from the typed LORRIRIA_PATH table adapter. It must refer to the same table
        ' as the dataset from createDataSet.
        Dim adapter As New VELRAVEL.LORRIRIA_PATHDataSetTableAdapters.LORRIRIA_PATHTableAdapter()
        ' Returns the typed adapter's inner SqlDataAdapter, whose commands are those generated for
        ' LORRIRIA_PATH.
        Return adapter.GetAdapter
    End Function

    ' ***************************************************************************************************************-
    ' *  機能 : データセットを取得する
    ' ***************************************************************************************************************-
    Protected Overrides Function createDataSet() As DataSet
        'データセット作成
        Return New LORRIRIA_PATHDataSet
    End Function


    ' *******************************************************************************-
    ' *  <<< プロパティ >>>                                                          *
    ' *******************************************************************************-

    ' ***************************************************************************************************************-
    ' *  機能 : 移行元MDBファイル名のプロパティ
    ' *  説明 : 移行元MDBファイル名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property fromMdbName As String
        Get
            ' LORRIRIA_TEST reads this same file, while LORRIRIA_OTHER_DEPT reads BT3DINF1.mdb.
            Return Me.FROM_MDB
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行先テーブル日本語名のプロパティ
    ' *  説明 : 移行先テーブル日本語名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property toTableNameJpn As String
        Get
            ' The display form of TO_TABLE; CheckDataSub documents its toTableNameJpn parameter as
            ' the name used in error-log output.
            Return Me.TO_TABLE_JPN
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行元テーブル名のプロパティ
    ' *  説明 : 移行元テーブル名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property fromTableName As String
        Get
            ' Must match the FROM clause of SELECT_SQL; CheckDataSub hands this source name to
            ' Check_V4DateTime.
            Return Me.FROM_TABLE
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行元テーブルキー名リストのプロパティ
    ' *  説明 : 移行元テーブルキー名リストを返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property fromPrimaryKeyNames As String()
        Get
            ' Returns this instance's own array, so an element changed by a caller changes the
            ' keys that later callers see. All four names appear in SELECT_SQL.
            Return Me.primaryKeys
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : SELECT SQLのプロパティ
    ' *  説明 : SELECT SQLを返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property selectSQL As String
        Get
            ' There is no WHERE or ORDER BY, so all rows come back in provider order with 17
            ' columns each. Every column that convertDataRow reads by name must be in this list.
            Return Me.SELECT_SQL
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : DataRowカラムデータ変換抽象メソッド
    ' *  説明 : DataRowのカラムデータを変換する
    ' ***************************************************************************************************************-
    Protected Overrides Function convertDataRow(ByVal reader As OleDbDataReader, _
                                                ByVal toRow As DataRow, _
                                                ByRef errMsg As String, _
                                                ByVal conn As OleDbConnection) As Boolean

        ' This throws InvalidCastException unless toRow belongs to LORRIRIA_PATHDataSet, so the row
        ' must come from the dataset built by createDataSet.
        Dim lorririaRow As LORRIRIA_PATHDataSet.LORRIRIA_PATHRow = toRow
        ' DataRow.Table is declared as DataTable, so this narrows implicitly to the typed table to
        ' reach its column objects.
        Dim lorririaTable As LORRIRIA_PATHDataSet.LORRIRIA_PATHDataTable = lorririaRow.Table

        ' Item(name) throws IndexOutOfRangeException for a name that is not in the result. That
        ' exception is the only way this method leaves without returning True.
        With reader
            setColumnData(.Item("患者番号"), lorririaRow, lorririaTable.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), lorririaRow, lorririaTable.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), lorririaRow, lorririaTable.CH_NOColumn)
            ' The last of the four keys in primaryKeys, copied as read like the first three.
            setColumnData(.Item("パス連番"), lorririaRow, lorririaTable.PATH_SERIAL_NOColumn)
            setColumnData(.Item("パスコード"), lorririaRow, lorririaTable.PATH_CDColumn)
            ' 開始日 and 終了日 are copied as read, with no default for null, unlike 最終更新日 below. Both
            ' are in the date list set in doCheckDataProcess.
            setColumnData(.Item("開始日"), lorririaRow, lorririaTable.START_DTColumn)
            setColumnData(.Item("終了日"), lorririaRow, lorririaTable.END_DTColumn)
            setColumnData(.Item("医師コード"), lorririaRow, lorririaTable.DOCTOR_CDColumn)
            ' バリアンス日 is also a checked date field, and it likewise passes through without a
            ' default.
            setColumnData(.Item("バリアンス日"), lorririaRow, lorririaTable.VARIANCE_DAYColumn)
            setColumnData(.Item("有無コード"), lorririaRow, lorririaTable.CHK_CDColumn)
            setColumnData(.Item("種類コード"), lorririaRow, lorririaTable.TYPE_CDColumn)
            ' Source names end in full-width digits and target names in ASCII ones: 理由コード１ goes to
            ' REASON1_CD, and so on through 理由コード４ to REASON4_CD.
            setColumnData(.Item("理由コード１"), lorririaRow, lorririaTable.REASON1_CDColumn)
            setColumnData(.Item("理由コード２"), lorririaRow, lorririaTable.REASON2_CDColumn)
            setColumnData(.Item("理由コード３"), lorririaRow, lorririaTable.REASON3_CDColumn)
            setColumnData(.Item("理由コード４"), lorririaRow, lorririaTable.REASON4_CDColumn)
            ' The source comment field is written to REMARKS.
            setColumnData(.Item("コメント"), lorririaRow, lorririaTable.REMARKSColumn)
            ' DBNull.Value.ToString returns the empty string, so a null or empty 最終更新日 becomes
            ' Now, the local time of conversion. Any other text, including whitespace, goes to
            ' setColumnData unchanged.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString) = True Then
                setColumnData(Now, lorririaRow, lorririaTable.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), lorririaRow, lorririaTable.LASTUPD_DTColumn)
            End If
        End With

        ' Assigned through the typed property, so each converted row carries UPDATE_ID as its
        ' last-update user whatever the source holds.
        lorririaRow.LASTUPDUSER_CD = UPDATE_ID
        'データ変換ＯＫを返す
        Return True

    End Function

    ' ***************************************************************************************************************-
    ' *  機能 : 移行先テーブル名のプロパティ
    ' *  説明 : 移行先テーブル名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property toTableName As String
        Get
            ' Must be the table written by the adapter from createDataAdapter.
            Return Me.TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' データチェック処理。変換対象DBに接続している場合のデータチェック処理を行う。
    ''' </summary>
    ''' <param name="dbaseConn">変換対象DBコネクション</param>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDbConnection)
        ' Check_ProcessName and Check_DateTime are set before CheckDataProcess runs, so they are
        ' in place when it runs. Each of the four date names must appear in SELECT_SQL. The Using
        ' block disposes the CheckFunction whether CheckDataProcess returns or throws.
        Try
            'チェック対象のエラー処理名を設定する。
            Check_ProcessName = {"日付"}

            'クラスを生成する
            Using cliCheckFunction = New CheckFunction()
                '日付型のフィールド名を設定する。
                cliCheckFunction.Check_DateTime = {"開始日", "終了日", "バリアンス日", "最終更新日"}

                'データチェック処理を実行する。
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            ' A bare Throw keeps the original exception and its stack trace.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データチェックのサブルーチン。固有の部分の処理はここに記載
    ''' </summary>
    ''' <param name="cliCheckFunction">CheckFunctionクラス</param>
    ''' <param name="reader">OleDbDataReaderオブジェクト</param>
    ''' <param name="toTableNameJpn">移行先テーブル日本語名（エラーログ出力用）</param>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As CheckFunction, ByVal reader As OleDbDataReader, ByVal toTableNameJpn As String)

        ' Only the date check runs for this table, and it gets the source table name rather than
        ' the target name.
        Try

            'データチェック処理を行う。
            cliCheckFunction.Check_V4DateTime(reader, fromTableName)

        Catch ex As Exception
            ' Rethrows unchanged, with the original stack trace.
            Throw
        End Try

    End Sub

End Class

End Namespace
