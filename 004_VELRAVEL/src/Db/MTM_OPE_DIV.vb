' Copies the surgery-category master from table TM_手術区分マスタ in the Access file BT3DMAST.mdb into
' table MTM_OPE_DIV. The constants hold the source file, table, key and query, and the target
' table, and the read-only overrides return them. createDataSet and createDataAdapter supply the
' typed dataset and SQL Server adapter for the target side. convertDataRow fills one typed target
' row from each record the SELECT reads, then stamps the update time and user code.
Option Strict On
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' 手術区分
    ''' </summary>
    Public Class MTM_OPE_DIV : Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_手術区分マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_手術区分マスタ"
        Private Const TO_TABLE As String = "MTM_OPE_DIV"
        ''' <summary>
        ''' Each column listed here must match a reader lookup in convertDataRow by name, because
        ''' OleDbDataReader's string indexer throws IndexOutOfRangeException when a column is
        ''' absent.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 手術区分コード, 手術区分名, 手術区分略称名, 固定コード, 固定コード２, 表示順 FROM TM_手術区分マスタ"
        ''' <summary>
        ''' The source key is the single column 手術区分コード.
        ''' </summary>
        Private primaryKeys As String() = {"手術区分コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim ta As New VELRAVEL.MTM_OPE_DIVDataSetTableAdapters.MTM_OPE_DIVTableAdapter
            ' The adapter is taken from a new instance of the generated MTM_OPE_DIV table adapter
            ' and is not built here.
            createDataAdapter = ta.GetAdapter()
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_OPE_DIVDataSet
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
            ' toRow must be a row of the typed MTM_OPE_DIV table, such as one from the dataset
            ' that createDataSet returns; any other row makes this CType throw
            ' InvalidCastException.
            Dim mtmRow As MTM_OPE_DIVDataSet.MTM_OPE_DIVRow = CType(toRow, MTM_OPE_DIVDataSet.MTM_OPE_DIVRow)
            Dim mtmTable As MTM_OPE_DIVDataSet.MTM_OPE_DIVDataTable = CType(mtmRow.Table, MTM_OPE_DIVDataSet.MTM_OPE_DIVDataTable)
            setColumnData(reader("手術区分コード"), mtmRow, mtmTable.OPE_DIV_CDColumn)
            setColumnData(reader("手術区分名"), mtmRow, mtmTable.OPE_DIV_NMColumn)
            setColumnData(reader("手術区分略称名"), mtmRow, mtmTable.OPE_DIV_RNMColumn)
            setColumnData(reader("固定コード"), mtmRow, mtmTable.FIXED_CDColumn)
            setColumnData(reader("固定コード２"), mtmRow, mtmTable.FIXED_CD2Column)
            setColumnData(reader("表示順"), mtmRow, mtmTable.DSPORDERColumn)
            ' The audit columns have no source column, so every converted row gets the current
            ' local time and UPDATE_ID.
            mtmRow.LASTUPD_DT = Now
            mtmRow.LASTUPDUSER_CD = UPDATE_ID
            ' Every path returns True, and errMsg is left as it was passed in.
            Return (True)
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                toTableName = TO_TABLE
            End Get
        End Property
    End Class

End Namespace
