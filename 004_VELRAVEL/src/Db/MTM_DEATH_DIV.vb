' Supplies the DbAccess base with what it needs to carry the TM_死亡区分マスタ table of BT3DMAST.mdb into
' the SQL Server table MTM_DEATH_DIV: names, the source query, the key, a typed DataSet, its
' SqlDataAdapter and a mapping for each record. Unlike its neighbours, it also overrides three SQL
' Server statements. They drop a view, recreate it under the source table's name over
' MTM_DEATH_DIV, and index it. These statements depend on each other, so they only succeed in that
' order.
Namespace Db
    ''' <summary>
    ''' MTM_死亡区分マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_DEATH_DIV

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_死亡区分マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_死亡区分マスタ"
        Private Const TO_TABLE As String = "MTM_DEATH_DIV"
        ''' <summary>
        ''' Four columns read back by name in convertDataRow. There is no display-order column here,
        ''' so neither the query nor the view below has one.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 死亡区分コード, " & _
                                                         "死亡区分名, " & _
                                                         "死亡区分略称名, " & _
                                                         "固定コード " & _
                                                         "FROM TM_死亡区分マスタ"
        ''' <summary>
        ''' One key column. The unique clustered index further down is built on this same column of
        ''' the view.
        ''' </summary>
        Private primaryKeys As String() = New String() {"死亡区分コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' Obtained from the TableAdapter generated for MTM_DEATH_DIV, so it matches the
            ' DataSet type from createDataSet.
            Dim adapter As New VELRAVEL.MTM_DEATH_DIVDataSetTableAdapters.MTM_DEATH_DIVTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_DEATH_DIVDataSet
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

        Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                                    ByVal toRow As System.Data.DataRow, _
                                                    ByRef errMsg As String, _
                                                    ByVal conn As System.Data.OleDb.OleDbConnection) _
        As Boolean

            ' Narrows toRow to the typed row. A row from another table raises
            ' InvalidCastException.
            Dim row As VELRAVEL.MTM_DEATH_DIVDataSet.MTM_DEATH_DIVRow = toRow
            Dim table As VELRAVEL.MTM_DEATH_DIVDataSet.MTM_DEATH_DIVDataTable = toRow.Table

            ' The code, name, short name and fixed code fill the typed columns in the order
            ' SELECT_SQL lists them.
            setColumnData(reader("死亡区分コード"), row, table.DEATH_DIV_CDColumn)
            setColumnData(reader("死亡区分名"), row, table.DEATH_DIV_NMColumn)
            setColumnData(reader("死亡区分略称名"), row, table.DEATH_DIV_RNMColumn)
            setColumnData(reader("固定コード"), row, table.FIXED_CDColumn)

            ' The audit values set here are what the view below exposes as 更新者コード and 最終更新日.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' Returns True unconditionally, because no value is validated.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property


#Region " WizCOMの完全移行時に設定する"
        ''' <summary>
        ''' Drops the view only when sys.views has it, so this statement can run whether or not the
        ''' view already exists. CREATE VIEW fails if the name is taken, so this must run before
        ''' createViewSQL.
        ''' </summary>
        Protected Overrides Property dropViewSQL As String = _
            "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_死亡区分マスタ]'))" & _
            "DROP VIEW [dbo].[TM_死亡区分マスタ]"

        ''' <summary>
        ''' Renames the English target columns back to the Japanese source names under the source
        ''' table's own name, so SELECT_SQL's column list would resolve against it. SQL Server
        ''' requires SCHEMABINDING and a two-part name such as dbo.MTM_DEATH_DIV before a view can
        ''' be indexed.
        ''' </summary>
        Protected Overrides Property createViewSQL As String = _
            "CREATE VIEW [dbo].[TM_死亡区分マスタ] WITH SCHEMABINDING AS " & _
            "SELECT DEATH_DIV_CD AS 死亡区分コード, " & _
                   "DEATH_DIV_NM AS 死亡区分名, " & _
                   "DEATH_DIV_RNM AS 死亡区分略称名, " & _
                   "FIXED_CD AS 固定コード, " & _
                   "LASTUPDUSER_CD AS 更新者コード, " & _
                   "LASTUPD_DT AS 最終更新日 " & _
            "FROM dbo.MTM_DEATH_DIV"

        ''' <summary>
        ''' The first index on a SQL Server view must be unique and clustered. It therefore needs
        ''' the view to exist and 死亡区分コード to hold no duplicates. IGNORE_DUP_KEY = OFF makes a
        ''' duplicate code fail the statement.
        ''' </summary>
        Protected Overrides Property createIndexSQL As String = _
            "CREATE UNIQUE CLUSTERED INDEX [IV_TM_死亡区分マスタ] ON [dbo].[TM_死亡区分マスタ] " & _
            "([死亡区分コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, " & _
            "SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, " & _
            "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
#End Region

    End Class
End Namespace
