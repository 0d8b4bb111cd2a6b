' Moves the 補足項目２ content master from the Access file BT3DMAST.mdb into MTM_ASST2_CNT on SQL
' Server. The class only answers what DbAccess asks for: the source and target names, the SELECT
' text and the two-column key, plus the typed DataSet and adapter for the target. convertDataRow
' maps the five selected fields one by one onto the typed row and adds the last-update stamp.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_ASST2_CNTDataSetTableAdapters

Namespace Db

    ''' <summary>補足項目２内容マスタ</summary>
    Public Class MTM_ASST2_CNT
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_補足項目２内容マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_補足項目２内容マスタ"
        Private Const TO_TABLE As String = "MTM_ASST2_CNT"
        ''' <summary>
        ''' Each column listed here is read by name in convertDataRow; renaming one means changing
        ''' both places.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " 項目コード," & _
            " 内容コード," & _
            " 内容," & _
            " 内容略称名," & _
            " 表示順" & _
            " FROM TM_補足項目２内容マスタ"


        ''' <summary>
        ''' Composite key: a content code is unique only together with its item code, so the same
        ''' 内容コード may appear under several 項目コード values.
        ''' </summary>
        Private primaryKeys() As String = {"項目コード", "内容コード"}


        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_ASST2_CNTTableAdapter
            Return dap.GetAdapter
        End Function


        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_ASST2_CNTDataSet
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

            ' Narrowing cast to the typed row; it throws unless toRow belongs to the table of the
            ' DataSet returned by createDataSet.
            Dim dstRow As MTM_ASST2_CNTDataSet.MTM_ASST2_CNTRow = toRow
            Dim table As MTM_ASST2_CNTDataSet.MTM_ASST2_CNTDataTable = dstRow.Table

            ' Both key parts are copied first, into ITEM_CD and CNT_CD.
            setColumnData(reader.Item("項目コード"), dstRow, table.ITEM_CDColumn)
            setColumnData(reader.Item("内容コード"), dstRow, table.CNT_CDColumn)
            setColumnData(reader.Item("内容"), dstRow, table.CNT_NMColumn)
            setColumnData(reader.Item("内容略称名"), dstRow, table.CNT_RNMColumn)
            setColumnData(reader.Item("表示順"), dstRow, table.DSPORDERColumn)

            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            ' Returns True on every call; errMsg is not assigned.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class


End Namespace
