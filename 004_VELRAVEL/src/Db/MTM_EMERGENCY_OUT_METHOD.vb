' Copies the rows of TM_救命救急出法マスタ in BT3DMAST.mdb into the SQL Server table
' MTM_EMERGENCY_OUT_METHOD. The overridden DbAccess members report the source file, table, SELECT
' statement and single key column, and they provide a typed dataset and SqlDataAdapter for the
' target. For each source row, convertDataRow moves four values by column name into a typed target
' row and records the conversion time and the inherited UPDATE_ID.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb

Namespace Db
Public Class MTM_EMERGENCY_OUT_METHOD
	Inherits VELRAVEL.Common.DbAccess

	''' <summary>
	''' Returned by toTableNameJpn; the target table name itself comes from TO_TABLE through
	''' toTableName.
	''' </summary>
	Private Const TO_TABLE_JPN As String = "MTM_救命救急出法マスタ"
	Private Const FROM_MDB As String = "BT3DMAST.mdb"
	Private Const FROM_TABLE As String = "TM_救命救急出法マスタ"
	Private Const TO_TABLE As String = "MTM_EMERGENCY_OUT_METHOD"
	''' <summary>
	''' Its column list has to match the names convertDataRow passes to reader(...); a renamed or
	''' dropped column fails with IndexOutOfRangeException.
	''' </summary>
	Private Const SELECT_SQL As String = " SELECT 出法コード, 出法名, 出法略称名, 表示順 FROM TM_救命救急出法マスタ"
	''' <summary>
	''' A single-column key; the array is returned by reference from fromPrimaryKeyNames and is not
	''' copied.
	''' </summary>
	Private primaryKeys() As String = {"出法コード"}


	#Region "DataAdapter作成"
	''' <summary>
	''' DataAdapter作成処理
	''' </summary>
	''' <param name="mssqlConn">DB接続</param>
	''' <returns>データセットアダプター</returns>
	''' <remarks></remarks>
	Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
		As System.Data.SqlClient.SqlDataAdapter

		Return New VELRAVEL.MTM_EMERGENCY_OUT_METHODDataSetTableAdapters.MTM_EMERGENCY_OUT_METHODTableAdapter().GetAdapter()

	End Function
	#End Region

	#Region "データセット作成"
	''' <summary>
	''' データセット作成
	''' </summary>
	''' <returns>データセット</returns>
	''' <remarks></remarks>
	Protected Overrides Function createDataSet() As System.Data.DataSet

		Return New VELRAVEL.MTM_EMERGENCY_OUT_METHODDataSet()

	End Function
	#End Region

	#Region "TM_救命救急出法マスタ列プロパティ実装"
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

	#Region "行変換"
	''' <summary>
	''' 行変換
	''' </summary>
	''' <param name="reader"></param>
	''' <param name="toRow"></param>
	''' <param name="errMsg"></param>
	''' <param name="conn"></param>
	''' <returns></returns>
	''' <remarks>変換元(DataRow)から変換先に値を設定</remarks>
	Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

		' The DirectCast fails with InvalidCastException if toRow comes from any table other than
		' the MTM_EMERGENCY_OUT_METHOD table of the typed dataset.
		Dim to_row As VELRAVEL.MTM_EMERGENCY_OUT_METHODDataSet.MTM_EMERGENCY_OUT_METHODRow = DirectCast(toRow, VELRAVEL.MTM_EMERGENCY_OUT_METHODDataSet.MTM_EMERGENCY_OUT_METHODRow)
		Dim to_table As VELRAVEL.MTM_EMERGENCY_OUT_METHODDataSet.MTM_EMERGENCY_OUT_METHODDataTable = DirectCast(to_row.Table, VELRAVEL.MTM_EMERGENCY_OUT_METHODDataSet.MTM_EMERGENCY_OUT_METHODDataTable)

		' The source column 表示順 feeds DSPORDER, as it does in the other master copies shown.
		setColumnData(reader("出法コード"), to_row, to_table.OUT_METHOD_CDColumn)
		setColumnData(reader("出法名"), to_row, to_table.OUT_METHOD_NMColumn)
		setColumnData(reader("出法略称名"), to_row, to_table.OUT_METHOD_RNMColumn)
		setColumnData(reader("表示順"), to_row, to_table.DSPORDERColumn)

		' Stamped with local time at the moment of conversion, not with any value from the source
		' row.
		to_row.LASTUPD_DT = Now()
		to_row.LASTUPDUSER_CD = UPDATE_ID

		' Every row counts as a success; errMsg stays as the caller passed it.
		Return True

	End Function
	#End Region

	Public Overrides ReadOnly Property toTableName() As String
		Get
			Return TO_TABLE
		End Get
	End Property

End Class
End Namespace
