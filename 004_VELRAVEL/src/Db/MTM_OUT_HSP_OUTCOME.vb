' Moves TM_退院転帰マスタ from BT3DMAST.mdb into MTM_OUT_HSP_OUTCOME by reading it with SELECT_SQL and
' mapping each reader row in convertDataRow onto the typed DataSet from createDataSet. The
' constructor fills three SQL statements that drop and recreate a schema-bound view named after
' the source table, then give that view a unique clustered index. These statements must run in
' that sequence, because creating the view fails if it already exists and the index needs the view
' to be present.
Imports VELRAVEL.Common

Namespace Db
Public Class MTM_OUT_HSP_OUTCOME
    Inherits DbAccess

    Const TO_TABLE_JPN As String = "MTM_退院転帰マスタ"
    Const FROM_MDB As String = "BT3DMAST.mdb"
    Const FROM_TABLE As String = "TM_退院転帰マスタ"
    Const TO_TABLE As String = "MTM_OUT_HSP_OUTCOME"
    ''' <summary>
    ''' The five columns listed here are exactly the five that convertDataRow reads by name. A
    ''' column added there must also be added here.
    ''' </summary>
    Const SELECT_SQL As String = " SELECT 退院転帰コード, 退院転帰, 退院転帰略称名, 固定コード, 表示順" & _
                                 " FROM TM_退院転帰マスタ"
    ''' <summary>
    ''' Given in the source column naming used by SELECT_SQL.
    ''' </summary>
    Dim primaryKeys As String() = {"退院転帰コード"}

    Protected Overrides Property dropViewSQL As String
    Protected Overrides Property createViewSQL As String
    Protected Overrides Property createIndexSQL As String

    Public Sub New()
        ' If this is skipped on a rerun, the CREATE VIEW below fails because the view already
        ' exists.
        dropViewSQL = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_退院転帰マスタ]'))" & _
                  "DROP VIEW [dbo].[TM_退院転帰マスタ]"
        ' Each AS alias restores a source column name, for example OUT_HSP_OUTCOME_CD becomes
        ' 退院転帰コード. The audit columns are exposed as 更新者コード and 最終更新日. The two-part name
        ' dbo.MTM_OUT_HSP_OUTCOME is required by SCHEMABINDING.
        createViewSQL = "CREATE VIEW [dbo].[TM_退院転帰マスタ] WITH SCHEMABINDING" & _
        " AS" & _
        " SELECT OUT_HSP_OUTCOME_CD AS 退院転帰コード," & _
        " OUT_HSP_OUTCOME_NM AS 退院転帰," & _
        " OUT_HSP_OUTCOME_RNM AS 退院転帰略称名," & _
        " FIXED_CD AS 固定コード, DSPORDER AS 表示順," & _
        " LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
        " FROM dbo.MTM_OUT_HSP_OUTCOME"
        ' The index is unique on the code, so any duplicate 退院転帰コード in the base table makes this
        ' statement fail.
        createIndexSQL = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_退院転帰マスタ] ON [dbo].[TM_退院転帰マスタ] " & _
                   "(" & _
                   "[退院転帰コード] ASC" & _
                   ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
    End Sub

    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) _
                                              As SqlClient.SqlDataAdapter
        Dim adapter As New MTM_OUT_HSP_OUTCOMEDataSetTableAdapters.MTM_OUT_HSP_OUTCOMETableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New MTM_OUT_HSP_OUTCOMEDataSet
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
    ''' The row and table casts rely on toRow belonging to a MTM_OUT_HSP_OUTCOMEDataSet table. The
    ''' function returns True for every row.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim row As MTM_OUT_HSP_OUTCOMEDataSet.MTM_OUT_HSP_OUTCOMERow = toRow
        Dim dataTable As MTM_OUT_HSP_OUTCOMEDataSet.MTM_OUT_HSP_OUTCOMEDataTable = row.Table
        setColumnData(reader("退院転帰コード"), row, dataTable.OUT_HSP_OUTCOME_CDColumn)
        setColumnData(reader("退院転帰"), row, dataTable.OUT_HSP_OUTCOME_NMColumn)
        setColumnData(reader("退院転帰略称名"), row, dataTable.OUT_HSP_OUTCOME_RNMColumn)
        setColumnData(reader("固定コード"), row, dataTable.FIXED_CDColumn)
        setColumnData(reader("表示順"), row, dataTable.DSPORDERColumn)
        ' The audit fields are stamped at copy time with the local clock and UPDATE_ID, not taken
        ' from the source.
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
