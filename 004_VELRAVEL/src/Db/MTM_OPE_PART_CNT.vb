' Copies the surgery side-count master from TM_手術側数マスタ in BT3DMAST.mdb into MTM_OPE_PART_CNT. The
' constants identify the source file, table, key and query, and the destination table, and the
' overrides return these values. The typed dataset and its generated adapter cover the SQL Server
' side. convertDataRow copies the code and count of each record into a typed row, then stamps the
' audit columns.
Option Strict On
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' 手術側数マスタ
    ''' </summary>
    Public Class MTM_OPE_PART_CNT : Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_手術側数マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_手術側数マスタ"
        Private Const TO_TABLE As String = "MTM_OPE_PART_CNT"
        Private Const SELECT_SQL As String = _
            " SELECT 手術側数コード, 手術側数 FROM TM_手術側数マスタ"
        ''' <summary>
        ''' The key is 手術側数コード.
        ''' </summary>
        Private primaryKeys As String() = {"手術側数コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim ta As New VELRAVEL.MTM_OPE_PART_CNTDataSetTableAdapters.MTM_OPE_PART_CNTTableAdapter
            ' The adapter instance comes from the generated MTM_OPE_PART_CNT table adapter.
            createDataAdapter = ta.GetAdapter()
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_OPE_PART_CNTDataSet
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
            ' Casting to the generated row and table types lets convertDataRow pass typed column
            ' objects. A row from any other table makes the cast throw InvalidCastException.
            Dim mtmRow As MTM_OPE_PART_CNTDataSet.MTM_OPE_PART_CNTRow = CType(toRow, MTM_OPE_PART_CNTDataSet.MTM_OPE_PART_CNTRow)
            Dim mtmTable As MTM_OPE_PART_CNTDataSet.MTM_OPE_PART_CNTDataTable = CType(mtmRow.Table, MTM_OPE_PART_CNTDataSet.MTM_OPE_PART_CNTDataTable)
            setColumnData(reader("手術側数コード"), mtmRow, mtmTable.OPE_PART_CDColumn)
            setColumnData(reader("手術側数"), mtmRow, mtmTable.OPE_PARTColumn)
            ' The source has no audit data, so each row records the current local time and
            ' UPDATE_ID.
            mtmRow.LASTUPD_DT = Now
            mtmRow.LASTUPDUSER_CD = UPDATE_ID
            ' The function never reports failure and does not write errMsg.
            Return (True)
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                toTableName = TO_TABLE
            End Get
        End Property
    End Class

End Namespace
