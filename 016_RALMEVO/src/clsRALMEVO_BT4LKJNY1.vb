''' <summary>
''' Imports one CSV file of patient admission and discharge records and, for each record, creates
''' management-item rows in LTI_MNGITEMINFO. runProc drives the work: it reads a record, maps it by
''' column count into a clsRALMEVO_LTT_IMP_LOG_BASIC_HSP with setV3Cls or setV4Cls, and validates it
''' with chkCsv. It then inserts or updates the patient's QUAVOTEC_BASICINFO row through
''' getBasicInfo and setBasicInfo. Next it calls setData once for each selected row of the
''' definition table, and writes one LTT_IMP_LOG_BASIC_HSP log row per selected definition with
''' setSqlParam_MTT_IMP_LOG. The status and keep-location masters are created in runProc and shared
''' with every setData call, so setData only works after runProc has set them. Per-definition
''' normal, warning and error counts are returned in a clsThread.
''' </summary>
Public Class clsRALMEVO_BT4LKJNY1
	Inherits RALMEVO.clsRALMEVO_BT4

	''' <summary>
	''' Product and function labels passed to every logEx call in this class, so every log line from
	''' this import carries the same two captions.
	''' </summary>
	Public Const CST_PRD_NM As String = "ｼｽﾃﾑ連携"
	Public Const CST_FNC_NM As String = CST_PRD_NM & "  貸出管理"
	''' <summary>
	''' Candidate CSV paths; runProc opens only the entry at Index, so one instance imports exactly
	''' one file.
	''' </summary>
	Private csvFileNames() As String

	''' <summary>
	''' Supplies strENV_00013, which decides item availability in setData and the discharge-date
	''' rule in setBasicInfo; runProc also seeds its clsThread result with it.
	''' </summary>
	Private cliLendInfo As clsLendInfo
	Private Index As Integer
	''' <summary>
	''' Management-item definition rows; the row index is shared by the SELECTED filter in runProc,
	''' the definition passed to setData and the per-item count arrays in clsThread, so rows must
	''' not be reordered while a run is in progress.
	''' </summary>
	Private dtLTM_MNGITEM_DEFINITION_HSP As DataTable
	''' <summary>
	''' Created at the start of runProc and handed to each definition object in setData; both stay
	''' Nothing until runProc has run.
	''' </summary>
	Private cliLTM_MNGITEMMNGSTATUS As BRIVIVEL.clsLTM_MNGITEMMNGSTATUS
	Private cliLTM_MNGITEMKEEPLCT As BRIVIVEL.clsLTM_MNGITEMKEEPLCT

	''' <summary>
	''' Only stores its arguments; nothing is read or opened until runProc is called.
	''' </summary>
	Public Sub New(ByVal cliRALMEVO030F010 As RALMEVO.RALMEVO030F010, ByVal csvFileNames() As String, ByVal cliLI As clsLendInfo, ByVal pIdx As Integer, ByVal pdtLTM_MNGITEM_DEFINITION_HSP As DataTable)
		MyBase.New(cliRALMEVO030F010)
		Me.csvFileNames = csvFileNames
		cliLendInfo = cliLI
		Index = pIdx
		dtLTM_MNGITEM_DEFINITION_HSP = pdtLTM_MNGITEM_DEFINITION_HSP
	End Sub


	''' <summary>
	''' Number of fields a CSV record must have for each supported layout; runProc treats any other
	''' field count as an E0026 error.
	''' </summary>
	Private Enum ENUM_CSV_CNT
		V3 = 41
		V4 = 50
	End Enum
	''' <summary>
	''' Builds one LTI_MNGITEMINFO row for the record from definition row iIdx and inserts it. It
	''' returns True after the insert and False with ERR_FLG, ERR_CD and MESSAGE set on the record
	''' when the record cannot be used. runProc ignores the return value and reads ERR_FLG instead:
	''' "9" for a definition or CSV mismatch, "2" for a duplicate, or the flag returned by
	''' getMngItemInfo_FromDefinition. Database exceptions are rethrown unchanged.
	''' </summary>
	Private Function setData(ByVal pDb As TELREMEX.clsDB, ByVal iIdx As Integer, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC_HSP, ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM) As Boolean
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "更新(入院・退院　重複なし)データ種別 Start")
		Dim sMNGITEM_SET_CD As String = String.Empty
		Dim dtOld As DataTable = Nothing
		Dim cliLTI_MNGITEMINFO As BRIVIVEL.datLTI_MNGITEMINFO_IMP = Nothing
		Dim sItemNm As String = String.Empty

		Try
			Using cliLTM_MNGITEM_DEFINITION As New BRIVIVEL.clsLTM_MNGITEM_DEFINITION(cliRALMEVO030F010._userID)
				With cliLTM_MNGITEM_DEFINITION

					'オープン系かレセ系かでデータ種別は変えない
					Dim pCSVFILEREC As Hashtable = New Hashtable
					' Only these ten CSV fields are passed to the definition object; any other CSV
					' value it needs is reached through cliOneCsvData.Item in the loop below.
					pCSVFILEREC.Add("DATA_TYPE", cliOneCsvData.DATA_TYPE)
					pCSVFILEREC.Add("BYOREKI_NO", cliOneCsvData.BYOREKI_NO)
					pCSVFILEREC.Add("DEPT_CD", cliOneCsvData.DEPT_CD)
					pCSVFILEREC.Add("HSP_DT", cliOneCsvData.HSP_DT)
					pCSVFILEREC.Add("OUT_HSP_DT", cliOneCsvData.OUT_HSP_DT)
					pCSVFILEREC.Add("DOCTOR_CD", cliOneCsvData.DOCTOR_CD)
					pCSVFILEREC.Add("TO_DEPT_DOCTOR_CD", cliOneCsvData.TO_DEPT_DOCTOR_CD)
					pCSVFILEREC.Add("TO_DEPT_BYOREKI_NO", cliOneCsvData.TO_DEPT_BYOREKI_NO)
					pCSVFILEREC.Add("HSP_FLG", cliOneCsvData.HSP_FLG)
					pCSVFILEREC.Add("OUT_HSP_FLG", cliOneCsvData.OUT_HSP_FLG)

					' The shared masters must be assigned before LTI_MngItem is enumerated and
					' before getMngItemInfo_FromDefinition runs, because both read them through
					' this same object.
					.CSVFILEREC = pCSVFILEREC
					.CLS_MNGITEMMNGSTATUS = cliLTM_MNGITEMMNGSTATUS
					.CLS_MNGITEMKEEPLCT = cliLTM_MNGITEMKEEPLCT
					' The same DataRow is held in row so that its flag columns can be tested by
					' name inside the loop.
					.MNGITEM_DEFINITION = dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)
					Dim bOldData As Boolean = False
					Dim row As DataRow = dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)
					'定義マスタで対象となっている項目を調査
					For Each cliItems In .LTI_MngItem
						.CurrentItems = cliItems
						' DefFlagName names a column of the definition row; items without a flag
						' column are never checked here.
						If Not cliItems.DefFlagName Is Nothing AndAlso row.Item(cliItems.DefFlagName).ToString = "1" Then
							'オンの項目 別に真でない限り ここだけ対応 日付・時刻はこの中に入る
							sItemNm = .GetCsvItemName(cliItems.ItemName)
							' A mapped CSV field that is not available for this data type,
							' admission flag, discharge flag and strENV_00013 is blanked so that
							' the next block reports it as E0016; a Nothing name means the item
							' has no CSV field at all and is left alone.
							If Not sItemNm Is Nothing AndAlso sItemNm <> String.Empty AndAlso Not .checkAvailableItem(sItemNm, cliLendInfo.strENV_00013, cliOneCsvData.DATA_TYPE, cliOneCsvData.HSP_FLG, cliOneCsvData.OUT_HSP_FLG) Then
								'CSVフォーマットに無い項目がセットされていたら
								sItemNm = String.Empty
							End If

							' Nothing skips the item, while an empty name fails the whole record.
							' The message quotes MNGITEM_NM from the definition row and the item's
							' display name.
							If Not sItemNm Is Nothing Then
								If sItemNm = String.Empty Then
									cliOneCsvData.ERR_FLG = "9"
									cliOneCsvData.ERR_CD = "E0016"
									cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"明細一括作成マスタ(" & dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx).Item("MNGITEM_NM").ToString & ")の" & cliItems.JItemName & "は正しい値が", Nothing})
									Return False
								End If

								'CSVフォーマットに対し処理対象外となっていて項目がセットされていたら、処理対象ない物を見つけた時点でスキップ
								If String.IsNullOrEmpty(cliOneCsvData.Item(sItemNm)) Then
									' The first flagged item with an empty CSV value stops the
									' scan. The missing values are then taken from an existing
									' history row fetched below, so later flagged items are not
									' checked for this record.
									bOldData = True
									Exit For
								End If
							End If
						End If
					Next

					'更新時の取得処理を挟む
					dtOld = Nothing
					' dtOld stays Nothing unless a flagged item was empty, so a record with every
					' flagged value present is built from the CSV alone.
					If bOldData Then
						Using cliHspDefinition As New BRIVIVEL.clsLTM_MNGITEM_DEFINITION(cliRALMEVO030F010._userID)
							With cliHspDefinition
								' UNIT_CD "1" or "2" looks up admission history with getHsp, and
								' any other unit looks up history with getCh. A separate
								' definition instance is used so the main one keeps its state.
								If row.Item("UNIT_CD").ToString = "2" OrElse row.Item("UNIT_CD").ToString = "1" Then
									' Admission-type records (A, C) match on patient and admission
									' date. Any other type matches on patient, department and
									' discharge date.
									If cliOneCsvData.DATA_TYPE = "A" OrElse cliOneCsvData.DATA_TYPE = "C" Then
										dtOld = .getHsp(pDb, cliOneCsvData.PATIENT_NO, Nothing, cliOneCsvData.HSP_DT, Nothing)
									Else
										dtOld = .getHsp(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, Nothing, cliOneCsvData.OUT_HSP_DT)
									End If
								Else
									' With getCh, type A matches patient and admission date, type
									' C also requires the department, and other types match
									' department and discharge date.
									If cliOneCsvData.DATA_TYPE = "A" Then
										dtOld = .getCh(pDb, cliOneCsvData.PATIENT_NO, Nothing, cliOneCsvData.HSP_DT, Nothing)
									ElseIf cliOneCsvData.DATA_TYPE = "C" Then
										dtOld = .getCh(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, Nothing)
									Else
										dtOld = .getCh(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, Nothing, cliOneCsvData.OUT_HSP_DT)
									End If
								End If
							End With
						End Using
					End If

					Dim cliError As New BRIVIVEL.clsError
					' With no history row, getMngItemInfo_FromDefinition gets Nothing as the old
					' row. Otherwise only the first returned row is passed, even when several rows
					' match.
					If dtOld Is Nothing OrElse dtOld.Rows.Count <= 0 Then
						cliLTI_MNGITEMINFO = cliLTM_MNGITEM_DEFINITION.getMngItemInfo_FromDefinition(TELREMEX.clsConst.Enum_MngItemStat_Fix3.Imp, TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2.Imp, cliOneCsvData.PATIENT_NO, dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx), Nothing, cliLendInfo.strENV_00013, cliError)
					Else
						cliLTI_MNGITEMINFO = cliLTM_MNGITEM_DEFINITION.getMngItemInfo_FromDefinition(TELREMEX.clsConst.Enum_MngItemStat_Fix3.Imp, TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2.Imp, cliOneCsvData.PATIENT_NO, dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx), dtOld.Rows(0), cliLendInfo.strENV_00013, cliError)
					End If

					' A Nothing result or any flag other than cstERR_FLG_CORRECT copies the
					' clsError details onto the record, so the log row shows why no item was
					' created.
					If cliLTI_MNGITEMINFO Is Nothing OrElse cliError.ERR_FLG <> cstERR_FLG_CORRECT Then
						cliOneCsvData.ERR_FLG = cliError.ERR_FLG
						cliOneCsvData.ERR_CD = cliError.ERR_CD
						cliOneCsvData.MESSAGE = cliError.MESSAGE
						Return False
					End If

					row = Nothing 'メモリリークの可能性があるので、Nothingを追加
				End With

				' An item with the same patient, item code and any non-empty division codes
				' already present is treated as a warning (flag "2", W0001), not an error, and
				' nothing is inserted.
				If existMngItemInfo(pDb, cliLTI_MNGITEMINFO.PATIENT_NO, cliLTI_MNGITEMINFO.MNGITEM_CD, cliLTI_MNGITEMINFO.DIV1_CD, cliLTI_MNGITEMINFO.DIV2_CD) Then
					cliOneCsvData.ERR_FLG = "2"
					cliOneCsvData.ERR_CD = "W0001"
					cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
					Return False
				End If

				' The insert runs between ctlTran(Begin) and ctlTran(Commit). The duplicate check above is
				' executed before them.
				pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

				' SERIAL_NO is computed inside the INSERT as the highest existing serial for this
				' patient and item plus one, starting at 1. For example, serials 1 and 2 already
				' present give 3; no rows give ISNULL(NULL, 1) = 1.
				pDb.setSQL(" INSERT INTO LTI_MNGITEMINFO ( PATIENT_NO, MNGITEM_CD, SERIAL_NO, BYOREKI_NO, DIV1_CD, DIV2_CD, FIRSTRECEIVING_DT, LASTRECEIVING_DT, RECIPIENT_CD, KEEPLCT_CD, MNGSTATUS_CD, REMARKS, DATE1, DATE2, DOCTOR_CD, MNGITEMCMB1, MNGITEMCMB2, MNGITEMTEXT1, MNGITEMTEXT2, MNGITEMCHK1, MNGITEMCHK2, MNGITEMCHK3, MNGITEMCHK4, VOLUMEKEY, PERM_PRESERV_FLG, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@PATIENT_NO,@MNGITEM_CD,(  SELECT ISNULL(MAX(SERIAL_NO) + 1, 1) AS SERIAL_NO   FROM LTI_MNGITEMINFO  WHERE PATIENT_NO = @PATIENT_NO AND MNGITEM_CD = @MNGITEM_CD),@BYOREKI_NO,@DIV1_CD,@DIV2_CD,@FIRSTRECEIVING_DT,@LASTRECEIVING_DT,@RECIPIENT_CD,@KEEPLCT_CD,@MNGSTATUS_CD,@REMARKS,@DATE1,@DATE2,@DOCTOR_CD,@MNGITEMCMB1,@MNGITEMCMB2,@MNGITEMTEXT1,@MNGITEMTEXT2,@MNGITEMCHK1,@MNGITEMCHK2,@MNGITEMCHK3,@MNGITEMCHK4,@VOLUMEKEY,@PERM_PRESERV_FLG,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
				pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@FIRSTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@LASTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@RECIPIENT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@DATE1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@DATE2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMCMB1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMCMB2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMTEXT1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMTEXT2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMCHK1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMCHK2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMCHK3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@MNGITEMCHK4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@VOLUMEKEY", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@PERM_PRESERV_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
				pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

				' Every value comes from the built item, except the permanent-preservation flag,
				' the user and the timestamp set at the end.
				pDb.setVal("@PATIENT_NO", cliLTI_MNGITEMINFO.PATIENT_NO)
				pDb.setVal("@MNGITEM_CD", cliLTI_MNGITEMINFO.MNGITEM_CD)
				pDb.setVal("@BYOREKI_NO", cliLTI_MNGITEMINFO.BYOREKI_NO)
				pDb.setVal("@DIV1_CD", cliLTI_MNGITEMINFO.DIV1_CD)
				pDb.setVal("@DIV2_CD", cliLTI_MNGITEMINFO.DIV2_CD)
				pDb.setVal("@FIRSTRECEIVING_DT", cliLTI_MNGITEMINFO.FIRSTRECEIVING_DT)
				pDb.setVal("@LASTRECEIVING_DT", cliLTI_MNGITEMINFO.LASTRECEIVING_DT)
				pDb.setVal("@RECIPIENT_CD", cliLTI_MNGITEMINFO.RECIPIENT_CD)
				pDb.setVal("@KEEPLCT_CD", cliLTI_MNGITEMINFO.KEEPLCT_CD)
				pDb.setVal("@MNGSTATUS_CD", cliLTI_MNGITEMINFO.MNGSTATUS_CD)
				pDb.setVal("@REMARKS", cliLTI_MNGITEMINFO.REMARKS)
				pDb.setVal("@DATE1", cliLTI_MNGITEMINFO.DATE1)
				pDb.setVal("@DATE2", cliLTI_MNGITEMINFO.DATE2)
				pDb.setVal("@DOCTOR_CD", cliLTI_MNGITEMINFO.DOCTOR_CD)
				pDb.setVal("@MNGITEMCMB1", cliLTI_MNGITEMINFO.MNGITEMCMB1)
				pDb.setVal("@MNGITEMCMB2", cliLTI_MNGITEMINFO.MNGITEMCMB2)
				pDb.setVal("@MNGITEMTEXT1", cliLTI_MNGITEMINFO.MNGITEMTEXT1)
				pDb.setVal("@MNGITEMTEXT2", cliLTI_MNGITEMINFO.MNGITEMTEXT2)
				pDb.setVal("@MNGITEMCHK1", cliLTI_MNGITEMINFO.MNGITEMCHK1)
				pDb.setVal("@MNGITEMCHK2", cliLTI_MNGITEMINFO.MNGITEMCHK2)
				pDb.setVal("@MNGITEMCHK3", cliLTI_MNGITEMINFO.MNGITEMCHK3)
				pDb.setVal("@MNGITEMCHK4", cliLTI_MNGITEMINFO.MNGITEMCHK4)
				pDb.setVal("@VOLUMEKEY", cliLTI_MNGITEMINFO.VOLUMEKEY)
				' New rows are always stored as not permanently preserved, whatever the definition
				' says.
				pDb.setVal("@PERM_PRESERV_FLG", "0")
				pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
				pDb.setVal("@LASTUPD_DT", DateTime.Now)

				' The parameterless SQL form means each setVal above must match a setParam name
				' exactly; a missing pair would leave a placeholder unbound.
				pDb.execNonQuery(False)

				pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)
			End Using

			' True is reached only after the commit, so a False return always means nothing was
			' inserted by this call.
			Return True
		Catch ex As Exception
			Throw
		Finally
			dtOld = Nothing
		End Try

	End Function
	''' <summary>
	''' Fills cliBasicInfo_DB with the patient's current QUAVOTEC_BASICINFO row. When the patient
	''' has no row, the object is left as it was, and setBasicInfo reads an empty PATIENT_NO as
	''' "insert".
	''' </summary>
	Private Sub getBasicInfo(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC_HSP, ByRef cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO)
		Dim dt As DataTable = Nothing
		Try
			dt = New DataTable
			pDb.setSQLDa("SELECT PATIENT_NO, PATIENT_NM, PATIENT_KNM, PREVIOUS1_NM, PREVIOUS1_KNM, PREVIOUS2_NM, PREVIOUS2_KNM, GENDER_CD, BIRTH_DT, BLOODTYPE_CD, RH_CD, BLOOD_TRAN_CHK, RELATION_PATIENT_NO, SMOKING_CHK, SMOKING_START_AGE, SMOKING_END_AGE, SMOKING_COUNT, SMOKING_AGE, DRINKING_CHK, PREGNANCY_CHK, PREGNANCY_COUNT, CB_CHK, CB_COUNT, MENARCHE_AGE, MENOPAUSE_AGE, REMARKS, FIRSTHSPVST_DT, LASTHSPVST_DT, LASTDEPT_CD, LASTLEFTHSP_DT, NATIONALITY_CD, DOMICILE_ADDRESS_CD, DOMICILE_ADDRESS, CONTACT_PATIENT_NM, CONTACT_RELATION, CONTACT_ZIP_CD, CONTACT_TELNUMBER, CONTACT_ADDRESS " &
			"FROM QUAVOTEC_BASICINFO " &
			"WHERE PATIENT_NO = @PATIENT_NO", False)
			pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
			pDb.execQueryDa(dt)

			' An empty result is not an error; the caller tells the cases apart only by whether
			' PATIENT_NO was filled.
			If dt Is Nothing OrElse dt.Rows.Count <= 0 Then
				Exit Sub
			End If

			' Each column goes through ToString, so database NULLs arrive as empty strings rather
			' than DBNull, and later string comparisons need no null checks.
			cliBasicInfo_DB.PATIENT_NO = dt.Rows(0)("PATIENT_NO").ToString
			cliBasicInfo_DB.PATIENT_NM = dt.Rows(0)("PATIENT_NM").ToString
			cliBasicInfo_DB.PATIENT_KNM = dt.Rows(0)("PATIENT_KNM").ToString
			cliBasicInfo_DB.PREVIOUS1_NM = dt.Rows(0)("PREVIOUS1_NM").ToString
			cliBasicInfo_DB.PREVIOUS1_KNM = dt.Rows(0)("PREVIOUS1_KNM").ToString
			cliBasicInfo_DB.PREVIOUS2_NM = dt.Rows(0)("PREVIOUS2_NM").ToString
			cliBasicInfo_DB.PREVIOUS2_KNM = dt.Rows(0)("PREVIOUS2_KNM").ToString
			cliBasicInfo_DB.GENDER_CD = dt.Rows(0)("GENDER_CD").ToString
			cliBasicInfo_DB.BIRTH_DT = dt.Rows(0)("BIRTH_DT").ToString
			cliBasicInfo_DB.BLOODTYPE_CD = dt.Rows(0)("BLOODTYPE_CD").ToString
			cliBasicInfo_DB.RH_CD = dt.Rows(0)("RH_CD").ToString
			cliBasicInfo_DB.BLOOD_TRAN_CHK = dt.Rows(0)("BLOOD_TRAN_CHK").ToString
			cliBasicInfo_DB.RELATION_PATIENT_NO = dt.Rows(0)("RELATION_PATIENT_NO").ToString
			cliBasicInfo_DB.SMOKING_CHK = dt.Rows(0)("SMOKING_CHK").ToString
			cliBasicInfo_DB.SMOKING_START_AGE = dt.Rows(0)("SMOKING_START_AGE").ToString
			cliBasicInfo_DB.SMOKING_END_AGE = dt.Rows(0)("SMOKING_END_AGE").ToString
			cliBasicInfo_DB.SMOKING_COUNT = dt.Rows(0)("SMOKING_COUNT").ToString
			cliBasicInfo_DB.SMOKING_AGE = dt.Rows(0)("SMOKING_AGE").ToString
			cliBasicInfo_DB.DRINKING_CHK = dt.Rows(0)("DRINKING_CHK").ToString
			cliBasicInfo_DB.PREGNANCY_CHK = dt.Rows(0)("PREGNANCY_CHK").ToString
			cliBasicInfo_DB.PREGNANCY_COUNT = dt.Rows(0)("PREGNANCY_COUNT").ToString
			cliBasicInfo_DB.CB_CHK = dt.Rows(0)("CB_CHK").ToString
			cliBasicInfo_DB.CB_COUNT = dt.Rows(0)("CB_COUNT").ToString
			cliBasicInfo_DB.MENARCHE_AGE = dt.Rows(0)("MENARCHE_AGE").ToString
			cliBasicInfo_DB.MENOPAUSE_AGE = dt.Rows(0)("MENOPAUSE_AGE").ToString
			cliBasicInfo_DB.REMARKS = dt.Rows(0)("REMARKS").ToString
			cliBasicInfo_DB.FIRSTHSPVST_DT = dt.Rows(0)("FIRSTHSPVST_DT").ToString
			cliBasicInfo_DB.LASTHSPVST_DT = dt.Rows(0)("LASTHSPVST_DT").ToString
			cliBasicInfo_DB.LASTDEPT_CD = dt.Rows(0)("LASTDEPT_CD").ToString
			cliBasicInfo_DB.LASTLEFTHSP_DT = dt.Rows(0)("LASTLEFTHSP_DT").ToString
			cliBasicInfo_DB.NATIONALITY_CD = dt.Rows(0)("NATIONALITY_CD").ToString
			cliBasicInfo_DB.DOMICILE_ADDRESS_CD = dt.Rows(0)("DOMICILE_ADDRESS_CD").ToString
			cliBasicInfo_DB.DOMICILE_ADDRESS = dt.Rows(0)("DOMICILE_ADDRESS").ToString
			cliBasicInfo_DB.CONTACT_PATIENT_NM = dt.Rows(0)("CONTACT_PATIENT_NM").ToString
			cliBasicInfo_DB.CONTACT_RELATION = dt.Rows(0)("CONTACT_RELATION").ToString
			cliBasicInfo_DB.CONTACT_ZIP_CD = dt.Rows(0)("CONTACT_ZIP_CD").ToString
			cliBasicInfo_DB.CONTACT_TELNUMBER = dt.Rows(0)("CONTACT_TELNUMBER").ToString
			cliBasicInfo_DB.CONTACT_ADDRESS = dt.Rows(0)("CONTACT_ADDRESS").ToString
		Catch ex As Exception
			Throw
		Finally
			dt = Nothing
		End Try
	End Sub
	''' <summary>
	''' Merges the CSV record into cliBasicInfo, which runProc has already loaded with the database
	''' values. Fields the CSV does not carry, such as the smoking, pregnancy and contact columns,
	''' therefore keep their stored values. It then inserts or updates QUAVOTEC_BASICINFO on pDb and
	''' records any name change in cliLOG_PATIENT_NM. It must run inside the transaction runProc
	''' opens.
	''' </summary>
	Private Sub setBasicInfo(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC_HSP, ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM, ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, ByVal cliBasicInfo As clsRALMEVO_QUAVOTEC_BASICINFO)
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "基本情報登録 Start")

		Try
			' These CSV values always overwrite the stored ones, including with empty strings when
			' the CSV field is blank.
			cliBasicInfo.PATIENT_NO = cliOneCsvData.PATIENT_NO
			cliBasicInfo.PATIENT_NM = cliOneCsvData.PATIENT_NM
			cliBasicInfo.PATIENT_KNM = cliOneCsvData.PATIENT_KNM
			cliBasicInfo.GENDER_CD = cliOneCsvData.GENDER_CD
			cliBasicInfo.BIRTH_DT = cliOneCsvData.BIRTH_DT
			cliBasicInfo.BLOODTYPE_CD = cliOneCsvData.BLOODTYPE_CD
			cliBasicInfo.RH_CD = cliOneCsvData.RH_CD
			cliBasicInfo.RELATION_PATIENT_NO = cliOneCsvData.RELATION_PATIENT_NO
			cliBasicInfo.NATIONALITY_CD = cliOneCsvData.NATIONALITY_CD
			cliBasicInfo.DOMICILE_ADDRESS_CD = cliOneCsvData.DOMICILE_ADDRESS_CD
			cliBasicInfo.DOMICILE_ADDRESS = cliOneCsvData.DOMICILE_ADDRESS

			' The last discharge date is replaced only when the record's discharge flag is "1", or
			' when strENV_00013 is "3" and the record is type B. In every other case the date
			' loaded from the database is kept.
			If cliOneCsvData.OUT_HSP_FLG = "1" OrElse (cliLendInfo.strENV_00013 = "3" AndAlso cliOneCsvData.DATA_TYPE = "B") Then
				cliBasicInfo.LASTLEFTHSP_DT = cliOneCsvData.OUT_HSP_DT
			End If

			' An empty PATIENT_NO in the database copy means getBasicInfo found no row, so the
			' patient is inserted; otherwise the existing row is updated.
			If String.IsNullOrEmpty(cliBasicInfo_DB.PATIENT_NO) Then
				setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eIns, cliBasicInfo)
			Else
				' Only a change of the kanji name shifts the history. For example, a stored name X
				' with previous names Y and Z, changed to W, becomes W with previous names X and
				' Y, and Z drops out. A kana-only change shifts nothing.
				If cliBasicInfo_DB.PATIENT_NM <> cliBasicInfo.PATIENT_NM Then
					cliBasicInfo.PREVIOUS1_NM = cliBasicInfo_DB.PATIENT_NM
					cliBasicInfo.PREVIOUS1_KNM = cliBasicInfo_DB.PATIENT_KNM
					cliBasicInfo.PREVIOUS2_NM = cliBasicInfo_DB.PREVIOUS1_NM
					cliBasicInfo.PREVIOUS2_KNM = cliBasicInfo_DB.PREVIOUS1_KNM

					' Filling PATIENT_NO here is the signal runProc uses to write a name-change
					' log row. The DEL fields keep the oldest name, which no longer fits in the
					' two history slots.
					cliLOG_PATIENT_NM.PATIENT_NO = cliOneCsvData.PATIENT_NO
					cliLOG_PATIENT_NM.PATIENT_NM = cliBasicInfo.PATIENT_NM
					cliLOG_PATIENT_NM.PATIENT_KNM = cliBasicInfo.PATIENT_KNM
					cliLOG_PATIENT_NM.PREVIOUS1_NM = cliBasicInfo.PREVIOUS1_NM
					cliLOG_PATIENT_NM.PREVIOUS1_KNM = cliBasicInfo.PREVIOUS1_KNM
					cliLOG_PATIENT_NM.PREVIOUS2_NM = cliBasicInfo.PREVIOUS2_NM
					cliLOG_PATIENT_NM.PREVIOUS2_KNM = cliBasicInfo.PREVIOUS2_KNM
					cliLOG_PATIENT_NM.DEL_PATIENT_NM = cliBasicInfo_DB.PREVIOUS2_NM
					cliLOG_PATIENT_NM.DEL_PATIENT_KNM = cliBasicInfo_DB.PREVIOUS2_KNM
				End If
				'LPH_LENDING、LSI_LENDINGのPATIENT_NO_BIRTH_DT更新用を発行
				If dateCompare(cliBasicInfo_DB.BIRTH_DT, cliBasicInfo.BIRTH_DT) <> 0 Then
					' BIRTH_DT has already passed chkCsvDate in chkCsv before this point. The
					' lending-side birth date update runs on the same pDb before the basic info
					' update, inside the transaction runProc opened.
					UpdProc_BirthDt(pDb, False, cliOneCsvData.PATIENT_NO, DateTime.Parse(cliOneCsvData.BIRTH_DT), cliOneCsvData.GENDER_CD)
				End If

				'情報更新時の追加の更新項目なし
				setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eUpd, cliBasicInfo)
			End If
		Catch ex As Exception
			Throw
		End Try
	End Sub

	''' <summary>
	''' Maps a 41-field V3 record by position. V3 puts ZIP_CD, address and telephone at 26 to 29 and
	''' DOMICILE_ADDRESS at 30, with no domicile code, and ends with the transfer fields at 38 to
	''' 40. The five V4-only fields are set to empty, so chkCsv sees the same shape for both
	''' layouts. Unlike setV4Cls, values are not stripped of NUL or trailing spaces.
	''' </summary>
	Private Sub setV3Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC_HSP)
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "V3レイアウト変換 Start")
		Try
			' The record object is reused for every CSV line, so it is cleared before mapping to
			' drop the previous line's values and error state.
			cliOneCsvData.clear()

			cliOneCsvData.DATA_TYPE = oneCsv(0)
			cliOneCsvData.PATIENT_NO = oneCsv(1)
			cliOneCsvData.PATIENT_NM = oneCsv(2)
			cliOneCsvData.PATIENT_KNM = oneCsv(3)
			cliOneCsvData.GENDER_CD = oneCsv(4)
			cliOneCsvData.BIRTH_DT = oneCsv(5)
			cliOneCsvData.BLOODTYPE_CD = oneCsv(6)
			cliOneCsvData.RH_CD = oneCsv(7)
			cliOneCsvData.BYOREKI_NO = oneCsv(8)
			cliOneCsvData.DEPT_CD = oneCsv(9)
			cliOneCsvData.MAIN_DPM_FLG = oneCsv(10)
			cliOneCsvData.HSP_CNL_CD = oneCsv(11)
			cliOneCsvData.HSP_DT = oneCsv(12)
			cliOneCsvData.HSP_FLG = oneCsv(13)
			cliOneCsvData.HSP_TIME = oneCsv(14)
			cliOneCsvData.OUT_HSP_DT = oneCsv(15)
			cliOneCsvData.OUT_HSP_FLG = oneCsv(16)
			cliOneCsvData.OUT_HSP_TIME = oneCsv(17)
			cliOneCsvData.OUT_HSP_CNL_CD = oneCsv(18)
			cliOneCsvData.OUT_HSP_OUTCOME_CD = oneCsv(19)
			cliOneCsvData.WARD_CD = oneCsv(20)
			cliOneCsvData.MAIN_WARD_FLG = oneCsv(21)
			cliOneCsvData.DOCTOR_DIV = oneCsv(22)
			cliOneCsvData.DOCTOR_CD = oneCsv(23)
			cliOneCsvData.ATTEND_START_DT = oneCsv(24)
			cliOneCsvData.ATTEND_END_DT = oneCsv(25)
			cliOneCsvData.ZIP_CD = oneCsv(26)
			cliOneCsvData.AREA_CD = oneCsv(27)
			cliOneCsvData.ADDRESS_NM = oneCsv(28)
			cliOneCsvData.TELNUMBER = oneCsv(29)
			cliOneCsvData.DOMICILE_ADDRESS = oneCsv(30)
			cliOneCsvData.INSURANCE_CD1 = oneCsv(31)
			cliOneCsvData.INSURANCE_CD2 = oneCsv(32)
			cliOneCsvData.INSURANCE_CD3 = oneCsv(33)
			cliOneCsvData.FIRST_DIAGNOSIS_DT = oneCsv(34)
			cliOneCsvData.RELATION_PATIENT_NO = oneCsv(35)
			cliOneCsvData.HOUSEHOLDER_NM = oneCsv(36)
			cliOneCsvData.RELATION_CD = oneCsv(37)
			cliOneCsvData.TO_DEPT_DOCTOR_DIV = oneCsv(38)
			cliOneCsvData.TO_DEPT_DOCTOR_CD = oneCsv(39)
			cliOneCsvData.TO_DEPT_BYOREKI_NO = oneCsv(40)

			'V4拡張項目
			cliOneCsvData.TAKE_AMBULANCE_CHK = String.Empty
			cliOneCsvData.INTRODUCTION_CHK = String.Empty
			cliOneCsvData.NATIONALITY_CD = String.Empty
			cliOneCsvData.DOMICILE_ADDRESS_CD = String.Empty
			cliOneCsvData.DPC_HSP = String.Empty

		Catch ex As Exception
			Throw
		End Try
	End Sub
	''' <summary>
	''' Maps a 50-field V4 record by position after cleaning every field. V4 inserts ambulance and
	''' referral flags at 26 and 27, nationality and domicile code at 32 and 33, and DPC at 42, so
	''' indexes 28 onward differ from V3. Only indexes 0 to 45 are read here.
	''' </summary>
	Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC_HSP)
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "V4レイアウト変換 Start")

		Try
			'文字列後方にあるヌルを除去
			For i As Integer = 0 To UBound(oneCsv)
				' NUL characters become spaces and are then trimmed from the right, so a
				' fixed-width field padded with NULs, such as "123" followed by NULs, ends up as
				' "123".
				oneCsv(i) = oneCsv(i).Replace(ControlChars.NullChar, " "c)
				oneCsv(i) = RTrim(oneCsv(i))
			Next

			' Cleared after cleaning but before mapping, so the cleaning changes only the local
			' array and never a previous record.
			cliOneCsvData.clear()

			cliOneCsvData.DATA_TYPE = oneCsv(0)
			cliOneCsvData.PATIENT_NO = oneCsv(1)
			cliOneCsvData.PATIENT_NM = oneCsv(2)
			cliOneCsvData.PATIENT_KNM = oneCsv(3)
			cliOneCsvData.GENDER_CD = oneCsv(4)
			cliOneCsvData.BIRTH_DT = oneCsv(5)
			cliOneCsvData.BLOODTYPE_CD = oneCsv(6)
			cliOneCsvData.RH_CD = oneCsv(7)
			cliOneCsvData.BYOREKI_NO = oneCsv(8)
			cliOneCsvData.DEPT_CD = oneCsv(9)
			cliOneCsvData.MAIN_DPM_FLG = oneCsv(10)
			cliOneCsvData.HSP_CNL_CD = oneCsv(11)
			cliOneCsvData.HSP_DT = oneCsv(12)
			cliOneCsvData.HSP_FLG = oneCsv(13)
			cliOneCsvData.HSP_TIME = oneCsv(14)
			cliOneCsvData.OUT_HSP_DT = oneCsv(15)
			cliOneCsvData.OUT_HSP_FLG = oneCsv(16)
			cliOneCsvData.OUT_HSP_TIME = oneCsv(17)
			cliOneCsvData.OUT_HSP_CNL_CD = oneCsv(18)
			cliOneCsvData.OUT_HSP_OUTCOME_CD = oneCsv(19)
			cliOneCsvData.WARD_CD = oneCsv(20)
			cliOneCsvData.MAIN_WARD_FLG = oneCsv(21)
			cliOneCsvData.DOCTOR_DIV = oneCsv(22)
			cliOneCsvData.DOCTOR_CD = oneCsv(23)
			cliOneCsvData.ATTEND_START_DT = oneCsv(24)
			cliOneCsvData.ATTEND_END_DT = oneCsv(25)
			' Fields from here on sit two or more positions later than in V3, which is why the two
			' layouts need separate mappers.
			cliOneCsvData.TAKE_AMBULANCE_CHK = oneCsv(26)
			cliOneCsvData.INTRODUCTION_CHK = oneCsv(27)
			cliOneCsvData.ZIP_CD = oneCsv(28)
			cliOneCsvData.AREA_CD = oneCsv(29)
			cliOneCsvData.ADDRESS_NM = oneCsv(30)
			cliOneCsvData.TELNUMBER = oneCsv(31)
			cliOneCsvData.NATIONALITY_CD = oneCsv(32)
			cliOneCsvData.DOMICILE_ADDRESS_CD = oneCsv(33)
			cliOneCsvData.DOMICILE_ADDRESS = oneCsv(34)
			cliOneCsvData.INSURANCE_CD1 = oneCsv(35)
			cliOneCsvData.INSURANCE_CD2 = oneCsv(36)
			cliOneCsvData.INSURANCE_CD3 = oneCsv(37)
			cliOneCsvData.FIRST_DIAGNOSIS_DT = oneCsv(38)
			cliOneCsvData.RELATION_PATIENT_NO = oneCsv(39)
			cliOneCsvData.HOUSEHOLDER_NM = oneCsv(40)
			cliOneCsvData.RELATION_CD = oneCsv(41)
			cliOneCsvData.DPC_HSP = oneCsv(42)
			cliOneCsvData.TO_DEPT_DOCTOR_DIV = oneCsv(43)
			cliOneCsvData.TO_DEPT_DOCTOR_CD = oneCsv(44)
			cliOneCsvData.TO_DEPT_BYOREKI_NO = oneCsv(45)

		Catch ex As Exception
			Throw
		End Try
	End Sub

	''' <summary>
	''' Writes one import log row for the record as it stands, including its current ERR_FLG,
	''' ERR_CD, MESSAGE, MNGITEM_CD and MODULE_CD. runProc calls it once per selected definition, so
	''' the same CSV line can produce several log rows.
	''' </summary>
	Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC_HSP)
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "【患者入退院歴から】ログ登録 Start")

		Try
			' Uses its own Begin and Commit, separate from the basic-info and item inserts, so the
			' log row is committed even when setData stored nothing.
			pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

			pDb.setSQL(" INSERT INTO LTT_IMP_LOG_BASIC_HSP ( REG_DT, SERIAL_NO, ERR_FLG, DATA_TYPE, MNGITEM_CD, PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT, BLOODTYPE_CD, RH_CD, BYOREKI_NO, DEPT_CD, MAIN_DPM_FLG, HSP_CNL_CD, HSP_DT, HSP_FLG, HSP_TIME, OUT_HSP_DT, OUT_HSP_FLG, OUT_HSP_TIME, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, WARD_CD, MAIN_WARD_FLG, DOCTOR_DIV, DOCTOR_CD, ATTEND_START_DT, ATTEND_END_DT, TAKE_AMBULANCE_CHK, INTRODUCTION_CHK, ZIP_CD, AREA_CD, ADDRESS_NM, TELNUMBER, NATIONALITY_CD, DOMICILE_ADDRESS_CD, DOMICILE_ADDRESS, INSURANCE_CD1, INSURANCE_CD2, INSURANCE_CD3, FIRST_DIAGNOSIS_DT, RELATION_PATIENT_NO, HOUSEHOLDER_NM, RELATION_CD, TO_DEPT_DOCTOR_DIV, TO_DEPT_DOCTOR_CD, TO_DEPT_BYOREKI_NO, DPC_HSP, SPARE01, SPARE02, SPARE03, SPARE04, MODULE_CD, ERR_CD, MESSAGE, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@REG_DT,@SERIAL_NO,@ERR_FLG,@DATA_TYPE,@MNGITEM_CD,@PATIENT_NO,@PATIENT_NM,@PATIENT_KNM,@GENDER_CD,@BIRTH_DT,@BLOODTYPE_CD,@RH_CD,@BYOREKI_NO,@DEPT_CD,@MAIN_DPM_FLG,@HSP_CNL_CD,@HSP_DT,@HSP_FLG,@HSP_TIME,@OUT_HSP_DT,@OUT_HSP_FLG,@OUT_HSP_TIME,@OUT_HSP_CNL_CD,@OUT_HSP_OUTCOME_CD,@WARD_CD,@MAIN_WARD_FLG,@DOCTOR_DIV,@DOCTOR_CD,@ATTEND_START_DT,@ATTEND_END_DT,@TAKE_AMBULANCE_CHK,@INTRODUCTION_CHK,@ZIP_CD,@AREA_CD,@ADDRESS_NM,@TELNUMBER,@NATIONALITY_CD,@DOMICILE_ADDRESS_CD,@DOMICILE_ADDRESS,@INSURANCE_CD1,@INSURANCE_CD2,@INSURANCE_CD3,@FIRST_DIAGNOSIS_DT,@RELATION_PATIENT_NO,@HOUSEHOLDER_NM,@RELATION_CD,@TO_DEPT_DOCTOR_DIV,@TO_DEPT_DOCTOR_CD,@TO_DEPT_BYOREKI_NO,@DPC_HSP,@SPARE01,@SPARE02,@SPARE03,@SPARE04,@MODULE_CD,@ERR_CD,@MESSAGE,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
			pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
			pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
			pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
			pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@BIRTH_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@BLOODTYPE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@RH_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@MAIN_DPM_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@HSP_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@OUT_HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@OUT_HSP_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@OUT_HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@OUT_HSP_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@MAIN_WARD_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@DOCTOR_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@ATTEND_START_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@ATTEND_END_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@ZIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@AREA_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@ADDRESS_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@TELNUMBER", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@DOMICILE_ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@INSURANCE_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@INSURANCE_CD2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@INSURANCE_CD3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@FIRST_DIAGNOSIS_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@RELATION_PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@HOUSEHOLDER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@RELATION_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@TO_DEPT_DOCTOR_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@TO_DEPT_DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@TO_DEPT_BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@MODULE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@ERR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@MESSAGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
			pDb.setParam("@TAKE_AMBULANCE_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@INTRODUCTION_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@NATIONALITY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@DOMICILE_ADDRESS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@DPC_HSP", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@SPARE01", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@SPARE02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@SPARE03", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setParam("@SPARE04", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

			' REG_DT and LASTUPD_DT each call DateTime.Now, so the two columns can differ slightly
			' on the same row.
			pDb.setVal("@REG_DT", DateTime.Now)
			' SERIAL_NO is the CSV line number set by runProc, shared by every log row written for
			' that line.
			pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
			pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
			pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
			pDb.setVal("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)
			pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
			pDb.setVal("@PATIENT_NM", cliOneCsvData.PATIENT_NM)
			pDb.setVal("@PATIENT_KNM", cliOneCsvData.PATIENT_KNM)
			pDb.setVal("@GENDER_CD", cliOneCsvData.GENDER_CD)
			pDb.setVal("@BIRTH_DT", cliOneCsvData.BIRTH_DT)
			pDb.setVal("@BLOODTYPE_CD", cliOneCsvData.BLOODTYPE_CD)
			pDb.setVal("@RH_CD", cliOneCsvData.RH_CD)
			pDb.setVal("@BYOREKI_NO", cliOneCsvData.BYOREKI_NO)
			pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
			pDb.setVal("@MAIN_DPM_FLG", cliOneCsvData.MAIN_DPM_FLG)
			pDb.setVal("@HSP_CNL_CD", cliOneCsvData.HSP_CNL_CD)
			pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)
			pDb.setVal("@HSP_FLG", cliOneCsvData.HSP_FLG)
			pDb.setVal("@HSP_TIME", cliOneCsvData.HSP_TIME)
			pDb.setVal("@OUT_HSP_DT", cliOneCsvData.OUT_HSP_DT)
			pDb.setVal("@OUT_HSP_FLG", cliOneCsvData.OUT_HSP_FLG)
			pDb.setVal("@OUT_HSP_TIME", cliOneCsvData.OUT_HSP_TIME)
			pDb.setVal("@OUT_HSP_CNL_CD", cliOneCsvData.OUT_HSP_CNL_CD)
			pDb.setVal("@OUT_HSP_OUTCOME_CD", cliOneCsvData.OUT_HSP_OUTCOME_CD)
			pDb.setVal("@WARD_CD", cliOneCsvData.WARD_CD)
			pDb.setVal("@MAIN_WARD_FLG", cliOneCsvData.MAIN_WARD_FLG)
			pDb.setVal("@DOCTOR_DIV", cliOneCsvData.DOCTOR_DIV)
			pDb.setVal("@DOCTOR_CD", cliOneCsvData.DOCTOR_CD)
			pDb.setVal("@ATTEND_START_DT", cliOneCsvData.ATTEND_START_DT)
			pDb.setVal("@ATTEND_END_DT", cliOneCsvData.ATTEND_END_DT)
			pDb.setVal("@ZIP_CD", cliOneCsvData.ZIP_CD)
			pDb.setVal("@AREA_CD", cliOneCsvData.AREA_CD)
			pDb.setVal("@ADDRESS_NM", cliOneCsvData.ADDRESS_NM)
			pDb.setVal("@TELNUMBER", cliOneCsvData.TELNUMBER)
			pDb.setVal("@DOMICILE_ADDRESS", cliOneCsvData.DOMICILE_ADDRESS)
			pDb.setVal("@INSURANCE_CD1", cliOneCsvData.INSURANCE_CD1)
			pDb.setVal("@INSURANCE_CD2", cliOneCsvData.INSURANCE_CD2)
			pDb.setVal("@INSURANCE_CD3", cliOneCsvData.INSURANCE_CD3)
			pDb.setVal("@FIRST_DIAGNOSIS_DT", cliOneCsvData.FIRST_DIAGNOSIS_DT)
			pDb.setVal("@RELATION_PATIENT_NO", cliOneCsvData.RELATION_PATIENT_NO)
			pDb.setVal("@HOUSEHOLDER_NM", cliOneCsvData.HOUSEHOLDER_NM)
			pDb.setVal("@RELATION_CD", cliOneCsvData.RELATION_CD)
			pDb.setVal("@TO_DEPT_DOCTOR_DIV", cliOneCsvData.TO_DEPT_DOCTOR_DIV)
			pDb.setVal("@TO_DEPT_DOCTOR_CD", cliOneCsvData.TO_DEPT_DOCTOR_CD)
			pDb.setVal("@TO_DEPT_BYOREKI_NO", cliOneCsvData.TO_DEPT_BYOREKI_NO)
			pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
			pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
			pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
			pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
			pDb.setVal("@LASTUPD_DT", DateTime.Now)
			pDb.setVal("@TAKE_AMBULANCE_CHK", cliOneCsvData.TAKE_AMBULANCE_CHK)
			pDb.setVal("@INTRODUCTION_CHK", cliOneCsvData.INTRODUCTION_CHK)
			pDb.setVal("@NATIONALITY_CD", cliOneCsvData.NATIONALITY_CD)
			pDb.setVal("@DOMICILE_ADDRESS_CD", cliOneCsvData.DOMICILE_ADDRESS_CD)
			pDb.setVal("@DPC_HSP", cliOneCsvData.DPC_HSP)
			pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
			pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
			pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
			pDb.setVal("@SPARE04", cliOneCsvData.SPARE04)

			pDb.execNonQuery(False)

			pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

		Catch ex As Exception
			Throw
		End Try
	End Sub
	''' <summary>
	''' Validates one mapped record and stops at the first failing field, leaving that failure's
	''' ERR_FLG, ERR_CD and MESSAGE on the record. It first checks lengths against setInputDisit,
	''' then the required fields and then the format of selected fields. It returns True only when
	''' every check passes.
	''' </summary>
	Private Function chkCsv(ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC_HSP) As Boolean
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "CSVチェック処理（レコード毎のチェック） Start")

		Dim cliInputDisit As List(Of Integer) = Nothing
		Dim listCsvData As List(Of String) = Nothing
		Dim requiredInpt As Boolean
		Dim listItemName As List(Of String)

		Try
			listCsvData = New List(Of String)
			' The list follows V4 column order, so index i matches position i in setInputDisit and
			' setItemName; the four spare fields follow at 46 to 49.
			listCsvData.Add(cliOneCsvData.DATA_TYPE)
			listCsvData.Add(cliOneCsvData.PATIENT_NO)
			listCsvData.Add(cliOneCsvData.PATIENT_NM)
			listCsvData.Add(cliOneCsvData.PATIENT_KNM)
			listCsvData.Add(cliOneCsvData.GENDER_CD)
			listCsvData.Add(cliOneCsvData.BIRTH_DT)
			listCsvData.Add(cliOneCsvData.BLOODTYPE_CD)
			listCsvData.Add(cliOneCsvData.RH_CD)
			listCsvData.Add(cliOneCsvData.BYOREKI_NO)
			listCsvData.Add(cliOneCsvData.DEPT_CD)
			listCsvData.Add(cliOneCsvData.MAIN_DPM_FLG)
			listCsvData.Add(cliOneCsvData.HSP_CNL_CD)
			listCsvData.Add(cliOneCsvData.HSP_DT)
			listCsvData.Add(cliOneCsvData.HSP_FLG)
			listCsvData.Add(cliOneCsvData.HSP_TIME)
			listCsvData.Add(cliOneCsvData.OUT_HSP_DT)
			listCsvData.Add(cliOneCsvData.OUT_HSP_FLG)
			listCsvData.Add(cliOneCsvData.OUT_HSP_TIME)
			listCsvData.Add(cliOneCsvData.OUT_HSP_CNL_CD)
			listCsvData.Add(cliOneCsvData.OUT_HSP_OUTCOME_CD)
			listCsvData.Add(cliOneCsvData.WARD_CD)
			listCsvData.Add(cliOneCsvData.MAIN_WARD_FLG)
			listCsvData.Add(cliOneCsvData.DOCTOR_DIV)
			listCsvData.Add(cliOneCsvData.DOCTOR_CD)
			listCsvData.Add(cliOneCsvData.ATTEND_START_DT)
			listCsvData.Add(cliOneCsvData.ATTEND_END_DT)
			listCsvData.Add(cliOneCsvData.TAKE_AMBULANCE_CHK)
			listCsvData.Add(cliOneCsvData.INTRODUCTION_CHK)
			listCsvData.Add(cliOneCsvData.ZIP_CD)
			listCsvData.Add(cliOneCsvData.AREA_CD)
			listCsvData.Add(cliOneCsvData.ADDRESS_NM)
			listCsvData.Add(cliOneCsvData.TELNUMBER)
			listCsvData.Add(cliOneCsvData.NATIONALITY_CD)
			listCsvData.Add(cliOneCsvData.DOMICILE_ADDRESS_CD)
			listCsvData.Add(cliOneCsvData.DOMICILE_ADDRESS)
			listCsvData.Add(cliOneCsvData.INSURANCE_CD1)
			listCsvData.Add(cliOneCsvData.INSURANCE_CD2)
			listCsvData.Add(cliOneCsvData.INSURANCE_CD3)
			listCsvData.Add(cliOneCsvData.FIRST_DIAGNOSIS_DT)
			listCsvData.Add(cliOneCsvData.RELATION_PATIENT_NO)
			listCsvData.Add(cliOneCsvData.HOUSEHOLDER_NM)
			listCsvData.Add(cliOneCsvData.RELATION_CD)
			listCsvData.Add(cliOneCsvData.DPC_HSP)
			listCsvData.Add(cliOneCsvData.TO_DEPT_DOCTOR_DIV)
			listCsvData.Add(cliOneCsvData.TO_DEPT_DOCTOR_CD)
			listCsvData.Add(cliOneCsvData.TO_DEPT_BYOREKI_NO)

			listCsvData.Add(cliOneCsvData.SPARE01)
			listCsvData.Add(cliOneCsvData.SPARE02)
			listCsvData.Add(cliOneCsvData.SPARE03)
			listCsvData.Add(cliOneCsvData.SPARE04)

			'インポートされた項目名称
			listItemName = setItemName()

			'インプット桁数 エラー内容を代入
			cliInputDisit = setInputDisit()

			'CSVに定義されたとおりアイテムがあるかチェック
			If chkCsvDisit(listCsvData, cliInputDisit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, listItemName) = False Then
				Return False
			End If

			' Required fields depend on the data type. For example, a type B record needs the
			' discharge date at 15 but not the admission date at 12, while types A and C need the
			' reverse.
			requiredInpt = False
			For i As Integer = 0 To listCsvData.Count - 1
				requiredInpt = False
				Select Case i
					Case 0 _
						, 1 _
						, 2 _
						, 3 _
						, 4 _
						, 5 _
						, 9

						requiredInpt = True
					Case 12   '入院(開始)日：データ種別A・Cのときのみ必須
						If cliOneCsvData.DATA_TYPE = "A" OrElse cliOneCsvData.DATA_TYPE = "C" Then
							requiredInpt = True
						End If
					Case 15   '退院(終了)日：データ種別Bのときのみ必須
						If cliOneCsvData.DATA_TYPE = "B" Then
							requiredInpt = True
						End If
					Case Else
						requiredInpt = False
				End Select

				' Only required fields are checked for presence. An optional field that is empty
				' still reaches the format checks below.
				If requiredInpt Then
					If chkCsvRequiredItem(listCsvData(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
						' The field's display name is appended to the message, so a missing birth
						' date ends with " [生年月日]".
						cliOneCsvData.MESSAGE &= " [" & listItemName(i) & "]"
						Return False
					End If
				End If
				' Format checks by index: 1 and 39 are both patient numbers (own and related), 4
				' is gender, and 5, 12 and 15 are dates.
				Select Case i
					Case 0
						'何もしない
					Case 1, 39    '患者番号
						' chkCsvPATIENT_NO and the other checkers write their error details
						' straight into the record's properties.
						If chkCsvPATIENT_NO(listCsvData(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
							Return False
						End If
					Case 4    '性別
						If chkCsvGender(listCsvData(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
							Return False
						End If
					Case 5, 12, 15  '日付
						If chkCsvDate(listCsvData(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
							Return False
						End If

				End Select
			Next

			' Reached only when the length, required and format checks all passed for every field.
			Return True

		Catch ex As Exception
			Throw
		Finally
			' Lists are emptied and released in Finally, so this runs on both the return and the
			' exception paths.
			If Not cliInputDisit Is Nothing Then cliInputDisit.Clear() : cliInputDisit = Nothing
			If Not listCsvData Is Nothing Then listCsvData.Clear() : listCsvData = Nothing
		End Try
	End Function

	''' <summary>
	''' Returns the maximum length of each field in the same order as listCsvData, for example 10
	''' for the patient number, 20 for the name and 30 for the kana name. Inserting a field into the
	''' V4 mapping requires inserting its length at the same position here.
	''' </summary>
	Private Function setInputDisit() As List(Of Integer)
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "【患者入退院歴から】桁数定義 Start")

		Dim listInputDisit As List(Of Integer) = Nothing

		Try
			listInputDisit = New List(Of Integer)
			' Entries 0 to 45 cover the record fields in V4 order; index 39, the related patient
			' number, is 10 like the patient number at index 1.
			listInputDisit.Add(1)
			listInputDisit.Add(10)
			listInputDisit.Add(20)
			listInputDisit.Add(30)
			listInputDisit.Add(1)
			listInputDisit.Add(10)
			listInputDisit.Add(1)
			listInputDisit.Add(1)
			listInputDisit.Add(10)
			listInputDisit.Add(2)
			listInputDisit.Add(1)
			listInputDisit.Add(2)
			listInputDisit.Add(10)
			listInputDisit.Add(1)
			listInputDisit.Add(5)
			listInputDisit.Add(10)
			listInputDisit.Add(1)
			listInputDisit.Add(5)
			listInputDisit.Add(2)
			listInputDisit.Add(2)
			listInputDisit.Add(3)
			listInputDisit.Add(1)
			listInputDisit.Add(2)
			listInputDisit.Add(8)
			listInputDisit.Add(10)
			listInputDisit.Add(10)
			listInputDisit.Add(1)
			listInputDisit.Add(1)
			listInputDisit.Add(7)
			listInputDisit.Add(11)
			listInputDisit.Add(80)
			listInputDisit.Add(15)
			listInputDisit.Add(2)
			listInputDisit.Add(2)
			listInputDisit.Add(80)
			listInputDisit.Add(6)
			listInputDisit.Add(6)
			listInputDisit.Add(6)
			listInputDisit.Add(10)
			listInputDisit.Add(10)
			listInputDisit.Add(20)
			listInputDisit.Add(2)
			listInputDisit.Add(20)
			listInputDisit.Add(2)
			listInputDisit.Add(8)
			listInputDisit.Add(10)

			Return listInputDisit

		Catch ex As Exception
			Throw
		End Try
	End Function
	''' <summary>
	''' Returns the Japanese display names used in error messages, in the same order as listCsvData;
	''' 50 entries including the four spare fields.
	''' </summary>
	Private Function setItemName() As List(Of String)
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "【患者入退院歴から】名称設定 Start")
		Dim listItemName As List(Of String) = Nothing

		Try
			listItemName = New List(Of String)
			' The index of each name must stay aligned with listCsvData and setInputDisit, because
			' chkCsv picks names by position.
			listItemName.Add("データ種別")
			listItemName.Add("患者番号")
			listItemName.Add("氏名")
			listItemName.Add("氏名カナ")
			listItemName.Add("性別コード")
			listItemName.Add("生年月日")
			listItemName.Add("血液型コード")
			listItemName.Add("Rｈコード")
			listItemName.Add("病歴番号")
			listItemName.Add("診療科コード")
			listItemName.Add("主科フラグ")
			listItemName.Add("入院（開始）経路コード")
			listItemName.Add("入院日（開始日）")
			listItemName.Add("入院フラグ")
			listItemName.Add("入院（開始）時刻")
			listItemName.Add("退院日（終了日）")
			listItemName.Add("退院フラグ")
			listItemName.Add("退院（終了）時刻")
			listItemName.Add("退院（終了）経路コード")
			listItemName.Add("退院（終了）転帰コード")
			listItemName.Add("病棟コード")
			listItemName.Add("主病棟フラグ")
			listItemName.Add("医師区分コード")
			listItemName.Add("医師コード")
			listItemName.Add("担当開始日")
			listItemName.Add("担当終了日")
			listItemName.Add("救急車有無コード")
			listItemName.Add("紹介状有無コード")
			listItemName.Add("郵便番号")
			listItemName.Add("診療圏コード")
			listItemName.Add("住所")
			listItemName.Add("電話番号")
			listItemName.Add("国籍コード")
			listItemName.Add("出生地コード")
			listItemName.Add("出生地住所")
			listItemName.Add("保険コード１")
			listItemName.Add("保険コード２")
			listItemName.Add("保険コード３")
			listItemName.Add("初診日")
			listItemName.Add("関連患者番号")
			listItemName.Add("世帯主")
			listItemName.Add("続柄")
			listItemName.Add("DPC（入退院歴）")
			listItemName.Add("転科先医師区分コード")
			listItemName.Add("転科先医師コード")
			listItemName.Add("転科先病歴番号")
			listItemName.Add("予備１")
			listItemName.Add("予備２")
			listItemName.Add("予備３")
			listItemName.Add("予備４")

			Return listItemName
		Catch ex As Exception
			Throw
		End Try
	End Function
	''' <summary>
	''' 重要管理アイテム情報を取得
	''' </summary>
	''' <param name="pDb">clsDB</param>
	''' <param name="strPatient_No">患者番号</param>
	''' <param name="strMngItem_Cd">重要管理アイテムコード</param>
	''' <param name="strDiv1_Cd">区分１コード</param>
	''' <param name="strDiv2_Cd">区分２コード</param>
	''' <returns>True:存在する/False:存在しない</returns>
	Public Function existMngItemInfo(ByVal pDb As TELREMEX.clsDB, ByVal strPatient_No As String, ByVal strMngItem_Cd As String, ByVal strDiv1_Cd As String, ByVal strDiv2_Cd As String) As Boolean

		' Looks for any LTI_MNGITEMINFO row for the patient and item code. setData uses a True
		' result to reject the record as a duplicate.
		Dim dt As DataTable = Nothing
		Dim sqlTxt As String = String.Empty
		Try
			dt = New DataTable

			' The division filters are added only for non-empty codes, so an empty DIV1_CD or
			' DIV2_CD matches rows with any value in that column. For example, a call with only
			' DIV1_CD "01" finds a row whose DIV2_CD is "05".
			sqlTxt = " SELECT TOP 1 PATIENT_NO FROM LTI_MNGITEMINFO WHERE PATIENT_NO = @PATIENT_NO  " & _
					 " AND MNGITEM_CD = @MNGITEM_CD"
			If Not String.IsNullOrEmpty(strDiv1_Cd) Then
				sqlTxt &= "   AND DIV1_CD = @DIV1_CD"
			End If
			If Not String.IsNullOrEmpty(strDiv2_Cd) Then
				sqlTxt &= "   AND DIV2_CD = @DIV2_CD"
			End If

			pDb.setSQLDa(sqlTxt, False)

			pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setValDa("@PATIENT_NO", strPatient_No)
			pDb.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			pDb.setValDa("@MNGITEM_CD", strMngItem_Cd)
			' Parameters are bound under the same conditions that added their clauses, so the SQL
			' and its parameters always match.
			If Not String.IsNullOrEmpty(strDiv1_Cd) Then
				pDb.setParamDa("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setValDa("@DIV1_CD", strDiv1_Cd)
			End If
			If Not String.IsNullOrEmpty(strDiv2_Cd) Then
				pDb.setParamDa("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
				pDb.setValDa("@DIV2_CD", strDiv2_Cd)
			End If

			pDb.execQueryDa(dt)

			' TOP 1 keeps the query to at most one row; only presence matters, not the data.
			If dt Is Nothing OrElse dt.Rows.Count <= 0 Then
				Return False
			End If

			Return True
		Catch ex As Exception
			Throw
		Finally
			If Not dt Is Nothing Then
				dt = Nothing
			End If
		End Try
	End Function


	''' <summary>
	''' 連携処理メイン(患者入退院歴から管理物を一括作成): csvFileNames(Index) を1行ずつ読み、チェックして
	''' 患者基本情報を登録し、一覧で選択された管理物ごとに LTI_MNGITEMINFO を作成して LTT_IMP_LOG_BASIC_HSP に記録する。
	''' 件数は管理物(一覧の行)ごとに返す。
	''' </summary>
	Public Function runProc() As clsThread
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "【患者入退院歴から】連携処理 Start")

		' Holds one normal, warning and error count per definition row index; the name-change and
		' processed-line totals are set after the file has been read.
		Dim thrData As New clsThread(cliLendInfo) '戻り値(管理物別件数)
		Dim nameCnt As Long = 0
		Dim procCnt As Integer = 0
		Dim oneCsv As String()

		' These masters must exist before the first setData call, which passes them to each
		' definition object.
		cliLTM_MNGITEMMNGSTATUS = New BRIVIVEL.clsLTM_MNGITEMMNGSTATUS
		cliLTM_MNGITEMKEEPLCT = New BRIVIVEL.clsLTM_MNGITEMKEEPLCT

		' One database object and one set of reusable record objects serve the whole file; each is
		' cleared per line rather than recreated.
		Using cliXCM_DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
			Using cliImpLogData As New clsRALMEVO_LTT_IMP_LOG_BASIC_HSP
				Using cliLOG_PATIENT_NM As New clsRALMEVO_MTT_IMP_LOG_PATIENT_NM
					Using cliCSV As New clsCSV(Me.csvFileNames(Index))
						Using txtFP As TextFieldParser = cliCSV.getCSV()
							' Each CSV line is processed completely, including basic info, items
							' and logs, before the next line is read.
							While Not txtFP.EndOfData
								' The count is taken before parsing, so lines that fail to parse
								' still get their own serial number and log rows.
								procCnt += 1
								cliImpLogData.clear()
								cliLOG_PATIENT_NM.clear()
								Try
									oneCsv = txtFP.ReadFields()
									' The field count alone picks the layout: 41 uses V3, 50 uses
									' V4, and anything else, for example 45, is recorded as E0026
									' without being mapped.
									Select Case oneCsv.Length
										Case ENUM_CSV_CNT.V3
											setV3Cls(oneCsv, cliImpLogData)
										Case ENUM_CSV_CNT.V4
											setV4Cls(oneCsv, cliImpLogData)
										Case Else
											cliImpLogData.ERR_FLG = cstERR_FLG_ERR
											cliImpLogData.ERR_CD = "E0026"
											cliImpLogData.MESSAGE = cliClsMsg.getMessage(cliImpLogData.ERR_CD)
									End Select
								Catch txtEx As MalformedLineException
									cliImpLogData.ERR_FLG = cstERR_FLG_ERR
									cliImpLogData.ERR_CD = "E0035"
									cliImpLogData.MESSAGE = cliClsMsg.getMessage(cliImpLogData.ERR_CD, New String() {"データの形式"})
								End Try
								' The line number becomes the log SERIAL_NO, for example 5 for the
								' fifth line read.
								cliImpLogData.SERIAL_NO = procCnt.ToString

								'患者基本情報の登録
								If cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT AndAlso chkCsv(cliImpLogData) Then
									' chkCsv is only reached when parsing succeeded, because
									' AndAlso stops on an existing error flag, so basic info is
									' written only for records that passed every check.
									Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
										Using cliBasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
											' The same row is loaded twice. cliBasicInfo_DB keeps
											' the stored values for comparison, and cliBasicInfo
											' starts from those values and receives the CSV fields
											' in setBasicInfo.
											getBasicInfo(cliXCM_DB, cliImpLogData, cliBasicInfo_DB)
											getBasicInfo(cliXCM_DB, cliImpLogData, cliBasicInfo)
											' Basic info, name history and birth-date updates
											' commit together or not at all.
											cliXCM_DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
											Try
												setBasicInfo(cliXCM_DB, cliImpLogData, cliLOG_PATIENT_NM, cliBasicInfo_DB, cliBasicInfo)
												cliXCM_DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)
											Catch ex As Exception
												' The rollback runs only if a transaction is still
												' open. The exception is rethrown, which ends the
												' whole import at this line.
												If cliXCM_DB.statTran() Then cliXCM_DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
												Throw
											End Try
										End Using
									End Using
									' PATIENT_NO is filled only when setBasicInfo saw a kanji name
									' change. nameCnt numbers those changes across the file, so
									' the third change gets serial 3.
									If Not String.IsNullOrEmpty(cliLOG_PATIENT_NM.PATIENT_NO) Then
										nameCnt += 1
										cliLOG_PATIENT_NM.SERIAL_NO = nameCnt.ToString
										setSqlParam_MTT_IMP_LOG_PATIENT_NM(cliXCM_DB, cliLOG_PATIENT_NM, CStr(CInt(RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eHSP)))
									End If
								End If

								'選択された管理物ごとに作成
								Dim rowErrFlg As String = cliImpLogData.ERR_FLG
								' The line's result is saved because setData overwrites the error
								' fields; each definition starts again from the line's own result.
								Dim rowErrCd As String = cliImpLogData.ERR_CD
								Dim rowMessage As String = cliImpLogData.MESSAGE
								For iIdx As Integer = 0 To dtLTM_MNGITEM_DEFINITION_HSP.Rows.Count - 1
									' Only definitions marked "-1" in SELECTED are processed, and
									' a line with none selected gets no log row at all.
									If dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)("SELECTED").ToString <> CStr(-1) Then Continue For
									' Without this restore, a duplicate warning from one
									' definition would carry over into the next definition's log
									' row.
									cliImpLogData.ERR_FLG = rowErrFlg
									cliImpLogData.ERR_CD = rowErrCd
									cliImpLogData.MESSAGE = rowMessage
									cliImpLogData.MODULE_CD = String.Empty
									cliImpLogData.MNGITEM_CD = dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)("MNGITEM_CD").ToString
									' setData runs only for lines whose own result is "0". A line
									' that failed parsing or checking is still logged and counted
									' once per selected definition.
									If rowErrFlg = "0" Then setData(cliXCM_DB, iIdx, cliImpLogData, cliLOG_PATIENT_NM)
									' Counts are kept per definition row. For example, a line with
									' two selected definitions, one new and one duplicate, adds 1
									' to the normal count of the first and 1 to the warning count
									' of the second.
									Select Case cliImpLogData.ERR_FLG
										Case "0"
											thrData.aryNormalCount(iIdx) += 1
										Case "2"
											thrData.arySlightCount(iIdx) += 1
										Case Else
											thrData.aryErrorCount(iIdx) += 1
											cliImpLogData.MODULE_CD = GetType(RALMEVO030F010).Name
									End Select
									' One log row is written per selected definition, each with
									' that definition's MNGITEM_CD and outcome.
									setSqlParam_MTT_IMP_LOG(cliXCM_DB, cliImpLogData)
								Next
							End While
						End Using
					End Using
				End Using
			End Using
		End Using

		' procCnt counts lines read, including lines that failed parsing, not the number of log
		' rows written.
		TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, String.Format("患者入退院歴から，読込件数({0})", procCnt))

		' The totals are copied only after every Using block has closed, so the return value
		' reflects the whole file.
		thrData.NameChangeCount = nameCnt
		thrData.ProcessCount = procCnt
		Return thrData
	End Function

End Class
