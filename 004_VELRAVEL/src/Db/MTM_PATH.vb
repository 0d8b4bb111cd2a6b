' Copies TM_パスマスタ from BT3DMAST.mdb into MTM_PATH through a typed DataSet. It supplies the SELECT
' text, the key name and the per-row mapping in convertDataRow, and it overrides no view SQL.
Imports VELRAVEL.Common

Namespace Db
Public Class MTM_PATH
    Inherits DbAccess

    Const TO_TABLE_JPN As String = "MTM_パスマスタ"
    Const FROM_MDB As String = "BT3DMAST.mdb"
    Const FROM_TABLE As String = "TM_パスマスタ"
    Const TO_TABLE As String = "MTM_PATH"
    ''' <summary>
    ''' convertDataRow reads each of these seven columns by name, so they must stay in this list.
    ''' </summary>
    Const SELECT_SQL As String = " SELECT パスコード, パス名, パス分類コード, 診療科コード, コメント" & _
                                 ", 非表示フラグ, 表示順" & _
                                 " FROM TM_パスマスタ"
    ''' <summary>
    ''' The key uses the source column name that appears in the SELECT list.
    ''' </summary>
    Dim primaryKeys As String() = {"パスコード"}

    '----------------
    ' 初期処理 
    '----------------
    Public Sub New()
    End Sub

    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) _
                                              As SqlClient.SqlDataAdapter
        ' A fresh typed adapter is created on each call, and the SqlDataAdapter returned by its
        ' GetAdapter is handed back.
        Dim adapter As New MTM_PATHDataSetTableAdapters.MTM_PATHTableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New MTM_PATHDataSet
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
    ''' The typed casts require toRow to come from the MTM_PATHDataSet built by createDataSet. The
    ''' result is always True.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim row As MTM_PATHDataSet.MTM_PATHRow = toRow
        Dim toTab As MTM_PATHDataSet.MTM_PATHDataTable = row.Table
        setColumnData(reader("パスコード"), row, toTab.PATH_CDColumn)
        setColumnData(reader("パス名"), row, toTab.PATH_NMColumn)
        ' The value is stored as PATH_GRP_CD, the column that keys MTM_PATH_GRP.
        setColumnData(reader("パス分類コード"), row, toTab.PATH_GRP_CDColumn)
        setColumnData(reader("診療科コード"), row, toTab.DEPT_CDColumn)
        setColumnData(reader("コメント"), row, toTab.REMARKSColumn)
        setColumnData(reader("非表示フラグ"), row, toTab.NONDSP_FLGColumn)
        setColumnData(reader("表示順"), row, toTab.DSPORDERColumn)
        ' The timestamp is taken per row, so rows in a single copy can differ by a few
        ' milliseconds.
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
