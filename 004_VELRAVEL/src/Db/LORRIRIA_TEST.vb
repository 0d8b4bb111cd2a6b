' Reads the whole test table from BT3DINF3.mdb with an unfiltered SELECT and writes it into the
' LORRIRIA_TEST SQL Server table through a typed dataset and adapter. The base DbAccess gets the
' file, table, key and query names from the constant properties here. convertDataRow copies the
' reader's current fields into one typed row. It puts placeholder text in for a blank test name,
' Now in for an empty last-update date, and UPDATE_ID in as the updating user. doCheckDataProcess
' registers two check categories and four date fields on a CheckFunction before CheckDataProcess
' runs, and CheckDataSub applies the test-name check and then the date check to a reader.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Db
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Moves TI_検査情報 from BT3DINF3.mdb, the same file LORRIRIA_PATH reads, into LORRIRIA_TEST. Rows are keyed by
''' 患者番号, 入退院歴番号, 科歴番号 and 検査連番. Besides the default for 最終更新日, this table replaces a blank test
''' name with fixed text.
''' </summary>
Public Class LORRIRIA_TEST
    Inherits DbAccess

    ' *******************************************************************************-
    ' *  <<< 定数宣言 >>>                                                            *
    ' *******************************************************************************-
    ' 移行先テーブル日本語名
    Private Const TO_TABLE_JPN As String = "LORRIRIA_検査情報"
    ' 移行元MDBファイル名
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    ' 移行元テーブル名
    Private Const FROM_TABLE As String = "TI_検査情報"
    ' 移行先テーブル名
    Private Const TO_TABLE As String = "LORRIRIA_TEST"
    ' SELECT SQL
    Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,検査連番, " & _
                                         "検査区分コード,検査名, " & _
                                         "実施日,補助区分コード,備考１,備考２,ＩＣＤ９ＣＭコード, " & _
                                         "大分類コード,中分類コード,[３桁分類コード], " & _
                                         "管理記号,管理番号, " & _
                                         "データ取込日,新規登録日,最終更新日, " & _
                                         "点数表コード,院内手術コード FROM TI_検査情報"

    ' *******************************************************************************-
    ' *  <<< メンバー変数 >>>                                                        *
    ' *******************************************************************************-
    ' 移行元テーブルのキー
    Private primaryKeys As String() = New String() {"患者番号", _
                                                    "入退院歴番号", _
                                                    "科歴番号", _
                                                    "検査連番"}

    ' ***************************************************************************************************************-
    ' *  機能 : データアダプタを取得する
    ' ***************************************************************************************************************-
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' The adapter comes from the typed LORRIRIA_TEST table adapter. It must refer to the same table
        ' as the dataset from createDataSet.
        Dim adapter As New VELRAVEL.LORRIRIA_TESTDataSetTableAdapters.LORRIRIA_TESTTableAdapter()
        ' Returns the typed adapter's inner SqlDataAdapter, with the commands generated for
        ' LORRIRIA_TEST.
        Return adapter.GetAdapter
    End Function

    ' ***************************************************************************************************************-
    ' *  機能 : データセットを取得する
    ' ***************************************************************************************************************-
    Protected Overrides Function createDataSet() As DataSet
        'データセット作成
        Return New LORRIRIA_TESTDataSet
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
            ' LORRIRIA_PATH reads this same file.
            Return Me.FROM_MDB
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行先テーブル日本語名のプロパティ
    ' *  説明 : 移行先テーブル日本語名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property toTableNameJpn As String
        Get
            ' The display form of TO_TABLE, documented on CheckDataSub as the name used in
            ' error-log output.
            Return Me.TO_TABLE_JPN
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行元テーブル名のプロパティ
    ' *  説明 : 移行元テーブル名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property fromTableName As String
        Get
            ' Must match the FROM clause of SELECT_SQL; CheckDataSub passes this source name to
            ' both of its checks.
            Return Me.FROM_TABLE
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行元テーブルキー名リストのプロパティ
    ' *  説明 : 移行元テーブルキー名リストを返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property fromPrimaryKeyNames As String()
        Get
            ' The property hands out this instance's own array, so a caller changing an element
            ' changes the keys seen later. All four names are in SELECT_SQL.
            Return Me.primaryKeys
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : SELECT SQLのプロパティ
    ' *  説明 : SELECT SQLを返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property selectSQL As String
        Get
            ' The query returns 21 columns, with no WHERE or ORDER BY. The brackets around ３桁分類コード
            ' quote the name only in the SQL text; the result column is named without them, and
            ' that is how convertDataRow looks it up.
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

        ' This throws InvalidCastException unless toRow belongs to LORRIRIA_TESTDataSet.
        Dim lorririaRow As LORRIRIA_TESTDataSet.LORRIRIA_TESTRow = toRow
        ' DataRow.Table is declared as DataTable; this implicit narrowing gives the typed column
        ' objects used below.
        Dim lorririaTable As LORRIRIA_TESTDataSet.LORRIRIA_TESTDataTable = lorririaRow.Table

        ' Item(name) throws IndexOutOfRangeException for a name that is not in the result, so
        ' every name here must match SELECT_SQL. Such an exception, not the return value, is how a
        ' row fails, because every path that completes returns True.
        With reader
            setColumnData(.Item("患者番号"), lorririaRow, lorririaTable.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), lorririaRow, lorririaTable.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), lorririaRow, lorririaTable.CH_NOColumn)
            setColumnData(.Item("検査連番"), lorririaRow, lorririaTable.TEST_SERIAL_NOColumn)
            setColumnData(.Item("検査区分コード"), lorririaRow, lorririaTable.TEST_DIVColumn)
            If String.IsNullOrWhiteSpace(.Item("検査名").ToString) = True Then
                ' The placeholder text contains 検査名未登録, which is also the first entry of
                ' Check_ProcessName in doCheckDataProcess.
                setColumnData("（検査名未登録）", lorririaRow, lorririaTable.TEST_NMColumn)
            Else
                setColumnData(.Item("検査名"), lorririaRow, lorririaTable.TEST_NMColumn)
            End If
            ' 実施日 is one of the four checked date fields, and unlike 最終更新日 it is copied without a
            ' default when null.
            setColumnData(.Item("実施日"), lorririaRow, lorririaTable.TEST_DTColumn)
            setColumnData(.Item("補助区分コード"), lorririaRow, lorririaTable.ASST_DIVColumn)
            setColumnData(.Item("備考１"), lorririaRow, lorririaTable.REMARKS1Column)
            setColumnData(.Item("備考２"), lorririaRow, lorririaTable.REMARKS2Column)
            setColumnData(.Item("ＩＣＤ９ＣＭコード"), lorririaRow, lorririaTable.ICD9CM_CDColumn)
            setColumnData(.Item("大分類コード"), lorririaRow, lorririaTable.L_GRP_CDColumn)
            setColumnData(.Item("中分類コード"), lorririaRow, lorririaTable.M_GRP_CDColumn)
            ' The name is looked up without the brackets that SELECT_SQL puts around it.
            setColumnData(.Item("３桁分類コード"), lorririaRow, lorririaTable.DIGS3_GRP_CDColumn)
            setColumnData(.Item("管理記号"), lorririaRow, lorririaTable.MNG_DIVColumn)
            setColumnData(.Item("管理番号"), lorririaRow, lorririaTable.MNG_NOColumn)
            ' データ取込日 and 新規登録日 are checked dates that are copied as read, with no default.
            setColumnData(.Item("データ取込日"), lorririaRow, lorririaTable.DATA_CAPTURE_DTColumn)
            setColumnData(.Item("新規登録日"), lorririaRow, lorririaTable.NEW_REG_DTColumn)
            ' This test is IsNullOrEmpty, not the IsNullOrWhiteSpace used for 検査名. Null or empty
            ' becomes Now, while whitespace-only text reaches setColumnData as it is.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString) = True Then
                setColumnData(Now, lorririaRow, lorririaTable.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), lorririaRow, lorririaTable.LASTUPD_DTColumn)
            End If
            setColumnData(.Item("点数表コード"), lorririaRow, lorririaTable.SCORE_CDColumn)
            setColumnData(.Item("院内手術コード"), lorririaRow, lorririaTable.HSP_OPE_CDColumn)
        End With

        ' Assigned through the typed property, so every row converted here carries the same
        ' UPDATE_ID as its last-update user.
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
            ' Must be the table the adapter from createDataAdapter writes to.
            Return Me.TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' データチェック処理。変換対象DBに接続している場合のデータチェック処理を行う。
    ''' </summary>
    ''' <param name="dbaseConn">変換対象DBコネクション</param>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDbConnection)
        ' Both properties are set before CheckDataProcess runs, so they are in place when it runs.
        ' This table registers a test-name category alongside the date one, and four date fields,
        ' each of which is present in SELECT_SQL. The Using block disposes the CheckFunction on
        ' return or on exception.
        Try
            'チェック対象のエラー処理名を設定する。
            Check_ProcessName = {"検査名未登録", "日付"}

            'クラスを生成する
            Using cliCheckFunction = New CheckFunction()
                '日付型のフィールド名を設定する。
                cliCheckFunction.Check_DateTime = {"実施日", "データ取込日", "新規登録日", "最終更新日"}

                'データチェック処理を実行する。
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace.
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

        ' Check_Test runs before Check_V4DateTime on the same reader, in the same order as the two
        ' names in Check_ProcessName. Both checks receive the source table name, not the target
        ' one.
        Try

            'データチェック処理を行う。
            cliCheckFunction.Check_Test(reader, fromTableName)

            'データチェック処理を行う。
            cliCheckFunction.Check_V4DateTime(reader, fromTableName)

        Catch ex As Exception
            ' Rethrows unchanged.
            Throw
        End Try

    End Sub

End Class

End Namespace
