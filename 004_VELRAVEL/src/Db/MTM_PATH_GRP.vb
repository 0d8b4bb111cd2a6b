' Copies TM_パス分類マスタ from BT3DMAST.mdb into MTM_PATH_GRP through a typed DataSet, mapping three
' columns per row in convertDataRow. The codes copied here are the values that MTM_PATH stores in
' its PATH_GRP_CD column.
Imports VELRAVEL.Common

Namespace Db
Public Class MTM_PATH_GRP
    Inherits DbAccess

    Const TO_TABLE_JPN As String = "MTM_パス分類マスタ"
    Const FROM_MDB As String = "BT3DMAST.mdb"
    Const FROM_TABLE As String = "TM_パス分類マスタ"
    Const TO_TABLE As String = "MTM_PATH_GRP"
    ''' <summary>
    ''' The three names read in convertDataRow must all appear here, or the reader lookup throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Const SELECT_SQL As String = " SELECT パス分類コード, パス分類名, 表示順" & _
                                 " FROM TM_パス分類マスタ"
    ''' <summary>
    ''' The key is named as in the source table, matching the first SELECT column.
    ''' </summary>
    Dim primaryKeys As String() = {"パス分類コード"}

    '----------------
    ' 初期処理 
    '----------------
    Public Sub New()
    End Sub

    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) _
                                              As SqlClient.SqlDataAdapter
        ' The adapter is rebuilt on each call, and its GetAdapter result is what gets returned.
        Dim adapter As New MTM_PATH_GRPDataSetTableAdapters.MTM_PATH_GRPTableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New MTM_PATH_GRPDataSet
    End Function

    '----------------
    ' Properties 
    '----------------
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
    ''' toRow is cast to MTM_PATH_GRPRow, so it must belong to the DataSet from createDataSet. True
    ''' is returned for every row.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim row As MTM_PATH_GRPDataSet.MTM_PATH_GRPRow = toRow
        Dim toTab As MTM_PATH_GRPDataSet.MTM_PATH_GRPDataTable = row.Table
        setColumnData(reader("パス分類コード"), row, toTab.PATH_GRP_CDColumn)
        setColumnData(reader("パス分類名"), row, toTab.PATH_GRP_NMColumn)
        setColumnData(reader("表示順"), row, toTab.DSPORDERColumn)
        ' Both audit fields come from this process rather than from the source row, and Now is
        ' evaluated per row.
        row.LASTUPD_DT = Now
        row.LASTUPDUSER_CD = UPDATE_ID
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

End Class
End Namespace
