' Copies the lending-item location master from the Access table TM_貸出物所在場所マスタ into the SQL Server
' table MTM_LENDITEM_LCT through the DbAccess hooks. The constants give the source names, the key
' and the SELECT. createDataSet and createDataAdapter supply the typed dataset and its generated
' adapter. convertDataRow copies five columns into one typed row and stamps the update columns.
Namespace Db
Public Class MTM_LENDITEM_LCT : Inherits Common.DbAccess

#Region "定数定義（変更可）"
    Private Const TO_TABLE_JPN As String = "MTM_貸出物所在場所マスタ"       ' 変換先テーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"                     ' 変換元DB名
    Private Const FROM_TABLE = "TM_貸出物所在場所マスタ"                  ' 変換元テーブル
    Private Const TO_TABLE As String = "MTM_LENDITEM_LCT"                  ' 変換先テーブル(SQL格納用)
    Private Const SELECT_SQL As String = _
           " SELECT 所在場所コード, 所在場所, 所在場所略称名, 固定コード, 表示順" _
         & " FROM TM_貸出物所在場所マスタ"

    ''' <summary>
    ''' Unlike the storage-location master, the key has no item code, so each 所在場所コード must be unique
    ''' across the whole source table.
    ''' </summary>
    Private primaryKeys() As String = {"所在場所コード"}
#End Region

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.MTM_LENDITEM_LCTDataSetTableAdapters.MTM_LENDITEM_LCTTableAdapter
        Return adapter.GetAdapter
    End Function
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New MTM_LENDITEM_LCTDataSet
    End Function

#Region "定数返却関数"
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property
#End Region

    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        ' The implicit cast throws InvalidCastException unless toRow belongs to the typed
        ' MTM_LENDITEM_LCT table.
        Dim cRow As MTM_LENDITEM_LCTDataSet.MTM_LENDITEM_LCTRow = toRow
        Dim cTbl As MTM_LENDITEM_LCTDataSet.MTM_LENDITEM_LCTDataTable = cRow.Table

        ' The location columns map to LCT_CD, LCT_NM and LCT_RNM, and each reader name must match
        ' the SELECT text exactly.
        setColumnData(reader("所在場所コード"), cRow, cTbl.LCT_CDColumn)
        setColumnData(reader("所在場所"), cRow, cTbl.LCT_NMColumn)
        setColumnData(reader("所在場所略称名"), cRow, cTbl.LCT_RNMColumn)
        setColumnData(reader("固定コード"), cRow, cTbl.FIXED_CDColumn)
        setColumnData(reader("表示順"), cRow, cTbl.DSPORDERColumn)

        ' LASTUPD_DT and LASTUPDUSER_CD come from the local clock and the inherited UPDATE_ID at
        ' conversion, not from the source record.
        cRow.LASTUPD_DT = Now
        cRow.LASTUPDUSER_CD = UPDATE_ID
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property
End Class
End Namespace
