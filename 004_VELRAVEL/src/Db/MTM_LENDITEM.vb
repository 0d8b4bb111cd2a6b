' Copies the lending-item master from the Access table TM_貸出物マスタ into the SQL Server table
' MTM_LENDITEM through the DbAccess hooks. The constants give the source names, the key and the
' SELECT, and createDataSet and createDataAdapter supply the typed dataset and its generated
' adapter. convertDataRow maps five source columns onto the typed row and stamps the update
' columns. Among the classes here, only this one also overrides getExeMode.
Namespace Db
Public Class MTM_LENDITEM : Inherits Common.DbAccess

#Region "定数定義（変更可）"
    Private Const TO_TABLE_JPN As String = "MTM_貸出物マスタ"           ' 変換先テーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"                   ' 変換元DB名
    Private Const FROM_TABLE = "TM_貸出物マスタ"                        ' 変換元テーブル
    Private Const TO_TABLE As String = "MTM_LENDITEM"                   ' 変換先テーブル(SQL格納用)
    ''' <summary>
    ''' The last column name starts with a digit, so the SELECT has to bracket it. The brackets are
    ''' only SQL quoting, and the field name the reader returns does not include them.
    ''' </summary>
    Private Const SELECT_SQL As String = _
           " SELECT 貸出物コード, 貸出物, 貸出物略称名, 単位, [1入院１カルテ開始日]" _
         & " FROM TM_貸出物マスタ"

    Private primaryKeys() As String = {"貸出物コード"}
#End Region

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.MTM_LENDITEMDataSetTableAdapters.MTM_LENDITEMTableAdapter
        Return adapter.GetAdapter
    End Function
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New MTM_LENDITEMDataSet
    End Function

    ''' <summary>
    ''' Reports Enum_Exe.Upd as this table's execution mode; the other master classes here do not
    ''' override getExeMode.
    ''' </summary>
    Public Overrides ReadOnly Property getExeMode() As Common.DbAccess.Enum_Exe
        Get
            Return Enum_Exe.Upd
        End Get
    End Property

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
        ' An implicit narrowing cast: it throws InvalidCastException unless toRow belongs to the
        ' typed MTM_LENDITEM table.
        Dim cRow As MTM_LENDITEMDataSet.MTM_LENDITEMRow = toRow
        Dim cTbl As MTM_LENDITEMDataSet.MTM_LENDITEMDataTable = cRow.Table

        setColumnData(reader("貸出物コード"), cRow, cTbl.LENDITEM_CDColumn)
        setColumnData(reader("貸出物"), cRow, cTbl.LENDITEM_NMColumn)
        setColumnData(reader("貸出物略称名"), cRow, cTbl.LENDITEM_RNMColumn)
        ' The source 単位 value lands in UNIT_CD as it is; no lookup or recoding happens here.
        setColumnData(reader("単位"), cRow, cTbl.UNIT_CDColumn)
        ' The key mixes a half-width 1 with a full-width １ and must match the SELECT column
        ' character for character, or the reader lookup throws.
        setColumnData(reader("1入院１カルテ開始日"), cRow, cTbl.HSP1_RECORD1_START_DTColumn)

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
