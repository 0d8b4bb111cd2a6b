' Copies the lending-item storage-location master from the Access table TM_貸出物保管場所マスタ into the SQL
' Server table MTM_LENDITEM_KEEPLCT through the DbAccess hooks. The constants give the source
' names, a two-column key and the SELECT. createDataSet and createDataAdapter supply the typed
' dataset and its generated adapter. convertDataRow copies seven columns, including a second fixed
' code, into one typed row and stamps the update columns.
Namespace Db
Public Class MTM_LENDITEM_KEEPLCT : Inherits Common.DbAccess

#Region "定数定義（変更可）"
    Private Const TO_TABLE_JPN As String = "MTM_貸出物保管場所マスタ"         ' 変換先テーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"                       ' 変換元DB名
    Private Const FROM_TABLE = "TM_貸出物保管場所マスタ"                    ' 変換元テーブル
    Private Const TO_TABLE As String = "MTM_LENDITEM_KEEPLCT"               ' 変換先テーブル(SQL格納用)
    ''' <summary>
    ''' convertDataRow reads each column by name, so the column order here does not have to match
    ''' the order of the assignments there. 固定コード２ is written with a full-width ２.
    ''' </summary>
    Private Const SELECT_SQL As String = _
           " SELECT 貸出物コード, 保管場所コード, 保管場所, 保管場所略称名, 固定コード, 表示順, 固定コード２" _
         & " FROM TM_貸出物保管場所マスタ"

    ''' <summary>
    ''' Storage locations are keyed per item, so one 保管場所コード can appear once under each 貸出物コード but
    ''' only once per pair.
    ''' </summary>
    Private primaryKeys() As String = {"貸出物コード", "保管場所コード"}
#End Region

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.MTM_LENDITEM_KEEPLCTDataSetTableAdapters.MTM_LENDITEM_KEEPLCTTableAdapter
        Return adapter.GetAdapter
    End Function
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New MTM_LENDITEM_KEEPLCTDataSet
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
        ' This cast throws InvalidCastException if toRow is not a row of the typed
        ' MTM_LENDITEM_KEEPLCT table.
        Dim cRow As MTM_LENDITEM_KEEPLCTDataSet.MTM_LENDITEM_KEEPLCTRow = toRow
        Dim cTbl As MTM_LENDITEM_KEEPLCTDataSet.MTM_LENDITEM_KEEPLCTDataTable = cRow.Table

        setColumnData(reader("貸出物コード"), cRow, cTbl.LENDITEM_CDColumn)
        setColumnData(reader("保管場所コード"), cRow, cTbl.KEEPLCT_CDColumn)
        setColumnData(reader("保管場所"), cRow, cTbl.KEEPLCT_NMColumn)
        setColumnData(reader("保管場所略称名"), cRow, cTbl.KEEPLCT_RNMColumn)
        setColumnData(reader("固定コード"), cRow, cTbl.FIXED_CDColumn)
        ' The reader key uses the same full-width ２ as the SELECT; typing a half-width 2 would
        ' make the lookup throw IndexOutOfRangeException.
        setColumnData(reader("固定コード２"), cRow, cTbl.FIXED_CD2Column)
        setColumnData(reader("表示順"), cRow, cTbl.DSPORDERColumn)

        ' The stamp columns get the local time at conversion and the inherited UPDATE_ID, never
        ' the source values.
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
