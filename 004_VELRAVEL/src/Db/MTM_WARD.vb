' Copies TM_病棟マスタ from BT3DMAST.mdb into MTM_WARD through the Common.DbAccess overrides.
' convertDataRow maps nine selected columns onto the typed row and stamps the row with the current
' time and UPDATE_ID. The file also supplies three SQL statements that put a view over MTM_WARD on
' the SQL Server side under the source table's name. dropViewSQL removes an earlier view,
' createViewSQL rebuilds it with the Japanese column names, and createIndexSQL indexes it, so they
' only succeed in that order.
Option Strict Off
Option Explicit On


Namespace Db
''' <summary>病棟マスタ</summary>
Public Class MTM_WARD
  Inherits Common.DbAccess

  Private Const TO_TABLE_JPN As String = "MTM_病棟マスタ"
  Private Const FROM_MDB As String = "BT3DMAST.mdb"
  Private Const FROM_TABLE As String = "TM_病棟マスタ"
  Private Const TO_TABLE As String = "MTM_WARD"

#Region "Overrides Prop"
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
#End Region

  ''' <summary>
  ''' The reader is read by column name, so the order here need not match the order in
  ''' convertDataRow; 表示順 comes before 非表示フラグ here but is assigned last.
  ''' </summary>
  Private Const SELECT_SQL As String = " SELECT 病棟コード, 病棟名, 病棟略称名, 病棟責任者名, 病棟グループコード, 病床数, 表示順, 非表示フラグ, 重症区分コード FROM TM_病棟マスタ"
  Private primaryKeys() As String = {"病棟コード"}
  Public Overrides ReadOnly Property selectSQL() As String
    Get
      Return SELECT_SQL
    End Get
  End Property

#Region "テーブル作成処理"
  ''' <summary>DataAdapter作成</summary>
  ''' <param name="mssqlConn">SQL Server接続オブジェクト</param>
  ''' <returns>作成したSqlDataAdapter</returns>
  Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
    Dim da As New MTM_WARDDataSetTableAdapters.MTM_WARDTableAdapter
    Return da.GetAdapter()
  End Function

  ''' <summary>DataSet作成</summary>
  ''' <returns>作成したDataSet</returns>
  Protected Overrides Function createDataSet() As DataSet
    Return New MTM_WARDDataSet
  End Function

  Protected Overrides Function convertDataRow(ByVal reader As OleDb.OleDbDataReader _
                                             , ByVal toRow As DataRow _
                                             , ByRef errMsg As String _
                                             , ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

    ' The cast still fails at run time, even with Option Strict Off, if toRow is not a row of
    ' MTM_WARDDataSet.
    Dim mtRow As MTM_WARDDataSet.MTM_WARDRow = CType(toRow, MTM_WARDDataSet.MTM_WARDRow)

    ' The column objects come from the row's own table, so each setColumnData call targets a
    ' column of the table that mtRow belongs to.
    Dim dtTbl As MTM_WARDDataSet.MTM_WARDDataTable = CType(mtRow.Table, MTM_WARDDataSet.MTM_WARDDataTable)
    setColumnData(reader("病棟コード"), mtRow, dtTbl.WARD_CDColumn) ' 病棟コード 
    setColumnData(reader("病棟名"), mtRow, dtTbl.WARD_NMColumn) ' 病棟名 
    setColumnData(reader("病棟略称名"), mtRow, dtTbl.WARD_RNMColumn) ' 病棟略称名 
    setColumnData(reader("病棟責任者名"), mtRow, dtTbl.WARD_RESPONSIBLE_PERSONColumn) ' 病棟責任者名 
    setColumnData(reader("病棟グループコード"), mtRow, dtTbl.WARD_GRP_CDColumn) ' 病棟グループコード 
    setColumnData(reader("病床数"), mtRow, dtTbl.BEDCOUNTColumn) ' 病床数 
    setColumnData(reader("非表示フラグ"), mtRow, dtTbl.NONDSP_FLGColumn) ' 非表示フラグ 
    setColumnData(reader("重症区分コード"), mtRow, dtTbl.SEVERE_DIVColumn) ' 重症区分コード 
    setColumnData(reader("表示順"), mtRow, dtTbl.DSPORDERColumn) ' 表示順 

    '最終更新日
    mtRow.LASTUPD_DT = Now
    '最終更新者コード
    mtRow.LASTUPDUSER_CD = UPDATE_ID

    ' Each row gets its own reading of Now, so rows converted in one run can carry slightly
    ' different update times.
    Return True
  End Function

  Public Overrides ReadOnly Property toTableName() As String
    Get
      Return TO_TABLE
    End Get
  End Property

  ''' <summary>
  ''' CREATE VIEW fails while a view of this name exists, and a schema-bound view blocks changes to
  ''' the MTM_WARD columns it references, so this statement runs first; the IF EXISTS guard makes it
  ''' harmless on a first run.
  ''' </summary>
  Protected Overrides Property dropViewSQL() As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_病棟マスタ]'))DROP VIEW [dbo].[TM_病棟マスタ]"
  ''' <summary>
  ''' SQL Server needs WITH SCHEMABINDING and the two-part name dbo.MTM_WARD before the unique
  ''' clustered index below can be built; the aliases bring back the source column names and expose
  ''' the stamp columns as 更新者コード and 最終更新日.
  ''' </summary>
  Protected Overrides Property createViewSQL() As String = "CREATE VIEW [dbo].[TM_病棟マスタ] WITH SCHEMABINDING AS SELECT WARD_CD AS 病棟コード, WARD_NM AS 病棟名, WARD_RNM AS 病棟略称名, WARD_RESPONSIBLE_PERSON AS 病棟責任者名, WARD_GRP_CD AS 病棟グループコード, BEDCOUNT AS 病床数, NONDSP_FLG AS 非表示フラグ, SEVERE_DIV AS 重症区分コード, DSPORDER AS 表示順, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 FROM dbo.MTM_WARD"
  ''' <summary>
  ''' Materialises the view keyed on 病棟コード. Building it fails if MTM_WARD holds two rows with the
  ''' same WARD_CD, and with IGNORE_DUP_KEY = OFF any later change to MTM_WARD that would duplicate
  ''' a key in the view is rejected.
  ''' </summary>
  Protected Overrides Property createIndexSQL() As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_病棟マスタ] ON [dbo].[TM_病棟マスタ] ([病棟コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
#End Region

End Class

End Namespace
