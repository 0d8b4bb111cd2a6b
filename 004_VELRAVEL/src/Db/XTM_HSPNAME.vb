' Copies hospital name rows from TM_病院名マスタ in BT3DMAST.mdb into XTM_HSPNAME one to one. The
' overridden properties supply the source file and table, the select statement, the key column and
' the target names. createDataAdapter and createDataSet supply the typed adapter and dataset for
' the target. convertDataRow fills one target row per source row, copying each selected column and
' stamping audit fields, and rejects none.
Namespace Db
Public Class XTM_HSPNAME
    Inherits VELRAVEL.Common.DbAccess

    '更新先SQLテーブル名（日本語）
    Private Const TO_TABLE_JPN As String = "XTM_病院名マスタ"

    ''' <summary>
    ''' Source file and table, plus the SQL Server table that receives the rows.
    ''' </summary>
    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    Private Const FROM_TABLE As String = "TM_病院名マスタ"
    Private Const TO_TABLE As String = "XTM_HSPNAME"

    ''' <summary>
    ''' Every column named here is read by name in convertDataRow; removing one makes that
    ''' reader.Item call fail at run time.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT ＩＤ, 病院コード, 病院名, 郵便番号, 住所１, 住所２, ＴＥＬ, ＦＡＸ, 病床数 FROM TM_病院名マスタ"

    ''' <summary>
    ''' The key column name uses full-width letters and must match the source table exactly.
    ''' </summary>
    Private primaryKeys() As String = New String() {"ＩＤ"}

    '------------------------------------------------------------
    'DataAdapter生成
    '------------------------------------------------------------
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' Adapter comes from the generated TableAdapter; mssqlConn is not used.
        Dim adapter As New VELRAVEL.XTM_HSPNAMEDataSetTableAdapters.XTM_HSPNAMETableAdapter
        Return adapter.GetAdapter()
    End Function

    '------------------------------------------------------------
    'データセット生成
    '------------------------------------------------------------
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' Returns a new, empty typed dataset for XTM_HSPNAME.
        Return New VELRAVEL.XTM_HSPNAMEDataSet
    End Function

    '------------------------------------------------------------
    '旧mdb名称
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    '------------------------------------------------------------
    '更新先SQLテーブル名（日本語）
    '------------------------------------------------------------
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            ' Display name of the target, the kind of text written into completion log lines such
            ' as the one XTM_ENV builds.
            Return TO_TABLE_JPN
        End Get
    End Property

    '------------------------------------------------------------
    '更新元テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property
    '------------------------------------------------------------
    '旧プライマリキーフィールド配列
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    '------------------------------------------------------------
    'SELECT文
    '------------------------------------------------------------

    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property
    '------------------------------------------------------------
    '新旧データ編集処理
    '------------------------------------------------------------
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader,
                                                ByVal toRow As DataRow,
                                                ByRef errMsg As String,
                                                ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean
        ' 新テーブル行セット
        Dim rowData As VELRAVEL.XTM_HSPNAMEDataSet.XTM_HSPNAMERow = toRow
        ' 新テーブルセット
        Dim dataTable As VELRAVEL.XTM_HSPNAMEDataSet.XTM_HSPNAMEDataTable = rowData.Table
        ' データ取得

        ' 新テーブル：ID
        setColumnData(reader.Item("ＩＤ"), rowData, dataTable.IDColumn)
        ' 新テーブル：病院コード
        setColumnData(reader.Item("病院コード"), rowData, dataTable.HSP_CDColumn)
        ' 新テーブル：病院名
        setColumnData(reader.Item("病院名"), rowData, dataTable.HSP_NMColumn)
        ' 新テーブル：郵便番号
        setColumnData(reader.Item("郵便番号"), rowData, dataTable.ZIP_CDColumn)
        ' 新テーブル：住所１
        setColumnData(reader.Item("住所１"), rowData, dataTable.ADDRESS_NMColumn)
        ' 新テーブル：住所２
        setColumnData(reader.Item("住所２"), rowData, dataTable.DPM_NMColumn)
        ' 新テーブル：電話番号
        setColumnData(reader.Item("ＴＥＬ"), rowData, dataTable.TELNUMBERColumn)
        ' 新テーブル：FAX番号
        setColumnData(reader.Item("ＦＡＸ"), rowData, dataTable.FAXNUMBERColumn)
        ' 新テーブル：病床数
        setColumnData(reader.Item("病床数"), rowData, dataTable.BEDCOUNTColumn)

        ' Audit fields are set after the mapped columns: current time and UPDATE_ID.
        rowData.LASTUPD_DT = Now
        rowData.LASTUPDUSER_CD = UPDATE_ID

        ' The only return is True, so no source row is rejected here and errMsg is left unset.
        Return True
    End Function

    '------------------------------------------------------------
    '新テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

End Class
End Namespace
