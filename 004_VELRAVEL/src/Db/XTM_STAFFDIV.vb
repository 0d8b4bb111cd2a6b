' Migrates staff department rows from TM_職員部門マスタ in BT3DMAST.mdb into XTM_STAFFDIV one to one,
' accepting every row and stamping audit fields. It also carries SQL that drops, recreates and
' indexes a schema-bound view named TM_職員部門マスタ over XTM_STAFFDIV, with columns aliased back to the
' old Japanese names. The three statements depend on each other and have to run in drop, create,
' index order.
Namespace Db
Public Class XTM_STAFFDIV
    Inherits VELRAVEL.Common.DbAccess

    '更新先SQLテーブル名（日本語）
    Private Const TO_TABLE_JPN As String = "MTM_職員部門マスタ"

    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    Private Const FROM_TABLE As String = "TM_職員部門マスタ"
    Private Const TO_TABLE As String = "XTM_STAFFDIV"

    ''' <summary>
    ''' Each selected column is read by name in convertDataRow; the names must match exactly.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 職員部門コード, 職員部門, 職員部門略称名, 非表示フラグ, 表示順 FROM TM_職員部門マスタ"

    ''' <summary>
    ''' Same column the view's unique clustered index is built on.
    ''' </summary>
    Private primaryKeys() As String = New String() {"職員部門コード"}

    ''' <summary>
    ''' IF EXISTS lets this run whether or not the view exists; it must precede createViewSQL, since
    ''' CREATE VIEW fails when the name is taken.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String = "IF  EXISTS (SELECT * FROM sys.views " & _
                                                    "WHERE object_id = OBJECT_ID(N'[dbo].[TM_職員部門マスタ]'))" & _
                                                    "DROP VIEW [dbo].[TM_職員部門マスタ]"

    ''' <summary>
    ''' SCHEMABINDING with the two-part name dbo.XTM_STAFFDIV is required for the index below, and
    ''' while the view exists the referenced columns of XTM_STAFFDIV cannot be altered or dropped.
    ''' </summary>
    Protected Overrides Property createViewSQL As String = _
        "CREATE VIEW [dbo].[TM_職員部門マスタ] " & _
        "WITH SCHEMABINDING " & _
        "AS " & _
        "SELECT STAFFDIV_CD AS 職員部門コード, STAFFDIV_NM AS 職員部門, STAFFDIV_RNM AS 職員部門略称名, " & _
        "NONDSP_FLG AS 非表示フラグ, DSPORDER AS 表示順, LASTUPDUSER_CD AS 更新者コード, " & _
        "LASTUPD_DT AS 更新日 FROM dbo.XTM_STAFFDIV"

    ''' <summary>
    ''' Needs the view from createViewSQL; as a unique index it fails if XTM_STAFFDIV holds
    ''' duplicate STAFFDIV_CD values.
    ''' </summary>
    Protected Overrides Property createIndexSQL As String = _
            "CREATE UNIQUE CLUSTERED INDEX [IV_TM_職員部門マスタ] " & _
            "ON [dbo].[TM_職員部門マスタ] " & _
            "(" & _
            "[職員部門コード] ASC" & _
            ")" & _
            "WITH " & _
            "(" & _
            "PAD_INDEX  = OFF" & _
            ", STATISTICS_NORECOMPUTE  = OFF" & _
            ", SORT_IN_TEMPDB = OFF" & _
            ", IGNORE_DUP_KEY = OFF" & _
            ", DROP_EXISTING = OFF" & _
            ", ONLINE = OFF" & _
            ", ALLOW_ROW_LOCKS  = ON" & _
            ", ALLOW_PAGE_LOCKS  = ON" & _
            ")" & _
            " ON [PRIMARY]"
    '------------------------------------------------------------
    'DataAdapter生成
    ' mssqlConn As SqlClient.SqlConnection
    ' 戻り値 SqlDataAdapter
    '------------------------------------------------------------
    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.XTM_STAFFDIVDataSetTableAdapters.XTM_STAFFDIVTableAdapter
        ' Generated TableAdapter supplies the adapter; mssqlConn is not used.
        Return adapter.GetAdapter
    End Function

    ' 新テーブルのデータを格納する器の初期化
    ' 戻り値 DataSet
    Protected Overrides Function createDataSet() As DataSet
        ' Returns a new, empty typed dataset for XTM_STAFFDIV.
        Return New VELRAVEL.XTM_STAFFDIVDataSet()
    End Function

    '------------------------------------------------------------
    ' 旧mdb名称
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    '------------------------------------------------------------
    ' 更新先SQLテーブル名（日本語）
    ' 戻り値：　テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    '------------------------------------------------------------
    ' 更新元テーブル名
    ' 戻り値：　テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    '------------------------------------------------------------
    ' 旧プライマリキーフィールド配列
    ' 戻り値：　primaryKeys 
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    '------------------------------------------------------------
    ' SELECT文
    ' 戻り値：　selectSQL 
    '------------------------------------------------------------

    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property

    '------------------------------------------------------------
    ' 新旧データ編集処理
    ' 引数：　reader　旧データリーダー
    ' 引数：　toRow　新データ行
    ' 戻り値＝True(処理正常)、False(設定NG＝エラーのため書込み中止)
    '------------------------------------------------------------
    Protected Overrides Function convertDataRow(
                                           ByVal reader As System.Data.OleDb.OleDbDataReader,
                                           ByVal toRow As DataRow,
                                           ByRef errMsg As String,
                                           ByVal conn As OleDb.OleDbConnection
                                          ) As Boolean
        ' 新テーブル行セット
        Dim rowData As VELRAVEL.XTM_STAFFDIVDataSet.XTM_STAFFDIVRow = toRow
        ' 新テーブルセット
        Dim dataTable As VELRAVEL.XTM_STAFFDIVDataSet.XTM_STAFFDIVDataTable = rowData.Table

        ' 新テーブル：職員部門コード
        setColumnData(reader.Item("職員部門コード"), rowData, dataTable.STAFFDIV_CDColumn)
        ' 新テーブル：職員部門
        setColumnData(reader.Item("職員部門"), rowData, dataTable.STAFFDIV_NMColumn)
        ' 新テーブル：職員部門略称名
        setColumnData(reader.Item("職員部門略称名"), rowData, dataTable.STAFFDIV_RNMColumn)
        ' 新テーブル：非表示フラグ
        setColumnData(reader.Item("非表示フラグ"), rowData, dataTable.NONDSP_FLGColumn)
        ' 新テーブル：表示順
        setColumnData(reader.Item("表示順"), rowData, dataTable.DSPORDERColumn)

        ' 更新者、更新日
        rowData.LASTUPD_DT = Now
        ' Audit fields are set after every mapped column: current time and UPDATE_ID.
        rowData.LASTUPDUSER_CD = UPDATE_ID

        ' The only return is True, so no department row is rejected and errMsg is left unset.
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
