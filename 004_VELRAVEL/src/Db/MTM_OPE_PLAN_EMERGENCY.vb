Option Strict On
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' 手術予定緊急マスタ
    ''' </summary>
    Public Class MTM_OPE_PLAN_EMERGENCY : Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_手術予定緊急マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_手術予定緊急マスタ"
        Private Const TO_TABLE As String = "MTM_OPE_PLAN_EMERGENCY"
        Private Const SELECT_SQL As String = _
            " SELECT 予定緊急コード, 予定緊急 FROM TM_手術予定緊急マスタ"
        ''' <summary>
        ''' The key is the single column 予定緊急コード.
        ''' </summary>
        Private primaryKeys As String() = {"予定緊急コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim ta As New VELRAVEL.MTM_OPE_PLAN_EMERGENCYDataSetTableAdapters.MTM_OPE_PLAN_EMERGENCYTableAdapter
            ' The SqlDataAdapter comes from the generated MTM_OPE_PLAN_EMERGENCY table adapter.
            createDataAdapter = ta.GetAdapter()
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_OPE_PLAN_EMERGENCYDataSet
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
            ' The row passed in must belong to the typed MTM_OPE_PLAN_EMERGENCY table, such as a
            ' row from the dataset that createDataSet returns.
            Dim mtmRow As MTM_OPE_PLAN_EMERGENCYDataSet.MTM_OPE_PLAN_EMERGENCYRow = CType(toRow, MTM_OPE_PLAN_EMERGENCYDataSet.MTM_OPE_PLAN_EMERGENCYRow)
            Dim mtmTable As MTM_OPE_PLAN_EMERGENCYDataSet.MTM_OPE_PLAN_EMERGENCYDataTable = CType(mtmRow.Table, MTM_OPE_PLAN_EMERGENCYDataSet.MTM_OPE_PLAN_EMERGENCYDataTable)
            setColumnData(reader("予定緊急コード"), mtmRow, mtmTable.PLAN_EMERGENCY_CDColumn)
            setColumnData(reader("予定緊急"), mtmRow, mtmTable.PLAN_EMERGENCY_NMColumn)
            ' The current local time and UPDATE_ID fill the audit columns, because the source
            ' query has no such fields.
            mtmRow.LASTUPD_DT = Now
            mtmRow.LASTUPDUSER_CD = UPDATE_ID
            ' Every call returns True, and errMsg keeps its incoming value.
            Return (True)
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                toTableName = TO_TABLE
            End Get
        End Property
    End Class

End Namespace
