' Moves the 同居状況 master from TM_同居状況マスタ in BT3DMAST.mdb to the SQL Server table
' MTM_LIVE_TOGETHER_STATE by filling in the table-specific overrides of DbAccess. The constants
' give the source file, the source table, a three-column SELECT and the source key. convertDataRow
' reads those same three column names from an OleDbDataReader into a typed
' MTM_LIVE_TOGETHER_STATEDataSet row, then stamps the row with the current time and UPDATE_ID.
' Every row is accepted.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Common

Namespace Db

    ''' <summary>
    ''' MTM_同居人状態マスタ：データアクセスクラス
    ''' </summary>
    Public Class MTM_LIVE_TOGETHER_STATE
        Inherits DbAccess

        '変換元のフィールド名、移行先のフィールド名、変換先フィールドタイプ、長さ、ビュー、固定値、変換データ、固定長の時のフォーマット、固定長の時のパディング文字、頻度、編集方法、編集,setテーブルは 共通1.xlsm を参照

#Region "定数 "
        ' 移行先テーブル名（日本語）
        Private Const TO_TABLE_JPN As String = "MTM_同居状況マスタ"
        ' アクセス実行時に指定するMDB 
        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        ' 変換する元テーブル名
        Private Const FROM_TABLE As String = "TM_同居状況マスタ"

        ' 変換先テーブル名
        Private Const TO_TABLE As String = "MTM_LIVE_TOGETHER_STATE"

        ' SELECT文
        Private Const SELECT_SQL As String = _
        " SELECT 同居状況コード, 同居状況名, 表示順" & _
        " FROM TM_同居状況マスタ"

        ' 主キー（移行元）
        Private primaryKeys() As String = {"同居状況コード"}

#End Region ' 定数


#Region "オーバーライド メソッド"

        ''' <summary>
        ''' データアダプター生成
        ''' </summary>
        ''' <param name="mssqlConn">SQLコネクション（移行先にアクセスする）</param>
        ''' <returns>SqlDataAdapterオブジェクト</returns>
        Protected Overrides Function createDataAdapter(mssqlConn As SqlConnection) As SqlDataAdapter
            ' A new typed table adapter is built on each call, so the commands in the returned
            ' SqlDataAdapter are defined by that typed class and not by any SQL in this file.
            Dim ta As New MTM_LIVE_TOGETHER_STATEDataSetTableAdapters.MTM_LIVE_TOGETHER_STATETableAdapter
            Return ta.GetAdapter
        End Function

        ''' <summary>
        ''' データセットを生成する
        ''' </summary>
        Protected Overrides Function createDataSet() As DataSet
            ' A fresh typed DataSet is returned on each call; its MTM_LIVE_TOGETHER_STATE table
            ' defines the columns that convertDataRow fills.
            Return New MTM_LIVE_TOGETHER_STATEDataSet
        End Function

        ''' <summary>
        ''' Accessデータベース（.mdb）名称
        ''' </summary>
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                ' Every class in this Db namespace shown here names the same Access file; only the
                ' table differs.
                Return FROM_MDB
            End Get
        End Property

        ''' <summary>
        ''' 移行先テーブル名（日本語）
        ''' </summary>
        ''' <remarks>エラーログ出力時に使用する</remarks>
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                ' Japanese display name of the destination, which the remarks reserve for
                ' error-log output.
                Return TO_TABLE_JPN
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                ' Must match the FROM clause of SELECT_SQL; both name TM_同居状況マスタ.
                Return FROM_TABLE
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル主キー名一覧
        ''' </summary>
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                ' The single key column, which convertDataRow writes to LIVE_TOGETHER_STATE_CD.
                ' The field's own array is returned, so changing its elements affects every later
                ' caller.
                Return primaryKeys
            End Get
        End Property

        ''' <summary>
        ''' SELECT文
        ''' </summary>
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                ' convertDataRow looks these columns up by name, and OleDbDataReader throws
                ' IndexOutOfRangeException for a name that is not in the result, so this list and
                ' the reader calls must change together.
                Return SELECT_SQL
            End Get
        End Property

        ''' <summary>
        ''' データ変換処理
        ''' </summary>
        ''' <param name="reader">Accessデータリーダーオブジェクト</param>
        ''' <param name="toRow">移行先データテーブルの行オブジェクト</param>
        ''' <param name="errMsg">エラーメッセージ（エラー発生時に設定する）</param>
        ''' <param name="conn">OleDbConnection（移行元にアクセスする）</param>
        ''' <returns>true:変換成功、False:変換失敗</returns>
        Protected Overrides Function convertDataRow(ByVal reader As OleDbDataReader, ByVal toRow As DataRow, ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean

            ' 移行先行オブジェクト生成
            Dim row As MTM_LIVE_TOGETHER_STATEDataSet.MTM_LIVE_TOGETHER_STATERow = CType(toRow, MTM_LIVE_TOGETHER_STATEDataSet.MTM_LIVE_TOGETHER_STATERow)
            ' CType throws InvalidCastException unless toRow is an MTM_LIVE_TOGETHER_STATERow. Its
            ' Table is cast as well so the typed column objects can be handed to setColumnData.
            Dim tb As MTM_LIVE_TOGETHER_STATEDataSet.MTM_LIVE_TOGETHER_STATEDataTable = CType(row.Table, MTM_LIVE_TOGETHER_STATEDataSet.MTM_LIVE_TOGETHER_STATEDataTable)


            ' ********** 以降、移行元テーブルから移行先テーブルへの変換処理を行う **********

            '4	同居状況コード	LIVE_TOGETHER_STATE_CD	nvarchar	2	1 ''			テーブル直	同居状況コード	P	ソースのnvarcharを引き継ぐ
            '50	同居状況名	LIVE_TOGETHER_STATE_NM	nvarchar	50	50 ''			テーブル直	同居人状態名	○		ソースのnvarcharを引き継ぐ
            '	表示順	DSPORDER	int	3	51 ''			テーブル直	表示順	○		ソースのdoubleを引き継ぐ
            setColumnData(reader("同居状況コード"), row, tb.LIVE_TOGETHER_STATE_CDColumn)
            setColumnData(reader("同居状況名"), row, tb.LIVE_TOGETHER_STATE_NMColumn)
            ' 表示順 is recorded as a double in the source and goes to the int column DSPORDER; this
            ' method leaves any conversion to setColumnData.
            setColumnData(reader("表示順"), row, tb.DSPORDERColumn)



            ''	最終更新日	LASTUPD_DT	datetime	23	100 ''			変換なし
            ''	最終更新者コード	LASTUPDUSER_CD	nvarchar	15	101 ''			変換なし

            row.LASTUPD_DT = Now

            ' The update stamp is not read from the source. LASTUPD_DT gets Now, taken separately
            ' for each row, and this line adds the inherited UPDATE_ID.
            row.LASTUPDUSER_CD = UPDATE_ID

            ' Nothing in this method can reject a row, so errMsg is left as passed in.
            Return True
        End Function

#End Region ' メソッド


#Region "オーバーライド プロパティ"

        ''' <summary>
        ''' 移行先テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property toTableName() As String
            Get
                ' SQL Server name of the destination table, paired with the Japanese TO_TABLE_JPN.
                Return TO_TABLE
            End Get
        End Property

#End Region ' プロパティ

    End Class  ' MTM_LIVE_TOGETHER_STATE
End Namespace
