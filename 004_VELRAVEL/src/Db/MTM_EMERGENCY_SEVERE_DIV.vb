' Copies the rows of TM_救命救急重症区分マスタ from BT3DMAST.mdb into the SQL Server table
' MTM_EMERGENCY_SEVERE_DIV. Its overrides give DbAccess the source file, table, query and key
' column, together with a new typed dataset and a SqlDataAdapter for the target table.
' convertDataRow copies three columns per source row by name into a typed target row, then sets
' the last-update time to now and the user to the inherited UPDATE_ID.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb

Namespace Db
Public Class MTM_EMERGENCY_SEVERE_DIV
	Inherits VELRAVEL.Common.DbAccess

	''' <summary>
	''' Reported through toTableNameJpn and kept separate from TO_TABLE, the name that toTableName
	''' returns.
	''' </summary>
	Private Const TO_TABLE_JPN As String = "MTM_救命救急重症区分マスタ"
	Private Const FROM_MDB As String = "BT3DMAST.mdb"
	Private Const FROM_TABLE As String = "TM_救命救急重症区分マスタ"
	Private Const TO_TABLE As String = "MTM_EMERGENCY_SEVERE_DIV"
	''' <summary>
	''' Only three columns are selected here, and convertDataRow reads exactly these three by name;
	''' adding a target column needs both places changed.
	''' </summary>
	Private Const SELECT_SQL As String = " SELECT 重症区分コード, 重症区分名, 表示順 FROM TM_救命救急重症区分マスタ"
	''' <summary>
	''' fromPrimaryKeyNames hands out this array itself, so any change made to its contents persists
	''' on the instance.
	''' </summary>
	Private primaryKeys() As String = {"重症区分コード"}


	#Region "DataAdapter作成"
	''' <summary>
	''' DataAdapter作成処理
	''' </summary>
	''' <param name="mssqlConn">DB接続</param>
	''' <returns>データセットアダプター</returns>
	''' <remarks></remarks>
	Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
		As System.Data.SqlClient.SqlDataAdapter

		Return New VELRAVEL.MTM_EMERGENCY_SEVERE_DIVDataSetTableAdapters.MTM_EMERGENCY_SEVERE_DIVTableAdapter().GetAdapter()

	End Function
	#End Region

	#Region "データセット作成"
	''' <summary>
	''' データセット作成
	''' </summary>
	''' <returns>データセット</returns>
	''' <remarks></remarks>
	Protected Overrides Function createDataSet() As System.Data.DataSet

		Return New VELRAVEL.MTM_EMERGENCY_SEVERE_DIVDataSet()

	End Function
	#End Region

	#Region "TM_救命救急重症区分マスタ列プロパティ実装"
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

		' Throws InvalidCastException when toRow is not a MTM_EMERGENCY_SEVERE_DIVRow, for example
		' a row from a plain DataTable.
		Dim to_row As VELRAVEL.MTM_EMERGENCY_SEVERE_DIVDataSet.MTM_EMERGENCY_SEVERE_DIVRow = DirectCast(toRow, VELRAVEL.MTM_EMERGENCY_SEVERE_DIVDataSet.MTM_EMERGENCY_SEVERE_DIVRow)
		Dim to_table As VELRAVEL.MTM_EMERGENCY_SEVERE_DIVDataSet.MTM_EMERGENCY_SEVERE_DIVDataTable = DirectCast(to_row.Table, VELRAVEL.MTM_EMERGENCY_SEVERE_DIVDataSet.MTM_EMERGENCY_SEVERE_DIVDataTable)

		' A source column name missing from the reader makes this lookup throw
		' IndexOutOfRangeException for the whole row.
		setColumnData(reader("重症区分コード"), to_row, to_table.SEVERE_DIV_CDColumn)
		setColumnData(reader("重症区分名"), to_row, to_table.SEVERE_DIV_NMColumn)
		setColumnData(reader("表示順"), to_row, to_table.DSPORDERColumn)

		' Each row takes its own Now(), so timestamps within one run may differ slightly.
		to_row.LASTUPD_DT = Now()
		to_row.LASTUPDUSER_CD = UPDATE_ID

		' No check fails here; every row reports success without setting errMsg.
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
