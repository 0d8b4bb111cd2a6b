' Describes how the variance presence master moves from TM_バリアンス有無マスタ in BT3DMAST.mdb into the SQL
' Server table MTM_VARIANCE_CHK, as a DbAccess subclass. The properties give constant names, the
' SELECT text and a one-column key. Two factories return a new typed dataset and table adapter.
' convertDataRow copies code, name and display order into one typed row, then records the update
' time and user.
Imports VELRAVEL.Common
Imports System.Data.OleDb

Namespace Db
''' <summary>
''' MTM_VARIANCE_CHK      DbAccess Class
''' </summary>
Public Class MTM_VARIANCE_CHK : Inherits DbAccess

#Region "定数定義"

    ' 振替先の枝番テーブル名
    Private Const TO_TABLE_JPN As String = "MTM_バリアンス有無マスタ"

    ''' <summary>変換元mdb</summary>
    Private Const FROM_MDB As String = "BT3DMAST.mdb"

    ''' <summary>変換元テーブル</summary>
    Private Const FROM_TABLE As String = "TM_バリアンス有無マスタ"

    ' 振替先テーブル
    Private Const TO_TABLE As String = "MTM_VARIANCE_CHK"

    ''' <summary>
    ''' SELECT文
    ''' </summary>
    Private Const SELECT_SQL As String = _
            " SELECT" & _
                " バリアンス有無コード," & _
                " バリアンス有無," & _
                " 表示順" & _
            " FROM" & _
                " " & FROM_TABLE

#End Region

#Region "メンバー変数定義"
    ''' <summary>
    ''' One-column source key, written with the Access column name that SELECT_SQL reads.
    ''' </summary>
    Private primaryKeys() As String = New String() {"バリアンス有無コード"}
#End Region

#Region "メソッド定義"

    ''' <summary>
    ''' DataAdapterを作成する
    ''' </summary>
    ''' <param name="mssqlConn">MSSQL接続</param>
    ''' <returns>DataAdapter</returns>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter

        ' Creates a new generated table adapter per call; mssqlConn is not passed on here.
        Dim adapter As New VELRAVEL.MTM_VARIANCE_CHKDataSetTableAdapters.MTM_VARIANCE_CHKTableAdapter

        ' DataTableのSelectCommand、InsertCommand、UpdateCommand、DeleteCommadが
        ' 設定されている前提でDataAdapterを取得
        Return adapter.GetAdapter

    End Function

    ''' <summary>
    ''' データセットを作成する
    ''' </summary>
    ''' <returns>データセット</returns>
    Protected Overrides Function createDataSet() As System.Data.DataSet

        ' Returns a fresh, empty typed dataset whose MTM_VARIANCE_CHK table supplies the rows
        ' convertDataRow casts.
        Return New VELRAVEL.MTM_VARIANCE_CHKDataSet

    End Function

    ''' <summary>
    ''' 変換元mdb名
    ''' </summary>
    ''' <returns>変換元mdb名</returns>
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    ''' <summary>
    ''' 変換先テーブル名（日本語）
    ''' </summary>
    ''' <returns>変換先テーブル名（日本語）</returns>
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    ''' <summary>
    ''' 変換元テーブル名
    ''' </summary>
    ''' <returns>変換元テーブル名</returns>
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    ''' <summary>
    ''' 変換元テーブルの主キー（複数）
    ''' </summary>
    ''' <returns>変換元テーブルの主キー（複数）</returns>
    ''' <remarks>複合キーの場合</remarks>
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            ' Returns the shared array, not a copy, so an outside edit to it affects every later
            ' read.
            Return primaryKeys
        End Get
    End Property

    ''' <summary>
    ''' SELECT文
    ''' </summary>
    ''' <returns>SELECT文</returns>
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' All rows of the source table are selected, unfiltered and unsorted.
            Return SELECT_SQL
        End Get
    End Property

    ''' <summary>
    ''' DataRowへの変換
    ''' </summary>
    ''' <param name="reader">レコードセット</param>
    ''' <param name="toRow">DataRow</param>
    ''' <param name="errMsg">エラーメッセージ</param>
    ''' <param name="conn">コネクション　サブクエリで使用</param>
    Protected Overrides Function convertDataRow(ByVal reader As OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

        ' Throws InvalidCastException when toRow is not a MTM_VARIANCE_CHK row, so it must come
        ' from the createDataSet dataset.
        Dim row As MTM_VARIANCE_CHKDataSet.MTM_VARIANCE_CHKRow = CType(toRow, MTM_VARIANCE_CHKDataSet.MTM_VARIANCE_CHKRow)
        ' The typed table is reached through the row for its column objects. The three reader
        ' fields are then read by Access name, and a name missing from SELECT_SQL throws.
        ' LASTUPD_DT takes the clock per row, so rows from one run can differ in time.
        Dim dt As MTM_VARIANCE_CHKDataSet.MTM_VARIANCE_CHKDataTable = CType(row.Table, MTM_VARIANCE_CHKDataSet.MTM_VARIANCE_CHKDataTable)

        '----------------------------------------
        ' 各項目をセット
        '----------------------------------------
        ' バリアンス有無コード
        setColumnData(reader("バリアンス有無コード"), row, dt.VARIANCE_CHK_CDColumn)
        ' バリアンス有無
        setColumnData(reader("バリアンス有無"), row, dt.VARIANCE_CHK_NMColumn)
        ' 表示順
        setColumnData(reader("表示順"), row, dt.DSPORDERColumn)
        ' 最終更新日
        row.LASTUPD_DT = Now()
        ' 最終更新者コード
        row.LASTUPDUSER_CD = UPDATE_ID

        ' Always returns True: errMsg stays unset and conn unused, so a failure only shows as an
        ' exception.
        Return True

    End Function

    ''' <summary>
    ''' 変換先テーブル名
    ''' </summary>
    ''' <returns>変換先テーブル名</returns>
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

#End Region


End Class
End Namespace
