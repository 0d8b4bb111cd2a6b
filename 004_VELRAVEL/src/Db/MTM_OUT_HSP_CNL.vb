' Copies rows of TM_退院経路マスタ from BT3DMAST.mdb into the SQL Server table MTM_OUT_HSP_CNL through a
' typed DataSet. It also holds the SQL that rebuilds a schema-bound view exposing that table under
' the source table and column names. convertDataRow maps one OLE DB reader row at a time onto a
' row of the DataSet built by createDataSet. The three view statements only work in the order
' drop, create, index, because CREATE VIEW fails on an existing view and the index needs the view.
Imports VELRAVEL.Common

Namespace Db
Public Class MTM_OUT_HSP_CNL
    Inherits DbAccess

    Const TO_TABLE_JPN As String = "MTM_退院経路マスタ"
    Const FROM_MDB As String = "BT3DMAST.mdb"
    Const FROM_TABLE As String = "TM_退院経路マスタ"
    Const TO_TABLE As String = "MTM_OUT_HSP_CNL"
    ''' <summary>
    ''' convertDataRow looks up each of these names on the reader, so removing one here makes that
    ''' lookup throw IndexOutOfRangeException.
    ''' </summary>
    Const SELECT_SQL As String = " SELECT 退院経路コード, 退院経路, 退院経路略称名, 固定コード, 表示順, 固定コード３" & _
                                 ", 非表示フラグ" & _
                                 " FROM TM_退院経路マスタ"
    ''' <summary>
    ''' The key is named as in the source table and the SELECT list, not as the destination column
    ''' OUT_HSP_CNL_CD.
    ''' </summary>
    Dim primaryKeys As String() = {"退院経路コード"}

    ''' <summary>
    ''' These auto-implemented overrides stay Nothing until the constructor body runs, which happens
    ''' after the DbAccess constructor.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String
    Protected Overrides Property createViewSQL As String
    Protected Overrides Property createIndexSQL As String

    Public Sub New()
        dropViewSQL = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_退院経路マスタ]'))" & _
                  "DROP VIEW [dbo].[TM_退院経路マスタ]"
        ' SCHEMABINDING is required for the clustered index below, and it blocks altering the
        ' referenced columns of dbo.MTM_OUT_HSP_CNL while the view exists.
        createViewSQL = "CREATE VIEW [dbo].[TM_退院経路マスタ] WITH SCHEMABINDING" & _
        " AS" & _
        " SELECT OUT_HSP_CNL_CD AS 退院経路コード," & _
        " OUT_HSP_CNL_NM AS 退院経路," & _
        " OUT_HSP_CNL_RNM AS 退院経路略称名," & _
        " FIXED_CD AS 固定コード, FIXED_CD3 AS 固定コード３," & _
        " DSPORDER AS 表示順," & _
        " NONDSP_FLG AS 非表示フラグ," & _
        " LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
        " FROM dbo.MTM_OUT_HSP_CNL"
        ' The index is unique, so duplicate codes in MTM_OUT_HSP_CNL make its creation fail.
        createIndexSQL = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_退院経路マスタ] ON [dbo].[TM_退院経路マスタ] " & _
                   "(" & _
                   "[退院経路コード] ASC" & _
                   ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
    End Sub

    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) _
                                              As SqlClient.SqlDataAdapter
        Dim adapter As New MTM_OUT_HSP_CNLDataSetTableAdapters.MTM_OUT_HSP_CNLTableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New MTM_OUT_HSP_CNLDataSet
    End Function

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

    ''' <summary>
    ''' toRow is narrowed to the typed row, so it must come from the DataSet built by createDataSet
    ''' or an InvalidCastException is thrown. The result is always True.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim row As MTM_OUT_HSP_CNLDataSet.MTM_OUT_HSP_CNLRow = toRow
        Dim dataTable As MTM_OUT_HSP_CNLDataSet.MTM_OUT_HSP_CNLDataTable = row.Table
        setColumnData(reader("退院経路コード"), row, dataTable.OUT_HSP_CNL_CDColumn)
        setColumnData(reader("退院経路"), row, dataTable.OUT_HSP_CNL_NMColumn)
        setColumnData(reader("退院経路略称名"), row, dataTable.OUT_HSP_CNL_RNMColumn)
        setColumnData(reader("固定コード"), row, dataTable.FIXED_CDColumn)
        setColumnData(reader("表示順"), row, dataTable.DSPORDERColumn)
        setColumnData(reader("固定コード３"), row, dataTable.FIXED_CD3Column)
        setColumnData(reader("非表示フラグ"), row, dataTable.NONDSP_FLGColumn)
        ' Now is read once per row, so rows copied in one run may carry slightly different times.
        row.LASTUPD_DT = Now
        row.LASTUPDUSER_CD = UPDATE_ID
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

End Class
End Namespace
