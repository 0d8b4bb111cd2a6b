' Transfers the display-item master for surgery-name groupings from TM_手術名分類表示項目マスタ in
' BT3DMAST.mdb into MTM_OPE_GRP_DSP_ITM. Fixed constants describe both ends, and overrides return
' them. For each source record, convertDataRow writes the item code and name into a typed row and
' adds audit values.
Option Strict On
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' 手術名分類表示項目マスタ
    ''' </summary>
    Public Class MTM_OPE_GRP_DSP_ITM : Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_手術名分類表示項目マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_手術名分類表示項目マスタ"
        Private Const TO_TABLE As String = "MTM_OPE_GRP_DSP_ITM"
        Private Const SELECT_SQL As String = _
            " SELECT 項目コード, 項目名 FROM TM_手術名分類表示項目マスタ"
        ''' <summary>
        ''' The key is the single column 項目コード.
        ''' </summary>
        Private primaryKeys As String() = {"項目コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim ta As New VELRAVEL.MTM_OPE_GRP_DSP_ITMDataSetTableAdapters.MTM_OPE_GRP_DSP_ITMTableAdapter
            ' The adapter is produced by the generated MTM_OPE_GRP_DSP_ITM table adapter.
            createDataAdapter = ta.GetAdapter()
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_OPE_GRP_DSP_ITMDataSet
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
            ' The row and its owning table are cast to the generated types so their column
            ' properties can be passed to setColumnData; a row from another table throws
            ' InvalidCastException.
            Dim mtmRow As MTM_OPE_GRP_DSP_ITMDataSet.MTM_OPE_GRP_DSP_ITMRow = CType(toRow, MTM_OPE_GRP_DSP_ITMDataSet.MTM_OPE_GRP_DSP_ITMRow)
            Dim mtmTable As MTM_OPE_GRP_DSP_ITMDataSet.MTM_OPE_GRP_DSP_ITMDataTable = CType(mtmRow.Table, MTM_OPE_GRP_DSP_ITMDataSet.MTM_OPE_GRP_DSP_ITMDataTable)
            setColumnData(reader("項目コード"), mtmRow, mtmTable.ITEM_CDColumn)
            setColumnData(reader("項目名"), mtmRow, mtmTable.ITEM_NMColumn)
            ' The audit values are not read from the source: the time is the current local clock,
            ' and the user is UPDATE_ID.
            mtmRow.LASTUPD_DT = Now
            mtmRow.LASTUPDUSER_CD = UPDATE_ID
            ' No path returns False, and errMsg is not assigned.
            Return (True)
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                toTableName = TO_TABLE
            End Get
        End Property
    End Class

End Namespace
