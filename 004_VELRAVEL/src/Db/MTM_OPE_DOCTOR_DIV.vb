' Moves the surgeon-category master from TM_手術担当医区分マスタ in the Access file BT3DMAST.mdb into the
' SQL Server table MTM_OPE_DOCTOR_DIV. Constants name the source file, table, key column and
' SELECT, and the target table, and read-only overrides return them. The typed dataset and its
' generated adapter describe the destination. convertDataRow copies the five selected values of
' each source record into a typed row and then sets the audit columns.
Option Strict On
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' 手術担当医区分
    ''' </summary>
    Public Class MTM_OPE_DOCTOR_DIV : Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_手術担当医区分マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_手術担当医区分マスタ"
        Private Const TO_TABLE As String = "MTM_OPE_DOCTOR_DIV"
        Private Const SELECT_SQL As String = _
            " SELECT 手術担当医区分コード, 手術担当医区分名, 手術担当医区分略称名, 固定コード, 表示順 FROM TM_手術担当医区分マスタ"
        ''' <summary>
        ''' The key is 手術担当医区分コード alone, which convertDataRow also copies first.
        ''' </summary>
        Private primaryKeys As String() = {"手術担当医区分コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim ta As New VELRAVEL.MTM_OPE_DOCTOR_DIVDataSetTableAdapters.MTM_OPE_DOCTOR_DIVTableAdapter
            ' The SqlDataAdapter comes from the generated MTM_OPE_DOCTOR_DIV table adapter, not
            ' from code in this class.
            createDataAdapter = ta.GetAdapter()
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_OPE_DOCTOR_DIVDataSet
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
            ' This cast only succeeds for a row of the typed MTM_OPE_DOCTOR_DIV table; the table
            ' cast on the next line reaches the typed column objects passed to setColumnData.
            Dim mtmRow As MTM_OPE_DOCTOR_DIVDataSet.MTM_OPE_DOCTOR_DIVRow = CType(toRow, MTM_OPE_DOCTOR_DIVDataSet.MTM_OPE_DOCTOR_DIVRow)
            Dim mtmTable As MTM_OPE_DOCTOR_DIVDataSet.MTM_OPE_DOCTOR_DIVDataTable = CType(mtmRow.Table, MTM_OPE_DOCTOR_DIVDataSet.MTM_OPE_DOCTOR_DIVDataTable)
            setColumnData(reader("手術担当医区分コード"), mtmRow, mtmTable.OPE_DOCTOR_DIV_CDColumn)
            setColumnData(reader("手術担当医区分名"), mtmRow, mtmTable.OPE_DOCTOR_DIV_NMColumn)
            setColumnData(reader("手術担当医区分略称名"), mtmRow, mtmTable.OPE_DOCTOR_DIV_RNMColumn)
            setColumnData(reader("固定コード"), mtmRow, mtmTable.FIXED_CDColumn)
            setColumnData(reader("表示順"), mtmRow, mtmTable.DSPORDERColumn)
            ' Nothing in the source maps to LASTUPD_DT or LASTUPDUSER_CD, so each row is stamped
            ' with Now and UPDATE_ID.
            mtmRow.LASTUPD_DT = Now
            mtmRow.LASTUPDUSER_CD = UPDATE_ID
            ' The result is always True.
            Return (True)
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                toTableName = TO_TABLE
            End Get
        End Property
    End Class

End Namespace
