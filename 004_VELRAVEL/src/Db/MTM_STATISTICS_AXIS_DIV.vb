' Describes how the statistics axis division pattern master is carried from the Access table
' TM_統計軸区分パターンマスタ in BT3DMAST.mdb into the SQL Server table MTM_STATISTICS_AXIS_DIV, as a DbAccess
' subclass. Read-only properties return the fixed names, the SELECT text and the three-column
' source key. Two factories supply a new typed dataset and its table adapter. convertDataRow fills
' one target row from the current reader record, copying ten fields and stamping the update time
' and user. Apart from the constant key array, no state is kept between calls.
Imports VELRAVEL.Common
Imports System.Data.OleDb

Namespace Db
''' <summary>
''' MTM_STATISTICS_AXIS_DIV      DbAccess Class
''' </summary>
Public Class MTM_STATISTICS_AXIS_DIV : Inherits DbAccess

#Region "定数定義"

    ' 振替先の枝番テーブル名
    Private Const TO_TABLE_JPN As String = "MTM_統計軸区分パターンマスタ"

    ''' <summary>変換元mdb</summary>
    Private Const FROM_MDB As String = "BT3DMAST.mdb"

    ''' <summary>変換元テーブル</summary>
    Private Const FROM_TABLE As String = "TM_統計軸区分パターンマスタ"

    ' 振替先テーブル
    Private Const TO_TABLE As String = "MTM_STATISTICS_AXIS_DIV"

    ''' <summary>
    ''' SELECT文
    ''' </summary>
    Private Const SELECT_SQL As String = _
            " SELECT" & _
                " 軸項目コード," & _
                " 軸区分パターンコード," & _
                " 区分番号," & _
                " 区分名," & _
                " 開始１," & _
                " 開始２," & _
                " 開始３," & _
                " 終了１," & _
                " 終了２," & _
                " 終了３" & _
            " FROM" & _
                " " & FROM_TABLE

#End Region

#Region "メンバー変数定義"
    ''' <summary>
    ''' Composite key of the source table, spelled as the Access column names used in SELECT_SQL,
    ''' not the English column names of the target; a record is identified only by all three values
    ''' together.
    ''' </summary>
    Private primaryKeys() As String = New String() {"軸項目コード", "軸区分パターンコード", "区分番号"}
#End Region

#Region "メソッド定義"

    ''' <summary>
    ''' DataAdapterを作成する
    ''' </summary>
    ''' <param name="mssqlConn">MSSQL接続</param>
    ''' <returns>DataAdapter</returns>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter

        ' A new generated table adapter is built on every call; the mssqlConn argument is not
        ' passed to it here.
        Dim adapter As New VELRAVEL.MTM_STATISTICS_AXIS_DIVDataSetTableAdapters.MTM_STATISTICS_AXIS_DIVTableAdapter

        ' DataTableのSelectCommand、InsertCommand、UpdateCommand、DeleteCommadが
        ' 設定されている前提でDataAdapterを取得
        Return adapter.GetAdapter

    End Function

    ''' <summary>
    ''' データセットを作成する
    ''' </summary>
    ''' <returns>データセット</returns>
    Protected Overrides Function createDataSet() As System.Data.DataSet

        ' Returns a new, empty typed dataset on each call, holding the MTM_STATISTICS_AXIS_DIV
        ' table whose rows convertDataRow casts to.
        Return New VELRAVEL.MTM_STATISTICS_AXIS_DIVDataSet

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
            ' Returns the shared array itself, not a copy, so changing an element from outside
            ' changes the key for every later call on this instance.
            Return primaryKeys
        End Get
    End Property

    ''' <summary>
    ''' SELECT文
    ''' </summary>
    ''' <returns>SELECT文</returns>
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' The query has no WHERE or ORDER BY, so every source row is read, in whatever order
            ' the provider returns.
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

        ' CType throws InvalidCastException when toRow is not a row of the typed
        ' MTM_STATISTICS_AXIS_DIV table, so the row must come from the dataset built by
        ' createDataSet.
        Dim row As MTM_STATISTICS_AXIS_DIVDataSet.MTM_STATISTICS_AXIS_DIVRow = CType(toRow, MTM_STATISTICS_AXIS_DIVDataSet.MTM_STATISTICS_AXIS_DIVRow)
        ' The typed table is taken from the row itself to reach its column objects. Fields are
        ' then read by Access column name, and reader(name) throws when a name is missing from
        ' SELECT_SQL. LASTUPD_DT is read from the clock for each row, so rows from one run can
        ' carry different times.
        Dim dt As MTM_STATISTICS_AXIS_DIVDataSet.MTM_STATISTICS_AXIS_DIVDataTable = CType(row.Table, MTM_STATISTICS_AXIS_DIVDataSet.MTM_STATISTICS_AXIS_DIVDataTable)

        '----------------------------------------
        ' 各項目をセット
        '----------------------------------------
        ' 軸項目コード
        setColumnData(reader("軸項目コード"), row, dt.AXIS_ITM_CDColumn)
        ' 軸区分パターンコード
        setColumnData(reader("軸区分パターンコード"), row, dt.AXIS_DIV_PTN_CDColumn)
        ' 区分番号
        setColumnData(reader("区分番号"), row, dt.DIV_NOColumn)
        ' 区分名
        setColumnData(reader("区分名"), row, dt.DIV_NMColumn)
        ' 開始１
        setColumnData(reader("開始１"), row, dt.START1Column)
        ' 開始２
        setColumnData(reader("開始２"), row, dt.START2Column)
        ' 開始３
        setColumnData(reader("開始３"), row, dt.START3Column)
        ' 終了１
        setColumnData(reader("終了１"), row, dt.END1Column)
        ' 終了２
        setColumnData(reader("終了２"), row, dt.END2Column)
        ' 終了３
        setColumnData(reader("終了３"), row, dt.END3Column)
        ' 最終更新日
        row.LASTUPD_DT = Now()
        ' 最終更新者コード
        row.LASTUPDUSER_CD = UPDATE_ID

        ' Always reports success: errMsg is never set and conn is not used, so any failure in this
        ' mapping surfaces only as an exception.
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
