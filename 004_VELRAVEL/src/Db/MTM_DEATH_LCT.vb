' Gives the DbAccess base the names, query, key, typed DataSet, SqlDataAdapter and record mapping
' used to carry the TM_死亡場所マスタ table of BT3DMAST.mdb into the SQL Server table MTM_DEATH_LCT. The
' properties return constants or the fixed key array. convertDataRow reads the columns that
' SELECT_SQL selects, so the two must always name the same columns.
Namespace Db
    ''' <summary>
    ''' MTM_死亡場所マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_DEATH_LCT

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_死亡場所マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_死亡場所マスタ"
        Private Const TO_TABLE As String = "MTM_DEATH_LCT"
        ''' <summary>
        ''' Five columns, including the fixed code and display order. Renaming one here also
        ''' requires the matching reader lookup in convertDataRow, or the reader throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 死亡場所コード, " & _
                                                         "死亡場所, " & _
                                                         "死亡場所略称名, " & _
                                                         "固定コード, " & _
                                                         "表示順 " & _
                                                         "FROM TM_死亡場所マスタ"
        ''' <summary>
        ''' Keyed on the location code alone, so two source records with the same code share one
        ''' key.
        ''' </summary>
        Private primaryKeys As String() = New String() {"死亡場所コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' The TableAdapter generated for MTM_DEATH_LCT provides the adapter that pairs with
            ' the typed DataSet.
            Dim adapter As New VELRAVEL.MTM_DEATH_LCTDataSetTableAdapters.MTM_DEATH_LCTTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_DEATH_LCTDataSet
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

            ' toRow must come from the typed MTM_DEATH_LCT table, because this narrowing otherwise
            ' raises InvalidCastException.
            Dim row As VELRAVEL.MTM_DEATH_LCTDataSet.MTM_DEATH_LCTRow = toRow
            Dim table As VELRAVEL.MTM_DEATH_LCTDataSet.MTM_DEATH_LCTDataTable = toRow.Table

            ' The source values map to DEATH_LCT_CD, DEATH_LCT_NM, DEATH_LCT_RNM, FIXED_CD and
            ' DSPORDER in select-list order.
            setColumnData(reader("死亡場所コード"), row, table.DEATH_LCT_CDColumn)
            setColumnData(reader("死亡場所"), row, table.DEATH_LCT_NMColumn)
            setColumnData(reader("死亡場所略称名"), row, table.DEATH_LCT_RNMColumn)
            setColumnData(reader("固定コード"), row, table.FIXED_CDColumn)
            setColumnData(reader("表示順"), row, table.DSPORDERColumn)

            ' The audit fields come from the local clock at this call and from UPDATE_ID, never
            ' from the source record.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' Always True. There is no path through this method that reports failure.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
