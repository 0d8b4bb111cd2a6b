' Copies the occupation master from the Access table TM_職業マスタ into the SQL Server table MTM_JOB,
' following the same DbAccess pattern as the other master classes. Constants supply the source
' names, the single key and the SELECT. createDataSet and createDataAdapter provide the typed
' dataset and its generated adapter, and convertDataRow maps one reader record onto one typed row
' before stamping the update columns.
Namespace Db
Public Class MTM_JOB : Inherits Common.DbAccess

#Region "定数定義（変更可）"
    Private Const TO_TABLE_JPN As String = "MTM_職業マスタ"        ' 変換先テーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"              ' 変換元DB名
    Private Const FROM_TABLE = "TM_職業マスタ"                      ' 変換元テーブル
    Private Const TO_TABLE As String = "MTM_JOB"                   ' 変換先テーブル(SQL格納用)
    Private Const SELECT_SQL As String = _
           " SELECT 職業コード, 職業, 職業略称名, 表示順" _
         & " FROM TM_職業マスタ"

    ''' <summary>
    ''' The key is the occupation code alone, so each 職業コード must be unique in the source for rows to
    ''' map one to one.
    ''' </summary>
    Private primaryKeys() As String = {"職業コード"}
#End Region

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.MTM_JOBDataSetTableAdapters.MTM_JOBTableAdapter
        Return adapter.GetAdapter
    End Function
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New MTM_JOBDataSet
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
        ' The cast succeeds only when toRow belongs to the typed MTM_JOB table; any other DataRow
        ' raises InvalidCastException.
        Dim cRow As MTM_JOBDataSet.MTM_JOBRow = toRow
        Dim cTbl As MTM_JOBDataSet.MTM_JOBDataTable = cRow.Table

        setColumnData(reader("職業コード"), cRow, cTbl.JOB_CDColumn)
        ' The source column is named 職業, not a …名 form, and the reader key must match the SELECT
        ' text exactly or the lookup throws.
        setColumnData(reader("職業"), cRow, cTbl.JOB_NMColumn)
        setColumnData(reader("職業略称名"), cRow, cTbl.JOB_RNMColumn)
        setColumnData(reader("表示順"), cRow, cTbl.DSPORDERColumn)

        ' LASTUPD_DT takes the local clock at conversion time and LASTUPDUSER_CD takes the
        ' inherited UPDATE_ID, overriding whatever the source held.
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
