' Copies the 手術回数 master from TM_手術回数マスタ in BT3DMAST.mdb into MTM_OPE_CNT using the DbAccess
' overrides. It is the smallest mapping shown: the key 手術回数コード and the text 手術回数 are copied
' unchanged by name into a typed MTM_OPE_CNTDataSet row. Every row also gets the current time and
' UPDATE_ID, and convertDataRow never rejects a row.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Common

Namespace Db

    ''' <summary>
    ''' MTM_手術回数マスタ：データアクセスクラス
    ''' </summary>
    Public Class MTM_OPE_CNT
        Inherits DbAccess

        '変換元のフィールド名、移行先のフィールド名、変換先フィールドタイプ、長さ、ビュー、固定値、変換データ、固定長の時のフォーマット、固定長の時のパディング文字、頻度、編集方法、編集,setテーブルは 共通1.xlsm を参照

#Region "定数 "
        ' 移行先テーブル名（日本語）
        Private Const TO_TABLE_JPN As String = "MTM_手術回数マスタ"

        ' アクセス実行時に指定するMDB 
        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        ' 変換する元テーブル名
        Private Const FROM_TABLE As String = "TM_手術回数マスタ"

        ' 変換先テーブル名
        Private Const TO_TABLE As String = "MTM_OPE_CNT"

        ' SELECT文
        Private Const SELECT_SQL As String = _
        " SELECT 手術回数コード," & _
        " 手術回数" & _
        " FROM TM_手術回数マスタ"

        ' 主キー（移行元）
        Private primaryKeys() As String = {"手術回数コード"}

#End Region ' 定数


#Region "オーバーライド メソッド"

        ''' <summary>
        ''' データアダプター生成
        ''' </summary>
        ''' <param name="mssqlConn">SQLコネクション（移行先にアクセスする）</param>
        ''' <returns>SqlDataAdapterオブジェクト</returns>
        Protected Overrides Function createDataAdapter(mssqlConn As SqlConnection) As SqlDataAdapter
            ' A typed table adapter is constructed on every call, and its GetAdapter result is
            ' handed back.
            Dim ta As New MTM_OPE_CNTDataSetTableAdapters.MTM_OPE_CNTTableAdapter
            Return ta.GetAdapter
        End Function

        ''' <summary>
        ''' データセットを生成する
        ''' </summary>
        Protected Overrides Function createDataSet() As DataSet
            ' The row passed to convertDataRow is cast to this DataSet's row type, so the two have
            ' to match.
            Return New MTM_OPE_CNTDataSet
        End Function

        ''' <summary>
        ''' Accessデータベース（.mdb）名称
        ''' </summary>
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                ' Shared source file name; only the table differs between these classes.
                Return FROM_MDB
            End Get
        End Property

        ''' <summary>
        ''' 移行先テーブル名（日本語）
        ''' </summary>
        ''' <remarks>エラーログ出力時に使用する</remarks>
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                ' Shown in error logs, per the remarks.
                Return TO_TABLE_JPN
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                ' Identical to the table in SELECT_SQL's FROM clause.
                Return FROM_TABLE
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル主キー名一覧
        ''' </summary>
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                ' Single-column key, written to OPE_COUNT_CD.
                Return primaryKeys
            End Get
        End Property

        ''' <summary>
        ''' SELECT文
        ''' </summary>
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                ' Only two columns are selected, and convertDataRow reads exactly these two by
                ' name; the reader throws for a name missing from this list.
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
            Dim row As MTM_OPE_CNTDataSet.MTM_OPE_CNTRow = CType(toRow, MTM_OPE_CNTDataSet.MTM_OPE_CNTRow)
            ' Both casts throw InvalidCastException if toRow belongs to another typed table.
            Dim tb As MTM_OPE_CNTDataSet.MTM_OPE_CNTDataTable = CType(row.Table, MTM_OPE_CNTDataSet.MTM_OPE_CNTDataTable)


            ' ********** 以降、移行元テーブルから移行先テーブルへの変換処理を行う **********

            '4	手術回数コード	OPE_COUNT_CD	nvarchar	2	1 ''			テーブル直	手術回数コード P	ソースのnvarcharを引き継ぐ
            '30	手術回数	OPE_COUNT	nvarchar	30	10 ''			テーブル直	手術回数 ○		ソースのnvarcharを引き継ぐ

            setColumnData(reader("手術回数コード"), row, tb.OPE_COUNT_CDColumn)
            ' 手術回数 is text in both source and destination (nvarchar 30 per the mapping comment),
            ' so no numeric conversion happens here.
            setColumnData(reader("手術回数"), row, tb.OPE_COUNTColumn)


            ''	最終更新日	LASTUPD_DT	datetime	23	100 ''			変換なし
            ''	最終更新者コード	LASTUPDUSER_CD	nvarchar	15	101 ''			変換なし

            row.LASTUPD_DT = Now

            ' LASTUPD_DT (set to Now just above) and LASTUPDUSER_CD come from the run, not the
            ' source, so re-running the migration changes them even for unchanged rows.
            row.LASTUPDUSER_CD = UPDATE_ID

            ' No check in this method can fail, so errMsg is left untouched.
            Return True
        End Function

#End Region ' メソッド


#Region "オーバーライド プロパティ"

        ''' <summary>
        ''' 移行先テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property toTableName() As String
            Get
                ' SQL Server name of the destination table.
                Return TO_TABLE
            End Get
        End Property

#End Region ' プロパティ

    End Class  ' MTM_OPE_CNT

End Namespace
