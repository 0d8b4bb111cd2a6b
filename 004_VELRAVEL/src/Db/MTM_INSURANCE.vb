' Copies the insurance master from the Access table TM_保険マスタ into the SQL Server table
' MTM_INSURANCE by filling in the hooks of Common.DbAccess. The constants name the source
' database, the source table, the key column and the SELECT, and the property overrides return
' them unchanged. createDataSet and createDataAdapter supply the typed dataset and the adapter
' taken from its generated TableAdapter. convertDataRow then copies one reader record into one
' typed row and stamps the update columns.
Namespace Db
Public Class MTM_INSURANCE : Inherits Common.DbAccess

#Region "定数定義（変更可）"
    Private Const TO_TABLE_JPN As String = "MTM_保険マスタ"        ' 変換先テーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"              ' 変換元DB名
    Private Const FROM_TABLE = "TM_保険マスタ"                      ' 変換元テーブル
    Private Const TO_TABLE As String = "MTM_INSURANCE"             ' 変換先テーブル(SQL格納用)
    ''' <summary>
    ''' Each column selected here is read back by the same name in convertDataRow, so renaming or
    ''' dropping one here without changing both makes the reader indexer throw
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Const SELECT_SQL As String = _
           " SELECT 保険コード, 保険名, 保険略称名, 表示順" _
         & " FROM TM_保険マスタ"

    ''' <summary>
    ''' fromPrimaryKeyNames returns this array itself, not a copy, so a caller that writes into it
    ''' changes it for this instance.
    ''' </summary>
    Private primaryKeys() As String = {"保険コード"}
#End Region

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.MTM_INSURANCEDataSetTableAdapters.MTM_INSURANCETableAdapter
        Return adapter.GetAdapter
    End Function
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New MTM_INSURANCEDataSet
    End Function

#Region "定数返却関数"    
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
#End Region

    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        ' toRow must be a row of the typed MTM_INSURANCE table, because this implicit narrowing
        ' cast throws InvalidCastException for any other DataRow.
        Dim cRow As MTM_INSURANCEDataSet.MTM_INSURANCERow = toRow
        Dim cTbl As MTM_INSURANCEDataSet.MTM_INSURANCEDataTable = cRow.Table

        setColumnData(reader("保険コード"), cRow, cTbl.INSURANCE_CDColumn)
        setColumnData(reader("保険名"), cRow, cTbl.INSURANCE_NMColumn)
        setColumnData(reader("保険略称名"), cRow, cTbl.INSURANCE_RNMColumn)
        setColumnData(reader("表示順"), cRow, cTbl.DSPORDERColumn)

        ' The update stamp does not come from the source record: each converted row gets the local
        ' time of conversion and the inherited UPDATE_ID.
        cRow.LASTUPD_DT = Now
        cRow.LASTUPDUSER_CD = UPDATE_ID
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

End Class
End Namespace
