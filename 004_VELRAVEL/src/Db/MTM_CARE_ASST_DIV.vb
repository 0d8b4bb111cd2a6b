' Transfers the 治療処置補助区分 master from BT3DMAST.mdb into MTM_CARE_ASST_DIV on SQL Server. The
' overridden properties and constants give DbAccess the source file, the tables, the key and the
' SELECT text. createDataSet and createDataAdapter give the typed target DataSet and adapter.
' convertDataRow fills one target row for each source record with four data columns plus the
' last-update stamp.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_CARE_ASST_DIVDataSetTableAdapters

Namespace Db

    ''' <summary>治療処置補助区分マスタ</summary>
    Public Class MTM_CARE_ASST_DIV
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_治療処置補助区分マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_治療処置補助区分マスタ"
        Private Const TO_TABLE As String = "MTM_CARE_ASST_DIV"
        ''' <summary>
        ''' The four selected names are the ones convertDataRow reads; reader.Item throws
        ''' IndexOutOfRangeException for a name that is not in the result.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " 治療処置補助区分コード," & _
            " 治療処置補助区分名," & _
            " 治療処置補助区分略称名," & _
            " 表示順" & _
            " FROM TM_治療処置補助区分マスタ"


        ''' <summary>
        ''' Rows are identified by the division code alone.
        ''' </summary>
        Private primaryKeys() As String = {"治療処置補助区分コード"}


        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_CARE_ASST_DIVTableAdapter
            Return dap.GetAdapter
        End Function


        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_CARE_ASST_DIVDataSet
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

            ' Relies on toRow coming from the table of the MTM_CARE_ASST_DIVDataSet returned by
            ' createDataSet; otherwise the cast throws.
            Dim dstRow As MTM_CARE_ASST_DIVDataSet.MTM_CARE_ASST_DIVRow = toRow
            Dim table As MTM_CARE_ASST_DIVDataSet.MTM_CARE_ASST_DIVDataTable = dstRow.Table

            ' The code, name, abbreviated name and display order map to CARE_ASST_DIV_CD,
            ' CARE_ASST_DIV_NM, CARE_ASST_DIV_RNM and DSPORDER.
            setColumnData(reader.Item("治療処置補助区分コード"), dstRow, table.CARE_ASST_DIV_CDColumn)
            setColumnData(reader.Item("治療処置補助区分名"), dstRow, table.CARE_ASST_DIV_NMColumn)
            setColumnData(reader.Item("治療処置補助区分略称名"), dstRow, table.CARE_ASST_DIV_RNMColumn)
            setColumnData(reader.Item("表示順"), dstRow, table.DSPORDERColumn)

            ' The last-update values are taken at conversion time, not from the source record.
            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            ' Unconditionally returns True; errMsg is not assigned.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class


End Namespace
