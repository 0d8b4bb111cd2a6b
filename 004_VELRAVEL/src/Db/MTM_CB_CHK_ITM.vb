Namespace Db
    ''' <summary>
    ''' MTM_分娩チェック項目マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_CB_CHK_ITM

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_分娩チェック項目マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_分娩チェック項目マスタ"
        Private Const TO_TABLE As String = "MTM_CB_CHK_ITM"
        ''' <summary>
        ''' Each column named here is read back by name in convertDataRow. OleDbDataReader throws
        ''' IndexOutOfRangeException for a name missing from the result, so the two lists must
        ''' change together.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 項目コード, " & _
                                                         "項目名, " & _
                                                         "項目略称名, " & _
                                                         "親子区分 " & _
                                                         "FROM TM_分娩チェック項目マスタ"
        ''' <summary>
        ''' The single key column of the source table. fromPrimaryKeyNames returns this same array
        ''' instance, so a change made by a caller stays on this object.
        ''' </summary>
        Private primaryKeys As String() = New String() {"項目コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' The adapter comes from the TableAdapter generated for MTM_CB_CHK_ITM, so it pairs
            ' with the DataSet type returned by createDataSet.
            Dim adapter As New VELRAVEL.MTM_CB_CHK_ITMDataSetTableAdapters.MTM_CB_CHK_ITMTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_CB_CHK_ITMDataSet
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

            ' The assignment narrows the untyped row to the generated row class. toRow must
            ' therefore belong to the MTM_CB_CHK_ITM table of the typed DataSet, or an
            ' InvalidCastException is raised.
            Dim row As VELRAVEL.MTM_CB_CHK_ITMDataSet.MTM_CB_CHK_ITMRow = toRow
            Dim table As VELRAVEL.MTM_CB_CHK_ITMDataSet.MTM_CB_CHK_ITMDataTable = toRow.Table

            ' The four source columns fill ITEM_CD, ITEM_NM, ITEM_RNM and PARENT_DIV in the order
            ' SELECT_SQL lists them.
            setColumnData(reader("項目コード"), row, table.ITEM_CDColumn)
            setColumnData(reader("項目名"), row, table.ITEM_NMColumn)
            setColumnData(reader("項目略称名"), row, table.ITEM_RNMColumn)
            setColumnData(reader("親子区分"), row, table.PARENT_DIVColumn)

            ' The audit columns are set here and not read from the source. Now is the local clock,
            ' read once per record, so records from one run can carry different timestamps.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' Returns True in every case, because no step here checks the values.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
