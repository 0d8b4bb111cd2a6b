' Reads the whole consultation-department table from an Access file with an unfiltered SELECT and
' writes it into a SQL Server table through a typed dataset and adapter. The base DbAccess takes
' the file, table, key and query names from the constant properties here, and gets its dataset and
' adapter from createDataSet and createDataAdapter. convertDataRow copies the reader's current
' fields into one typed row, puts in Now when the last-update date is empty, and stamps UPDATE_ID
' as the updating user. doCheckDataProcess names one date field on a CheckFunction before handing
' it to CheckDataProcess, and CheckDataSub applies the date check to a reader.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Db
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Moves TI_対診科情報 from BT3DINF1.mdb into LORRIRIA_OTHER_DEPT. Each row is keyed by 患者番号, 入退院歴番号 and 科歴番号
''' and holds 52 consultation-department columns. These are copied one to one into OTHER_DEPT01 to
''' OTHER_DEPT52. Every source column named in convertDataRow or doCheckDataProcess must also appear
''' in SELECT_SQL, spelled with the same full-width digits.
''' </summary>
Public Class LORRIRIA_OTHER_DEPT
    Inherits DbAccess

    ' *******************************************************************************-
    ' *  <<< 定数宣言 >>>                                                            *
    ' *******************************************************************************-
    ' 移行先テーブル日本語名
    Private Const TO_TABLE_JPN As String = "LORRIRIA_対診科情報"
    ' 移行元MDBファイル名
    Private Const FROM_MDB As String = "BT3DINF1.mdb"
    ' 移行元テーブル名
    Private Const FROM_TABLE As String = "TI_対診科情報"
    ' 移行先テーブル名
    Private Const TO_TABLE As String = "LORRIRIA_OTHER_DEPT"
    ' SELECT SQL
    Private Const SELECT_SQL As String = " SELECT 患者番号, 入退院歴番号, 科歴番号, 対診科０１," & _
                                         "対診科０２,対診科０３,対診科０４,対診科０５, 対診科０６," & _
                                         "対診科０７,対診科０８,対診科０９,対診科１０, 対診科１１," & _
                                         "対診科１２,対診科１３,対診科１４,対診科１５, 対診科１６," & _
                                         "対診科１７,対診科１８,対診科１９,対診科２０, 対診科２１," & _
                                         "対診科２２,対診科２３,対診科２４,対診科２５, 対診科２６," & _
                                         "対診科２７,対診科２８,対診科２９,対診科３０, 対診科３１," & _
                                         "対診科３２,対診科３３,対診科３４,対診科３５, 対診科３６," & _
                                         "対診科３７,対診科３８,対診科３９,対診科４０, 対診科４１," & _
                                         "対診科４２,対診科４３,対診科４４,対診科４５, 対診科４６," & _
                                         "対診科４７,対診科４８,対診科４９,対診科５０, 対診科５１," & _
                                         "対診科５２, 最終更新日 FROM TI_対診科情報"

    ' *******************************************************************************-
    ' *  <<< メンバー変数 >>>                                                        *
    ' *******************************************************************************-
    ' 移行元テーブルのキー
    Private primaryKeys As String() = New String() {"患者番号", _
                                                    "入退院歴番号", _
                                                    "科歴番号"}

    ' ***************************************************************************************************************-
    ' *  機能 : データアダプタを取得する
    ' ***************************************************************************************************************-
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' The adapter comes from the typed LORRIRIA_OTHER_DEPT table adapter, and the dataset comes
        ' from createDataSet. Both must refer to the same table, or the rows filled in
        ' convertDataRow will not line up with the adapter's commands.
        Dim adapter As New VELRAVEL.LORRIRIA_OTHER_DEPTDataSetTableAdapters.LORRIRIA_OTHER_DEPTTableAdapter()
        ' GetAdapter hands back the SqlDataAdapter held by the typed table adapter, so its
        ' commands are the ones generated for LORRIRIA_OTHER_DEPT.
        Return adapter.GetAdapter
    End Function

    ' ***************************************************************************************************************-
    ' *  機能 : データセットを取得する
    ' ***************************************************************************************************************-
    Protected Overrides Function createDataSet() As DataSet
        'データセット作成
        ' A new dataset is built on every call, so no rows carry over from an earlier call.
        Return New LORRIRIA_OTHER_DEPTDataSet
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
            ' This table is the only one here read from BT3DINF1.mdb. LORRIRIA_PATH and LORRIRIA_TEST both
            ' read BT3DINF3.mdb.
            Return Me.FROM_MDB
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行先テーブル日本語名のプロパティ
    ' *  説明 : 移行先テーブル日本語名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property toTableNameJpn As String
        Get
            ' The Japanese display form of TO_TABLE; CheckDataSub documents its toTableNameJpn
            ' parameter as the name used in error-log output.
            Return Me.TO_TABLE_JPN
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行元テーブル名のプロパティ
    ' *  説明 : 移行元テーブル名を返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property fromTableName As String
        Get
            ' Must name the same table as the FROM clause of SELECT_SQL; CheckDataSub passes this
            ' source name, not the target name, to Check_V4DateTime.
            Return Me.FROM_TABLE
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : 移行元テーブルキー名リストのプロパティ
    ' *  説明 : 移行元テーブルキー名リストを返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property fromPrimaryKeyNames As String()
        Get
            ' Arrays are reference types, so callers get this instance's own array, and changing
            ' an element through the property changes the key list that every later caller sees.
            ' All three names are also selected by SELECT_SQL.
            Return Me.primaryKeys
        End Get
    End Property

    ' ***************************************************************************************************************-
    ' *  機能 : SELECT SQLのプロパティ
    ' *  説明 : SELECT SQLを返す
    ' ***************************************************************************************************************-
    Public Overrides ReadOnly Property selectSQL As String
        Get
            ' The query has no WHERE or ORDER BY, so it returns every row of TI_対診科情報 in provider
            ' order. Each row has 56 columns: three keys, 52 department columns and 最終更新日.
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

        ' This implicit narrowing conversion throws InvalidCastException unless toRow belongs to
        ' LORRIRIA_OTHER_DEPTDataSet. The row therefore has to come from the dataset returned by
        ' createDataSet.
        Dim lorririaRow As LORRIRIA_OTHER_DEPTDataSet.LORRIRIA_OTHER_DEPTRow = toRow
        ' DataRow.Table is declared as DataTable, so this is a second implicit narrowing, to the
        ' typed table. It gives access to the typed column objects passed to setColumnData below.
        Dim lorririaTable As LORRIRIA_OTHER_DEPTDataSet.LORRIRIA_OTHER_DEPTDataTable = lorririaRow.Table

        ' OleDbDataReader.Item(name) throws IndexOutOfRangeException when the name is not a result
        ' column, so each name below must match SELECT_SQL exactly, including its full-width
        ' digits. Such an exception is the only way this method ends without a result, because
        ' every path that completes returns True.
        With reader
            setColumnData(.Item("患者番号"), lorririaRow, lorririaTable.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), lorririaRow, lorririaTable.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), lorririaRow, lorririaTable.CH_NOColumn)
            ' Source suffixes are full-width and target suffixes ASCII, and the numbers pair one
            ' to one: 対診科０７ goes to OTHER_DEPT07 and 対診科５２ goes to OTHER_DEPT52. These values go
            ' to setColumnData as read, with nothing substituted for null or blank.
            setColumnData(.Item("対診科０１"), lorririaRow, lorririaTable.OTHER_DEPT01Column)
            setColumnData(.Item("対診科０２"), lorririaRow, lorririaTable.OTHER_DEPT02Column)
            setColumnData(.Item("対診科０３"), lorririaRow, lorririaTable.OTHER_DEPT03Column)
            setColumnData(.Item("対診科０４"), lorririaRow, lorririaTable.OTHER_DEPT04Column)
            setColumnData(.Item("対診科０５"), lorririaRow, lorririaTable.OTHER_DEPT05Column)
            setColumnData(.Item("対診科０６"), lorririaRow, lorririaTable.OTHER_DEPT06Column)
            setColumnData(.Item("対診科０７"), lorririaRow, lorririaTable.OTHER_DEPT07Column)
            setColumnData(.Item("対診科０８"), lorririaRow, lorririaTable.OTHER_DEPT08Column)
            setColumnData(.Item("対診科０９"), lorririaRow, lorririaTable.OTHER_DEPT09Column)
            setColumnData(.Item("対診科１０"), lorririaRow, lorririaTable.OTHER_DEPT10Column)
            setColumnData(.Item("対診科１１"), lorririaRow, lorririaTable.OTHER_DEPT11Column)
            setColumnData(.Item("対診科１２"), lorririaRow, lorririaTable.OTHER_DEPT12Column)
            setColumnData(.Item("対診科１３"), lorririaRow, lorririaTable.OTHER_DEPT13Column)
            setColumnData(.Item("対診科１４"), lorririaRow, lorririaTable.OTHER_DEPT14Column)
            setColumnData(.Item("対診科１５"), lorririaRow, lorririaTable.OTHER_DEPT15Column)
            setColumnData(.Item("対診科１６"), lorririaRow, lorririaTable.OTHER_DEPT16Column)
            setColumnData(.Item("対診科１７"), lorririaRow, lorririaTable.OTHER_DEPT17Column)
            setColumnData(.Item("対診科１８"), lorririaRow, lorririaTable.OTHER_DEPT18Column)
            setColumnData(.Item("対診科１９"), lorririaRow, lorririaTable.OTHER_DEPT19Column)
            setColumnData(.Item("対診科２０"), lorririaRow, lorririaTable.OTHER_DEPT20Column)
            setColumnData(.Item("対診科２１"), lorririaRow, lorririaTable.OTHER_DEPT21Column)
            setColumnData(.Item("対診科２２"), lorririaRow, lorririaTable.OTHER_DEPT22Column)
            setColumnData(.Item("対診科２３"), lorririaRow, lorririaTable.OTHER_DEPT23Column)
            setColumnData(.Item("対診科２４"), lorririaRow, lorririaTable.OTHER_DEPT24Column)
            setColumnData(.Item("対診科２５"), lorririaRow, lorririaTable.OTHER_DEPT25Column)
            setColumnData(.Item("対診科２６"), lorririaRow, lorririaTable.OTHER_DEPT26Column)
            setColumnData(.Item("対診科２７"), lorririaRow, lorririaTable.OTHER_DEPT27Column)
            setColumnData(.Item("対診科２８"), lorririaRow, lorririaTable.OTHER_DEPT28Column)
            setColumnData(.Item("対診科２９"), lorririaRow, lorririaTable.OTHER_DEPT29Column)
            setColumnData(.Item("対診科３０"), lorririaRow, lorririaTable.OTHER_DEPT30Column)
            setColumnData(.Item("対診科３１"), lorririaRow, lorririaTable.OTHER_DEPT31Column)
            setColumnData(.Item("対診科３２"), lorririaRow, lorririaTable.OTHER_DEPT32Column)
            setColumnData(.Item("対診科３３"), lorririaRow, lorririaTable.OTHER_DEPT33Column)
            setColumnData(.Item("対診科３４"), lorririaRow, lorririaTable.OTHER_DEPT34Column)
            setColumnData(.Item("対診科３５"), lorririaRow, lorririaTable.OTHER_DEPT35Column)
            setColumnData(.Item("対診科３６"), lorririaRow, lorririaTable.OTHER_DEPT36Column)
            setColumnData(.Item("対診科３７"), lorririaRow, lorririaTable.OTHER_DEPT37Column)
            setColumnData(.Item("対診科３８"), lorririaRow, lorririaTable.OTHER_DEPT38Column)
            setColumnData(.Item("対診科３９"), lorririaRow, lorririaTable.OTHER_DEPT39Column)
            setColumnData(.Item("対診科４０"), lorririaRow, lorririaTable.OTHER_DEPT40Column)
            setColumnData(.Item("対診科４１"), lorririaRow, lorririaTable.OTHER_DEPT41Column)
            setColumnData(.Item("対診科４２"), lorririaRow, lorririaTable.OTHER_DEPT42Column)
            setColumnData(.Item("対診科４３"), lorririaRow, lorririaTable.OTHER_DEPT43Column)
            setColumnData(.Item("対診科４４"), lorririaRow, lorririaTable.OTHER_DEPT44Column)
            setColumnData(.Item("対診科４５"), lorririaRow, lorririaTable.OTHER_DEPT45Column)
            setColumnData(.Item("対診科４６"), lorririaRow, lorririaTable.OTHER_DEPT46Column)
            setColumnData(.Item("対診科４７"), lorririaRow, lorririaTable.OTHER_DEPT47Column)
            setColumnData(.Item("対診科４８"), lorririaRow, lorririaTable.OTHER_DEPT48Column)
            setColumnData(.Item("対診科４９"), lorririaRow, lorririaTable.OTHER_DEPT49Column)
            setColumnData(.Item("対診科５０"), lorririaRow, lorririaTable.OTHER_DEPT50Column)
            setColumnData(.Item("対診科５１"), lorririaRow, lorririaTable.OTHER_DEPT51Column)
            setColumnData(.Item("対診科５２"), lorririaRow, lorririaTable.OTHER_DEPT52Column)
            ' A null 最終更新日 comes back as DBNull.Value, and its ToString is the empty string. Null
            ' and empty text therefore both take the current local time from Now, so a row with no
            ' last-update date is stamped with the moment it is converted. Whitespace-only text is
            ' not caught by this test and is passed on unchanged.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString) = True Then
                setColumnData(Now, lorririaRow, lorririaTable.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), lorririaRow, lorririaTable.LASTUPD_DTColumn)
            End If
        End With

        ' This is set through the typed property after the With block rather than through
        ' setColumnData. Every row therefore gets the same UPDATE_ID whatever the source holds.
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
            ' Must be the table written by the typed adapter from createDataAdapter; TO_TABLE_JPN
            ' is its display form.
            Return Me.TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' データチェック処理。変換対象DBに接続している場合のデータチェック処理を行う。
    ''' </summary>
    ''' <param name="dbaseConn">変換対象DBコネクション</param>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDbConnection)
        ' Both settings are assigned before CheckDataProcess runs, so they are in place when it
        ' runs. Check_ProcessName lists only the date category here, and Check_DateTime names
        ' 最終更新日, which must also be in SELECT_SQL. The Using block disposes the CheckFunction
        ' whether CheckDataProcess returns or throws.
        Try
            'チェック対象のエラー処理名を設定する。
            Check_ProcessName = {"日付"}

            'クラスを生成する
            Using cliCheckFunction = New CheckFunction()
                '日付型のフィールド名を設定する。
                cliCheckFunction.Check_DateTime = {"最終更新日"}

                'データチェック処理を実行する。
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace intact, so callers see
            ' the failure exactly as if there were no handler.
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

        ' Receives the CheckFunction configured in doCheckDataProcess and passes the reader with
        ' the source table name, TI_対診科情報, to Check_V4DateTime; no other check runs for this
        ' table.
        Try
            'データチェック処理を行う。
            cliCheckFunction.Check_V4DateTime(reader, fromTableName)
        Catch ex As Exception
            ' Rethrows unchanged, keeping the original stack trace.
            Throw
        End Try
    End Sub

End Class

End Namespace
