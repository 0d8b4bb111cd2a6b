' Copies the consulting-department master from TM_対診科マスタ in BT3DMAST.mdb into MTM_OTHER_DEPT. The
' constants hold the source file, table, key and query, and the target table, and read-only
' overrides return them. The typed dataset and generated adapter define the SQL Server target. For
' each record the SELECT reads, convertDataRow writes the code and name into a typed row and
' stamps the audit values.
Option Strict On
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' 対診科マスタ
    ''' </summary>
    Public Class MTM_OTHER_DEPT : Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_対診科マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_対診科マスタ"
        Private Const TO_TABLE As String = "MTM_OTHER_DEPT"
        Private Const SELECT_SQL As String = _
            " SELECT 対診科コード, 対診科名 FROM TM_対診科マスタ"
        ''' <summary>
        ''' The key is the single column 対診科コード.
        ''' </summary>
        Private primaryKeys As String() = {"対診科コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim ta As New VELRAVEL.MTM_OTHER_DEPTDataSetTableAdapters.MTM_OTHER_DEPTTableAdapter
            ' The adapter is supplied by the generated MTM_OTHER_DEPT table adapter.
            createDataAdapter = ta.GetAdapter()
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_OTHER_DEPTDataSet
        End Function

        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                fromMdbName = FROM_MDB
            End Get
        End Property
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                toTableNameJpn = TO_TABLE_JPN
            End Get
        End Property
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                fromTableName = FROM_TABLE
            End Get
        End Property
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                fromPrimaryKeyNames = primaryKeys
            End Get
        End Property
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                selectSQL = SELECT_SQL
            End Get
        End Property
        Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean
            ' The cast requires a row of the typed MTM_OTHER_DEPT table; a row of any other type
            ' throws InvalidCastException.
            Dim mtmRow As MTM_OTHER_DEPTDataSet.MTM_OTHER_DEPTRow = CType(toRow, MTM_OTHER_DEPTDataSet.MTM_OTHER_DEPTRow)
            Dim mtmTable As MTM_OTHER_DEPTDataSet.MTM_OTHER_DEPTDataTable = CType(mtmRow.Table, MTM_OTHER_DEPTDataSet.MTM_OTHER_DEPTDataTable)
            setColumnData(reader("対診科コード"), mtmRow, mtmTable.OTHER_DEPT_CDColumn)
            setColumnData(reader("対診科名"), mtmRow, mtmTable.OTHER_DEPT_NMColumn)
            ' The source supplies no audit values, so the local current time and UPDATE_ID are
            ' written.
            mtmRow.LASTUPD_DT = Now
            mtmRow.LASTUPDUSER_CD = UPDATE_ID
            ' The result is always True, and errMsg is not set.
            Return (True)
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                toTableName = TO_TABLE
            End Get
        End Property

    End Class

End Namespace
