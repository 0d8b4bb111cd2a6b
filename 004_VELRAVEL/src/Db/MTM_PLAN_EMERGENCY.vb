' Copies TM_予定緊急マスタ from BT3DMAST.mdb into MTM_PLAN_EMERGENCY through a typed DataSet.
' convertDataRow maps the two source columns per row and stamps the audit fields.
Imports VELRAVEL.Common

Namespace Db
Public Class MTM_PLAN_EMERGENCY
    Inherits DbAccess

    Const TO_TABLE_JPN As String = "MTM_予定緊急マスタ"
    Const FROM_MDB As String = "BT3DMAST.mdb"
    Const FROM_TABLE As String = "TM_予定緊急マスタ"
    Const TO_TABLE As String = "MTM_PLAN_EMERGENCY"
    ''' <summary>
    ''' Only the code and name are selected, and convertDataRow reads exactly these two names.
    ''' </summary>
    Const SELECT_SQL As String = " SELECT 予定緊急コード, 予定緊急" & _
                                 " FROM TM_予定緊急マスタ"
    ''' <summary>
    ''' This is the source-side key name, the first column of SELECT_SQL.
    ''' </summary>
    Dim primaryKeys As String() = {"予定緊急コード"}

    '----------------
    ' 初期処理 
    '----------------
    Public Sub New()
    End Sub

    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) _
                                              As SqlClient.SqlDataAdapter
        ' A new typed adapter is built on each call, and the SqlDataAdapter returned by its
        ' GetAdapter is passed back.
        Dim adapter As New MTM_PLAN_EMERGENCYDataSetTableAdapters.MTM_PLAN_EMERGENCYTableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New MTM_PLAN_EMERGENCYDataSet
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
    ''' The narrowing casts to the typed row and table need toRow from a MTM_PLAN_EMERGENCYDataSet,
    ''' or they throw InvalidCastException. The result is always True.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim row As MTM_PLAN_EMERGENCYDataSet.MTM_PLAN_EMERGENCYRow = toRow
        Dim toTab As MTM_PLAN_EMERGENCYDataSet.MTM_PLAN_EMERGENCYDataTable = row.Table
        setColumnData(reader("予定緊急コード"), row, toTab.PLAN_EMERGENCY_CDColumn)
        setColumnData(reader("予定緊急"), row, toTab.PLAN_EMERGENCY_NMColumn)
        ' LASTUPD_DT is set to the local clock at conversion and LASTUPDUSER_CD to UPDATE_ID, so
        ' repeated copies overwrite both.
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
