' Copies the rows of TM_入院目的マスタ in BT3DMAST.mdb into the SQL Server table MTM_HSP_AIM. Through the
' DbAccess overrides it names the source file, table, SELECT statement and key column, and
' supplies a new typed dataset and a SqlDataAdapter for the target. For each source row,
' convertDataRow copies five columns by name, including 固定コード into FIXED_CD, then records the
' current time and the inherited UPDATE_ID.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb

Namespace Db
Public Class MTM_HSP_AIM
	Inherits VELRAVEL.Common.DbAccess

	''' <summary>
	''' Japanese target name exposed by toTableNameJpn; TO_TABLE is what toTableName returns.
	''' </summary>
	Private Const TO_TABLE_JPN As String = "MTM_入院目的マスタ"
	Private Const FROM_MDB As String = "BT3DMAST.mdb"
	Private Const FROM_TABLE As String = "TM_入院目的マスタ"
	Private Const TO_TABLE As String = "MTM_HSP_AIM"
	''' <summary>
	''' Selects the five columns that convertDataRow reads by name; any column left out here makes
	''' that read throw IndexOutOfRangeException.
	''' </summary>
	Private Const SELECT_SQL As String = " SELECT 入院目的コード, 入院目的, 入院目的略称名, 固定コード, 表示順 FROM TM_入院目的マスタ"
	''' <summary>
	''' fromPrimaryKeyNames returns this array object itself, so its contents act as shared state
	''' for every caller.
	''' </summary>
	Private primaryKeys() As String = {"入院目的コード"}


	#Region "DataAdapter作成"
	''' <summary>
	''' DataAdapter作成処理
	''' </summary>
	''' <param name="mssqlConn">DB接続</param>
	''' <returns>データセットアダプター</returns>
	''' <remarks></remarks>
	Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
		As System.Data.SqlClient.SqlDataAdapter

		Return New VELRAVEL.MTM_HSP_AIMDataSetTableAdapters.MTM_HSP_AIMTableAdapter().GetAdapter()

	End Function
	#End Region

	#Region "データセット作成"
	''' <summary>
	''' データセット作成
	''' </summary>
	''' <returns>データセット</returns>
	''' <remarks></remarks>
	Protected Overrides Function createDataSet() As System.Data.DataSet

		Return New VELRAVEL.MTM_HSP_AIMDataSet()

	End Function
	#End Region

	#Region "TM_入院目的マスタ 列プロパティ実装"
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

        ' Casting fails with InvalidCastException unless toRow comes from the MTM_HSP_AIM table of
        ' the typed dataset that createDataSet builds.
        Dim toRow1 As VELRAVEL.MTM_HSP_AIMDataSet.MTM_HSP_AIMRow = DirectCast(toRow, VELRAVEL.MTM_HSP_AIMDataSet.MTM_HSP_AIMRow)
        Dim toTable As VELRAVEL.MTM_HSP_AIMDataSet.MTM_HSP_AIMDataTable = DirectCast(toRow1.Table, VELRAVEL.MTM_HSP_AIMDataSet.MTM_HSP_AIMDataTable)

        setColumnData(reader("入院目的コード"), toRow1, toTable.HSP_AIM_CDColumn)
        setColumnData(reader("入院目的"), toRow1, toTable.HSP_AIM_NMColumn)
        setColumnData(reader("入院目的略称名"), toRow1, toTable.HSP_AIM_RNMColumn)
        ' 固定コード is copied as is into FIXED_CD, with no lookup or check, unlike the name columns in
        ' MTM_EXTRACT_ITM.
        setColumnData(reader("固定コード"), toRow1, toTable.FIXED_CDColumn)
        setColumnData(reader("表示順"), toRow1, toTable.DSPORDERColumn)

        ' Local time is read per row, so one run can produce slightly different timestamps across
        ' rows.
        toRow1.LASTUPD_DT = Now()
        toRow1.LASTUPDUSER_CD = UPDATE_ID

        ' Every row is reported as converted, and errMsg is left unchanged.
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
