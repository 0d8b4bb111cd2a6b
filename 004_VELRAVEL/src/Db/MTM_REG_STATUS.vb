' Copies TM_登録状況マスタ from BT3DMAST.mdb into MTM_REG_STATUS through a typed DataSet, one reader row
' at a time in convertDataRow. It also defines SQL that drops and recreates a schema-bound view
' under the source table's name, mapping each English column back to its source name, and then
' adds a unique clustered index to that view. The drop must precede the create and the create must
' precede the index.
Imports VELRAVEL.Common

Namespace Db
Public Class MTM_REG_STATUS
    Inherits DbAccess

    Const TO_TABLE_JPN As String = "MTM_登録状況マスタ"
    Const FROM_MDB As String = "BT3DMAST.mdb"
    Const FROM_TABLE As String = "TM_登録状況マスタ"
    Const TO_TABLE As String = "MTM_REG_STATUS"
    ''' <summary>
    ''' These six names are the ones convertDataRow looks up on the reader. If one is missing here,
    ''' the lookup throws IndexOutOfRangeException.
    ''' </summary>
    Const SELECT_SQL As String = " SELECT 登録状況コード, 登録状況, 登録状況略称名, 固定コード１, 固定コード２, 表示順" & _
                                 " FROM TM_登録状況マスタ"
    ''' <summary>
    ''' The key is expressed with the source column name, matching SELECT_SQL.
    ''' </summary>
    Dim primaryKeys As String() = {"登録状況コード"}

    ''' <summary>
    ''' These are Nothing until this class's constructor body assigns them, which runs after the
    ''' base constructor.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String
    Protected Overrides Property createViewSQL As String
    Protected Overrides Property createIndexSQL As String

    Public Sub New()
        dropViewSQL = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_登録状況マスタ]'))" & _
                  "DROP VIEW [dbo].[TM_登録状況マスタ]"
        ' The aliases pair each column with its source name, for example FIXED_CD1 with 固定コード１ and
        ' FIXED_CD2 with 固定コード２. SCHEMABINDING requires the two-part name dbo.MTM_REG_STATUS and
        ' prevents altering those columns while the view exists.
        createViewSQL = "CREATE VIEW [dbo].[TM_登録状況マスタ] WITH SCHEMABINDING" & _
        " AS" & _
        " SELECT REG_STATUS_CD AS 登録状況コード," & _
        " REG_STATUS_NM AS 登録状況," & _
        " REG_STATUS_RNM AS 登録状況略称名," & _
        " FIXED_CD1 AS 固定コード１, FIXED_CD2 AS 固定コード２," & _
        " DSPORDER AS 表示順," & _
        " LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
        " FROM dbo.MTM_REG_STATUS"
        ' The index requires the view created above. Because it is unique on 登録状況コード, duplicate
        ' codes in MTM_REG_STATUS make its creation fail.
        createIndexSQL = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_登録状況マスタ] ON [dbo].[TM_登録状況マスタ] " & _
                   "(" & _
                   "[登録状況コード] ASC" & _
                   ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
    End Sub

    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) _
                                              As SqlClient.SqlDataAdapter
        Dim adapter As New MTM_REG_STATUSDataSetTableAdapters.MTM_REG_STATUSTableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New MTM_REG_STATUSDataSet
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

    ''' <summary>
    ''' toRow must come from the MTM_REG_STATUSDataSet returned by createDataSet, because both casts
    ''' narrow implicitly. The function always returns True.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim row As MTM_REG_STATUSDataSet.MTM_REG_STATUSRow = toRow
        Dim dataTable As MTM_REG_STATUSDataSet.MTM_REG_STATUSDataTable = row.Table
        setColumnData(reader("登録状況コード"), row, dataTable.REG_STATUS_CDColumn)
        setColumnData(reader("登録状況"), row, dataTable.REG_STATUS_NMColumn)
        setColumnData(reader("登録状況略称名"), row, dataTable.REG_STATUS_RNMColumn)
        setColumnData(reader("固定コード１"), row, dataTable.FIXED_CD1Column)
        setColumnData(reader("固定コード２"), row, dataTable.FIXED_CD2Column)
        setColumnData(reader("表示順"), row, dataTable.DSPORDERColumn)
        ' The audit values are set at copy time from Now and UPDATE_ID, and they appear in the
        ' view as 最終更新日 and 更新者コード.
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
