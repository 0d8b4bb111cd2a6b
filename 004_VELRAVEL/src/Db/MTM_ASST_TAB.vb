' Copies the 補足項目タブ master, which holds only a tab code and a tab name, from BT3DMAST.mdb into
' MTM_ASST_TAB. DbAccess gets the names, the SELECT text, the key and the typed target objects
' from the overrides here. convertDataRow turns each source record into a typed row. No display
' order is read or set for this table.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_ASST_TABDataSetTableAdapters

Namespace Db

    ''' <summary>補足項目タブマスタ</summary>
    Public Class MTM_ASST_TAB
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_補足項目タブマスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_補足項目タブマスタ"
        Private Const TO_TABLE As String = "MTM_ASST_TAB"
        ''' <summary>
        ''' Only two columns are selected, matching the two fields mapped in convertDataRow.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " タブコード," & _
            " タブ名" & _
            " FROM TM_補足項目タブマスタ"


        ''' <summary>
        ''' タブコード alone identifies a tab.
        ''' </summary>
        Private primaryKeys() As String = {"タブコード"}


        ''' <summary>
        ''' Supplies the SqlDataAdapter held by a new MTM_ASST_TABTableAdapter, obtained through
        ''' GetAdapter.
        ''' </summary>
        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_ASST_TABTableAdapter
            Return dap.GetAdapter
        End Function


        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_ASST_TABDataSet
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

            ' Throws InvalidCastException if toRow is not an MTM_ASST_TABRow, that is, not a row
            ' from the DataSet that createDataSet returns.
            Dim dstRow As MTM_ASST_TABDataSet.MTM_ASST_TABRow = toRow
            Dim table As MTM_ASST_TABDataSet.MTM_ASST_TABDataTable = dstRow.Table

            setColumnData(reader.Item("タブコード"), dstRow, table.TAB_CDColumn)
            setColumnData(reader.Item("タブ名"), dstRow, table.TAB_NMColumn)

            ' The last-update pair is set on every row regardless of the source content: the
            ' current local time and UPDATE_ID.
            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            ' There is no failure path: the result is always True and errMsg is left untouched.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class


End Namespace
