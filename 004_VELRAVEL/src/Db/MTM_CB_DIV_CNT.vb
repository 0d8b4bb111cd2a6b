' Maps the TM_分娩区分内容マスタ table of BT3DMAST.mdb onto the SQL Server table MTM_CB_DIV_CNT for the
' DbAccess base. The overrides give the base its names, the source query, a two-column key, a
' typed DataSet and a matching SqlDataAdapter. convertDataRow copies one source record into one
' typed target row. The column names in SELECT_SQL and the reader lookups in convertDataRow must
' stay in step.
Namespace Db
    ''' <summary>
    ''' MTM_分娩区分内容マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_CB_DIV_CNT

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_分娩区分内容マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_分娩区分内容マスタ"
        Private Const TO_TABLE As String = "MTM_CB_DIV_CNT"
        ''' <summary>
        ''' Five columns are selected. 表示順 is copied like the others and is not used for ordering,
        ''' because the query has no ORDER BY.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 項目コード, " & _
                                                         "内容コード, " & _
                                                         "内容, " & _
                                                         "内容略称名, " & _
                                                         "表示順 " & _
                                                         "FROM TM_分娩区分内容マスタ"
        ''' <summary>
        ''' The key is the pair of codes taken together. For example, item 01 with content 1 and
        ''' item 01 with content 2 are two distinct records, while a second 01/1 record would share
        ''' a key with the first.
        ''' </summary>
        Private primaryKeys As String() = New String() {"項目コード", "内容コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' The adapter comes from the TableAdapter generated for MTM_CB_DIV_CNT, so it fits the
            ' DataSet built in createDataSet.
            Dim adapter As New VELRAVEL.MTM_CB_DIV_CNTDataSetTableAdapters.MTM_CB_DIV_CNTTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_CB_DIV_CNTDataSet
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

        Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                                    ByVal toRow As System.Data.DataRow, _
                                                    ByRef errMsg As String, _
                                                    ByVal conn As System.Data.OleDb.OleDbConnection) _
        As Boolean

            ' Implicit narrowing to the typed row. A row from any other table fails here with an
            ' InvalidCastException.
            Dim row As VELRAVEL.MTM_CB_DIV_CNTDataSet.MTM_CB_DIV_CNTRow = toRow
            Dim table As VELRAVEL.MTM_CB_DIV_CNTDataSet.MTM_CB_DIV_CNTDataTable = toRow.Table

            ' Both key columns are copied first, then the name, short name and display order,
            ' matching the select list one to one.
            setColumnData(reader("項目コード"), row, table.ITEM_CDColumn)
            setColumnData(reader("内容コード"), row, table.CNT_CDColumn)
            setColumnData(reader("内容"), row, table.CNT_NMColumn)
            setColumnData(reader("内容略称名"), row, table.CNT_RNMColumn)
            setColumnData(reader("表示順"), row, table.DSPORDERColumn)

            ' The timestamp is the local time of this call, and UPDATE_ID comes from the base
            ' class. Neither is taken from the source record.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' The result is always True, so no error text is produced here.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
