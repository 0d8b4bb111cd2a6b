' Migrates the 医療費項目 master from TM_医療費項目マスタ in BT3DMAST.mdb to MTM_MED_COST_ITM through the
' DbAccess overrides, but it filters and renumbers the key instead of copying it. convertDataRow
' accepts only two-character codes that parse to 1 through 30. It shifts them into three bands,
' writes the result as a zero-padded string, and copies the name and total flag unchanged.
' Rejected rows return False with nothing written to the typed row.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Common

Namespace Db

    ''' <summary>
    ''' MTM_医療費項目マスタ：データアクセスクラス
    ''' </summary>
    Public Class MTM_MED_COST_ITM
        Inherits DbAccess

        '変換元のフィールド名、移行先のフィールド名、変換先フィールドタイプ、長さ、ビュー、固定値、変換データ、固定長の時のフォーマット、固定長の時のパディング文字、頻度、編集方法、編集,setテーブルは 共通1.xlsm を参照

#Region "定数 "
        ' 移行先テーブル名（日本語）
        Private Const TO_TABLE_JPN As String = "MTM_医療費項目マスタ"

        ' アクセス実行時に指定するMDB 
        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        ' 変換する元テーブル名
        Private Const FROM_TABLE As String = "TM_医療費項目マスタ"

        ' 変換先テーブル名
        Private Const TO_TABLE As String = "MTM_MED_COST_ITM"

        ' SELECT文
        Private Const SELECT_SQL As String = _
        " SELECT 医療費項目コード," & _
        " 医療費項目名," & _
        " 合計対象フラグ" & _
        " FROM TM_医療費項目マスタ"

        ' 主キー（移行元）
        Private primaryKeys() As String = {"医療費項目コード"}

#End Region ' 定数


#Region "オーバーライド メソッド"

        ''' <summary>
        ''' データアダプター生成
        ''' </summary>
        ''' <param name="mssqlConn">SQLコネクション（移行先にアクセスする）</param>
        ''' <returns>SqlDataAdapterオブジェクト</returns>
        Protected Overrides Function createDataAdapter(mssqlConn As SqlConnection) As SqlDataAdapter
            ' The SqlDataAdapter is obtained from a typed table adapter created on every call.
            Dim ta As New MTM_MED_COST_ITMDataSetTableAdapters.MTM_MED_COST_ITMTableAdapter
            Return ta.GetAdapter
        End Function

        ''' <summary>
        ''' データセットを生成する
        ''' </summary>
        Protected Overrides Function createDataSet() As DataSet
            ' convertDataRow's CType calls depend on the row coming from this DataSet's table.
            Return New MTM_MED_COST_ITMDataSet
        End Function

        ''' <summary>
        ''' Accessデータベース（.mdb）名称
        ''' </summary>
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                ' Same source file as the other masters here.
                Return FROM_MDB
            End Get
        End Property

        ''' <summary>
        ''' 移行先テーブル名（日本語）
        ''' </summary>
        ''' <remarks>エラーログ出力時に使用する</remarks>
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                ' Japanese destination name for error logs.
                Return TO_TABLE_JPN
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                ' Must agree with the FROM clause of SELECT_SQL.
                Return FROM_TABLE
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル主キー名一覧
        ''' </summary>
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                ' The source key is checked and remapped in convertDataRow, so the destination key
                ' MED_COST_CD is not the raw source value.
                Return primaryKeys
            End Get
        End Property

        ''' <summary>
        ''' SELECT文
        ''' </summary>
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                ' Three columns, each read by name below; any rename must be made in both places.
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
            Dim row As MTM_MED_COST_ITMDataSet.MTM_MED_COST_ITMRow = CType(toRow, MTM_MED_COST_ITMDataSet.MTM_MED_COST_ITMRow)
            ' CType throws InvalidCastException if toRow is not an MTM_MED_COST_ITMRow.
            Dim tb As MTM_MED_COST_ITMDataSet.MTM_MED_COST_ITMDataTable = CType(row.Table, MTM_MED_COST_ITMDataSet.MTM_MED_COST_ITMDataTable)
            ' Receives the parsed code from Integer.TryParse and is then shifted in place. A
            ' DBNull code becomes "" through ToString and fails the first test. TryParse allows
            ' surrounding white space and a sign, so " 5" passes the length and range checks and
            ' yields 5 just as "05" does, while "-1" fails code > 0.
            Dim code As Integer = 0


            ' ********** 以降、移行元テーブルから移行先テーブルへの変換処理を行う **********

            '2	医療費項目コード	MED_COST_CD	nvarchar	2	1 ''			テーブル直	医療費項目コード P	ソースのnvarcharを引き継ぐ
            '10	医療費項目名	MED_COST_NM	nvarchar	10	10 ''			テーブル直	医療費項目名 ○		ソースのnvarcharを引き継ぐ
            '	合計対象フラグ	TOTAL_OBJECT_FLG	tinyint	1	30 ''			テーブル直	合計対象フラグ ○		ソースのbooleanを引き継ぐ

            ' 医療費項目コードは2桁の数値（01～30）のみ移行する
            If Not String.IsNullOrEmpty(reader("医療費項目コード").ToString()) AndAlso reader("医療費項目コード").ToString().Length = 2 AndAlso Integer.TryParse(reader("医療費項目コード").ToString(), code) AndAlso code > 0 AndAlso code < 31 Then

                ' 医療費項目コードの付け替え（01～10:そのまま、11～20:+5、21～30:+10）
                Select Case code
                    ' Codes 1–10 stay as they are. Select Case takes the first matching Is clause,
                    ' so the order of these cases sets the band edges.
                    Case Is <= 10
                    Case Is <= 20
                        ' Codes 11–20 become 16–25; for example, 15 becomes 20.
                        code += 5
                    Case Else
                        ' Codes 21–30 become 31–40; for example, 25 becomes 35. The resulting
                        ' bands 1–10, 16–25 and 31–40 do not overlap, so different numbers stay
                        ' different.
                        code += 10
                End Select

                ' The format "00" restores the leading zero lost in parsing, so 7 is written as
                ' "07" and 35 as "35", within the two-character destination width recorded above.
                setColumnData(code.ToString("00"), row, tb.MED_COST_CDColumn)
                setColumnData(reader("医療費項目名"), row, tb.MED_COST_NMColumn)
                ' 合計対象フラグ is a boolean in the source and goes to the tinyint TOTAL_OBJECT_FLG;
                ' conversion is left to setColumnData.
                setColumnData(reader("合計対象フラグ"), row, tb.TOTAL_OBJECT_FLGColumn)

                ''	最終更新日	LASTUPD_DT	datetime	23	100 ''			変換なし
                ''	最終更新者コード	LASTUPDUSER_CD	nvarchar	15	101 ''			変換なし

                row.LASTUPD_DT = Now

                ' Stamps LASTUPD_DT with Now and LASTUPDUSER_CD with the inherited UPDATE_ID, only
                ' for rows that passed the filter.
                row.LASTUPDUSER_CD = UPDATE_ID

                Return True
            Else
                ' Rejected codes such as "31", "5" or "AB" return False without setting errMsg or
                ' any column of the row. What happens to that row next is up to the caller.
                Return False
            End If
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

    End Class ' MTM_MED_COST_ITM

End Namespace
