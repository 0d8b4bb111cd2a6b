' Copies every row of TM_病名修飾語マスタ in BT3DMAST.mdb into the MTM_DISEASE_MDFR table by overriding
' the DbAccess hooks. The read-only properties give DbAccess the source file, the tables, the
' select query and the key columns. createDataAdapter and createDataSet supply the typed target
' adapter and dataset. convertDataRow fills one typed target row from the reader's current record:
' thirteen columns are copied by name, the update date falls back to the current time when the
' source has none, and the update user is always set from UPDATE_ID.
Option Strict Off
Option Explicit On

Namespace Db
''' <summary>
''' BT3DMAST.mdb（TM_病名修飾語マスタ）をBT4VELRAVEL（MTM_病名修飾語マスタ）へコピー
''' </summary>
Public Class MTM_DISEASE_MDFR
    Inherits VELRAVEL.Common.DbAccess

#Region "定数"
    ''' <summary>コピー先テーブル名称（改善後・日本語）</summary>
    Private Const TO_TABLE_JPN As String = "MTM_病名修飾語マスタ"
    ''' <summary>コピー元Mdbファイル名</summary>
    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    ''' <summary>コピー元テーブル名</summary>
    Private Const FROM_TABLE As String = "TM_病名修飾語マスタ"
    ''' <summary>コピー先テーブル名（MTM_DISEASE_MDFR）</summary>
    Private Const TO_TABLE As String = "MTM_DISEASE_MDFR"
    ''' <summary>コピー元検索用SQL</summary>
    Private Const SELECT_SQL As String = _
            " SELECT" + _
                " 管理記号," + _
                " 管理番号," + _
                " 修飾語表記," + _
                " 修飾語表記カナ," + _
                " 修飾語コード," + _
                " 接続位置区分," + _
                " 修飾語区分," + _
                " 排他グループコード," + _
                " レセ電算修飾語コード," + _
                " 非表示フラグ," + _
                " 表示分類フラグ１," + _
                " 表示分類フラグ２," + _
                " 表示分類フラグ３," + _
                " 最終更新日" + _
            " FROM" + _
                " TM_病名修飾語マスタ"

#End Region

#Region "プロパティ"
    ''' <summary>PrimaryKey格納配列</summary>
    Dim primaryKeys() As String = {"管理記号", "管理番号"}

#End Region

#Region "関数"

    ''' <summary>
    ''' アダプタ作成
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
                               As System.Data.SqlClient.SqlDataAdapter

        ' Returns the SqlDataAdapter obtained from the generated MTM_DISEASE_MDFR table adapter,
        ' which pairs with the typed dataset built in createDataSet.
        Dim daMain As New VELRAVEL.MTM_DISEASE_MDFRDataSetTableAdapters.MTM_DISEASE_MDFRTableAdapter
        Return daMain.GetAdapter()
    End Function

    ''' <summary>
    ''' コピー先データセット作成
    ''' </summary>
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' convertDataRow casts toRow to MTM_DISEASE_MDFRRow, so rows handed to it must come from
        ' this dataset's table; any other row type throws InvalidCastException.
        Return New VELRAVEL.MTM_DISEASE_MDFRDataSet
    End Function

#End Region

