' Builds a per-host work table of continuous special-ward stays from ward and admission rows,
' fills a form's controls with generated test values, and handles the result when a child form
' closes. The ward query returns rows sorted by patient, admission history, CH_NO and ward serial,
' and a single pass over them merges adjacent rows into runs, writing one work row per run. Each
' run gets a per-ward sequence number and a flag for whether it ends at discharge. The test filler
' recurses through nested controls, and the child-form handler either swaps and reloads the search
' condition control or passes the result on to it.
Option Infer On

Imports BRIVIVEL
Imports TELREMEX
Imports System.Collections
Imports TELREMEX.clsDB
Imports TELREMEX.clsDB.Enum_DbType

Partial Public Class MSR010F010
	Inherits MSR000F010

#Region "DB処理"
	''' <summary>
	''' DB処理
	''' </summary>
	Private Enum ENUM_SQL As Byte
		''' <summary>
		''' パラメータ設定
		''' </summary>
		PARAM_ONLY
		''' <summary>
		''' ワーク(MTW_SEARCH_SPECIAL_WARD)格納
		''' </summary>
		SEL_INFO
		''' <summary>
		''' 抽出データをワークへ
		''' </summary>
		COPY_MST
		''' <summary>
		''' ステータス管理制御データ作成
		''' </summary>
		INS_CTRL
		''' <summary>
		''' ステータス管理パラメータデータ作成
		''' </summary>
		INS_CND
		''' <summary>
		''' ワーク登録
		''' </summary>
		INS_INFO
		''' <summary>
		''' 件数カウント
		''' </summary>
		SEL_CNT
	End Enum
	''' <summary>
	''' ワーク(MTW_SEARCH_SPECIAL_WARD)格納
	''' </summary>
	''' <param name="db">DB接続親クラス</param>
	''' <param name="where">WHERE句</param>
	Private Sub setWork_MSR010C0110_WARD(ByRef db As clsDB, _
																			ByVal where As String, _
																			ByVal ParamList As List(Of MSR.clsMSRSearchOut.clsDbParam))
		' Empties this host's rows in MTW_SEARCH_SPECIAL_WARD and refills them with merged ward
		' stays for the admissions that match the where text; any exception is rethrown to the
		' caller.
		log(clsSysMst.logLevel.DBG, "setWork_MSR010C0110_WARD", "検索処理結果特殊病棟情報作成 START")

		'特殊病棟情報
		Dim lstWard As ArrayList = Nothing
		Dim ParamOut As clsMSRSearchOut.clsDbParam

		Try
			lstWard = New ArrayList()


			'SQL設定
			db.setSQL(String.Format("SELECT  LORRIRIA_WARD.PATIENT_NO" & _
									",LORRIRIA_WARD.HSP_HISTORY_NO" & _
									",LORRIRIA_WARD.CH_NO" & _
									",LORRIRIA_WARD.WARD_SERIAL_NO" & _
									",LORRIRIA_WARD.WARD_CD" & _
									",CONVERT(VARCHAR,LORRIRIA_WARD.WARD_START_DT,111) AS WARD_START_DT" & _
									",CONVERT(VARCHAR,LORRIRIA_WARD.WARD_END_DT  ,111) AS WARD_END_DT" & _
									",CONVERT(VARCHAR,LORRIRIA_HSP.HSP_DT        ,111) AS HSP_DT" & _
									",CONVERT(VARCHAR,LORRIRIA_HSP.OUT_HSP_DT    ,111) AS OUT_HSP_DT" & _
									"  FROM ( SELECT LORRIRIA_WARD.PATIENT_NO,LORRIRIA_WARD.HSP_HISTORY_NO" & _
									"  FROM LORRIRIA_WARD" & _
									" WHERE  LORRIRIA_WARD.WARD_START_DT  <= @STANDARD_DATE" & _
									"   AND (LORRIRIA_WARD.WARD_END_DT IS NULL OR LORRIRIA_WARD.WARD_END_DT >= @STANDARD_DATE){0}" & _
									" GROUP BY LORRIRIA_WARD.PATIENT_NO,LORRIRIA_WARD.HSP_HISTORY_NO ) AS r" & _
									"       INNER JOIN LORRIRIA_HSP       ON r.PATIENT_NO           = LORRIRIA_HSP.PATIENT_NO" & _
									"                               AND r.HSP_HISTORY_NO        = LORRIRIA_HSP.HSP_HISTORY_NO" & _
									"       INNER JOIN LORRIRIA_CH       ON  LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO" & _
									"                               AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" & _
									"       INNER JOIN LORRIRIA_WARD     ON  LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO" & _
									"                               AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO" & _
									"                               AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO" & _
									" ORDER BY  LORRIRIA_WARD.PATIENT_NO,LORRIRIA_WARD.HSP_HISTORY_NO,LORRIRIA_WARD.CH_NO,LORRIRIA_WARD.WARD_SERIAL_NO", where), False)

			' The where text goes inside the grouped subquery through {0}, so it picks which
			' patient/history pairs qualify while the outer joins return all of their ward rows;
			' entries with an empty ParamNm are skipped, the rest bind placeholders used in that
			' text.
			For Each ParamOut In ParamList
				If Not String.IsNullOrEmpty(ParamOut.ParamNm) Then db.setParam(ParamOut.ParamNm, ParamOut.DbType) : db.setVal(ParamOut.ParamNm, ParamOut.Value)
			Next

			' Dates come back as yyyy/mm/dd strings (CONVERT style 111), and the row order from
			' ORDER BY is what lets the loop below detect run boundaries by comparing neighbours.
			db.execQuery(GetType(sqlMSR010F010.datMSR010C0110_WARD), lstWard, True)

			'「MTW_SEARCH_SPECIAL_WARD」を全件削除
			db.setSQL("DELETE FROM MTW_SEARCH_SPECIAL_WARD WHERE HOST_NM = @HOST_NM", False)
			' The delete runs even when the query returned nothing, so an empty result leaves this
			' host with no work rows.
			db.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
			db.setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
			db.execNonQuery(False)

			If lstWard.Count > 0 Then

				'連続入院の時、ステータスの設定
				db.setSQL("INSERT INTO MTW_SEARCH_SPECIAL_WARD " & _
									"( HOST_NM" & _
									",PATIENT_NO" & _
									",HSP_HISTORY_NO" & _
									",CH_NO" & _
									",WARD_SERIAL_NO" & _
									",WARD_CD" & _
									",WARD_START_DT" & _
									",WARD_END_DT" & _
									",HSP_CH_NO" & _
									",OUT_HSP_CH_NO" & _
									",EACH_WARD_SERIAL_NO" & _
									",HSP_DT" & _
									",OUT_HSP_DT" & _
									",OUT_HSP_WARD_FLG" & _
									",LASTUPDUSER_CD" & _
									",LASTUPD_DT" & _
									") VALUES " & _
									"( @HOST_NM" & _
									",@PATIENT_NO" & _
									",@HSP_HISTORY_NO" & _
									",@CH_NO" & _
									",@SERIAL_NO" & _
									",@WARD_CD" & _
									",@WARD_START_DT" & _
									",@WARD_END_DT" & _
									",@HSP_CH_NO" & _
									",@OUT_CH_NO" & _
									",@EACH_WARD_SERIAL_NO" & _
									",@HSP_DT" & _
									",@OUT_HSP_DT" & _
									",@OUT_HSP_WARD_FLG" & _
									",@LASTUPDUSER_CD" & _
									",@LASTUPD_DT" & _
									")" _
									, False)
				' Parameters are declared once for the prepared insert; host, user and timestamp
				' stay fixed for every row, while the others get new values before each
				' execNonQuery.
				db.setParam("@HOST_NM", dbNVarChar)
				db.setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
				db.setParam("@LASTUPDUSER_CD", dbNVarChar)
				db.setVal("@LASTUPDUSER_CD", _userID)
				db.setParam("@LASTUPD_DT", dbDateTime)
				db.setVal("@LASTUPD_DT", DateTime.Now)
				db.setParam("@PATIENT_NO", dbNVarChar)
				db.setParam("@HSP_HISTORY_NO", dbInt)
				db.setParam("@CH_NO", dbInt)
				db.setParam("@SERIAL_NO", dbInt)
				db.setParam("@WARD_CD", dbNVarChar)
				db.setParam("@WARD_START_DT", dbDateTime)
				db.setParam("@WARD_END_DT", dbDateTime)
				db.setParam("@HSP_CH_NO", dbInt)
				db.setParam("@OUT_CH_NO", dbInt)
				db.setParam("@EACH_WARD_SERIAL_NO", dbInt)
				db.setParam("@HSP_DT", dbDateTime)
				db.setParam("@OUT_HSP_DT", dbDateTime)
				db.setParam("@OUT_HSP_WARD_FLG", dbInt)

				'============================================================================
				' [ 現状 ]
				' 1、検索条件：「設定項目名＝転医」選択後、情報が発生しない。
				' [ 対応 ]
				' 1、「MTW_SEARCH_SPECIAL_WARD」の情報のウェット条件は「EACH_WARD_SERIAL_NO」の順と「WARD_CD」；
				'     但し、同じ「WARD_CD」の情報で連続入院の場合、「EACH_WARD_SERIAL_NO」の設定は当院の順序と連携する。
				'============================================================================
				Dim preWard As sqlMSR010F010.datMSR010C0110_WARD = Nothing
				' preWard is the first row of the run being built, lastWard the most recent row
				' seen, and curEndDate holds the ward codes of runs already written for the
				' current patient/history.
				Dim lastWard As sqlMSR010F010.datMSR010C0110_WARD = Nothing
				Dim curWard As sqlMSR010F010.datMSR010C0110_WARD = Nothing
				Dim curEndDate As New List(Of String)
				Dim status As Byte = 0
				Dim i As Integer = 1
				Dim j As Integer
				Try
					Dim count As Integer = lstWard.Count
					Dim x As Integer
					' Loops one past the last index; that extra pass has curWard Nothing and
					' forces status 2 so the final run is written.
					For x = 0 To count
						If x < lstWard.Count Then
							curWard = CType(lstWard(x), sqlMSR010F010.datMSR010C0110_WARD)
						Else
							curWard = Nothing
						End If

						' Case order matters: x = 0 and the Nothing test come first so later cases
						' never read a property of an absent row, and only status 1 extends the
						' current run.
						Select Case True
							Case x = 0  '第一条データーの時
								preWard = curWard
								status = 0
							Case curWard Is Nothing 'データーの最後の時
								status = 2
							Case Not preWard.PATIENT_NO = curWard.PATIENT_NO    '患者変わり
								status = 2
							Case Not preWard.HSP_HISTORY_NO = curWard.HSP_HISTORY_NO  '履歴変わり
								status = 2
							Case Not preWard.WARD_CD = curWard.WARD_CD  '前と現在の病棟違う
								status = 3
							Case curWard.WARD_START_DT Is Nothing    '入院と前の退院の日差の
								status = 3
							' Example: previous row ends on day 10 and this one starts on day 11,
							' a difference of 1, so the run continues; a start on day 13 gives 3
							' and closes the run with status 3.
							Case Math.Abs(DateDiff(DateInterval.Day, Date.Parse(lastWard.WARD_END_DT), Date.Parse(curWard.WARD_START_DT))) > 1
								status = 3 '病棟退院日と転入院日の差：1以上
							Case Else
								status = 1
						End Select

						' Writes the closed run: start, HSP_CH_NO and most fields come from its
						' first row (preWard), while end date and OUT_CH_NO come from its last row
						' (lastWard).
						If status > 1 Then
							db.setVal("@PATIENT_NO", preWard.PATIENT_NO)
							db.setVal("@HSP_HISTORY_NO", preWard.HSP_HISTORY_NO)
							db.setVal("@CH_NO", preWard.CH_NO)
							db.setVal("@SERIAL_NO", preWard.WARD_SERIAL_NO)
							db.setVal("@WARD_CD", preWard.WARD_CD)
							db.setVal("@WARD_START_DT", preWard.WARD_START_DT)
							db.setVal("@WARD_END_DT", lastWard.WARD_END_DT)
							db.setVal("@HSP_CH_NO", preWard.CH_NO)
							db.setVal("@OUT_CH_NO", lastWard.CH_NO)
							i = 1
							' EACH_WARD_SERIAL_NO is 1 plus the number of earlier runs in this
							' admission with the same ward code; e.g. runs A, B, A get 1, 1, 2.
							For j = 0 To curEndDate.Count - 1
								If curEndDate(j) = preWard.WARD_CD Then
									i += 1
								End If
							Next
							curEndDate.Add(preWard.WARD_CD)
							db.setVal("@EACH_WARD_SERIAL_NO", i)
							db.setVal("@HSP_DT", preWard.HSP_DT)
							db.setVal("@OUT_HSP_DT", preWard.OUT_HSP_DT)
							' -1 marks a run that closes the admission (status 2) and whose last
							' end date equals the discharge date; runs closed by status 3 always
							' get 0.
							If status = 2 AndAlso Not preWard.OUT_HSP_DT Is Nothing _
							AndAlso preWard.OUT_HSP_DT = lastWard.WARD_END_DT Then
								db.setVal("@OUT_HSP_WARD_FLG", -1, False)
							Else
								db.setVal("@OUT_HSP_WARD_FLG", 0, False)
							End If
							db.execNonQuery(False)
							' Status 2 means a new patient/history or the end of data, so the
							' per-ward counting restarts; status 3 keeps counting within the same
							' admission.
							If status = 2 Then curEndDate.Clear()
							preWard = curWard
						End If

						If Not curWard Is Nothing Then
							'最後の退院が空白の時
							lastWard = curWard
							' A missing end date is replaced with today's date on the row object
							' itself, so the gap test and the written WARD_END_DT both use today
							' for an open stay.
							If lastWard.WARD_END_DT Is Nothing Then
								lastWard.WARD_END_DT = Now.Date.ToString
							End If
						End If
					Next
				Catch ex As Exception
					Throw
				Finally
					' Releases the loop state on both success and rethrow.
					curEndDate.Clear()
					curEndDate = Nothing
					preWard = Nothing
					lastWard = Nothing
					curWard = Nothing
				End Try
			End If

		Catch ex As Exception
			Throw
		Finally
			' lstWard is cleared whether the method ends normally or through the rethrown
			' exception.
			If Not lstWard Is Nothing Then
				lstWard.Clear()
				lstWard = Nothing
			End If
		End Try

	End Sub
#End Region

#Region "テストデータ設定"
	''' <summary>
	''' テストデータ設定
	''' </summary>
	''' <param name="ctl">開始コントロール</param>
	''' <param name="type">設定方法タイプ</param>
	Public Sub setTestData(ByVal ctl As Control, ByVal type As Integer)
		Try
			Dim rnd As New System.Random

			Dim ctlSub As Control
			Dim I As Integer
			Dim J As Integer
			Dim s As String
			Dim K As Integer
			Dim S1 As String
			Dim L As Integer

			' Sets each control by type according to type (NoData, RandomData, Min, Max); errors
			' are shown in a message box instead of being thrown.
			For Each ctlSub In ctl.Controls

				' Children are filled first, then the container itself is matched by type below.
				If ctlSub.HasChildren Then
					setTestData(ctlSub, type)
				End If

				Select Case True
					Case TypeOf ctlSub Is Button
						'Nop
					Case TypeOf ctlSub Is Label, TypeOf ctlSub Is GroupBox, TypeOf ctlSub Is TabPage, TypeOf ctlSub Is ListBox
						'Nop
					Case TypeOf ctlSub Is CheckBox
						' Check boxes are checked for every type value, and only a radio button
						' with TabIndex 0 is checked.
						DirectCast(ctlSub, CheckBox).Checked = True

					Case TypeOf ctlSub Is TELREMEX.BT_Like
						DirectCast(ctlSub, TELREMEX.BT_Like).MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BroadMatch

					Case TypeOf ctlSub Is RadioButton
						With DirectCast(ctlSub, RadioButton)
							Select Case .TabIndex
								Case 0
									.Checked = True

							End Select
						End With
					Case TypeOf ctlSub Is TELREMEX.BT_Date
						Select Case type
							Case clsConst.Enum_setTestData.NoData
								DirectCast(ctlSub, TELREMEX.BT_Date).DateValue = DateTime.MinValue
							Case clsConst.Enum_setTestData.RandomData
								' Random.Next excludes its upper bound, so the offset runs from
								' -1000 to 999 days from now.
								DirectCast(ctlSub, TELREMEX.BT_Date).DateValue = DateAdd("d", rnd.Next(-1000, 1000), Now)
							Case Else
								DirectCast(ctlSub, TELREMEX.BT_Date).DateValue = Now
						End Select

					Case TypeOf ctlSub Is TELREMEX.BT_MultiComboBox
						With DirectCast(ctlSub, TELREMEX.BT_MultiComboBox)
							If .DataSource IsNot Nothing Then
								If CType(.DataSource, DataTable).Rows.Count > 0 Then
									Select Case type
										Case clsConst.Enum_setTestData.NoData
											.SelectedIndex = -1
										Case clsConst.Enum_setTestData.RandomData
											' rnd.Next(Rows.Count - 1) yields 0 to Count - 2, so
											' the random pick never lands on the last row; with
											' one row it yields 0.
											.SelectedIndex = rnd.Next(CType(.DataSource, DataTable).Rows.Count - 1)
										Case clsConst.Enum_setTestData.Min
											.SelectedIndex = 0
										Case clsConst.Enum_setTestData.Max
											.SelectedIndex = CType(.DataSource, DataTable).Rows.Count - 1
									End Select
								Else
									.Text = Nothing
								End If
							Else
								.Text = Nothing
							End If
						End With

					Case TypeOf ctlSub Is TELREMEX.BT_NumericUpDown
						With DirectCast(ctlSub, TELREMEX.BT_NumericUpDown)
							Select Case type
								Case clsConst.Enum_setTestData.NoData
									.Value = 0
									.Text = Nothing
								Case clsConst.Enum_setTestData.RandomData
									s = Nothing
									' The digit count is 0 up to one less than the number of
									' characters in Maximum, and each digit comes from rnd.Next(0,
									' 9), giving 0 to 8.
									For I = 1 To rnd.Next(CType(ctlSub, TELREMEX.BT_NumericUpDown).Maximum.ToString.Length)
										s += rnd.Next(0, 9).ToString()
									Next
									.Value = CType(s, Decimal)
								Case clsConst.Enum_setTestData.Min
									.Value = CType(ctlSub, TELREMEX.BT_NumericUpDown).Minimum
								Case clsConst.Enum_setTestData.Max
									.Value = CType(ctlSub, TELREMEX.BT_NumericUpDown).Maximum
							End Select
						End With

					Case TypeOf ctlSub Is TELREMEX.BT_Number
						With DirectCast(ctlSub, TELREMEX.BT_Number)
							Select Case type
								Case clsConst.Enum_setTestData.NoData
									.Text = Nothing
									.Text = Nothing
								Case clsConst.Enum_setTestData.RandomData
									S1 = Nothing
									For J = 1 To rnd.Next(CType(ctlSub, TELREMEX.BT_Number).Maximum.ToString.Length)
										S1 += rnd.Next(0, 9).ToString
									Next
									.Text = S1
								Case clsConst.Enum_setTestData.Min
									.Text = CType(ctlSub, TELREMEX.BT_Number).Minimum
								Case clsConst.Enum_setTestData.Max
									.Text = CType(ctlSub, TELREMEX.BT_Number).Maximum
							End Select
						End With

					Case TypeOf ctlSub Is TELREMEX.BT_TextBox
						' One letter is picked before the Select; Min uses it as is and Max
						' repeats it MaxLength times, while RandomData builds a fresh string of 0
						' to MaxLength - 1 letters.
						Dim s2Value As String = "ABCDEFGHIJKLMNOPQRSTUVWAXYZ".Substring(rnd.Next(0, "ABCDEFGHIJKLMNOPQRSTUVWAXYZ".Length - 1), 1)
						With DirectCast(ctlSub, TELREMEX.BT_TextBox)
							Select Case type
								Case clsConst.Enum_setTestData.NoData
									.Text = Nothing
								Case clsConst.Enum_setTestData.RandomData
									s2Value = Nothing
									For K = 1 To rnd.Next(CType(ctlSub, TELREMEX.BT_TextBox).MaxLength)
										s2Value &= "ABCDEFGHIJKLMNOPQRSTUVWAXYZ".Substring(rnd.Next(0, "ABCDEFGHIJKLMNOPQRSTUVWAXYZ".Length - 1), 1)
									Next
									.Text = s2Value
								Case clsConst.Enum_setTestData.Min
									.Text = s2Value
								Case clsConst.Enum_setTestData.Max
									.Text = New String(CType(s2Value, Char), CType(ctlSub, TELREMEX.BT_TextBox).MaxLength)
							End Select
						End With

					Case TypeOf ctlSub Is TELREMEX.BT_Mask
						' Starts from one random digit, so RandomData appends up to MaxLength - 1
						' more; Min and Max fill the full MaxLength with 1s or 9s.
						Dim s3Value As String = CStr(rnd.Next(0, 9))
						With DirectCast(ctlSub, TELREMEX.BT_Mask)
							Select Case type
								Case clsConst.Enum_setTestData.NoData
									.Text = Nothing
								Case clsConst.Enum_setTestData.RandomData
									For L = 1 To rnd.Next(CType(ctlSub, TELREMEX.BT_Mask).MaxLength)
										s3Value += rnd.Next(0, 9).ToString
									Next
									.Text = s3Value
								Case clsConst.Enum_setTestData.Min
									.Text = New String("1"c, CType(ctlSub, TELREMEX.BT_Mask).MaxLength)
								Case clsConst.Enum_setTestData.Max
									.Text = New String("9"c, CType(ctlSub, TELREMEX.BT_Mask).MaxLength)
							End Select
						End With
				End Select
			Next
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub
#End Region

