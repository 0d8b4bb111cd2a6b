' Transfers the 補足項目１ item master from BT3DMAST.mdb to the SQL Server table MTM_ASST1_ITM. Its
' constants and overridden properties tell DbAccess where to read, what to select and which column
' is the key. createDataSet and createDataAdapter provide the typed DataSet and SqlDataAdapter for
' the target. For each source record, convertDataRow copies five fields and sets the last-update
' columns.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_ASST1_ITMDataSetTableAdapters

Namespace Db

    ''' <summary>補足項目１項目マスタ</summary>
    Public Class MTM_ASST1_ITM
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_補足項目１項目マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_補足項目１項目マスタ"
        Private Const TO_TABLE As String = "MTM_ASST1_ITM"
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " 項目コード," & _
            " 分類名," & _
            " 項目名," & _
            " 略称名," & _
            " 表示順" & _
            " FROM TM_補足項目１項目マスタ"


        ''' <summary>
        ''' Rows are keyed by 項目コード only.
        ''' </summary>
        Private primaryKeys() As String = {"項目コード"}


        ''' <summary>
        ''' The returned SqlDataAdapter comes from a freshly built MTM_ASST1_ITMTableAdapter through
        ''' its GetAdapter member.
        ''' </summary>
        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_ASST1_ITMTableAdapter
            Return dap.GetAdapter
        End Function


        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_ASST1_ITMDataSet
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

            ' toRow is expected to come from the MTM_ASST1_ITMDataSet made by createDataSet; any
            ' other row type makes this implicit cast throw.
            Dim dstRow As MTM_ASST1_ITMDataSet.MTM_ASST1_ITMRow = toRow
            Dim table As MTM_ASST1_ITMDataSet.MTM_ASST1_ITMDataTable = dstRow.Table

            setColumnData(reader.Item("項目コード"), dstRow, table.ITEM_CDColumn)
            ' The source 分類名 value is stored in the target's GRP_CD column.
            setColumnData(reader.Item("分類名"), dstRow, table.GRP_CDColumn)
            setColumnData(reader.Item("項目名"), dstRow, table.ITEM_NMColumn)
            setColumnData(reader.Item("略称名"), dstRow, table.ITEM_RNMColumn)
            setColumnData(reader.Item("表示順"), dstRow, table.DSPORDERColumn)

            ' Each converted row gets the current local time and UPDATE_ID as its last-update
            ' stamp.
            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            ' Always reports success and leaves errMsg as it was passed in.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class


End Namespace
