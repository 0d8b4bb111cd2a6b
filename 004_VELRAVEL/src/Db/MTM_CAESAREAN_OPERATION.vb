' Copies the 帝王切開 master from BT3DMAST.mdb into the SQL Server table MTM_CAESAREAN_OPERATION. It
' also defines a view that presents that table under the source name TM_帝王切開マスタ with the Japanese
' column names. The copy side follows the usual pattern: overrides supply the names, the SELECT
' text and the key, and convertDataRow maps each reader record onto a typed row. The View region
' gives three statements: drop the view if it exists, create it WITH SCHEMABINDING, then add a
' unique clustered index on 有無コード. SQL Server allows that index only on a schema-bound view that
' already exists, so the statements depend on that order.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_CAESAREAN_OPERATIONDataSetTableAdapters

Namespace Db

    ''' <summary>帝王切開マスタ</summary>
    Public Class MTM_CAESAREAN_OPERATION
        Inherits DbAccess


        Private Const TO_TABLE_JPN As String = "MTM_帝王切開マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        ''' <summary>
        ''' The view defined in this class reuses this source table name on the SQL Server side and
        ''' reads from MTM_CAESAREAN_OPERATION.
        ''' </summary>
        Private Const FROM_TABLE As String = "TM_帝王切開マスタ"
        Private Const TO_TABLE As String = "MTM_CAESAREAN_OPERATION"
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " 有無コード," & _
            " 有無," & _
            " 固定コード" & _
            " FROM TM_帝王切開マスタ"


        ''' <summary>
        ''' 有無コード is the key here and is also the column of the unique view index.
        ''' </summary>
        Private primaryKeys() As String = {"有無コード"}

        ''' <summary>
        ''' Returns the SqlDataAdapter of a newly created MTM_CAESAREAN_OPERATIONTableAdapter,
        ''' obtained through GetAdapter.
        ''' </summary>
        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_CAESAREAN_OPERATIONTableAdapter
            Return dap.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_CAESAREAN_OPERATIONDataSet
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
        ''' VBAのconvDataRowByAdr
        ''' </summary>
        Protected Overrides Function convertDataRow( _
        ByVal reader As System.Data.OleDb.OleDbDataReader, _
        ByVal toRow As System.Data.DataRow, _
        ByRef errMsg As String, _
        ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

            ' The cast requires toRow to be a row of the MTM_CAESAREAN_OPERATIONDataSet table; any
            ' other row makes it throw.
            Dim dstRow As MTM_CAESAREAN_OPERATIONDataSet.MTM_CAESAREAN_OPERATIONRow = toRow
            Dim table As MTM_CAESAREAN_OPERATIONDataSet.MTM_CAESAREAN_OPERATIONDataTable = dstRow.Table

            setColumnData(reader.Item("有無コード"), dstRow, table.CHK_CDColumn)
            setColumnData(reader.Item("有無"), dstRow, table.CHK_NMColumn)
            setColumnData(reader.Item("固定コード"), dstRow, table.FIXED_CDColumn)

            ' Stamped from the local clock and UPDATE_ID; the view exposes these as 最終更新日 and
            ' 更新者コード.
            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            ' Always True; errMsg is never set.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                ' Target table name; the view in this class selects from this same table in the
                ' dbo schema.
                Return TO_TABLE
            End Get
        End Property


#Region "View"

        ''' <summary>Viewを削除するSQL</summary>
        Protected Overrides Property dropViewSQL() As String = _
            "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_帝王切開マスタ]'))" & _
            "DROP VIEW [dbo].[TM_帝王切開マスタ]"

        ''' <summary>Viewデータセットを作成するSQL</summary>
        Protected Overrides Property createViewSQL() As String = _
            "CREATE VIEW [dbo].[TM_帝王切開マスタ] WITH SCHEMABINDING AS" & _
            " SELECT" & _
            " CHK_CD AS 有無コード," & _
            " CHK_NM AS 有無," & _
            " FIXED_CD AS 固定コード," & _
            " LASTUPDUSER_CD AS 更新者コード," & _
            " LASTUPD_DT AS 最終更新日" & _
            " FROM dbo.MTM_CAESAREAN_OPERATION"

        ''' <summary>View用インデックスを作るSQL</summary>
        Protected Overrides Property createIndexSQL() As String = _
            "CREATE UNIQUE CLUSTERED INDEX [IV_TM_帝王切開マスタ] ON [dbo].[TM_帝王切開マスタ]" & _
            " ([有無コード] ASC)" & _
            "WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF," & _
            " DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


#End Region


    End Class

End Namespace
