' Copies the 治療処置区分 master from BT3DMAST.mdb into the SQL Server table MTM_CARE_DIV. As in the
' other master classes, the overrides here describe the source and target to DbAccess and build
' the typed DataSet and adapter. convertDataRow maps one reader record onto one typed row. Five
' data columns, including 固定コード, are carried over along with the last-update stamp.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_CARE_DIVDataSetTableAdapters

Namespace Db

    ''' <summary>治療処置区分マスタ</summary>
    Public Class MTM_CARE_DIV
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_治療処置区分マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_治療処置区分マスタ"
        Private Const TO_TABLE As String = "MTM_CARE_DIV"
        ''' <summary>
        ''' Keep this list in step with convertDataRow, which reads each of these five names from
        ''' the reader.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " 治療処置区分コード," & _
            " 治療処置区分名," & _
            " 治療処置区分略称名," & _
            " 固定コード," & _
            " 表示順" & _
            " FROM TM_治療処置区分マスタ"


        ''' <summary>
        ''' 治療処置区分コード is the only key column.
        ''' </summary>
        Private primaryKeys() As String = {"治療処置区分コード"}


        ''' <summary>
        ''' The SqlDataAdapter returned is the one exposed by a new MTM_CARE_DIVTableAdapter through
        ''' GetAdapter.
        ''' </summary>
        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_CARE_DIVTableAdapter
            Return dap.GetAdapter
        End Function


        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_CARE_DIVDataSet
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

            ' toRow must be a row of the MTM_CARE_DIVDataSet table; any other row type makes this
            ' implicit cast throw InvalidCastException.
            Dim dstRow As MTM_CARE_DIVDataSet.MTM_CARE_DIVRow = toRow
            Dim table As MTM_CARE_DIVDataSet.MTM_CARE_DIVDataTable = dstRow.Table

            setColumnData(reader.Item("治療処置区分コード"), dstRow, table.CARE_DIV_CDColumn)
            setColumnData(reader.Item("治療処置区分名"), dstRow, table.CARE_DIV_NMColumn)
            setColumnData(reader.Item("治療処置区分略称名"), dstRow, table.CARE_DIV_RNMColumn)
            ' 固定コード is copied into FIXED_CD alongside the code, the names and the display order.
            setColumnData(reader.Item("固定コード"), dstRow, table.FIXED_CDColumn)
            setColumnData(reader.Item("表示順"), dstRow, table.DSPORDERColumn)

            ' Stamped with the current local time and UPDATE_ID on each converted row.
            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            ' Always True; errMsg stays as the caller passed it.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class


End Namespace
