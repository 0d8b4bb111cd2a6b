' Provides the DbAccess base with the names, query, key, typed DataSet and SqlDataAdapter needed
' to carry the TM_がん登録補足項目抽出設定マスタ table of BT3DMAST.mdb into the SQL Server table
' MTM_CNR_EXTRACT_ITM_SET. The table is wider than its neighbours: each record pairs a group and
' item code with content text and with a table and field reference. convertDataRow copies all
' eight selected columns one by one. The select list and the reader lookups must therefore name
' the same columns.
Namespace Db
    ''' <summary>
    ''' MTM_がん登録補足項目抽出設定マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_CNR_EXTRACT_ITM_SET

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_がん登録補足項目抽出設定マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_がん登録補足項目抽出設定マスタ"
        Private Const TO_TABLE As String = "MTM_CNR_EXTRACT_ITM_SET"
        ''' <summary>
        ''' Eight columns, each read again by name in convertDataRow. A name in one list but not the
        ''' other makes the reader lookup throw IndexOutOfRangeException.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 分類コード, " & _
                                                         "項目コード, " & _
                                                         "内容, " & _
                                                         "内容略称, " & _
                                                         "テーブルコード, " & _
                                                         "テーブル名, " & _
                                                         "フィールドコード, " & _
                                                         "フィールド名 " & _
                                                         "FROM TM_がん登録補足項目抽出設定マスタ"
        ''' <summary>
        ''' Composite key of group code and item code. For example, group A with item 1 and group B
        ''' with item 1 are separate records, because only the pair has to differ.
        ''' </summary>
        Private primaryKeys As String() = New String() {"分類コード", "項目コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' The adapter comes from the TableAdapter generated for MTM_CNR_EXTRACT_ITM_SET, so it
            ' lines up with the typed DataSet.
            Dim adapter As New VELRAVEL.MTM_CNR_EXTRACT_ITM_SETDataSetTableAdapters.MTM_CNR_EXTRACT_ITM_SETTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_CNR_EXTRACT_ITM_SETDataSet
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

            ' toRow is narrowed to the generated row class. It must come from the typed
            ' MTM_CNR_EXTRACT_ITM_SET table, or an InvalidCastException follows.
            Dim row As VELRAVEL.MTM_CNR_EXTRACT_ITM_SETDataSet.MTM_CNR_EXTRACT_ITM_SETRow = toRow
            Dim table As VELRAVEL.MTM_CNR_EXTRACT_ITM_SETDataSet.MTM_CNR_EXTRACT_ITM_SETDataTable = toRow.Table

            ' The key pair comes first, then the content and its short form, then the table code
            ' and name, then the field code and name, in select-list order.
            setColumnData(reader("分類コード"), row, table.GRP_CDColumn)
            setColumnData(reader("項目コード"), row, table.ITEM_CDColumn)
            setColumnData(reader("内容"), row, table.CONTENTColumn)
            setColumnData(reader("内容略称"), row, table.CONTENT_RNMColumn)
            setColumnData(reader("テーブルコード"), row, table.TABLE_CDColumn)
            setColumnData(reader("テーブル名"), row, table.TABLE_NMColumn)
            setColumnData(reader("フィールドコード"), row, table.FIELD_CDColumn)
            setColumnData(reader("フィールド名"), row, table.FIELD_NMColumn)

            ' The audit columns are produced here, not copied. The time is the local clock per
            ' record, and the user is UPDATE_ID from the base.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' Every record converts as success, since no value is checked before True is returned.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
