Option Explicit On

''' <summary>
''' Holds the SQL Server text pieces and parameter names for a list of lent items that have not come
''' back, read from LORRIRIA_LEND along with the item, patient and history details behind each loan.
''' The pieces form valid SQL only in one order. First comes sqlSelLend, which ends in "FROM (".
''' Then come up to five branches, each a sqlSelLendItmN followed by one of sqlSel_PATIENT,
''' sqlSel_HSP or sqlSel_CH, with sqlSelUnion_All between branches. Then sqlSelEnd closes the
''' derived table as LI, followed by sqlSelLend_Join, any borrower conditions, and sqlSelOrder last.
''' Dates come back as yyyy/mm/dd text through CONVERT style 111, or as an empty string when null.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL080F070


	'-------------------------------------------------------------------------------
	' 画面項目定数 
	'-------------------------------------------------------------------------------

	Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
	''' <summary>
	''' These values equal column names the assembled query returns, since L.BORROWER_CD,
	''' L.BORROWER_NM, L.BORROWER_DIV and LI.LENDITEM_CD are selected without aliases, so the same
	''' names can pick result columns.
	''' </summary>
	Public Const itmBORROWER_CD As String = "BORROWER_CD"
	''' <summary>
	''' HISTORY_NO in the result joins two numbers as text, so HSP_HISTORY_NO 3 and CH_NO 2 give "3
	''' - 2". The raw numbers are also returned separately.
	''' </summary>
	Public Const itmBORROWER_NM As String = "BORROWER_NM"
	''' <summary>
	''' BORROWER_DIV is matched to XTM_STAFFDIV.STAFFDIV_CD for BORROWER_DIV_RNM through a left
	''' join, so a division code with no match there still returns its loan row, with a null name.
	''' </summary>
	Public Const itmBORROWER_DIV As String = "BORROWER_DIV"


	'-------------------------------------------------------------------------------
	' SQL文パラメタ定数 
	'-------------------------------------------------------------------------------

	Public Const prmBORROWER_CD As String = "@BORROWER_CD"
	''' <summary>
	''' The three borrower conditions each start with AND, so they must follow the WHERE in
	''' sqlSelLend_Join. sqlSelWhere_Borrower_Div_Name already tests the division, so adding
	''' sqlSelWhere_Borrower_Div as well only repeats that test. The borrower name must match
	''' exactly.
	''' </summary>
	Public Const prmBORROWER_NM As String = "@BORROWER_NM"
	''' <summary>
	''' Both sqlSelWhere_Borrower_Div and sqlSelWhere_Borrower_Div_Name embed this name, so a
	''' command that appends either needs a value bound for it. Appending both puts the name in the
	''' text twice, and one bound value serves both places.
	''' </summary>
	Public Const prmBORROWER_DIV As String = "@BORROWER_DIV"
	''' <summary>
	''' Each sqlSelLendItmN places its own parameter in the select list as LENDITEM_CD, so every row
	''' of that branch carries the bound item code rather than a value read from LORRIRIA_LENDITM.
	''' sqlSelLend_Join then matches it to L.LENDITEM_CD together with patient, HSP_HISTORY_NO and
	''' CH_NO. For example, binding "A" here makes each LORRIRIA_LENDITM row passing the branch
	''' filter count as item "A" for that patient and those numbers.
	''' </summary>
	Public Const prmLENDITEM_CD1 As String = "@LENDITEM_CD1"
	''' <summary>
	''' sqlSel_PATIENT serves rows with HSP_HISTORY_NO and CH_NO both 0. Its TR is one row per
	''' distinct patient, with empty text details and zero numbers, so such items show blank
	''' department, ward, dates and doctor, and DISTINCT keeps each LIS row from multiplying.
	''' </summary>
	Public Const prmLENDITEM_CD2 As String = "@LENDITEM_CD2"
	''' <summary>
	''' sqlSel_HSP serves rows with HSP_HISTORY_NO above 0 and CH_NO 0, joining LORRIRIA_HSP on
	''' patient and HSP_HISTORY_NO and reporting HSP_DT and OUT_HSP_DT as START_DT and END_DT.
	''' Because the WHERE also tests TR.HSP_HISTORY_NO, a LIS row with no matching LORRIRIA_HSP row
	''' gets a null there and is left out, although the join is a left join.
	''' </summary>
	Public Const prmLENDITEM_CD3 As String = "@LENDITEM_CD3"
	''' <summary>
	''' sqlSel_CH serves rows with both numbers above 0 and joins LORRIRIA_CH on patient,
	''' HSP_HISTORY_NO and CH_NO. The three filters split LIS rows by those numbers, so a row lands
	''' in at most one of them, and a row with HSP_HISTORY_NO 0 but CH_NO above 0 fits none.
	''' </summary>
	Public Const prmLENDITEM_CD4 As String = "@LENDITEM_CD4"
	''' <summary>
	''' sqlSelUnion_All keeps duplicates, so two branches with the same filter and item code repeat
	''' their rows. After sqlSelEnd closes LI, sqlSelLend_Join keeps only the loan with the highest
	''' LENDSERIAL_NO for each patient, HSP_HISTORY_NO, CH_NO and item code, and only if its BACK_DT
	''' is null. With serials 1, 2 and 3, only 3 is examined, and if 3 has a BACK_DT the key drops
	''' out even when an earlier serial has none.
	''' </summary>
	Public Const prmLENDITEM_CD5 As String = "@LENDITEM_CD5"


	'-------------------------------------------------------------------------------
	' SQL文定数 
	'-------------------------------------------------------------------------------

	''' <summary>
	''' SQL文定数：貸出一覧取得
	''' </summary>
	Public Const sqlSelLend As String = _
		"SELECT " _
			& " L.LENDAIM_CD, " _
			& " LA.LENDAIM_RNM, " _
			& " CASE WHEN L.ISSUE_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, L.ISSUE_DT, 111) " _
			& " END AS ISSUE_DT, " _
			& " CASE WHEN L.EXPECTBACK_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " _
			& " END AS EXPECTBACK_DT, " _
			& " L.BORROWER_DIV, " _
			& " STD.STAFFDIV_RNM AS BORROWER_DIV_RNM, " _
			& " L.BORROWER_CD, " _
			& " L.BORROWER_NM, " _
			& " LI.LENDITEM_CD, " _
			& " LIM.LENDITEM_RNM, " _
			& " LI.PATIENT_NO, " _
			& " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " _
			& " LI.BYOREKI_NO, " _
			& " LI.DEPT_CD, " _
			& " DEP.DEPT_RNM, " _
			& " LI.START_DT, " _
			& " LI.END_DT, " _
			& " LI.HSP_HISTORY_NO, " _
			& " LI.CH_NO, " _
			& " L.LENDSERIAL_NO, " _
			& " L.TAKER_DIV, " _
			& " L.TAKER_CD, " _
			& " L.TAKER_NM, " _
			& " L.SLIP_CD, " _
			& " LI.WARD_CD, " _
			& " LI.DOCTOR_CD, " _
			& " L.LCT_CD, " _
			& " CASE WHEN L.BACK_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, L.BACK_DT, 111) " _
			& " END AS BACK_DT, " _
			& " CASE WHEN L.URGEDBACK_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) " _
			& " END AS URGEDBACK_DT, " _
			& " L.LENDCLERK_CD, " _
			& " L.BACKCLERK_CD" _
		& " FROM ("


	''' <summary>
	''' SQL文定数(共通)：貸出一覧取得
	''' </summary>
	Public Const sqlSelLend_Join As String = _
		" INNER JOIN LORRIRIA_LEND L " _
   & " ON " _
   & " LI.PATIENT_NO = L.PATIENT_NO " _
   & " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " _
   & " AND LI.CH_NO = L.CH_NO " _
   & " AND LI.LENDITEM_CD = L.LENDITEM_CD " _
 & "INNER JOIN ( " _
   & " SELECT " _
   & " PATIENT_NO, " _
   & " HSP_HISTORY_NO, " _
   & " CH_NO, " _
   & " LENDITEM_CD, " _
   & " MAX(LENDSERIAL_NO) AS LENDSERIAL_NO " _
   & " FROM LORRIRIA_LEND " _
   & " GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD " _
 & ") LS " _
   & " ON " _
   & " L.PATIENT_NO = LS.PATIENT_NO " _
   & " AND L.HSP_HISTORY_NO = LS.HSP_HISTORY_NO " _
   & " AND L.CH_NO = LS.CH_NO " _
   & " AND L.LENDITEM_CD = LS.LENDITEM_CD " _
   & " AND L.LENDSERIAL_NO = LS.LENDSERIAL_NO " _
		& "LEFT JOIN MTM_LENDITEM LIM " _
   & " ON " _
   & " L.LENDITEM_CD = LIM.LENDITEM_CD " _
		& "LEFT JOIN MTM_LENDAIM LA " _
   & " ON " _
   & " L.LENDAIM_CD = LA.LENDAIM_CD " _
		& "LEFT JOIN MTM_LENDITEM_LCT LIL " _
   & " ON " _
   & " L.LCT_CD = LIL.LCT_CD" _
		& " LEFT JOIN XTM_STAFFDIV STD " _
   & " ON " _
   & " L.BORROWER_DIV = STD.STAFFDIV_CD " _
		& "LEFT JOIN MTM_DEPT DEP " _
   & " ON " _
   & " LI.DEPT_CD = DEP.DEPT_CD " _
  & "WHERE L.BACK_DT IS NULL"

	''' <summary>
	''' SQL文定数(条件1)：貸出一覧取得
	''' </summary>
	Public Const sqlSelWhere_Borrower_Cd As String = _
		  "   AND L.BORROWER_CD = " & prmBORROWER_CD

	''' <summary>
	''' SQL文定数(条件2)：貸出一覧取得
	''' </summary>
	Public Const sqlSelWhere_Borrower_Div As String = _
		  "   AND L.BORROWER_DIV = " & prmBORROWER_DIV

	''' <summary>
	''' SQL文定数(条件3)：貸出一覧取得
	''' </summary>
	Public Const sqlSelWhere_Borrower_Div_Name As String = _
			"   AND L.BORROWER_DIV = " & prmBORROWER_DIV _
		  & "   AND L.BORROWER_NM = " & prmBORROWER_NM


	''' <summary>
	''' SQL文定数(共通)：貸出一覧取得
	''' </summary>
	Public Const sqlSelOrder As String = _
		  " ORDER BY L.ISSUE_DT, LI.LENDITEM_CD, LI.PATIENT_NO, LI.HSP_HISTORY_NO, LI.CH_NO"


	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSelLendItm1 As String = _
		"SELECT " _
			& " LIS.PATIENT_NO, " _
			& " LIS.HSP_HISTORY_NO, " _
			& " LIS.CH_NO, " _
			& " " & prmLENDITEM_CD1 & " AS LENDITEM_CD, " _
			& " TR.BYOREKI_NO, " _
			& " TR.DEPT_CD, " _
			& " TR.WARD_CD, " _
			& " CASE WHEN TR.START_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.START_DT, 111) " _
			& " END AS START_DT, " _
			& " CASE WHEN TR.END_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.END_DT, 111) " _
			& " END AS END_DT, " _
			& " TR.DOCTOR_CD" _
		& " FROM LORRIRIA_LENDITM LIS"

	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSelLendItm2 As String = _
		"SELECT " _
			& " LIS.PATIENT_NO, " _
			& " LIS.HSP_HISTORY_NO, " _
			& " LIS.CH_NO, " _
			& " " & prmLENDITEM_CD2 & " AS LENDITEM_CD, " _
			& " TR.BYOREKI_NO, " _
			& " TR.DEPT_CD, " _
			& " TR.WARD_CD, " _
			& " CASE WHEN TR.START_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.START_DT, 111) " _
			& " END AS START_DT, " _
			& " CASE WHEN TR.END_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.END_DT, 111) " _
			& " END AS END_DT, " _
			& " TR.DOCTOR_CD " _
		& " FROM LORRIRIA_LENDITM LIS"


	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSelLendItm3 As String = _
		"SELECT " _
			& " LIS.PATIENT_NO, " _
			& " LIS.HSP_HISTORY_NO, " _
			& " LIS.CH_NO, " _
			& " " & prmLENDITEM_CD3 & " AS LENDITEM_CD, " _
			& " TR.BYOREKI_NO, " _
			& " TR.DEPT_CD, " _
			& " TR.WARD_CD, " _
			& " CASE WHEN TR.START_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.START_DT, 111) " _
			& " END AS START_DT, " _
			& " CASE WHEN TR.END_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.END_DT, 111) " _
			& " END AS END_DT, " _
			& " TR.DOCTOR_CD" _
		& " FROM LORRIRIA_LENDITM LIS"

	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSelLendItm4 As String = _
		"SELECT " _
			& " LIS.PATIENT_NO, " _
			& " LIS.HSP_HISTORY_NO, " _
			& " LIS.CH_NO, " _
			& " " & prmLENDITEM_CD4 & " AS LENDITEM_CD, " _
			& " TR.BYOREKI_NO, " _
			& " TR.DEPT_CD, " _
			& " TR.WARD_CD, " _
			& " CASE WHEN TR.START_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.START_DT, 111) " _
			& " END AS START_DT, " _
			& " CASE WHEN TR.END_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.END_DT, 111) " _
			& " END AS END_DT, " _
			& " TR.DOCTOR_CD" _
		& " FROM LORRIRIA_LENDITM LIS"

	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSelLendItm5 As String = _
		"SELECT " _
			& " LIS.PATIENT_NO, " _
			& " LIS.HSP_HISTORY_NO, " _
			& " LIS.CH_NO, " _
			& " " & prmLENDITEM_CD5 & " AS LENDITEM_CD, " _
			& " TR.BYOREKI_NO, " _
			& " TR.DEPT_CD, " _
			& " TR.WARD_CD, " _
			& " CASE WHEN TR.START_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.START_DT, 111) " _
			& " END AS START_DT, " _
			& " CASE WHEN TR.END_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, TR.END_DT, 111) " _
			& " END AS END_DT, " _
			& " TR.DOCTOR_CD" _
		& " FROM LORRIRIA_LENDITM LIS"

	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSelUnion_All As String = _
		" UNION ALL "


	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSel_PATIENT As String = _
	  " LEFT JOIN ( " _
	  & " SELECT DISTINCT " _
	  & "   PATIENT_NO, " _
	  & "   '' AS BYOREKI_NO, " _
	  & "   '' AS DEPT_CD, " _
	  & "   '' AS WARD_CD, " _
	  & "   '' AS START_DT, " _
	  & "   '' AS END_DT, " _
	  & "   '' AS DOCTOR_CD, " _
	  & "   0 AS HSP_HISTORY_NO, " _
	  & "   0 AS CH_NO " _
	  & " FROM LORRIRIA_LENDITM " _
	  & ") TR " _
	    & " ON " _
	    & " LIS.PATIENT_NO = TR.PATIENT_NO" _
	  & " WHERE LIS.HSP_HISTORY_NO = 0 " _
	    & "  AND LIS.CH_NO = 0 " _
	    & "  AND TR.HSP_HISTORY_NO = 0 " _
	    & "  AND TR.CH_NO = 0"


	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSel_HSP As String = _
	  " LEFT JOIN ( " _
	  & " SELECT " _
	  & "   PATIENT_NO, " _
	  & "   BYOREKI_NO, " _
	  & "   DEPT_CD, " _
	  & "   WARD_CD, " _
	  & "   HSP_DT AS START_DT, " _
	  & "   OUT_HSP_DT AS END_DT, " _
	  & "   DOCTOR_CD, " _
	  & "   HSP_HISTORY_NO, " _
	  & "   0 AS CH_NO " _
	  & " FROM LORRIRIA_HSP " _
	  & ") TR " _
	    & " ON " _
	    & " LIS.PATIENT_NO = TR.PATIENT_NO " _
	    & " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" _
	  & " WHERE LIS.HSP_HISTORY_NO > 0 " _
	    & "  AND LIS.CH_NO = 0 " _
	    & "  AND TR.HSP_HISTORY_NO > 0 " _
	    & "  AND TR.CH_NO = 0"


	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSel_CH As String = _
	  " LEFT JOIN ( " _
	  & " SELECT " _
	  & "   PATIENT_NO, " _
	  & "   BYOREKI_NO, " _
	  & "   DEPT_CD, " _
	  & "   WARD_CD, " _
	  & "   START_DT, " _
	  & "   END_DT, " _
	  & "   DOCTOR_CD, " _
	  & "   HSP_HISTORY_NO, " _
	  & "   CH_NO " _
	  & " FROM LORRIRIA_CH " _
	  & ") TR " _
	    & " ON " _
	    & " LIS.PATIENT_NO = TR.PATIENT_NO " _
	    & " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " _
	    & " AND LIS.CH_NO = TR.CH_NO" _
	  & " WHERE LIS.HSP_HISTORY_NO > 0 " _
	    & "  AND LIS.CH_NO > 0 " _
	    & "  AND TR.HSP_HISTORY_NO > 0 " _
	    & "  AND TR.CH_NO > 0"


	''' <summary>
	''' SQL文定数(LORRIRIA_LENDITM)：貸出一覧取得
	''' </summary>
	Public Const sqlSelEnd As String = _
	" ) LI"

End Class
