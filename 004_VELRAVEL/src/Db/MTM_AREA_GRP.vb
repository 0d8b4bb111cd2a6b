' Copies the 診療圏グループ master from the Access file BT3DMAST.mdb into the SQL Server table
' MTM_AREA_GRP by supplying the table-specific pieces that the DbAccess overrides ask for. The
' read-only properties give the source file, the source and target table names, the key columns
' and the SELECT text. createDataSet and createDataAdapter give the typed target objects.
' convertDataRow then fills one target row from the reader's current record and stamps the
' last-update columns.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_AREA_GRPDataSetTableAdapters

Namespace Db

    ''' <summary>診療圏グループマスタ</summary>
    Public Class MTM_AREA_GRP
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_診療圏グル―プマスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_診療圏グル―プマスタ"
        Private Const TO_TABLE As String = "MTM_AREA_GRP"
        ''' <summary>
        ''' Each column named here is read by name in convertDataRow, so the two lists must match;
        ''' reader.Item throws at run time for a name that is not in the result.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " 診療圏グループコード," & _
            " 診療圏グループ名," & _
            " 表示順" & _
            " FROM TM_診療圏グル―プマスタ"


        ''' <summary>
        ''' Source key column; the group code alone identifies a row.
        ''' </summary>
        Private primaryKeys() As String = {"診療圏グループコード"}


        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_AREA_GRPTableAdapter
            Return dap.GetAdapter
        End Function


        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_AREA_GRPDataSet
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

            ' Implicit narrowing cast: toRow must be a row of the MTM_AREA_GRPDataSet table built
            ' by createDataSet, otherwise this throws InvalidCastException.
            Dim dstRow As MTM_AREA_GRPDataSet.MTM_AREA_GRPRow = toRow
            Dim table As MTM_AREA_GRPDataSet.MTM_AREA_GRPDataTable = dstRow.Table

            setColumnData(reader.Item("診療圏グループコード"), dstRow, table.AREA_GRP_CDColumn)
            setColumnData(reader.Item("診療圏グループ名"), dstRow, table.AREA_GRP_NMColumn)
            setColumnData(reader.Item("表示順"), dstRow, table.DSPORDERColumn)

            ' The last-update pair comes from the local clock and UPDATE_ID, not from the source
            ' record.
            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class


End Namespace
