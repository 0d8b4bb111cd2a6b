' Copies death records from an Access source into a SQL Server table by giving the shared DbAccess
' base the source and target names, the source SELECT, the key column, a typed data set and
' adapter, and a per-row conversion. The constructor only stores the drop, view and index
' statements in the overridden SQL properties, and nothing in this class runs them. convertDataRow
' reads each source column by a Japanese name listed in SELECT_SQL and writes the matching typed
' target column, so the two must stay in step. doCheckDataProcess and CheckDataSub set up and run
' a date check on the source rows.
Namespace Db
''' <summary>
''' Moves TI_死亡情報 from BT3DINF1.mdb into LORRIRIA_DEATH and exposes it again under the old Japanese names
''' through an indexed view. The key is 患者番号 alone, so there is one row per patient.
''' </summary>
Public Class LORRIRIA_DEATH
	Inherits VELRAVEL.Common.DbAccess

	Private Const TO_TABLE_JPN As String = "LORRIRIA_死亡情報"
	Private Const FROM_MDB As String = "BT3DINF1.mdb"
	Private Const FROM_TABLE As String = "TI_死亡情報"
	Private Const TO_TABLE As String = "LORRIRIA_DEATH"
	''' <summary>
	''' Every column name read by convertDataRow must appear here, because OleDbDataReader.Item
	''' throws IndexOutOfRangeException for a name the query did not return.
	''' </summary>
	Private Const SELECT_SQL As String = " SELECT 患者番号, 死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢, 剖検有無区分コード,剖検番号, 死亡区分コード,術後死亡区分コード,死亡場所コード,死亡場所, 死亡病名コード１,死亡病名１,死亡病名コード２,死亡病名２, 死亡コメント１,死亡コメント２, 最終更新日 FROM TI_死亡情報"

	''' <summary>
	''' fromPrimaryKeyNames returns this array, and its single name matches the single-column unique
	''' index on the view.
	''' </summary>
	Private primaryKeys() As String = New String() {"患者番号"}

	''' <summary>
	''' The constructor sets these once, so every instance holds the same statement text.
	''' </summary>
	Protected Overrides Property dropViewSQL As String
	Protected Overrides Property createViewSQL As String
	Protected Overrides Property createIndexSQL As String

	''' <summary>
	''' The constructor only assigns strings and does no database work.
	''' </summary>
	Public Sub New()
		' Dropping first lets the create statement be run again. Because the view is schema bound,
		' LORRIRIA_DEATH cannot be altered or dropped while this view exists.
		dropViewSQL = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_死亡情報]'))DROP VIEW [dbo].[TI_死亡情報]"
		' SCHEMABINDING and the two-part name dbo.LORRIRIA_DEATH are required for the clustered index
		' below. A blank or NULL DEATH_TIME becomes NULL; any other value is turned into hh:mi:ss
		' text by style 108.
		createViewSQL = "CREATE VIEW [dbo].[TI_死亡情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, " & _
												    "DEATH_DT AS 死亡日, " & _
												    "CASE WHEN RTrim(ISNULL(DEATH_TIME, '')) <> '' THEN " & _
												    "CONVERT(VARCHAR, DEATH_TIME, 108) ELSE NULL " & _
												    "END AS 死亡時刻, " & _
												    "DEATH_AGE AS 死亡時年齢, " & _
												    "DEATH_MONTH_AGE AS 死亡時月齢, " & _
												    "DEATH_DAY_AGE AS 死亡時日齢, " & _
												    "AUTOPSY_CHK AS 剖検有無区分コード, " & _
												    "AUTOPSY_NO AS 剖検番号, " & _
												    "DEATH_DIV AS 死亡区分コード, " & _
												    "AFTER_OPE_DEATH_DIV AS 術後死亡区分コード, " & _
												    "DEATH_LCT_CD AS 死亡場所コード, " & _
												    "DEATH_LCT AS 死亡場所, " & _
												    "DEATH_DISEASE1_CD AS 死亡病名１コード, " & _
												    "DEATH_DISEASE1 AS 死亡病名１, " & _
												    "DEATH_DISEASE2_CD AS 死亡病名２コード, " & _
												    "DEATH_DISEASE2 AS 死亡病名２, " & _
												    "DEATH_REMARKS AS コメント, " & _
														"LASTUPDUSER_CD AS 更新者コード, " & _
												    "LASTUPD_DT AS 最終更新日 " & _
												"FROM dbo.LORRIRIA_DEATH"
		' Building this index fails if LORRIRIA_DEATH holds two rows with the same PATIENT_NO.
		createIndexSQL = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_死亡情報] ON [dbo].[TI_死亡情報] ([患者番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
	End Sub

	''' <summary>
	''' Returns the SqlDataAdapter from the typed LORRIRIA_DEATH table adapter, which belongs to the
	''' same typed data set definition that createDataSet uses.
	''' </summary>
	Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
		Dim daptr As New LORRIRIA_DEATHDataSetTableAdapters.LORRIRIA_DEATHTableAdapter
		Return daptr.GetAdapter()
	End Function

	Protected Overrides Function createDataSet() As DataSet
		Return New LORRIRIA_DEATHDataSet
	End Function

	Public Overrides ReadOnly Property fromMdbName() As String
		Get
			Return FROM_MDB
		End Get
	End Property

	Public Overrides ReadOnly Property toTableNameJpn As String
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
	''' Fills one typed target row from the reader's current row, returns True on every path and
	''' leaves errMsg as it was passed in.
	''' </summary>
	Protected Overrides Function convertDataRow(reader As OleDb.OleDbDataReader, toRow As DataRow, ByRef errMsg As String, conn As OleDb.OleDbConnection) As Boolean
		' This assignment narrows DataRow to the typed row, so toRow must belong to the
		' LORRIRIA_DEATH table of this data set or the cast fails.
		Dim toTypedRow As LORRIRIA_DEATHDataSet.LORRIRIA_DEATHRow = toRow
		Dim toTypedTable As LORRIRIA_DEATHDataSet.LORRIRIA_DEATHDataTable = toTypedRow.Table
		With reader
			setColumnData(.Item("患者番号"), toTypedRow, toTypedTable.PATIENT_NOColumn)
			setColumnData(.Item("死亡日"), toTypedRow, toTypedTable.DEATH_DTColumn)
			' The time goes through clsVELRAVELCom.convDateToTime instead of being copied as read,
			' unlike the neighbouring columns.
			setColumnData(clsVELRAVELCom.convDateToTime(.Item("死亡時刻")), toTypedRow, toTypedTable.DEATH_TIMEColumn)

			setColumnData(.Item("死亡時年齢"), toTypedRow, toTypedTable.DEATH_AGEColumn)
			setColumnData(.Item("死亡時月齢"), toTypedRow, toTypedTable.DEATH_MONTH_AGEColumn)
			setColumnData(.Item("死亡時日齢"), toTypedRow, toTypedTable.DEATH_DAY_AGEColumn)

			setColumnData(.Item("剖検有無区分コード"), toTypedRow, toTypedTable.AUTOPSY_CHKColumn)
			setColumnData(.Item("剖検番号"), toTypedRow, toTypedTable.AUTOPSY_NOColumn)

			setColumnData(.Item("死亡区分コード"), toTypedRow, toTypedTable.DEATH_DIVColumn)

			setColumnData(.Item("術後死亡区分コード"), toTypedRow, toTypedTable.AFTER_OPE_DEATH_DIVColumn)

			setColumnData(.Item("死亡場所コード"), toTypedRow, toTypedTable.DEATH_LCT_CDColumn)

			' A NULL date reads as DBNull, whose ToString is empty, so the row gets the local time
			' at conversion instead; a missing 最終更新日 converted at 10:15, for example, is stored as
			' that moment.
			If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
				setColumnData(Now(), toTypedRow, toTypedTable.LASTUPD_DTColumn)
			Else
				setColumnData(.Item("最終更新日"), toTypedRow, toTypedTable.LASTUPD_DTColumn)
			End If

			setColumnData(.Item("死亡場所"), toTypedRow, toTypedTable.DEATH_LCTColumn)

			setColumnData(.Item("死亡病名コード１"), toTypedRow, toTypedTable.DEATH_DISEASE1_CDColumn)
			setColumnData(.Item("死亡病名１"), toTypedRow, toTypedTable.DEATH_DISEASE1Column)

			setColumnData(.Item("死亡病名コード２"), toTypedRow, toTypedTable.DEATH_DISEASE2_CDColumn)
			setColumnData(.Item("死亡病名２"), toTypedRow, toTypedTable.DEATH_DISEASE2Column)

			' DEATH_REMARKS is cleared only when both remarks are empty. If either one has text,
			' the two are joined with CRLF, so "A" and NULL give "A" followed by a trailing line
			' break.
			If String.IsNullOrEmpty(.Item("死亡コメント１").ToString()) AndAlso String.IsNullOrEmpty(.Item("死亡コメント２").ToString()) Then
				toTypedRow.DEATH_REMARKS = Nothing
			Else
				setColumnData(.Item("死亡コメント１").ToString() + ControlChars.CrLf + .Item("死亡コメント２").ToString(), toTypedRow, toTypedTable.DEATH_REMARKSColumn)
			End If
		End With
		' Every converted row is stamped with UPDATE_ID, whatever the source data holds.
		toTypedRow.LASTUPDUSER_CD = UPDATE_ID
		Return True
	End Function

	Public Overrides ReadOnly Property toTableName() As String
		Get
			Return TO_TABLE
		End Get
	End Property

	''' <summary>出力先棟必須データチェック</summary>
	Protected Overrides Sub doCheckDataProcess(dbaseConn As OleDb.OleDbConnection)
		Try
			' One process name is registered here, and CheckDataSub below runs one check, the date
			' check.
			Me.Check_ProcessName = New String() {"日付"}
			Using cliCheckFunction As New VELRAVEL.Common.CheckFunction
				With cliCheckFunction
					' These are the source columns, by their Japanese names, that the date check
					' covers.
					.Check_DateTime = New String() {"死亡日", "最終更新日"}

					' The source query has no admission-history or department-history column, so
					' both of these names are set to empty.
					.Check_HspHistoryNo = String.Empty
					.Check_ChNo = String.Empty
				End With

				' The Using block disposes the check object once CheckDataProcess returns or
				' throws.
				CheckDataProcess(dbaseConn, cliCheckFunction)
			End Using

		Catch ex As Exception
			' Throw with no argument rethrows with the original stack trace, so the caller sees
			' the failure unchanged.
			Throw
		End Try
	End Sub

	Protected Overrides Sub CheckDataSub(cliCheckFunction As Common.CheckFunction, reader As OleDb.OleDbDataReader, toTableNameJpn As String)
		Try

			' The check runs against the reader it is given and receives fromTableName as the
			' table name.
			cliCheckFunction.Check_V4DateTime(reader, fromTableName)

		Catch ex As Exception
			Throw
		End Try
	End Sub

End Class
End Namespace