#Region "子画面処理後の処理"
	''' <summary>
	''' 子画面処理後の処理
	''' </summary>
	''' <param name="ret">戻り値</param>
	''' <param name="de">IDictionaryEnumerator</param>
	Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

		log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理 START")

		Dim searchConditionName As String

		Try

			' The key identifies which child form returned; only the condition-selection form is
			' handled here, and every other key is forwarded.
			Select Case de.Key.ToString
				Case CST_SHOW_MSR010F0200
					If ret = TELREMEX.frmBase.Enum_FormReturn.OK Then
						searchConditionName = getSearchCtlName(CType(de.Value, Integer))
						' If the returned condition maps to the control already shown, it is
						' cleared and reloaded in place; otherwise setSearchControl replaces it,
						' and the condition is applied only when that call returns True.
						If ctlMSR000C010 IsNot Nothing AndAlso ctlMSR000C010.Name = searchConditionName Then
							ctlMSR000C010.Clear(True)
							ctlMSR000C010.setCondition(CType(de.Value, Integer))
						Else
							If setSearchControl(searchConditionName) Then
								ctlMSR000C010.setCondition(CType(de.Value, Integer))
							End If
						End If
					End If
				' Results from other child forms go to the displayed search condition control, or
				' to the base form when none is shown.
				Case Else
					'検索条件が表示されているとき
					If ctlMSR000C010 IsNot Nothing Then
						ctlMSR000C010.rcvData(ret, de)
					Else
						MyBase.rcvData()
					End If
			End Select

		Catch ex As Exception
			Throw
		End Try
	End Sub
#End Region

End Class
