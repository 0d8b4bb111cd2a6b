Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Common

Namespace Db

    ''' <summary>
    ''' MTM_手術補助区分マスタ：データアクセスクラス
    ''' </summary>
    Public Class MTM_OPE_ASST_DIV
        Inherits DbAccess

        '変換元のフィールド名、移行先のフィールド名、変換先フィールドタイプ、長さ、ビュー、固定値、変換データ、固定長の時のフォーマット、固定長の時のパディング文字、頻度、編集方法、編集,setテーブルは 共通1.xlsm を参照

#Region "定数 "
        ' 移行先テーブル名（日本語）
        Private Const TO_TABLE_JPN As String = "MTM_手術補助区分マスタ"

        ' アクセス実行時に指定するMDB 
        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        ' 変換する元テーブル名
        Private Const FROM_TABLE As String = "TM_手術補助区分マスタ"

        ' 変換先テーブル名
        Private Const TO_TABLE As String = "MTM_OPE_ASST_DIV"

        ' SELECT文
        Private Const SELECT_SQL As String = _
        " SELECT 手術補助区分コード," & _
        " 手術補助区分名," & _
        " 手術補助区分略称名," & _
        " 表示順" & _
        " FROM TM_手術補助区分マスタ"

        ' 主キー（移行元）
        Private primaryKeys() As String = {"手術補助区分コード"}

#End Region ' 定数


#Region "オーバーライド メソッド"

        ''' <summary>
        ''' データアダプター生成
        ''' </summary>
        ''' <param name="mssqlConn">SQLコネクション（移行先にアクセスする）</param>
        ''' <returns>SqlDataAdapterオブジェクト</returns>
        Protected Overrides Function createDataAdapter(mssqlConn As SqlConnection) As SqlDataAdapter
            Dim ta As New MTM_OPE_ASST_DIVDataSetTableAdapters.MTM_OPE_ASST_DIVTableAdapter
            Return ta.GetAdapter
        End Function

        ''' <summary>
        ''' データセットを生成する
        ''' </summary>
        Protected Overrides Function createDataSet() As DataSet
            ' This must match the row type cast in convertDataRow, or that CType throws
            ' InvalidCastException.
            Return New MTM_OPE_ASST_DIVDataSet
        End Function

        ''' <summary>
        ''' Accessデータベース（.mdb）名称
        ''' </summary>
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                Return FROM_MDB
            End Get
        End Property

        ''' <summary>
        ''' 移行先テーブル名（日本語）
        ''' </summary>
        ''' <remarks>エラーログ出力時に使用する</remarks>
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                Return TO_TABLE_JPN
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                Return FROM_TABLE
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル主キー名一覧
        ''' </summary>
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                ' This is a source column name and must appear in SELECT_SQL.
                Return primaryKeys
            End Get
        End Property

        ''' <summary>
        ''' SELECT文
        ''' </summary>
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                ' The four columns read in convertDataRow must stay selected, or the reader throws
                ' IndexOutOfRangeException. The table name must agree with FROM_TABLE.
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
            Dim row As MTM_OPE_ASST_DIVDataSet.MTM_OPE_ASST_DIVRow = CType(toRow, MTM_OPE_ASST_DIVDataSet.MTM_OPE_ASST_DIVRow)
            ' The typed table supplies the column objects passed to setColumnData.
            Dim tb As MTM_OPE_ASST_DIVDataSet.MTM_OPE_ASST_DIVDataTable = CType(row.Table, MTM_OPE_ASST_DIVDataSet.MTM_OPE_ASST_DIVDataTable)


            ' ********** 以降、移行元テーブルから移行先テーブルへの変換処理を行う **********

            '4	手術補助区分コード	OPE_ASST_DIV_CD	nvarchar	4	1 ''			テーブル直	手術補助区分コード P	ソースのnvarcharを引き継ぐ
            '100	手術補助区分名	OPE_ASST_DIV_NM	nvarchar	50	10 ''			テーブル直	手術補助区分名 ○		ソースのnvarcharを引き継ぐ
            '30	手術補助区分略称名	OPE_ASST_DIV_RNM	nvarchar	30	60 ''			テーブル直	手術補助区分略称名	○		ソースのnvarcharを引き継ぐ
            '	表示順	DSPORDER	int	3	90 ''			テーブル直	表示順	○		ソースのdoubleを引き継ぐ

            setColumnData(reader("手術補助区分コード"), row, tb.OPE_ASST_DIV_CDColumn)
            setColumnData(reader("手術補助区分名"), row, tb.OPE_ASST_DIV_NMColumn)
            ' The short name goes to an nvarchar 30 column.
            setColumnData(reader("手術補助区分略称名"), row, tb.OPE_ASST_DIV_RNMColumn)
            ' 表示順 is a double in the source and an int in DSPORDER.
            setColumnData(reader("表示順"), row, tb.DSPORDERColumn)

            ''	最終更新日	LASTUPD_DT	datetime	23	100 ''			変換なし
            ''	最終更新者コード	LASTUPDUSER_CD	nvarchar	15	101 ''			変換なし

            row.LASTUPD_DT = Now

            ' Each row gets its local conversion time and the shared UPDATE_ID.
            row.LASTUPDUSER_CD = UPDATE_ID

            ' No row is rejected, and errMsg stays unchanged.
            Return True
        End Function

#End Region ' メソッド


#Region "オーバーライド プロパティ"

        ''' <summary>
        ''' 移行先テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

#End Region ' プロパティ

    End Class  ' MTM_OPE_ASST_DIV

End Namespace
