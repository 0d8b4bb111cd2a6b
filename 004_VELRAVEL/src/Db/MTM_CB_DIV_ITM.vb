' Lets the DbAccess base move the TM_分娩区分項目マスタ table of BT3DMAST.mdb into the SQL Server table
' MTM_CB_DIV_ITM. The properties name the source file, source table, target table, key and query.
' The two factory methods give a typed DataSet and its SqlDataAdapter. convertDataRow fills one
' target row per source record, using the names from SELECT_SQL.
Namespace Db
    ''' <summary>
    ''' MTM_分娩区分項目マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_CB_DIV_ITM

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_分娩区分項目マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_分娩区分項目マスタ"
        Private Const TO_TABLE As String = "MTM_CB_DIV_ITM"
        ''' <summary>
        ''' The columns read by convertDataRow. Adding or renaming a column needs the same change in
        ''' both places, or the reader lookup throws IndexOutOfRangeException.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 項目コード, " & _
                                                         "項目名, " & _
                                                         "項目略称名, " & _
                                                         "親子区分 " & _
                                                         "FROM TM_分娩区分項目マスタ"
        ''' <summary>
        ''' Records are identified by 項目コード alone, so two source records with the same code share
        ''' one key.
        ''' </summary>
        Private primaryKeys As String() = New String() {"項目コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' The TableAdapter generated for MTM_CB_DIV_ITM supplies the adapter, which keeps it
            ' aligned with the DataSet type below.
            Dim adapter As New VELRAVEL.MTM_CB_DIV_ITMDataSetTableAdapters.MTM_CB_DIV_ITMTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_CB_DIV_ITMDataSet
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

            ' Narrows toRow to the generated row type. This holds only for rows created from the
            ' MTM_CB_DIV_ITM table of the typed DataSet.
            Dim row As VELRAVEL.MTM_CB_DIV_ITMDataSet.MTM_CB_DIV_ITMRow = toRow
            Dim table As VELRAVEL.MTM_CB_DIV_ITMDataSet.MTM_CB_DIV_ITMDataTable = toRow.Table

            ' Each source value lands in the target column of the same meaning: code, name, short
            ' name and parent/child division.
            setColumnData(reader("項目コード"), row, table.ITEM_CDColumn)
            setColumnData(reader("項目名"), row, table.ITEM_NMColumn)
            setColumnData(reader("項目略称名"), row, table.ITEM_RNMColumn)
            setColumnData(reader("親子区分"), row, table.PARENT_DIVColumn)

            ' The audit fields are stamped during conversion with the local time and the base
            ' class's UPDATE_ID, whatever the source record holds.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' No check here can fail, so True is returned every time.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