#Region "処理区分ごとに変わるプロパティ"
    ''' <summary>コピー元Mdbファイル名</summary>
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    ''' <summary>コピー先テーブル日本語名</summary>
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    ''' <summary>コピー元テーブル名</summary>
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    ''' <summary>PrimaryKey格納変派列返却用プロパティ</summary>
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            ' Hands out the field's own array, not a copy; both names are source columns and both
            ' appear in SELECT_SQL.
            Return primaryKeys
        End Get
    End Property

    ''' <summary>コピー元検索用SQL文</summary> 
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' Every column that convertDataRow reads by name must stay in this list, or the reader
            ' indexer throws IndexOutOfRangeException during conversion.
            Return SELECT_SQL
        End Get
    End Property

#End Region

#Region "コピー元データをコピー先のデータセットに移し換えるメソッド"

    ''' <summary>
    '''　1行のデータを変換するメソッド
    ''' </summary>
    ''' <param name="reader">コピー元テーブルデータリーダ</param>
    ''' <param name="toRow">コピー先テーブルデータロウ</param>
    ''' <returns>変換成否（Boolean型 True:成功 False:失敗）</returns>
    ''' <remarks>コピー先データロウに以下の通り設定する</remarks>
    Protected Overrides Function convertDataRow( _
                                    ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                    ByVal toRow As System.Data.DataRow, _
                                    ByRef errMsg As String, _
                                    ByVal conn As System.Data.OleDb.OleDbConnection _
                                            ) _
                                                As Boolean
        Dim row As VELRAVEL.MTM_DISEASE_MDFRDataSet.MTM_DISEASE_MDFRRow = CType(toRow, VELRAVEL.MTM_DISEASE_MDFRDataSet.MTM_DISEASE_MDFRRow)
        ' The typed table is taken from the row itself, so the column objects passed to
        ' setColumnData belong to the same table as the row.
        Dim dtTo As VELRAVEL.MTM_DISEASE_MDFRDataSet.MTM_DISEASE_MDFRDataTable = CType(row.Table, VELRAVEL.MTM_DISEASE_MDFRDataSet.MTM_DISEASE_MDFRDataTable)


        ' Source columns map by name to English target columns, and the raw reader value, possibly
        ' DBNull, goes to setColumnData unchanged.
        setColumnData(reader("管理記号"), row, dtTo.MNG_DIVColumn)
        setColumnData(reader("管理番号"), row, dtTo.MNG_NOColumn)
        setColumnData(reader("修飾語表記"), row, dtTo.MDFR_NMColumn)
        setColumnData(reader("修飾語表記カナ"), row, dtTo.MDFR_KNMColumn)
        setColumnData(reader("修飾語コード"), row, dtTo.MDFR_CDColumn)
        setColumnData(reader("接続位置区分"), row, dtTo.CONNECT_POSITION_DIVColumn)
        setColumnData(reader("修飾語区分"), row, dtTo.MDFR_DIVColumn)
        setColumnData(reader("排他グループコード"), row, dtTo.EXCLUSIVE_GRP_CDColumn)
        setColumnData(reader("レセ電算修飾語コード"), row, dtTo.RECEIPT_MDFR_CDColumn)
        setColumnData(reader("非表示フラグ"), row, dtTo.NONDSP_FLGColumn)
        setColumnData(reader("表示分類フラグ１"), row, dtTo.DSP_GRP1_FLGColumn)
        setColumnData(reader("表示分類フラグ２"), row, dtTo.DSP_GRP2_FLGColumn)
        setColumnData(reader("表示分類フラグ３"), row, dtTo.DSP_GRP3_FLGColumn)

        'Null許容対応
        If String.IsNullOrEmpty(reader("最終更新日").ToString) = True Then

            ' DBNull.ToString returns an empty string, so a record with no 最終更新日 lands here and is
            ' stamped with the local time of conversion instead of staying null.
            row.LASTUPD_DT = Now

        Else

            ' A present date is copied as is, so this table keeps the source's update date, while
            ' the other converters in this set always stamp Now.
            setColumnData(reader("最終更新日"), row, dtTo.LASTUPD_DTColumn)

        End If

        ' The source query has no user column, so every row gets UPDATE_ID.
        row.LASTUPDUSER_CD = UPDATE_ID

        ' No branch returns False or sets errMsg, so problems show up as exceptions rather than as
        ' a False result.
        Return True

    End Function

    ''' <summary>
    ''' コピー先テーブル名称（改善後・英字）
    ''' </summary>
    Public Overrides ReadOnly Property toTableName() As String
        Get
            ' English counterpart of toTableNameJpn, taken from TO_TABLE.
            Return TO_TABLE
        End Get
    End Property

#End Region

End Class
End Namespace
