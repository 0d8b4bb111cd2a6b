' Copies TM_病名転帰マスタ from BT3DMAST.mdb into MTM_DISEASE_OUTCOME using the DbAccess hooks. The
' properties pass DbAccess the source file, the tables, a five-column query and the single key
' 病名転帰コード. The two factory methods supply the typed adapter and dataset for the target.
' convertDataRow copies code, name, short name, fixed code and display order into one typed row,
' then stamps it with the current time and UPDATE_ID.
Option Strict Off
Option Explicit On

Namespace Db
''' <summary>
''' BT3DMAST.mdb（TM_病名転帰マスタ）をBT4VELRAVEL（MTM_病名転帰マスタ）へコピー
''' </summary>
Public Class MTM_DISEASE_OUTCOME
    Inherits VELRAVEL.Common.DbAccess

#Region "定数"

    ''' <summary>コピー先テーブル名称（改善後・日本語）</summary>
    Private Const TO_TABLE_JPN As String = "MTM_病名転帰マスタ"
    ''' <summary>コピー元Mdbファイル名</summary>
    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    ''' <summary>コピー元テーブル名</summary>
    Private Const FROM_TABLE As String = "TM_病名転帰マスタ"
    ''' <summary>コピー先テーブル名</summary>
    Private Const TO_TABLE As String = "MTM_DISEASE_OUTCOME"
    ''' <summary>コピー元検索用SQL</summary>
    Private Const SELECT_SQL As String = _
            " SELECT" + _
                " 病名転帰コード," + _
                " 病名転帰," + _
                " 病名転帰略称名," + _
                " 固定コード," + _
                " 表示順" + _
             " FROM" + _
                " TM_病名転帰マスタ"

#End Region

#Region "プロパティ"

    ''' <summary>PrimaryKey格納配列</summary>
    Dim primaryKeys() As String = {"病名転帰コード"}

#End Region

#Region "関数"

    ''' <summary>
    ''' アダプタ作成
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
                               As System.Data.SqlClient.SqlDataAdapter

        ' Returns the SqlDataAdapter of the generated MTM_DISEASE_OUTCOME table adapter, matched
        ' with the typed dataset from createDataSet.
        Dim daMain As New VELRAVEL.MTM_DISEASE_OUTCOMEDataSetTableAdapters.MTM_DISEASE_OUTCOMETableAdapter
        Return daMain.GetAdapter()
    End Function

    ''' <summary>
    ''' コピー先データセット作成
    ''' </summary>
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' convertDataRow casts each toRow to MTM_DISEASE_OUTCOMERow, so the rows it receives must
        ' belong to this dataset's table.
        Return New VELRAVEL.MTM_DISEASE_OUTCOMEDataSet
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
            ' Returns the field's own one-element array rather than a copy.
            Return primaryKeys
        End Get
    End Property

    ''' <summary>コピー元検索用SQL文</summary> 
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' The query must keep each of the five names read in convertDataRow, or the reader
            ' indexer throws IndexOutOfRangeException.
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
        Dim row As VELRAVEL.MTM_DISEASE_OUTCOMEDataSet.MTM_DISEASE_OUTCOMERow = CType(toRow, VELRAVEL.MTM_DISEASE_OUTCOMEDataSet.MTM_DISEASE_OUTCOMERow)
        ' The table is taken from the row so that the column objects below refer to the same table
        ' instance as the row.
        Dim dtTo As VELRAVEL.MTM_DISEASE_OUTCOMEDataSet.MTM_DISEASE_OUTCOMEDataTable = CType(row.Table, VELRAVEL.MTM_DISEASE_OUTCOMEDataSet.MTM_DISEASE_OUTCOMEDataTable)

        ' Five columns are copied by name in the order of the query, and a DBNull value reaches
        ' setColumnData as is.
        setColumnData(reader("病名転帰コード"), row, dtTo.DISEASE_OUTCOME_CDColumn)
        setColumnData(reader("病名転帰"), row, dtTo.DISEASE_OUTCOME_NMColumn)
        setColumnData(reader("病名転帰略称名"), row, dtTo.DISEASE_OUTCOME_RNMColumn)
        setColumnData(reader("固定コード"), row, dtTo.FIXED_CDColumn)
        setColumnData(reader("表示順"), row, dtTo.DSPORDERColumn)

        ' No date or user is selected from the source, so LASTUPD_DT records when this conversion
        ' ran and the user comes from UPDATE_ID.
        row.LASTUPD_DT = Now
        row.LASTUPDUSER_CD = UPDATE_ID

        ' No path reports failure through the return value or errMsg.
        Return True

    End Function

    ''' <summary>
    ''' コピー先テーブル名称（改善後・英字）
    ''' </summary>
    Public Overrides ReadOnly Property toTableName() As String
        Get
            ' English target name from TO_TABLE, paired with toTableNameJpn.
            Return TO_TABLE
        End Get
    End Property

#End Region


End Class
End Namespace
