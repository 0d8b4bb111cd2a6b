' Configures the DbAccess base to carry the TM_がん登録状況マスタ table of BT3DMAST.mdb into the SQL Server
' table MTM_CNR_REG_STATUS. The read-only properties expose the file, table names, key and SELECT.
' The factory methods hand over a typed DataSet and a SqlDataAdapter built for the same target
' table. convertDataRow maps each source record onto one typed row and adds audit values.
Namespace Db
    ''' <summary>
    ''' MTM_がん登録状況マスタデータの１レコードを受け渡すためのクラスです。
    ''' </summary>

    Public Class MTM_CNR_REG_STATUS

        Inherits VELRAVEL.Common.DbAccess
        Private Const TO_TABLE_JPN As String = "MTM_がん登録状況マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_がん登録状況マスタ"
        Private Const TO_TABLE As String = "MTM_CNR_REG_STATUS"
        ''' <summary>
        ''' Five columns are selected. Each must match a name read in convertDataRow, because the
        ''' reader throws IndexOutOfRangeException for an unknown name. 表示順 is copied as data, since
        ''' the query has no ORDER BY.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 登録状況コード, " & _
                                                         "登録状況, " & _
                                                         "登録状況略称名, " & _
                                                         "固定コード, " & _
                                                         "表示順 " & _
                                                         "FROM TM_がん登録状況マスタ"
        ''' <summary>
        ''' The status code alone is the key, and the same array is returned by fromPrimaryKeyNames.
        ''' </summary>
        Private primaryKeys As String() = New String() {"登録状況コード"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter
            ' The TableAdapter generated for MTM_CNR_REG_STATUS supplies the adapter, keeping it
            ' consistent with createDataSet.
            Dim adapter As New VELRAVEL.MTM_CNR_REG_STATUSDataSetTableAdapters.MTM_CNR_REG_STATUSTableAdapter
            Return adapter.GetAdapter
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New VELRAVEL.MTM_CNR_REG_STATUSDataSet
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

            ' Narrowing conversion. It works only for rows from the typed MTM_CNR_REG_STATUS table
            ' and otherwise raises InvalidCastException.
            Dim row As VELRAVEL.MTM_CNR_REG_STATUSDataSet.MTM_CNR_REG_STATUSRow = toRow
            Dim table As VELRAVEL.MTM_CNR_REG_STATUSDataSet.MTM_CNR_REG_STATUSDataTable = toRow.Table

            ' The code, name, short name, fixed code and display order go to their typed columns
            ' in the order they are selected.
            setColumnData(reader("登録状況コード"), row, table.REG_STATUS_CDColumn)
            setColumnData(reader("登録状況"), row, table.REG_STATUS_NMColumn)
            setColumnData(reader("登録状況略称名"), row, table.REG_STATUS_RNMColumn)
            setColumnData(reader("固定コード"), row, table.FIXED_CDColumn)
            setColumnData(reader("表示順"), row, table.DSPORDERColumn)

            ' The audit fields are always overwritten, with the local time of this call and the
            ' base class's UPDATE_ID.
            row.LASTUPD_DT = Now
            row.LASTUPDUSER_CD = UPDATE_ID
            ' True is returned regardless of content, because this mapping performs no validation.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
