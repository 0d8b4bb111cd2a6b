' Supplies the DbAccess base with the settings and mapping for copying the TM_分娩流死産場所マスタ table of
' BT3DMAST.mdb into the SQL Server table MTM_CB_SB_LCT. The base reads the names, query and key
' from the properties, and gets a typed DataSet and its SqlDataAdapter from the factories. It then
' uses convertDataRow to turn each source record into a target row.
Namespace Db
    ''' <summary>
    ''' MTM_分娩流死産場所マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_CB_SB_LCT

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_分娩流死産場所マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_分娩流死産場所マスタ"
        Private Const TO_TABLE As String = "MTM_CB_SB_LCT"
        ''' <summary>
        ''' The four names here are the exact keys read from the reader in convertDataRow. No ORDER
        ''' BY is given, so 表示順 is only copied.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 流死産場所コード, " & _
                                                         "流死産場所, " & _
                                                         "流死産場所略称名, " & _
                                                         "表示順 " & _
                                                         "FROM TM_分娩流死産場所マスタ"
        ''' <summary>
        ''' Single-column key on the location code, exposed unchanged through fromPrimaryKeyNames.
        ''' </summary>
        Private primaryKeys As String() = New String() {"流死産場所コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' Taken from the TableAdapter generated for MTM_CB_SB_LCT, matching the DataSet from
            ' createDataSet.
            Dim adapter As New VELRAVEL.MTM_CB_SB_LCTDataSetTableAdapters.MTM_CB_SB_LCTTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_CB_SB_LCTDataSet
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

            ' The narrowing conversion requires toRow to come from the typed MTM_CB_SB_LCT table.
            ' Any other row raises an InvalidCastException.
            Dim row As VELRAVEL.MTM_CB_SB_LCTDataSet.MTM_CB_SB_LCTRow = toRow
            Dim table As VELRAVEL.MTM_CB_SB_LCTDataSet.MTM_CB_SB_LCTDataTable = toRow.Table

            ' The source columns map to SB_LCT_CD, SB_LCT_NM, SB_LCT_RNM and DSPORDER in
            ' select-list order.
            setColumnData(reader("流死産場所コード"), row, table.SB_LCT_CDColumn)
            setColumnData(reader("流死産場所"), row, table.SB_LCT_NMColumn)
            setColumnData(reader("流死産場所略称名"), row, table.SB_LCT_RNMColumn)
            setColumnData(reader("表示順"), row, table.DSPORDERColumn)

            ' The last-update time is the local clock at this call and the user is the base's
            ' UPDATE_ID. Both are set on every record.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' Always reports success. Nothing in this mapping returns False.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
