' Migrates staff job-type rows from TM_職員職種マスタ in BT3DMAST.mdb into XTM_STAFFOPK one to one,
' accepting every row and stamping audit fields. The properties name the source file, table,
' select statement, key and target, and convertDataRow copies the five selected columns, sending
' 固定コード to FIXED_CD1. No view or index SQL is defined here.
Namespace Db
Public Class XTM_STAFFOPK
    Inherits VELRAVEL.Common.DbAccess

    '更新先SQLテーブル名（日本語）
    Private Const TO_TABLE_JPN As String = "MTM_職員職種マスタ"

    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    Private Const FROM_TABLE As String = "TM_職員職種マスタ"
    Private Const TO_TABLE As String = "XTM_STAFFOPK"

    ''' <summary>
    ''' Every column listed is read by name in convertDataRow; 固定コード is written to FIXED_CD1.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 職員職種コード, 職員職種, 職員職種略称名, 固定コード, 表示順 FROM TM_職員職種マスタ"

    ''' <summary>
    ''' Single key column of the source table.
    ''' </summary>
    Private primaryKeys() As String = New String() {"職員職種コード"}

  
    '------------------------------------------------------------
    'DataAdapter生成
    ' mssqlConn As SqlClient.SqlConnection
    ' 戻り値 SqlDataAdapter
    '------------------------------------------------------------
    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.XTM_STAFFOPKDataSetTableAdapters.XTM_STAFFOPKTableAdapter
        ' Generated TableAdapter supplies the adapter; mssqlConn is not used.
        Return adapter.GetAdapter
    End Function

    ' 新テーブルのデータを格納する器の初期化
    ' 戻り値 DataSet
    Protected Overrides Function createDataSet() As DataSet
        ' Returns a new, empty typed dataset for XTM_STAFFOPK.
        Return New VELRAVEL.XTM_STAFFOPKDataSet()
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
        Dim rowData As VELRAVEL.XTM_STAFFOPKDataSet.XTM_STAFFOPKRow = toRow
        ' 新テーブルセット
        Dim dataTable As VELRAVEL.XTM_STAFFOPKDataSet.XTM_STAFFOPKDataTable = rowData.Table

        ' 新テーブル：職員職種コード
        setColumnData(reader.Item("職員職種コード"), rowData, dataTable.STAFFOPK_CDColumn)
        ' 新テーブル：職員職種
        setColumnData(reader.Item("職員職種"), rowData, dataTable.STAFFOPK_NMColumn)
        ' 新テーブル：職員職種略称名
        setColumnData(reader.Item("職員職種略称名"), rowData, dataTable.STAFFOPK_RNMColumn)
        ' 新テーブル：固定コード
        setColumnData(reader.Item("固定コード"), rowData, dataTable.FIXED_CD1Column)
        ' 新テーブル：表示順
        setColumnData(reader.Item("表示順"), rowData, dataTable.DSPORDERColumn)

        ' 更新者、更新日
        rowData.LASTUPD_DT = Now
        ' Audit fields are stamped after the mapped columns: current time and UPDATE_ID.
        rowData.LASTUPDUSER_CD = UPDATE_ID

        ' The only return is True, so no job-type row is rejected and errMsg is left unset.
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
