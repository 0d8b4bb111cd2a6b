' Copies rows of TM_バリアンス種類マスタ in BT3DMAST.mdb into the SQL Server table MTM_VARIANCE_TYPE by
' overriding Common.DbAccess members. The constants and read-only properties supply the source
' file, source table, SELECT text, key column and target names. createDataSet and
' createDataAdapter return the generated typed dataset and its adapter. convertDataRow fills one
' typed row from each reader row, using the three selected columns, and then stamps it with the
' current time and UPDATE_ID.
Option Strict Off
Option Explicit On


Namespace Db
''' <summary>バリアンス種類マスタ</summary>
Public Class MTM_VARIANCE_TYPE
  Inherits Common.DbAccess

  Private Const TO_TABLE_JPN As String = "MTM_バリアンス種類マスタ"
  Private Const FROM_MDB As String = "BT3DMAST.mdb"
  Private Const FROM_TABLE As String = "TM_バリアンス種類マスタ"
  Private Const TO_TABLE As String = "MTM_VARIANCE_TYPE"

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
  ''' Every name that convertDataRow reads must appear in this list, because looking up a column
  ''' name the reader lacks throws instead of yielding a null.
  ''' </summary>
  Private Const SELECT_SQL As String = " SELECT バリアンス種類コード, バリアンス種類, 表示順 FROM TM_バリアンス種類マスタ"
  ''' <summary>
  ''' fromPrimaryKeyNames returns this array itself, not a copy, so a caller that changes an element
  ''' changes it for this instance.
  ''' </summary>
  Private primaryKeys() As String = {"バリアンス種類コード"}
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
    Dim da As New MTM_VARIANCE_TYPEDataSetTableAdapters.MTM_VARIANCE_TYPETableAdapter
    Return da.GetAdapter()
  End Function

  ''' <summary>DataSet作成</summary>
  ''' <returns>作成したDataSet</returns>
  Protected Overrides Function createDataSet() As DataSet
    Return New MTM_VARIANCE_TYPEDataSet
  End Function

  Protected Overrides Function convertDataRow(ByVal reader As OleDb.OleDbDataReader _
                                             , ByVal toRow As DataRow _
                                             , ByRef errMsg As String _
                                             , ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

    ' The cast throws InvalidCastException unless toRow belongs to the table of the dataset that
    ' createDataSet returns.
    Dim mtRow As MTM_VARIANCE_TYPEDataSet.MTM_VARIANCE_TYPERow = CType(toRow, MTM_VARIANCE_TYPEDataSet.MTM_VARIANCE_TYPERow)

    Dim dtTbl As MTM_VARIANCE_TYPEDataSet.MTM_VARIANCE_TYPEDataTable = CType(mtRow.Table, MTM_VARIANCE_TYPEDataSet.MTM_VARIANCE_TYPEDataTable)
    setColumnData(reader("バリアンス種類コード"), mtRow, dtTbl.VARIANCE_TYPE_CDColumn) ' バリアンス種類コード 
    setColumnData(reader("バリアンス種類"), mtRow, dtTbl.VARIANCE_TYPE_NMColumn) ' バリアンス種類 
    setColumnData(reader("表示順"), mtRow, dtTbl.DSPORDERColumn) ' 表示順 

    '最終更新日
    mtRow.LASTUPD_DT = Now
    '最終更新者コード
    mtRow.LASTUPDUSER_CD = UPDATE_ID

    ' True is returned for every row, and errMsg keeps whatever value the caller passed in.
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
