' Copies disease records from an Access source into a SQL Server table through the shared DbAccess
' base. The base receives the source and target names, the SELECT, the four key columns, a typed
' data set and adapter, and convertDataRow for each row. Columns are read by the Japanese names
' listed in SELECT_SQL and written to typed English-named columns, so a rename on either side must
' be made in both places. doCheckDataProcess sets up a disease-name check and a date check over
' seven date columns, and CheckDataSub runs both against the reader it is given.
Namespace Db
''' <summary>
''' Moves TI_病名情報 from BT3DINF2.mdb into LORRIRIA_DISEASE. A row is identified by patient, admission
''' history, department history and disease serial number together.
''' </summary>
Public Class LORRIRIA_DISEASE
	Inherits VELRAVEL.Common.DbAccess

	Private Const TO_TABLE_JPN As String = "LORRIRIA_病名情報"
	Private Const FROM_MDB As String = "BT3DINF2.mdb"
	Private Const FROM_TABLE As String = "TI_病名情報"
	Private Const TO_TABLE As String = "LORRIRIA_DISEASE"
	''' <summary>
	''' convertDataRow reads the bracketed column without brackets, because brackets only delimit
	''' the name in SQL and are not part of the column name the reader reports.
	''' </summary>
	Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,病名連番, " & _
										"入院契機病名フラグ,医療資源投入病名フラグ１,医療資源投入病名フラグ２, " & _
										"死因病名フラグ,病名区分コード,病名,診断日,発症日,終了日, " & _
										"病名転帰コード,ＩＣＤ１０コード,複数分類コード,備考１,備考２,院内病名コード, " & _
										"修飾語管理記号１,修飾語管理番号１,修飾語管理記号２,修飾語管理番号２, " & _
										"修飾語管理記号３,修飾語管理番号３,修飾語管理記号４,修飾語管理番号４, " & _
										"ＩＣＤ９コード,外因分類コード,死因外因フラグ,標本番号, " & _
										"ＩＣＤＯ１,ＩＣＤＯ１２,ＩＣＤＯ２,ＩＣＤＯ２２,ＩＣＤＯ３,ＩＣＤＯ３２, " & _
										"大分類コード,中分類コード,小分類コード,[３００分類コード],ａ分類コード,ｂ分類コード,ｃ分類コード, " & _
										"死因分類コード,外因大分類コード,外因死因分類コード,外因４桁細分類パターン,外因４桁目コード, " & _
										"ＩＣＤ９大分類コード,ＩＣＤ９中分類コード,ＩＣＤ９補助分類コード１,ＩＣＤ９補助分類コード２,ＩＣＤ９補助分類コード３, " & _
										"管理記号,管理番号,データ取込日,新規登録日,最終更新日, " & _
										"更新フラグ,入院時併存症名フラグ,入院後発症疾患名フラグ, " & _
										"がん登録状況コード,がん登録抽出日, " & _
										"ＩＣＤＯ１管理記号,ＩＣＤＯ１管理番号,ＩＣＤＯ１形態名, " & _
										"直接死因病名フラグ,直接死因外因フラグ,外因分類名,外因４桁細分類名 " & _
										"FROM TI_病名情報"

	''' <summary>
	''' The order follows the source key: patient, admission history, department history, then
	''' disease serial number. fromPrimaryKeyNames returns this array.
	''' </summary>
	Private primaryKeys() As String = New String() {"患者番号", "入退院歴番号", "科歴番号", "病名連番"}

	''' <summary>
	''' Returns the SqlDataAdapter from the typed LORRIRIA_DISEASE table adapter, which is generated
	''' alongside the data set that createDataSet returns.
	''' </summary>
	Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
		Dim daptr As New LORRIRIA_DISEASEDataSetTableAdapters.LORRIRIA_DISEASETableAdapter
		Return daptr.GetAdapter()
	End Function

	Protected Overrides Function createDataSet() As DataSet
		Return New LORRIRIA_DISEASEDataSet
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
	''' Maps one source row onto a typed LORRIRIA_DISEASE row. It always returns True and never sets
	''' errMsg, so bad data has to be caught by the check step.
	''' </summary>
	Protected Overrides Function convertDataRow(reader As System.Data.OleDb.OleDbDataReader, toRow As System.Data.DataRow, ByRef errMsg As String, conn As OleDb.OleDbConnection) As Boolean
		' Narrowing DataRow to the typed row means toRow must come from the LORRIRIA_DISEASE table
		' of this data set.
		Dim toTypedRow As LORRIRIA_DISEASEDataSet.LORRIRIA_DISEASERow = toRow
		Dim toTypedTable As LORRIRIA_DISEASEDataSet.LORRIRIA_DISEASEDataTable = toTypedRow.Table
		With reader
			' The four key columns are set first and copied as read with no default, unlike 病名 and
			' 最終更新日 below.
			setColumnData(.Item("患者番号"), toTypedRow, toTypedTable.PATIENT_NOColumn)
			setColumnData(.Item("入退院歴番号"), toTypedRow, toTypedTable.HSP_HISTORY_NOColumn)
			setColumnData(.Item("科歴番号"), toTypedRow, toTypedTable.CH_NOColumn)
			setColumnData(.Item("病名連番"), toTypedRow, toTypedTable.DISEASE_SERIAL_NOColumn)
			setColumnData(.Item("入院契機病名フラグ"), toTypedRow, toTypedTable.HSP_CHANCE_DISEASE_FLGColumn)
			setColumnData(.Item("医療資源投入病名フラグ１"), toTypedRow, toTypedTable.DISEASE_MED_RES_FLG1Column)
			setColumnData(.Item("医療資源投入病名フラグ２"), toTypedRow, toTypedTable.DISEASE_MED_RES_FLG2Column)
			setColumnData(.Item("死因病名フラグ"), toTypedRow, toTypedTable.DEATH_DISEASE_FLGColumn)
			setColumnData(.Item("病名区分コード"), toTypedRow, toTypedTable.DISEASE_DIVColumn)

			' A NULL, empty or whitespace-only name becomes the placeholder （病名未登録）, whose text
			' matches the 病名未登録 process name registered in doCheckDataProcess. A name of three
			' spaces, for example, is replaced, while " A " is kept with its spaces.
			If String.IsNullOrWhiteSpace(.Item("病名").ToString()) Then
				setColumnData("（病名未登録）", toTypedRow, toTypedTable.DISEASEColumn)
			Else
				setColumnData(.Item("病名"), toTypedRow, toTypedTable.DISEASEColumn)
			End If

			' These three dates are copied as read, and all three are among the columns listed for
			' the date check in doCheckDataProcess.
			setColumnData(.Item("診断日"), toTypedRow, toTypedTable.DIAGNOSIS_DTColumn)
			setColumnData(.Item("発症日"), toTypedRow, toTypedTable.ONSET_DTColumn)
			setColumnData(.Item("終了日"), toTypedRow, toTypedTable.END_DTColumn)

			setColumnData(.Item("病名転帰コード"), toTypedRow, toTypedTable.DISEASE_OUTCOME_CDColumn)

			setColumnData(.Item("ＩＣＤ１０コード"), toTypedRow, toTypedTable.ICD10_CDColumn)
			setColumnData(.Item("複数分類コード"), toTypedRow, toTypedTable.PLURAL_GRP_CDColumn)

			setColumnData(.Item("備考１"), toTypedRow, toTypedTable.REMARKS1Column)

			setColumnData(.Item("備考２"), toTypedRow, toTypedTable.REMARKS2Column)

			setColumnData(.Item("院内病名コード"), toTypedRow, toTypedTable.HSP_DISEASE_CDColumn)

			setColumnData(.Item("ＩＣＤ９コード"), toTypedRow, toTypedTable.ICD9_CDColumn)

			setColumnData(.Item("外因分類コード"), toTypedRow, toTypedTable.CAUSE_GRP_CDColumn)

			setColumnData(.Item("死因外因フラグ"), toTypedRow, toTypedTable.DEATH_CAUSE_FLGColumn)

			setColumnData(.Item("標本番号"), toTypedRow, toTypedTable.SPECIMEN_NOColumn)
			setColumnData(.Item("ＩＣＤＯ１"), toTypedRow, toTypedTable.ICDO_FORM_CDColumn)
			setColumnData(.Item("ＩＣＤＯ１２"), toTypedRow, toTypedTable.ICDO_FORM_6DIGS_CDColumn)
			setColumnData(.Item("大分類コード"), toTypedRow, toTypedTable.L_GRP_CDColumn)
			setColumnData(.Item("中分類コード"), toTypedRow, toTypedTable.M_GRP_CDColumn)
			setColumnData(.Item("小分類コード"), toTypedRow, toTypedTable.S_GRP_CDColumn)
			setColumnData(.Item("３００分類コード"), toTypedRow, toTypedTable.GRP300_CDColumn)
			setColumnData(.Item("ａ分類コード"), toTypedRow, toTypedTable.A_GRP_CDColumn)
			setColumnData(.Item("ｂ分類コード"), toTypedRow, toTypedTable.B_GRP_CDColumn)
			setColumnData(.Item("ｃ分類コード"), toTypedRow, toTypedTable.C_GRP_CDColumn)
			setColumnData(.Item("死因分類コード"), toTypedRow, toTypedTable.DEATH_GRP_CDColumn)
			setColumnData(.Item("外因大分類コード"), toTypedRow, toTypedTable.CAUSE_L_GRP_CDColumn)
			setColumnData(.Item("外因死因分類コード"), toTypedRow, toTypedTable.CAUSE_DEATH_GRP_CDColumn)
			setColumnData(.Item("外因４桁細分類パターン"), toTypedRow, toTypedTable.CAUSE_4GRP_PTNColumn)
			setColumnData(.Item("外因４桁目コード"), toTypedRow, toTypedTable.CAUSE_4DIGS_CDColumn)
			setColumnData(.Item("ＩＣＤ９大分類コード"), toTypedRow, toTypedTable.ICD9_L_GRP_CDColumn)
			setColumnData(.Item("ＩＣＤ９中分類コード"), toTypedRow, toTypedTable.ICD9_M_GRP_CDColumn)
			setColumnData(.Item("ＩＣＤ９補助分類コード１"), toTypedRow, toTypedTable.ICD9_ASST_GRP1_CDColumn)
			setColumnData(.Item("ＩＣＤ９補助分類コード２"), toTypedRow, toTypedTable.ICD9_ASST_GRP2_CDColumn)
			setColumnData(.Item("ＩＣＤ９補助分類コード３"), toTypedRow, toTypedTable.ICD9_ASST_GRP3_CDColumn)

			setColumnData(.Item("管理記号"), toTypedRow, toTypedTable.DISEASE_MNG_DIVColumn)
			setColumnData(.Item("管理番号"), toTypedRow, toTypedTable.DISEASE_MNG_NOColumn)
			' データ取込日 and 新規登録日 are also copied unchanged, and both are on the date-check list.
			setColumnData(.Item("データ取込日"), toTypedRow, toTypedTable.DATA_CAPTURE_DTColumn)

			setColumnData(.Item("新規登録日"), toTypedRow, toTypedTable.NEW_REG_DTColumn)

			' This test is IsNullOrEmpty, not the whitespace test used for 病名. NULL or an empty
			' string falls back to Now(), while a whitespace-only value is passed to setColumnData
			' as it is.
			If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
				setColumnData(Now(), toTypedRow, toTypedTable.LASTUPD_DTColumn)
			Else
				setColumnData(.Item("最終更新日"), toTypedRow, toTypedTable.LASTUPD_DTColumn)
			End If

			setColumnData(.Item("入院時併存症名フラグ"), toTypedRow, toTypedTable.HSP_DISEASE_FLGColumn)
			setColumnData(.Item("入院後発症疾患名フラグ"), toTypedRow, toTypedTable.AFTER_HSP_DISEASE_FLGColumn)
			setColumnData(.Item("がん登録状況コード"), toTypedRow, toTypedTable.CNR_REG_STATUS_CDColumn)
			' がん登録抽出日 is the seventh date on the check list.
			setColumnData(.Item("がん登録抽出日"), toTypedRow, toTypedTable.CNR_REG_EXTRACT_DTColumn)
			setColumnData(.Item("ＩＣＤＯ１管理記号"), toTypedRow, toTypedTable.ICDO_MNG_DIVColumn)
			setColumnData(.Item("ＩＣＤＯ１管理番号"), toTypedRow, toTypedTable.ICDO_MNG_NOColumn)
			setColumnData(.Item("ＩＣＤＯ１形態名"), toTypedRow, toTypedTable.ICDO_FORM_NMColumn)

			setColumnData(.Item("直接死因病名フラグ"), toTypedRow, toTypedTable.DIRECT_DEATH_DISEASE_FLGColumn)
			setColumnData(.Item("直接死因外因フラグ"), toTypedRow, toTypedTable.DIRECT_DEATH_CAUSE_FLG_V3Column)

			setColumnData(.Item("外因分類名"), toTypedRow, toTypedTable.CAUSE_GRP_NMColumn)
			setColumnData(.Item("外因４桁細分類名"), toTypedRow, toTypedTable.CAUSE_4GRP_NMColumn)

		End With
		' UPDATE_ID is written straight to the typed property after the With block, on every row,
		' whatever the source data holds.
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
			' Two process names are registered, in the same order as the two checks CheckDataSub
			' runs: the disease-name check, then the date check.
			Me.Check_ProcessName = New String() {"病名未登録", "日付"}
			Using cliCheckFunction As New VELRAVEL.Common.CheckFunction
				With cliCheckFunction
					' All seven names are date columns from SELECT_SQL, and a date column added to
					' the query is checked only if it is also listed here.
					.Check_DateTime = New String() {"診断日", "発症日", "終了日", _
																				"がん登録抽出日", "データ取込日", "新規登録日", "最終更新日"}

				End With

				' Unlike the death table, Check_HspHistoryNo and Check_ChNo are not assigned here,
				' so they keep whatever value CheckFunction starts with, even though this table
				' carries both columns in its key.
				CheckDataProcess(dbaseConn, cliCheckFunction)
			End Using

		Catch ex As Exception
			' This rethrows with the original stack, so any failure in setup or checking reaches
			' the caller unchanged.
			Throw
		End Try
	End Sub

	Protected Overrides Sub CheckDataSub(cliCheckFunction As Common.CheckFunction, reader As OleDb.OleDbDataReader, toTableNameJpn As String)
		Try

			' Check_Disease runs first, and if it throws, the rethrow below means Check_V4DateTime
			' does not run for that reader.
			cliCheckFunction.Check_Disease(reader, fromTableName)
			cliCheckFunction.Check_V4DateTime(reader, fromTableName)

		Catch ex As Exception
			Throw
		End Try
	End Sub

End Class
End Namespace
