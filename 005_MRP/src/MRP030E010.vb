Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' [画面]  患者基本情報一覧（Excel）
''' </summary>
Public Class MRP030E010
	Inherits MRP000E010

	'共通定数
	Private Const CST_LOG_CLASS As String = "患者基本情報一覧（Excel）"

	'===============================================================================
	'	サブ処理（被オーバーライド）
	'===============================================================================
	Public Sub New( _
					 ByVal pForm As frmBase _
					, ByVal pDgv As DataGridView _
					, ByVal pTempFile As String _
					, ByVal pPutName As String _
					, ByVal pPutPath As String _
					, ByVal pPrivacy As Boolean _
					)
		' The arguments are passed through unchanged. This class only supplies the query and
		' the matching column titles.
		MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
	End Sub

	''' <summary>
	''' 検索SQL取得 (MRP000E010より被オーバーライド)
	''' </summary>
	''' <returns>String : 検索SQL</returns>
	Protected Overrides Function getSelectSql() As String
		' Rows come from this host's entries in MTW_SEARCH_WORK, in OUT_ORDER. The INNER JOIN
		' to QUAVOTEC_BASICINFO drops any work row that has no basic record. Every other table is
		' LEFT JOINed, so missing death, admission, address or lending data leaves those cells
		' empty and the patient is still output.
		clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

		' Admission (h) and address (bc) are matched on the NEW_HSP_NO and NEW_CH_NO of the
		' work row, so only that one admission is exported, not the whole history. Lending (l)
		' is matched only at HSP_HISTORY_NO = 0 and CH_NO = 0. d1 and d2 are joined by patient
		' and flag alone, so if several LORRIRIA_DISEASE rows carry the flag, the patient is output
		' once per match. Each date uses CONVERT style 111 (yyyy/mm/dd). CONVERT to char
		' without a length pads to 30 characters, and RTRIM removes the trailing blanks. Each
		' check CASE yields the ON or OFF name, and NULL for any other code including NULL. A
		' lending column is NULL unless its @LENDUNIT_ parameter equals @LENDUNIT_VALB. The
		' column is still selected, so the column count stays fixed whichever units are
		' enabled. The lending status and storage masters are keyed by LENDITEM_CD as well as
		' the code, so the same code can resolve to a different name for each item.
		Try
			'パラメータリセット
			LendParam = True

			'リターン
			Return "SELECT  " + _
				"b.PATIENT_NO" + _
				",b.PATIENT_NM" + _
				",b.PATIENT_KNM" + _
				",XTM_GENDER.GENDER_NM" + _
				", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" + _
				",MTM_BLOODTYPE.BLOODTYPE_NM" + _
				",MTM_RH.RH_NM" + _
				",CASE b.BLOOD_TRAN_CHK " + _
				"WHEN @CHK_CD_ON THEN @CHK_NM_ON " + _
				"WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " + _
				"END AS BLOOD_TRAN_CHK" + _
				",b.RELATION_PATIENT_NO" + _
				",b.REMARKS" + _
				",MTM_SMOKING_CHK.SMOKING_CHK_NM" + _
				",b.SMOKING_START_AGE" + _
				",b.SMOKING_END_AGE" + _
				",b.SMOKING_COUNT" + _
				",b.SMOKING_AGE" + _
				",CASE b.DRINKING_CHK " + _
				"WHEN @CHK_CD_ON THEN @CHK_NM_ON " + _
				"WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " + _
				"END AS DRINKING_CHK" + _
				",CASE b.PREGNANCY_CHK " + _
				"WHEN @CHK_CD_ON THEN @CHK_NM_ON " + _
				"WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " + _
				"END AS PREGNANCY_CHK" + _
				",b.PREGNANCY_COUNT" + _
				",CASE b.CB_CHK " + _
				"WHEN @CHK_CD_ON THEN @CHK_NM_ON " + _
				"WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " + _
				"END AS CB_CHK" + _
				",b.CB_COUNT" + _
				",b.MENARCHE_AGE" + _
				",b.MENOPAUSE_AGE" + _
				", RTRIM(CONVERT(char, b.FIRSTHSPVST_DT , 111))  AS FIRSTHSPVST_DT" + _
				", RTRIM(CONVERT(char, b.LASTHSPVST_DT , 111))  AS LASTHSPVST_DT" + _
				",MTM_DEPT.DEPT_NM" + _
				",MTM_DEPT.DEPT_RNM" + _
				", RTRIM(CONVERT(char, b.LASTLEFTHSP_DT , 111))  AS LASTLEFTHSP_DT" + _
				",MTM_NATIONALITY.NATIONALITY_NM" + _
				",MTM_NATIONALITY.NATIONALITY_RNM" + _
				",MTM_PREFECTURE.PREFECTURE_NM" + _
				",b.DOMICILE_ADDRESS" + _
				",b.CONTACT_PATIENT_NM" + _
				",b.CONTACT_ZIP_CD" + _
				",b.CONTACT_ADDRESS" + _
				",b.CONTACT_TELNUMBER" + _
				",MTM_RELATION.RELATION_NM" + _
				",MTM_RELATION.RELATION_RNM" + _
				",bc.ZIP_CD" + _
				",BC_AREA.AREA_NM" + _
				",BC_AREA.AREA_RNM" + _
				",bc.ADDRESS_NM" + _
				",MTM_DEATH_LCT.DEATH_LCT_NM" + _
				",MTM_DEATH_LCT.DEATH_LCT_RNM" + _
				",d.DEATH_LCT" + _
				", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" + _
				",d.DEATH_TIME" + _
				",d.DEATH_AGE" + _
				",d.DEATH_MONTH_AGE" + _
				",d.DEATH_DAY_AGE" + _
				",MTM_DEATH_DIV.DEATH_DIV_NM" + _
				",MTM_DEATH_DIV.DEATH_DIV_RNM" + _
				",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" + _
				",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" + _
				",CASE d.AUTOPSY_CHK " + _
				"WHEN @CHK_CD_ON THEN @CHK_NM_ON " + _
				"WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " + _
				"END AS AUTOPSY_CHK" + _
				",d.AUTOPSY_NO" + _
				",d1.ICD10_CD" + _
				",d1.DISEASE" + _
				",d2.ICD10_CD" + _
				",d2.DISEASE" + _
				",d.DEATH_DISEASE1_CD" + _
				",d.DEATH_DISEASE1" + _
				",d.DEATH_DISEASE2_CD" + _
				",d.DEATH_DISEASE2" + _
				",d.DEATH_REMARKS" + _
				",h.BYOREKI_NO" + _
				",H_DEPT.DEPT_NM" + _
				",H_DEPT.DEPT_RNM" + _
				",H_WARD.WARD_NM" + _
				",H_WARD.WARD_RNM" + _
				",H_STAFF.STAFF_NM" + _
				", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" + _
				",h.HSP_AGE" + _
				",h.HSP_MONTH_AGE" + _
				",h.HSP_DAY_AGE" + _
				",H_CNL.HSP_CNL_NM" + _
				",H_CNL.HSP_CNL_RNM" + _
				", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" + _
				",h.OUT_HSP_AGE" + _
				",h.OUT_HSP_MONTH_AGE" + _
				",h.OUT_HSP_DAY_AGE" + _
				",H_O_CNL.OUT_HSP_CNL_NM" + _
				",H_O_CNL.OUT_HSP_CNL_RNM" + _
				",H_OUTCOME.OUT_HSP_OUTCOME_NM" + _
				",H_OUTCOME.OUT_HSP_OUTCOME_RNM" + _
				",h.HSP_DAYS" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN l.RECORD_COUNT " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, l.RECORD_RECEIPT_DT , 111))  " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN L1_STAFF.STAFF_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN L1_MNG.MNGSTATUS_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN L1_MNG.MNGSTATUS1_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN L1_LCT.KEEPLCT_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN L1_LCT.KEEPLCT_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN L1_APG.ARG_STATUS_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_M " + _
				"WHEN @LENDUNIT_VALB THEN L1_APG.ARG_STATUS_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN l.SUMMARY_COUNT " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, l.SUMMARY_RECEIPT_DT , 111))  " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN L2_MNG.MNGSTATUS_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN L2_MNG.MNGSTATUS1_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN L2_LCT.KEEPLCT_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN L2_LCT.KEEPLCT_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN L2_STAFF.STAFF_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_S " + _
				"WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, l.SUMMARY_APPROVAL_DT , 111))  " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_1 " + _
				"WHEN @LENDUNIT_VALB THEN l.OTHER1_COUNT " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_1 " + _
				"WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, l.OTHER1_RECEIPT_DT , 111))  " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_1 " + _
				"WHEN @LENDUNIT_VALB THEN L3_MNG.MNGSTATUS_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_1 " + _
				"WHEN @LENDUNIT_VALB THEN L3_MNG.MNGSTATUS1_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_1 " + _
				"WHEN @LENDUNIT_VALB THEN L3_LCT.KEEPLCT_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_1 " + _
				"WHEN @LENDUNIT_VALB THEN L3_LCT.KEEPLCT_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_2 " + _
				"WHEN @LENDUNIT_VALB THEN l.OTHER2_COUNT " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_2 " + _
				"WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, l.OTHER2_RECEIPT_DT , 111))  " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_2 " + _
				"WHEN @LENDUNIT_VALB THEN L4_MNG.MNGSTATUS_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_2 " + _
				"WHEN @LENDUNIT_VALB THEN L4_MNG.MNGSTATUS1_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_2 " + _
				"WHEN @LENDUNIT_VALB THEN L4_LCT.KEEPLCT_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_2 " + _
				"WHEN @LENDUNIT_VALB THEN L4_LCT.KEEPLCT_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_3 " + _
				"WHEN @LENDUNIT_VALB THEN l.OTHER3_COUNT " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_3 " + _
				"WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, l.OTHER3_RECEIPT_DT , 111))  " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_3 " + _
				"WHEN @LENDUNIT_VALB THEN L5_MNG.MNGSTATUS_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_3 " + _
				"WHEN @LENDUNIT_VALB THEN L5_MNG.MNGSTATUS1_RNM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_3 " + _
				"WHEN @LENDUNIT_VALB THEN L5_LCT.KEEPLCT_NM " + _
				"ELSE NULL " + _
				"END" + _
				",CASE @LENDUNIT_3 " + _
				"WHEN @LENDUNIT_VALB THEN L5_LCT.KEEPLCT_RNM " + _
				"ELSE NULL " + _
				"END " + _
				"FROM MTW_SEARCH_WORK AS w " + _
				"INNER JOIN QUAVOTEC_BASICINFO AS b       " + _
				"ON w.PATIENT_NO          = b.PATIENT_NO " + _
				" LEFT JOIN LORRIRIA_DEATH     AS d       " + _
				"ON w.PATIENT_NO          = d.PATIENT_NO " + _
				" LEFT JOIN LORRIRIA_HSP       AS h       " + _
				"ON w.PATIENT_NO          = h.PATIENT_NO " + _
				"                                    AND w.NEW_HSP_NO          = h.HSP_HISTORY_NO " + _
				" LEFT JOIN LORRIRIA_CH        AS bc      " + _
				"ON w.PATIENT_NO          = bc.PATIENT_NO " + _
				"                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " + _
				"                                   AND w.NEW_CH_NO           = bc.CH_NO " + _
				" LEFT JOIN LORRIRIA_DISEASE   AS d1      " + _
				"ON w.PATIENT_NO          = d1.PATIENT_NO " + _
				"                                   AND @FLG_ON = d1.DEATH_DISEASE_FLG " + _
				" LEFT JOIN LORRIRIA_DISEASE   AS d2      " + _
				"ON w.PATIENT_NO          = d2.PATIENT_NO " + _
				"                                   AND @FLG_ON = d2.DIRECT_DEATH_DISEASE_FLG " + _
				" LEFT JOIN LORRIRIA_LENDITM   AS l" + vbTab + vbTab + _
				"ON w.PATIENT_NO          = l.PATIENT_NO " + _
				"                                   AND 0                     = l.HSP_HISTORY_NO " + _
				"                                   AND 0                     = l.CH_NO " + _
				" LEFT JOIN XTM_GENDER               " + _
				"ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " + _
				" LEFT JOIN MTM_BLOODTYPE            " + _
				"ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " + _
				" LEFT JOIN MTM_RH                   " + _
				"ON b.RH_CD               = MTM_RH.RH_CD " + _
				" LEFT JOIN MTM_SMOKING_CHK          " + _
				"ON b.SMOKING_CHK         = MTM_SMOKING_CHK.SMOKING_CHK_CD " + _
				" LEFT JOIN MTM_DEPT                 " + _
				"ON b.LASTDEPT_CD         = MTM_DEPT.DEPT_CD " + _
				" LEFT JOIN MTM_NATIONALITY          " + _
				"ON b.NATIONALITY_CD" + vbTab + vbTab + " = MTM_NATIONALITY.NATIONALITY_CD " + _
				" LEFT JOIN MTM_PREFECTURE           " + _
				"ON b.DOMICILE_ADDRESS_CD = MTM_PREFECTURE.PREFECTURE_CD " + _
				" LEFT JOIN MTM_RELATION             " + _
				"ON b.CONTACT_RELATION    = MTM_RELATION.RELATION_CD " + _
				" LEFT JOIN MTM_AREA AS BC_AREA      " + _
				"ON bc.AREA_CD            = BC_AREA.AREA_CD " + _
				" LEFT JOIN MTM_DEATH_LCT            " + _
				"ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " + _
				" LEFT JOIN MTM_DEATH_DIV            " + _
				"ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " + _
				" LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  " + _
				"ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " + _
				" LEFT JOIN MTM_DEPT             AS H_DEPT    " + _
				"ON h.DEPT_CD             = H_DEPT.DEPT_CD " + _
				" LEFT JOIN MTM_WARD             AS H_WARD    " + _
				"ON h.WARD_CD" + vbTab + vbTab + vbTab + "  = H_WARD.WARD_CD " + _
				" LEFT JOIN XTM_STAFF            AS H_STAFF   " + _
				"ON h.DOCTOR_CD" + vbTab + vbTab + vbTab + "  = H_STAFF.STAFF_CD " + _
				" LEFT JOIN MTM_HSP_CNL          AS H_CNL     " + _
				"ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " + _
				" LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   " + _
				"ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " + _
				" LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME " + _
				"ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " + _
				" LEFT JOIN XTM_STAFF               AS L1_STAFF " + _
				"ON l.RECORD_RECIPIENT_CD  = L1_STAFF.STAFF_CD " + _
				" LEFT JOIN XTM_STAFF               AS L2_STAFF " + _
				"ON l.SUMMARY_MAKER_CD     = L2_STAFF.STAFF_CD " + _
				" LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG   " + _
				"ON @LENDITEM_M = L1_MNG.LENDITEM_CD " + _
				"AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD " + _
				" LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L1_LCT   " + _
				"ON @LENDITEM_M = L1_LCT.LENDITEM_CD " + _
				"AND l.RECORD_KEEPLCT_CD    = L1_LCT.KEEPLCT_CD " + _
				" LEFT JOIN MTM_LENDITEM_ARG_STATUS AS L1_APG   " + _
				"ON @LENDITEM_M = L1_APG.LENDITEM_CD " + _
				"AND l.RECORD_ARG_STATUS_CD = L1_APG.ARG_STATUS_CD " + _
				" LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG   " + _
				"ON @LENDITEM_S = L2_MNG.LENDITEM_CD " + _
				"AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD " + _
				" LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L2_LCT   " + _
				"ON @LENDITEM_S = L2_LCT.LENDITEM_CD " + _
				"AND l.SUMMARY_KEEPLCT_CD   = L2_LCT.KEEPLCT_CD " + _
				" LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L3_MNG   " + _
				"ON @LENDITEM_1 = L3_MNG.LENDITEM_CD " + _
				"AND l.OTHER1_MNGSTATUS_CD  = L3_MNG.MNGSTATUS_CD " + _
				" LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L3_LCT   " + _
				"ON @LENDITEM_1 = L3_LCT.LENDITEM_CD " + _
				"AND l.OTHER1_KEEPLCT_CD    = L3_LCT.KEEPLCT_CD " + _
				" LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L4_MNG   " + _
				"ON @LENDITEM_2 = L4_MNG.LENDITEM_CD " + _
				"AND l.OTHER2_MNGSTATUS_CD  = L4_MNG.MNGSTATUS_CD " + _
				" LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L4_LCT   " + _
				"ON @LENDITEM_2 = L4_LCT.LENDITEM_CD " + _
				"AND l.OTHER2_KEEPLCT_CD    = L4_LCT.KEEPLCT_CD " + _
				" LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L5_MNG   " + _
				"ON @LENDITEM_3 = L5_MNG.LENDITEM_CD " + _
				"AND l.OTHER3_MNGSTATUS_CD  = L5_MNG.MNGSTATUS_CD " + _
				" LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L5_LCT   " + _
				"ON @LENDITEM_3 = L5_LCT.LENDITEM_CD " + _
				"AND l.OTHER3_KEEPLCT_CD    = L5_LCT.KEEPLCT_CD " + _
				"WHERE w.HOST_NM = @HOST_NM " + _
				"ORDER BY w.OUT_ORDER"

		Catch ex As Exception
			' A bare Throw rethrows the same exception object with its original stack trace, so
			' the caller of getSelectSql receives it unchanged. By then LendParam has already been
			' set to True, because that assignment runs before the query string is built. The
			' debug log call above sits outside the Try, so an exception from logging reaches the
			' caller directly, without passing through this Catch.
			Throw
		End Try
	End Function

	''' <summary>
	''' データ部タイトル取得 (MRP000E010より被オーバーライド)
	''' </summary>
	''' <returns>String : データ部タイトル編集文字列</returns>
	Protected Overrides Function getHeader() As String
		' Titles are matched to the SELECT columns by position, not by name. Adding, removing
		' or reordering a column in getSelectSql needs the same change here, or every title
		' after that point shifts.
		clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル START")

		' Titles are separated only by ASCII commas. The ideographic comma inside 原死因病名、外因 is part
		' of that single title and does not split it. The string opens with a space before 患者番号,
		' so the first title carries that leading blank. If the result goes through String.Format
		' to fill {0}, any literal brace added to a title must be doubled as {{ or }}, or
		' formatting will throw.
		Try
			' {0} is a format placeholder standing where h.BYOREKI_NO is selected, between the
			' death comment and the admission department. The two titles reading コメント are
			' b.REMARKS and d.DEATH_REMARKS, in that order.
			Return " 患者番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,輸血歴有無,関連患者番号,コメント,喫煙有無,吸い始め年齢,やめた年齢,喫煙本数,喫煙年数,飲酒有無,妊娠歴有無,妊娠回数,出産歴有無,出産回数,初潮年齢,閉経年齢,初回来院日,最終来院日,最終受診科,最終受診科(略称),最終退院日,国籍,国籍(略称),出生地,出生地住所,連絡先氏名,連絡先郵便番号,連絡先住所,連絡先電話番号,連絡先続柄,連絡先続柄(略称),最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡場所コメント,死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,原死因ICD10コード,原死因病名、外因,直接死因ICD10コード,直接死因病名,院外死亡病院１コード,院外死亡病名１,院外死亡病名２コード,院外死亡病名２,コメント,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

		Catch ex As Exception
			' As in getSelectSql, a bare Throw rethrows the caught exception with its stack trace
			' intact, so the caller sees the original failure. The debug log call at the start of
			' getHeader runs before the Try, so a failure there never reaches this Catch.
			Throw
		End Try
	End Function
End Class
