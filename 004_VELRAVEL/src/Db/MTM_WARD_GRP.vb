' Copies TM_病棟グループマスタ from BT3DMAST.mdb into MTM_WARD_GRP by overriding Common.DbAccess members
' with fixed names, a four-column SELECT, a one-column key and the generated typed dataset and
' adapter. convertDataRow maps each reader row onto the typed row by column name and adds the
' current time and UPDATE_ID. This class overrides no view or index SQL, so it adds no statements
' for the SQL Server side.
Option Strict Off
Option Explicit On


Namespace Db
''' <summary>病棟グループマスタ</summary>
Public Class MTM_WARD_GRP
  Inherits Common.DbAccess

  Private Const TO_TABLE_JPN As String = "MTM_病棟グループマスタ"
  Private Const FROM_MDB As String = "BT3DMAST.mdb"
  Private Const FROM_TABLE As String = "TM_病棟グループマスタ"
  Private Const TO_TABLE As String = "MTM_WARD_GRP"

#Region "Overrides Prop"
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
#End Region

  ''' <summary>
  ''' convertDataRow looks up each of these four names, 固定コード included, exactly as written here, so
  ''' renaming one here without changing the matching reader lookup makes that lookup throw.
  ''' </summary>
  Private Const SELECT_SQL As String = " SELECT 病棟グループコード, 病棟グループ名, 表示順, 固定コード FROM TM_病棟グループマスタ"
  ''' <summary>
  ''' 病棟グループコード is the only key name that fromPrimaryKeyNames returns.
  ''' </summary>
  Private primaryKeys() As String = {"病棟グループコード"}
  Public Overrides ReadOnly Property selectSQL() As String
    Get
      Return SELECT_SQL
    End Get
  End Property

#Region "テーブル作成処理"
  ''' <summary>DataAdapter作成</summary>
  ''' <param name="mssqlConn">SQL Server接続オブジェクト</param>
  ''' <returns>作成したSqlDataAdapter</returns>
  Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
    Dim da As New MTM_WARD_GRPDataSetTableAdapters.MTM_WARD_GRPTableAdapter
    Return da.GetAdapter()
  End Function

  ''' <summary>DataSet作成</summary>
  ''' <returns>作成したDataSet</returns>
  Protected Overrides Function createDataSet() As DataSet
    Return New MTM_WARD_GRPDataSet
  End Function

  Protected Overrides Function convertDataRow(ByVal reader As OleDb.OleDbDataReader _
                                             , ByVal toRow As DataRow _
                                             , ByRef errMsg As String _
                                             , ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

    ' Throws InvalidCastException when toRow is not a row of MTM_WARD_GRPDataSet.
    Dim mtRow As MTM_WARD_GRPDataSet.MTM_WARD_GRPRow = CType(toRow, MTM_WARD_GRPDataSet.MTM_WARD_GRPRow)

    Dim dtTbl As MTM_WARD_GRPDataSet.MTM_WARD_GRPDataTable = CType(mtRow.Table, MTM_WARD_GRPDataSet.MTM_WARD_GRPDataTable)
    setColumnData(reader("病棟グループコード"), mtRow, dtTbl.WARD_GRP_CDColumn) ' 病棟グループコード 
    setColumnData(reader("病棟グループ名"), mtRow, dtTbl.WARD_GRP_NMColumn) ' 病棟グループ名 
    ' 固定コード is assigned before 表示順 even though the SELECT lists them the other way round, which is
    ' fine because the reader is read by name.
    setColumnData(reader("固定コード"), mtRow, dtTbl.FIXED_CDColumn) ' 固定コード 
    setColumnData(reader("表示順"), mtRow, dtTbl.DSPORDERColumn) ' 表示順 

    '最終更新日
    mtRow.LASTUPD_DT = Now
    '最終更新者コード
    mtRow.LASTUPDUSER_CD = UPDATE_ID

    ' True is returned unconditionally, so this conversion never rejects a row.
    Return True
  End Function

  Public Overrides ReadOnly Property toTableName() As String
    Get
      Return TO_TABLE
    End Get
  End Property
#End Region

End Class

End Namespace
