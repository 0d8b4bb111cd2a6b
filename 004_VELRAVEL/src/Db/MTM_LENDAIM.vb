' Copies the lending-purpose master from the Access table TM_貸出目的マスタ into the SQL Server table
' MTM_LENDAIM, and also supplies SQL Server DDL for a view under the old Access table name. The
' constants and the convertDataRow mapping work as in the other master classes, with six source
' columns including lending days and a fixed code. The three DDL properties go together. The drop
' removes any existing view, the create rebuilds it with Japanese column aliases over MTM_LENDAIM,
' and the index statement makes it an indexed view. The drop has to run before the create, and the
' create before the index.
Namespace Db
Public Class MTM_LENDAIM : Inherits Common.DbAccess

#Region "定数定義（変更可）"
    Private Const TO_TABLE_JPN As String = "MTM_貸出目的マスタ"        ' 変換先テーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"              ' 変換元DB名
    Private Const FROM_TABLE = "TM_貸出目的マスタ"                     ' 変換元テーブル
    Private Const TO_TABLE As String = "MTM_LENDAIM"              ' 変換先テーブル(SQL格納用)
    ''' <summary>
    ''' 貸出日数 and 固定コード exist only in this master's SELECT, and convertDataRow reads both by these
    ''' exact names.
    ''' </summary>
    Private Const SELECT_SQL As String = _
           " SELECT 貸出目的コード, 貸出目的, 貸出目的略称名, 貸出日数, 固定コード, 表示順" _
         & " FROM TM_貸出目的マスタ"

    ''' <summary>
    ''' This key column is also the one the unique clustered index on the view is built on.
    ''' </summary>
    Private primaryKeys() As String = {"貸出目的コード"}
#End Region

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.MTM_LENDAIMDataSetTableAdapters.MTM_LENDAIMTableAdapter
        Return adapter.GetAdapter
    End Function
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New MTM_LENDAIMDataSet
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
        Dim cRow As MTM_LENDAIMDataSet.MTM_LENDAIMRow = toRow
        Dim cTbl As MTM_LENDAIMDataSet.MTM_LENDAIMDataTable = cRow.Table

        setColumnData(reader("貸出目的コード"), cRow, cTbl.LENDAIM_CDColumn)
        setColumnData(reader("貸出目的"), cRow, cTbl.LENDAIM_NMColumn)
        setColumnData(reader("貸出目的略称名"), cRow, cTbl.LENDAIM_RNMColumn)
        ' The lending days and fixed code are copied as stored, and setColumnData does the type
        ' handling for the target columns.
        setColumnData(reader("貸出日数"), cRow, cTbl.LENDDAYSColumn)
        setColumnData(reader("固定コード"), cRow, cTbl.FIXED_CDColumn)
        setColumnData(reader("表示順"), cRow, cTbl.DSPORDERColumn)

        cRow.LASTUPD_DT = Now
        cRow.LASTUPDUSER_CD = UPDATE_ID
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' CREATE VIEW fails if the name already exists, so this guarded drop clears any earlier view
    ''' first. It does nothing when none exists.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String = _
"IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_貸出目的マスタ]'))" _
 & "DROP VIEW [dbo].[TM_貸出目的マスタ]"
    ''' <summary>
    ''' SCHEMABINDING and the two-part name dbo.MTM_LENDAIM are what SQL Server requires before an
    ''' index can be put on a view. The aliases restore the Access column names, including 更新者コード
    ''' and 最終更新日 for the stamp columns.
    ''' </summary>
    Protected Overrides Property createViewSQL As String = _
"CREATE VIEW [dbo].[TM_貸出目的マスタ] WITH SCHEMABINDING AS " _
 & "SELECT LENDAIM_CD AS 貸出目的コード, LENDAIM_NM AS 貸出目的, LENDAIM_RNM AS 貸出目的略称名, LENDDAYS AS 貸出日数, FIXED_CD AS 固定コード," _
 & " DSPORDER AS 表示順, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " _
 & "FROM dbo.MTM_LENDAIM"

    ''' <summary>
    ''' The index is unique on 貸出目的コード with IGNORE_DUP_KEY OFF, so creation fails if MTM_LENDAIM
    ''' holds duplicate codes, and later duplicate writes raise errors rather than being skipped.
    ''' </summary>
    Protected Overrides Property createIndexSQL As String = _
        "CREATE UNIQUE CLUSTERED INDEX [IV_TM_貸出目的マスタ] ON [dbo].[TM_貸出目的マスタ] " _
        & "([貸出目的コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, " _
        & "IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) " _
        & "ON [PRIMARY]"
End Class
End Namespace
