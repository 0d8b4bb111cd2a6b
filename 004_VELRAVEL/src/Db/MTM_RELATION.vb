' Copies TM_続柄マスタ from BT3DMAST.mdb into MTM_RELATION through a typed DataSet. convertDataRow maps
' the four selected columns onto each typed row and stamps the two audit fields.
Imports VELRAVEL.Common

Namespace Db
Public Class MTM_RELATION
    Inherits DbAccess

    Const TO_TABLE_JPN As String = "MTM_続柄マスタ"
    Const FROM_MDB As String = "BT3DMAST.mdb"
    Const FROM_TABLE As String = "TM_続柄マスタ"
    Const TO_TABLE As String = "MTM_RELATION"
    ''' <summary>
    ''' convertDataRow reads all four of these names from the reader, so removing any of them breaks
    ''' the mapping.
    ''' </summary>
    Const SELECT_SQL As String = " SELECT 続柄コード, 続柄, 続柄略称名, 表示順" & _
                                 " FROM TM_続柄マスタ"
    ''' <summary>
    ''' The key is named with the source column used in SELECT_SQL, not with RELATION_CD.
    ''' </summary>
    Dim primaryKeys As String() = {"続柄コード"}

    '----------------
    ' 初期処理 
    '----------------
    Public Sub New()
    End Sub

    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) _
                                              As SqlClient.SqlDataAdapter
        ' The typed adapter is created per call, and the SqlDataAdapter it exposes through
        ' GetAdapter is returned.
        Dim adapter As New MTM_RELATIONDataSetTableAdapters.MTM_RELATIONTableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New MTM_RELATIONDataSet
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
    ''' Implicit casts turn toRow and its table into the typed MTM_RELATION classes, so a row from
    ''' any other table throws InvalidCastException. The function always returns True.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim row As MTM_RELATIONDataSet.MTM_RELATIONRow = toRow
        Dim dataTable As MTM_RELATIONDataSet.MTM_RELATIONDataTable = row.Table
        setColumnData(reader("続柄コード"), row, dataTable.RELATION_CDColumn)
        setColumnData(reader("続柄"), row, dataTable.RELATION_NMColumn)
        setColumnData(reader("続柄略称名"), row, dataTable.RELATION_RNMColumn)
        setColumnData(reader("表示順"), row, dataTable.DSPORDERColumn)
        ' The audit fields are filled from the local clock and UPDATE_ID, not from the source, and
        ' Now is evaluated once for each row.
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
