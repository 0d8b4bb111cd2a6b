' Holds the SQL text, result-column names and parameter names for reading lending item rows, plus
' two plain data holders. A list query is built by concatenation: sqlSelLendList ends with "FROM
' (", then one of sqlSelLendItm1 to sqlSelLendItm5 reads one item group from LORRIRIA_LENDITM as
' LIS, then a level fragment (sqlSel_PATIENT, sqlSel_HSP or sqlSel_CH) joins the matching patient,
' admission or CH data as TR, then sqlSelEnd closes the derived table as LI, and sqlSel_Join adds
' lend, patient and master lookups, after which sqlSel_Where can follow. Summary status rows come
' from sqlSelSummaryInfo, sqlSelSummaryInfo_CH and sqlSelSummaryInfo_WHERE appended in that order,
' because the join must come before the WHERE and ORDER BY. sqlSelChange_Dept stands alone and
' lists each CH row's department for one admission, ordered by CH_NO. datLENDITM carries one
' item's keys, status and storage values and refers to a datLEND that holds its lending details.
Option Strict On
Option Explicit On

''' <summary>
''' Only Const strings live here, so the class runs no SQL itself. Each itm value repeats a column
''' name or alias that the SELECT text produces, so an alias renamed in the SQL needs its matching
''' constant renamed too, or the two no longer line up.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL080E010

#Region "画面入力項目"

	Public Const itmPATIENT_NO As String = "PATIENT_NO"
	Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
	Public Const itmCH_NO As String = "CH_NO"
	''' <summary>
	''' Taken from TR, so its source depends on the level fragment: an empty string at patient
	''' level, LORRIRIA_HSP at admission level and LORRIRIA_CH at CH level. When no TR row matches,
	''' the LEFT JOIN leaves it NULL.
	''' </summary>
	Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
	''' <summary>
	''' Read from QUAVOTEC_BASICINFO through a LEFT JOIN on PATIENT_NO, so it is NULL when the
	''' patient has no basic-info row.
	''' </summary>
	Public Const itmPATIENT_NM As String = "PATIENT_NM"
	Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
	''' <summary>
	''' SQL Server style 111 turns a date into yyyy/mm/dd text, so 1980-04-05 comes back as
	''' '1980/04/05'. A NULL birth date, including one caused by a missing basic-info row, comes
	''' back as an empty string.
	''' </summary>
	Public Const itmBIRTH_DT As String = "BIRTH_DT"
	''' <summary>
	''' The gender name is joined through BI.GENDER_CD, so without a basic-info row both the code
	''' and the name are NULL.
	''' </summary>
	Public Const itmGENDER_CD As String = "GENDER_CD"
	Public Const itmGENDER_NM As String = "GENDER_NM"
	''' <summary>
	''' The code comes from LI, while DEPT_NM and DEPT_RNM come from MTM_DEPT, so a code with no
	''' master row keeps its value but has NULL names.
	''' </summary>
	Public Const itmDEPT_CD As String = "DEPT_CD"
	Public Const itmDEPT_NM As String = "DEPT_NM"
	Public Const itmDEPT_RNM As String = "DEPT_RNM"
	''' <summary>
	''' Unlike DEPT_CD, this is selected from the ward master WAR rather than from LI. It is
	''' therefore NULL whenever LI.WARD_CD has no row in MTM_WARD, even when LI holds a code.
	''' </summary>
	Public Const itmWARD_CD As String = "WARD_CD"
	Public Const itmWARD_NM As String = "WARD_NM"
	Public Const itmWARD_RNM As String = "WARD_RNM"
	''' <summary>
	''' Already text when it reaches the outer query, because each item select converts START_DT and
	''' END_DT with style 111 and maps NULL to an empty string. The admission level supplies HSP_DT
	''' and OUT_HSP_DT here, the CH level supplies the LORRIRIA_CH dates, and the patient level
	''' supplies empty strings.
	''' </summary>
	Public Const itmSTART_DT As String = "START_DT"
	Public Const itmEND_DT As String = "END_DT"
	''' <summary>
	''' At every level the start code is looked up in MTM_HSP_CNL and the end codes below in
	''' MTM_OUT_HSP_CNL and MTM_OUT_HSP_OUTCOME, including rows whose codes came from LORRIRIA_CH.
	''' </summary>
	Public Const itmSTART_CNL_CD As String = "START_CNL_CD"
	Public Const itmHSP_CNL_NM As String = "HSP_CNL_NM"
	Public Const itmHSP_CNL_RNM As String = "HSP_CNL_RNM"
	Public Const itmEND_CNL_CD As String = "END_CNL_CD"
	Public Const itmOUT_HSP_CNL_NM As String = "OUT_HSP_CNL_NM"
	Public Const itmOUT_HSP_CNL_RNM As String = "OUT_HSP_CNL_RNM"
	Public Const itmEND_OUTCOME_CD As String = "END_OUTCOME_CD"
	Public Const itmOUT_HSP_OUTCOME_NM As String = "OUT_HSP_OUTCOME_NM"
	Public Const itmOUT_HSP_OUTCOME_RNM As String = "OUT_HSP_OUTCOME_RNM"
	''' <summary>
	''' Zero at patient level, the stored value at admission and CH level, and NULL when the level
	''' fragment found no matching row.
	''' </summary>
	Public Const itmHSP_DAYS As String = "HSP_DAYS"
	Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
	''' <summary>
	''' Alias of STFD.STAFF_NM, the XTM_STAFF row joined on LI.DOCTOR_CD; the same join supplies
	''' DOCTOR_DSPORDER.
	''' </summary>
	Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
	''' <summary>
	''' In the list query this value is the parameter passed to the item select, not a column
	''' read from LORRIRIA_LENDITM.
	''' </summary>
	Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
	Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
	''' <summary>
	''' Storage names are resolved per item: MTM_LENDITEM_KEEPLCT is matched on both LENDITEM_CD and
	''' KEEPLCT_CD, so the same storage code can carry different names under different items.
	''' </summary>
	Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
	Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
	''' <summary>
	''' ERR_FLG and SEQ_NO are the literal 0 on every row of the list query; no database column sets
	''' them.
	''' </summary>
	Public Const itmERR_FLG As String = "ERR_FLG"
	Public Const itmSEQ_NO As String = "SEQ_NO"
	''' <summary>
	''' The patient level gives an empty string here, and the CH level gives the CH row's own
	''' COMMENT.
	''' </summary>
	Public Const itmCOMMENT As String = "COMMENT"
	''' <summary>
	''' Holds whichever count column the chosen item select read, for example RECORD_COUNT for the
	''' first select and OTHER3_COUNT for the fifth.
	''' </summary>
	Public Const itmRECEIPT_COUNT As String = "RECEIPT_COUNT"
	''' <summary>
	''' Like KEEPLCT_CD, the status is matched in MTM_LENDITEM_MNGSTATUS on the item code as well,
	''' and that row's DSPORDER becomes MNGSTATUS_DSPORDER.
	''' </summary>
	Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
	''' <summary>
	''' From LORRIRIA_LEND, joined on patient, admission, CH and item code. With no lend row it is
	''' NULL; with several, the item row is repeated once per lend row, and every L-based column
	''' below follows the same rule.
	''' </summary>
	Public Const itmSLIP_CD As String = "SLIP_CD"
	''' <summary>
	''' The DSPORDER columns carry each master's display order next to its code, aliased per master;
	''' each one is NULL when its master has no matching row.
	''' </summary>
	Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
	Public Const itmWARD_DSPORDER As String = "WARD_DSPORDER"
	Public Const itmDOCTOR_DSPORDER As String = "DOCTOR_DSPORDER"
	Public Const itmHSP_CNL_DSPORDER As String = "HSP_CNL_DSPORDER"
	Public Const itmOUT_HSP_CNL_DSPORDER As String = "OUT_HSP_CNL_DSPORDER"
	Public Const itmOUT_HSP_OUTCOME_DSPORDER As String = "OUT_HSP_OUTCOME_DSPORDER"
	''' <summary>
	''' Converted like the dates above, so both a missing lend row and a NULL issue date give an
	''' empty string.
	''' </summary>
	Public Const itmISSUE_DT As String = "ISSUE_DT"
	Public Const itmMNGSTATUS_DSPORDER As String = "MNGSTATUS_DSPORDER"
	''' <summary>
	''' The alias in the SELECT text is spelled KEPPLCT_DSPORDER, and this value must keep that
	''' exact spelling to name the column.
	''' </summary>
	Public Const itmKEPPLCT_DSPORDER As String = "KEPPLCT_DSPORDER"
	Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
	Public Const itmLENDAIM_DSPORDER As String = "LENDAIM_DSPORDER"
	''' <summary>
	''' BORROWER_DIV is looked up in XTM_STAFFDIV as STDB, which supplies both BORROWER_DIV_DSPORDER
	''' and BORROWERDIV_NM.
	''' </summary>
	Public Const itmBORROWER_DIV As String = "BORROWER_DIV"
	Public Const itmBORROWER_DIV_DSPORDER As String = "BORROWER_DIV_DSPORDER"
	''' <summary>
	''' The staff row STFB joined on this code supplies only the display order; BORROWER_NM is read
	''' from the lend row itself, not from XTM_STAFF.
	''' </summary>
	Public Const itmBORROWER_CD As String = "BORROWER_CD"
	Public Const itmBORROWER_DSPORDER As String = "BORROWER_DSPORDER"
	''' <summary>
	''' MTM_LENDITEM_LCT is matched on LCT_CD alone, without the item code, unlike the storage and
	''' status masters.
	''' </summary>
	Public Const itmLCT_CD As String = "LCT_CD"
	Public Const itmLCT_DSPORDER As String = "LCT_DSPORDER"
	Public Const itmLENDCLERK_CD As String = "LENDCLERK_CD"
	Public Const itmLENDCLERK_DSPORDER As String = "LENDCLERK_DSPORDER"
	''' <summary>
	''' CH_HISTORY and the numbered summary columns through STAFF_NM_5 are empty-string literals in
	''' the list query, so they come back blank on every row.
	''' </summary>
	Public Const itmCH_HISTORY As String = "CH_HISTORY"
	Public Const itmSUMMARY_MNGSTATUS_CD_1 As String = "SUMMARY_MNGSTATUS_CD_1"
	Public Const itmMNGSTATUS1_RNM_1 As String = "MNGSTATUS1_RNM_1"
	Public Const itmSUMMARY_MAKER_CD_1 As String = "SUMMARY_MAKER_CD_1"
	Public Const itmSTAFF_NM_1 As String = "STAFF_NM_1"
	Public Const itmSUMMARY_MNGSTATUS_CD_2 As String = "SUMMARY_MNGSTATUS_CD_2"
	Public Const itmMNGSTATUS1_RNM_2 As String = "MNGSTATUS1_RNM_2"
	Public Const itmSUMMARY_MAKER_CD_2 As String = "SUMMARY_MAKER_CD_2"
	Public Const itmSTAFF_NM_2 As String = "STAFF_NM_2"
	Public Const itmSUMMARY_MNGSTATUS_CD_3 As String = "SUMMARY_MNGSTATUS_CD_3"
	Public Const itmMNGSTATUS1_RNM_3 As String = "MNGSTATUS1_RNM_3"
	Public Const itmSUMMARY_MAKER_CD_3 As String = "SUMMARY_MAKER_CD_3"
	Public Const itmSTAFF_NM_3 As String = "STAFF_NM_3"
	Public Const itmSUMMARY_MNGSTATUS_CD_4 As String = "SUMMARY_MNGSTATUS_CD_4"
	Public Const itmMNGSTATUS1_RNM_4 As String = "MNGSTATUS1_RNM_4"
	Public Const itmSUMMARY_MAKER_CD_4 As String = "SUMMARY_MAKER_CD_4"
	Public Const itmSTAFF_NM_4 As String = "STAFF_NM_4"
	Public Const itmSUMMARY_MNGSTATUS_CD_5 As String = "SUMMARY_MNGSTATUS_CD_5"
	Public Const itmMNGSTATUS1_RNM_5 As String = "MNGSTATUS1_RNM_5"
	Public Const itmSUMMARY_MAKER_CD_5 As String = "SUMMARY_MAKER_CD_5"
	Public Const itmSTAFF_NM_5 As String = "STAFF_NM_5"
	Public Const itmLENDAIM_NM As String = "LENDAIM_NM"
	Public Const itmLCT_NM As String = "LCT_NM"
	Public Const itmLENDCLERK_NM As String = "LENDCLERK_NM"
	Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
	Public Const itmBORROWERDIV_NM As String = "BORROWERDIV_NM"
	Public Const itmBORROWER_NM As String = "BORROWER_NM"
	''' <summary>
	''' The taker's division is joined through L.TAKER_DIV into XTM_STAFFDIV as STDT; only the name
	''' is selected, not the division code.
	''' </summary>
	Public Const itmTAKERDIV_NM As String = "TAKERDIV_NM"
	Public Const itmTAKER_NM As String = "TAKER_NM"
	''' <summary>
	''' Alias of L.REMARKS, the remarks stored on the lend row.
	''' </summary>
	Public Const itmLENDREMARKS As String = "LENDREMARKS"

	Public Const itmSUMMARY_MNGSTATUS_CD As String = "SUMMARY_MNGSTATUS_CD"
	Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
	Public Const itmSUMMARY_MAKER_CD As String = "SUMMARY_MAKER_CD"
	Public Const itmSTAFF_NM As String = "STAFF_NM"

#End Region

#Region "SQLステートメント用パラメータ定義"

	'!!!!!!!!!!パラメータは必ず昇順で並べて下さい!!!!!!!!!!
	Public Const prmPATIENT_NO As String = "@PATIENT_NO"
	''' <summary>
	''' Every level fragment (patient, admission, CH) filters LORRIRIA_LENDITM on this value and
	''' CH_NO, including the patient-level one.
	''' </summary>
	Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
	''' <summary>
	''' At admission level TR fixes CH_NO to 0 and is not joined on it, so any LIS row with this
	''' CH_NO takes the admission's data. At CH level TR is joined on it as well, so the TR columns
	''' are NULL when LORRIRIA_CH has no row with that number.
	''' </summary>
	Public Const prmCH_NO As String = "@CH_NO"
	''' <summary>
	''' Each of the five item selects reads one group of LORRIRIA_LENDITM columns and labels it with
	''' one of these codes. CD1 goes with the RECORD columns, CD2 with the SUMMARY columns and
	''' CD3 to CD5 with OTHER1 to OTHER3. sqlSelSummaryInfo also uses CD2 to look up summary
	''' status names, so CD2 must carry the summary item code.
	''' </summary>
	Public Const prmLENDITEM_CD1 As String = "@LENDITEM_CD1"
	''' <summary>
	''' Each code is selected back as the literal LENDITEM_CD, so the value bound here is exactly
	''' what the outer joins use; the item select does not compare it with any stored column.
	''' </summary>
	Public Const prmLENDITEM_CD2 As String = "@LENDITEM_CD2"
	Public Const prmLENDITEM_CD3 As String = "@LENDITEM_CD3"
	Public Const prmLENDITEM_CD4 As String = "@LENDITEM_CD4"
	Public Const prmLENDITEM_CD5 As String = "@LENDITEM_CD5"
	''' <summary>
	''' Used only by sqlSel_Where, against L.LENDSERIAL_NO. Because L is LEFT JOINed, rows without a
	''' lend record have NULL there and fail the comparison, so appending sqlSel_Where keeps only
	''' item rows that have the given lend record.
	''' </summary>
	Public Const prmLENDSERIAL_NO As String = "@LENDSERIAL_NO"
	''' <summary>
	''' Compared with LORRIRIA_CH.MAIN_DPM_FLG. In the admission-level source, COMMENT comes only
	''' from the CH row that has this flag, and it is NULL when no row has it. If several rows
	''' have it, the admission row is repeated once per flagged row.
	''' </summary>
	Public Const prmCHECKBOX_FLG_ON As String = "@CHECKBOX_FLG_ON"

#End Region

	''' <summary>
	''' No query in this class returns a column with this name, and it sits outside both regions.
	''' </summary>
	Public Const itmBYOREKI_NO_TITLE As String = "BYOREKI_NO_TITLE"

#Region "SQL（ローカル用）"

	'!!!!!!!!!!パラメータは必ず昇順で並べて下さい!!!!!!!!!!

	'SELECT文（初回表示用）(1/3)
	Public Const sqlSelLendList As String = "" _
		& "SELECT " _
		& " LI.PATIENT_NO, " _
		& " LI.HSP_HISTORY_NO, " _
		& " LI.CH_NO, " _
		& " LI.BYOREKI_NO, " _
		& " BI.PATIENT_NM, " _
		& " BI.PATIENT_KNM, " _
		& " CASE WHEN BI.BIRTH_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, BI.BIRTH_DT, 111) " _
		& " END AS BIRTH_DT, " _
		& " BI.GENDER_CD, " _
		& " G.GENDER_NM, " _
		& " LI.DEPT_CD, " _
		& " DEP.DEPT_NM, " _
		& " DEP.DEPT_RNM, " _
		& " WAR.WARD_CD, " _
		& " WAR.WARD_NM, " _
		& " WAR.WARD_RNM, " _
		& " LI.START_DT, " _
		& " LI.END_DT, " _
		& " LI.START_CNL_CD, " _
		& " HSC.HSP_CNL_NM, " _
		& " HSC.HSP_CNL_RNM, " _
		& " LI.END_CNL_CD, " _
		& " OHC.OUT_HSP_CNL_NM, " _
		& " OHC.OUT_HSP_CNL_RNM, " _
		& " LI.END_OUTCOME_CD, " _
		& " OHO.OUT_HSP_OUTCOME_NM, " _
		& " OHO.OUT_HSP_OUTCOME_RNM, " _
		& " LI.HSP_DAYS, " _
		& " LI.DOCTOR_CD, " _
		& " STFD.STAFF_NM AS DOCTOR_NM, " _
		& " LI.LENDITEM_CD, " _
		& " LIM.LENDITEM_NM, " _
		& " LI.KEEPLCT_CD, " _
		& " LIKL.KEEPLCT_NM, " _
		& " 0 AS ERR_FLG, " _
		& " 0 AS SEQ_NO, " _
		& " LI.COMMENT, " _
		& " LI.RECEIPT_COUNT, " _
		& " LI.MNGSTATUS_CD, " _
		& " L.SLIP_CD, " _
		& " DEP.DSPORDER AS DEPT_DSPORDER, " _
		& " WAR.DSPORDER AS WARD_DSPORDER, " _
		& " STFD.DSPORDER AS DOCTOR_DSPORDER, " _
		& " HSC.DSPORDER AS HSP_CNL_DSPORDER, " _
		& " OHC.DSPORDER AS OUT_HSP_CNL_DSPORDER, " _
		& " OHO.DSPORDER AS OUT_HSP_OUTCOME_DSPORDER, " _
		& " CASE WHEN L.ISSUE_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " _
		& " END AS ISSUE_DT, " _
		& " LIMS.DSPORDER AS MNGSTATUS_DSPORDER, " _
		& " LIKL.DSPORDER AS KEPPLCT_DSPORDER, " _
		& " L.LENDAIM_CD, " _
		& " LA.DSPORDER AS LENDAIM_DSPORDER, " _
		& " L.BORROWER_DIV, " _
		& " STDB.DSPORDER AS BORROWER_DIV_DSPORDER, " _
		& " L.BORROWER_CD, " _
		& " STFB.DSPORDER AS BORROWER_DSPORDER, " _
		& " L.LCT_CD, " _
		& " LIL.DSPORDER AS LCT_DSPORDER, " _
		& " L.LENDCLERK_CD, " _
		& " STFL.DSPORDER AS LENDCLERK_DSPORDER, " _
		& " '' AS CH_HISTORY, " _
		& " '' AS SUMMARY_MNGSTATUS_CD_1, " _
		& " '' AS MNGSTATUS1_RNM_1, " _
		& " '' AS SUMMARY_MAKER_CD_1, " _
		& " '' AS STAFF_NM_1, " _
		& " '' AS SUMMARY_MNGSTATUS_CD_2, " _
		& " '' AS MNGSTATUS1_RNM_2, " _
		& " '' AS SUMMARY_MAKER_CD_2, " _
		& " '' AS STAFF_NM_2, " _
		& " '' AS SUMMARY_MNGSTATUS_CD_3, " _
		& " '' AS MNGSTATUS1_RNM_3, " _
		& " '' AS SUMMARY_MAKER_CD_3, " _
		& " '' AS STAFF_NM_3, " _
		& " '' AS SUMMARY_MNGSTATUS_CD_4, " _
		& " '' AS MNGSTATUS1_RNM_4, " _
		& " '' AS SUMMARY_MAKER_CD_4, " _
		& " '' AS STAFF_NM_4, " _
		& " '' AS SUMMARY_MNGSTATUS_CD_5, " _
		& " '' AS MNGSTATUS1_RNM_5, " _
		& " '' AS SUMMARY_MAKER_CD_5, " _
		& " '' AS STAFF_NM_5, " _
		& " LA.LENDAIM_NM, " _
		& " LIL.LCT_NM, " _
		& " LIL.LCT_NM, " _
		& " STFL.STAFF_NM AS LENDCLERK_NM, " _
		& " CASE WHEN L.EXPECTBACK_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " _
		& " END AS EXPECTBACK_DT, " _
		& " STDB.STAFFDIV_NM AS BORROWERDIV_NM, " _
		& " L.BORROWER_NM, " _
		& " STDT.STAFFDIV_NM AS TAKERDIV_NM, " _
		& " L.TAKER_NM, " _
		& " L.REMARKS AS LENDREMARKS " _
		& "FROM ("

	'SELECT文（初回表示用）(2/3) ..... Join
	Public Const sqlSel_Join As String = "" _
		& " LEFT JOIN LORRIRIA_LEND L " _
		& " ON  LI.PATIENT_NO = L.PATIENT_NO " _
		& " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " _
		& " AND LI.CH_NO = L.CH_NO " _
		& " AND LI.LENDITEM_CD = L.LENDITEM_CD " _
		& "LEFT JOIN QUAVOTEC_BASICINFO BI " _
		& " ON  LI.PATIENT_NO = BI.PATIENT_NO " _
		& "LEFT JOIN MTM_DEPT DEP " _
		& " ON  LI.DEPT_CD = DEP.DEPT_CD " _
		& "LEFT JOIN XTM_GENDER G " _
		& " ON  BI.GENDER_CD = G.GENDER_CD " _
		& "LEFT JOIN MTM_HSP_CNL HSC " _
		& " ON  LI.START_CNL_CD = HSC.HSP_CNL_CD " _
		& "LEFT JOIN MTM_LENDAIM LA " _
		& " ON  L.LENDAIM_CD = LA.LENDAIM_CD " _
		& "LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " _
		& " ON  LI.LENDITEM_CD = LIKL.LENDITEM_CD " _
		& " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD " _
		& "LEFT JOIN MTM_LENDITEM_LCT LIL " _
		& " ON  L.LCT_CD = LIL.LCT_CD " _
		& "LEFT JOIN MTM_LENDITEM LIM " _
		& " ON  LI.LENDITEM_CD = LIM.LENDITEM_CD " _
		& "LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " _
		& " ON  LI.LENDITEM_CD = LIMS.LENDITEM_CD " _
		& " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD " _
		& "LEFT JOIN MTM_OUT_HSP_CNL OHC " _
		& " ON  LI.END_CNL_CD = OHC.OUT_HSP_CNL_CD " _
		& "LEFT JOIN MTM_OUT_HSP_OUTCOME OHO " _
		& " ON  LI.END_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD " _
		& "LEFT JOIN XTM_STAFFDIV STDB " _
		& " ON  L.BORROWER_DIV = STDB.STAFFDIV_CD " _
		& "LEFT JOIN XTM_STAFF STFD " _
		& " ON  LI.DOCTOR_CD = STFD.STAFF_CD " _
		& "LEFT JOIN XTM_STAFF STFB " _
		& " ON  L.BORROWER_CD = STFB.STAFF_CD " _
		& "LEFT JOIN XTM_STAFFDIV STDT " _
		& " ON  L.TAKER_DIV = STDT.STAFFDIV_CD " _
		& "LEFT JOIN XTM_STAFF STFL " _
		& " ON  L.LENDCLERK_CD = STFL.STAFF_CD " _
		& "LEFT JOIN MTM_WARD WAR " _
		& " ON  LI.WARD_CD = WAR.WARD_CD"

	'SELECT文（初回表示用）(3/4) ..... 1行目
	Public Const sqlSelLendItm1 As String = "" _
		& "SELECT " _
		& " LIS.PATIENT_NO, " _
		& " LIS.HSP_HISTORY_NO, " _
		& " LIS.CH_NO, " _
		& " @LENDITEM_CD1 AS LENDITEM_CD, " _
		& " LIS.RECORD_COUNT AS RECEIPT_COUNT, " _
		& " LIS.RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " _
		& " LIS.RECORD_KEEPLCT_CD AS KEEPLCT_CD, " _
		& " TR.BYOREKI_NO, " _
		& " TR.DEPT_CD, " _
		& " TR.WARD_CD, " _
		& " CASE WHEN TR.START_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
		& " END AS START_DT, " _
		& " CASE WHEN TR.END_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
		& " END AS END_DT, " _
		& " TR.DOCTOR_CD, " _
		& " TR.START_CNL_CD, " _
		& " TR.END_CNL_CD, " _
		& " TR.END_OUTCOME_CD, " _
		& " TR.HSP_DAYS, " _
		& " TR.COMMENT " _
		& "FROM LORRIRIA_LENDITM LIS"

	'SELECT文（初回表示用）(3/4) ..... 2行目
	Public Const sqlSelLendItm2 As String = "" _
		& "SELECT " _
		& " LIS.PATIENT_NO, " _
		& " LIS.HSP_HISTORY_NO, " _
		& " LIS.CH_NO, " _
		& " @LENDITEM_CD2 AS LENDITEM_CD, " _
		& " LIS.SUMMARY_COUNT AS RECEIPT_COUNT, " _
		& " LIS.SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " _
		& " LIS.SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " _
		& " TR.BYOREKI_NO, " _
		& " TR.DEPT_CD, " _
		& " TR.WARD_CD, " _
		& " CASE WHEN TR.START_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
		& " END AS START_DT, " _
		& " CASE WHEN TR.END_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
		& " END AS END_DT, " _
		& " TR.DOCTOR_CD, " _
		& " TR.START_CNL_CD, " _
		& " TR.END_CNL_CD, " _
		& " TR.END_OUTCOME_CD, " _
		& " TR.HSP_DAYS, " _
		& " TR.COMMENT " _
		& " FROM LORRIRIA_LENDITM LIS"

	'SELECT文（初回表示用）(3/4) ..... 3行目
	Public Const sqlSelLendItm3 As String = "" _
		& "SELECT " _
		& " LIS.PATIENT_NO, " _
		& " LIS.HSP_HISTORY_NO, " _
		& " LIS.CH_NO, " _
		& " @LENDITEM_CD3 AS LENDITEM_CD, " _
		& " LIS.OTHER1_COUNT AS RECEIPT_COUNT, " _
		& " LIS.OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " _
		& " LIS.OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " _
		& " TR.BYOREKI_NO, " _
		& " TR.DEPT_CD, " _
		& " TR.WARD_CD, " _
		& " CASE WHEN TR.START_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
		& " END AS START_DT, " _
		& " CASE WHEN TR.END_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
		& " END AS END_DT, " _
		& " TR.DOCTOR_CD, " _
		& " TR.START_CNL_CD, " _
		& " TR.END_CNL_CD, " _
		& " TR.END_OUTCOME_CD, " _
		& " TR.HSP_DAYS, " _
		& " TR.COMMENT" _
		& " FROM LORRIRIA_LENDITM LIS"

	'SELECT文（初回表示用）(3/4) ..... 4行目
	Public Const sqlSelLendItm4 As String = "" _
		& "SELECT " _
		& " LIS.PATIENT_NO, " _
		& " LIS.HSP_HISTORY_NO, " _
		& " LIS.CH_NO, " _
		& " @LENDITEM_CD4 AS LENDITEM_CD, " _
		& " LIS.OTHER2_COUNT AS RECEIPT_COUNT, " _
		& " LIS.OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " _
		& " LIS.OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " _
		& " TR.BYOREKI_NO, " _
		& " TR.DEPT_CD, " _
		& " TR.WARD_CD, " _
		& " CASE WHEN TR.START_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
		& " END AS START_DT, " _
		& " CASE WHEN TR.END_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
		& " END AS END_DT, " _
		& " TR.DOCTOR_CD, " _
		& " TR.START_CNL_CD, " _
		& " TR.END_CNL_CD, " _
		& " TR.END_OUTCOME_CD, " _
		& " TR.HSP_DAYS, " _
		& " TR.COMMENT" _
		& " FROM LORRIRIA_LENDITM LIS"

	'SELECT文（初回表示用）(3/4) ..... 5行目
	Public Const sqlSelLendItm5 As String = "" _
		& "SELECT " _
		& " LIS.PATIENT_NO, " _
		& " LIS.HSP_HISTORY_NO, " _
		& " LIS.CH_NO, " _
		& " @LENDITEM_CD5 AS LENDITEM_CD, " _
		& " LIS.OTHER3_COUNT AS RECEIPT_COUNT, " _
		& " LIS.OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " _
		& " LIS.OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " _
		& " TR.BYOREKI_NO, " _
		& " TR.DEPT_CD, " _
		& " TR.WARD_CD, " _
		& " CASE WHEN TR.START_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
		& " END AS START_DT, " _
		& " CASE WHEN TR.END_DT IS NULL " _
		& "  THEN '' " _
		& "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
		& " END AS END_DT, " _
		& " TR.DOCTOR_CD, " _
		& " TR.START_CNL_CD, " _
		& " TR.END_CNL_CD, " _
		& " TR.END_OUTCOME_CD, " _
		& " TR.HSP_DAYS, " _
		& " TR.COMMENT" _
		& " FROM LORRIRIA_LENDITM LIS"

	'SELECT文（初回表示用）(4/4) ..... 患者単位（初回登録）
	Public Const sqlSel_PATIENT As String = "" _
		& " LEFT JOIN (" _
		& "  SELECT DISTINCT" _
		& "    PATIENT_NO," _
		& "    '' AS BYOREKI_NO," _
		& "    '' AS DEPT_CD," _
		& "    '' AS WARD_CD," _
		& "    '' AS START_DT," _
		& "    '' AS END_DT," _
		& "    '' AS DOCTOR_CD," _
		& "    '' AS START_CNL_CD," _
		& "    '' AS END_CNL_CD," _
		& "    '' AS END_OUTCOME_CD," _
		& "    0 AS HSP_DAYS," _
		& "    '' AS COMMENT," _
		& "    0 AS HSP_HISTORY_NO," _
		& "    0 AS CH_NO" _
		& "  FROM LORRIRIA_HSP" _
		& " ) TR" _
		& "  ON  LIS.PATIENT_NO = TR.PATIENT_NO" _
		& " WHERE LIS.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
		& "  AND LIS.CH_NO = @CH_NO"

	'SELECT文（初回表示用）(4/4) ..... 入院単位
	Public Const sqlSel_HSP As String = "" _
		& " LEFT JOIN (" _
		& "  SELECT" _
		& "    HSP.PATIENT_NO," _
		& "    HSP.BYOREKI_NO," _
		& "    HSP.DEPT_CD," _
		& "    HSP.WARD_CD," _
		& "    HSP.HSP_DT AS START_DT," _
		& "    HSP.OUT_HSP_DT AS END_DT," _
		& "    HSP.DOCTOR_CD," _
		& "    HSP.HSP_CNL_CD AS START_CNL_CD," _
		& "    HSP.OUT_HSP_CNL_CD AS END_CNL_CD," _
		& "    HSP.OUT_HSP_OUTCOME_CD AS END_OUTCOME_CD," _
		& "    HSP.HSP_DAYS," _
		& "    CHS.COMMENT," _
		& "    HSP.HSP_HISTORY_NO," _
		& "    0 AS CH_NO" _
		& "  FROM LORRIRIA_HSP HSP" _
		& "  LEFT JOIN LORRIRIA_CH CHS" _
		& "   ON  HSP.PATIENT_NO = CHS.PATIENT_NO" _
		& "   AND HSP.HSP_HISTORY_NO = CHS.HSP_HISTORY_NO" _
		& "   AND CHS.MAIN_DPM_FLG = @CHECKBOX_FLG_ON" _
		& " ) TR" _
		& "  ON  LIS.PATIENT_NO = TR.PATIENT_NO" _
		& "  AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" _
		& " WHERE LIS.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
		& "  AND LIS.CH_NO = @CH_NO"

	'SELECT文（初回表示用）(4/4) ..... CH単位
	Public Const sqlSel_CH As String = "" _
		& " LEFT JOIN (" _
		& "  SELECT" _
		& "    PATIENT_NO," _
		& "    BYOREKI_NO," _
		& "    DEPT_CD," _
		& "    WARD_CD," _
		& "    START_DT," _
		& "    END_DT," _
		& "    DOCTOR_CD," _
		& "    START_CNL_CD," _
		& "    END_CNL_CD," _
		& "    END_OUTCOME_CD," _
		& "    HSP_DAYS," _
		& "    COMMENT," _
		& "    HSP_HISTORY_NO," _
		& "    CH_NO" _
		& "  FROM LORRIRIA_CH" _
		& " ) TR" _
		& "  ON  LIS.PATIENT_NO = TR.PATIENT_NO" _
		& "  AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" _
		& "  AND LIS.CH_NO = TR.CH_NO" _
		& " WHERE LIS.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
		& "  AND LIS.CH_NO = @CH_NO"

	'SELECT文（初回表示用）(1と2のJoinの最後)
	Public Const sqlSelEnd As String = "" _
		& " ) LI"

	'SELECT文（Where句追加用）
	Public Const sqlSel_Where As String = "" _
		& " WHERE LI.PATIENT_NO = @PATIENT_NO " _
		& "  AND L.LENDSERIAL_NO = @LENDSERIAL_NO"

	'SELECT文（部署変更反映用）
	Public Const sqlSelChange_Dept As String = "" _
		& "SELECT " _
		& " CH.DEPT_CD, " _
		& " DEP.DEPT_RNM " _
		& "FROM LORRIRIA_CH CH " _
		& "LEFT JOIN MTM_DEPT DEP " _
		& " ON  CH.DEPT_CD = DEP.DEPT_CD " _
		& "WHERE CH.PATIENT_NO = @PATIENT_NO " _
		& "  AND CH.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
		& "ORDER BY CH_NO"

	'SELECT文（サマリー管理区分反映用）1/3
	Public Const sqlSelSummaryInfo As String = "" _
		& " SELECT " _
		& "  LI.SUMMARY_MNGSTATUS_CD, " _
		& "  LIMS.MNGSTATUS1_RNM, " _
		& "  LI.SUMMARY_MAKER_CD, " _
		& "  STF.STAFF_NM" _
		& " FROM LORRIRIA_LENDITM LI" _
		& " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS" _
		& "  ON  LI.SUMMARY_MNGSTATUS_CD = LIMS.MNGSTATUS_CD" _
		& "  AND LIMS.LENDITEM_CD = @LENDITEM_CD2" _
		& " LEFT JOIN XTM_STAFF STF" _
		& "  ON  LI.SUMMARY_MAKER_CD = STF.STAFF_CD"

	'Join (2/3)
	Public Const sqlSelSummaryInfo_CH As String = "" _
		& " INNER JOIN LORRIRIA_CH CH" _
		& "  ON  LI.PATIENT_NO = CH.PATIENT_NO" _
		& "  AND LI.HSP_HISTORY_NO = CH.HSP_HISTORY_NO" _
		& "  AND LI.CH_NO = CH.CH_NO" _
		& "  AND CH.CH_NO > 0" _
		& "  AND CH.MAIN_DPM_FLG = @CHECKBOX_FLG_ON"

	'Where句 (3/3)
	Public Const sqlSelSummaryInfo_WHERE As String = "" _
		& " WHERE LI.PATIENT_NO = @PATIENT_NO " _
		& "  AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
		& "  AND LI.CH_NO > 0" _
		& " ORDER BY LI.CH_NO"


#End Region

End Class

'''<summary>
'''貸出品の情報
'''</summary>
Public NotInheritable Class datLENDITM

	'''<summary>処理モード</summary>
	Public enumMode As BRIVIVEL080F010.Enum_Mode
	'''<summary>種別コード</summary>
	Public LENDITEM_CD As String = Nothing
	'''<summary>患者ID</summary>
	Public PATIENT_NO As String = Nothing
	'''<summary>入院履歴番号</summary>
	Public HSP_HISTORY_NO As Integer = Nothing
	'''<summary>CH番号</summary>
	Public CH_NO As Integer = Nothing
	'''<summary>現在の行</summary>
	Public CNT As Integer = Nothing
	'''<summary>管理区分コード</summary>
	Public MNGSTATUS_CD As String = Nothing
	'''<summary>管理区分略名称</summary>
	Public MNGSTATUS_RNM As String = Nothing
	'''<summary>管理区分コード</summary>
	Public ARG_STATUS_CD As String = Nothing
	'''<summary>管理区分略名称</summary>
	Public ARG_STATUS_RNM As String = Nothing
	'''<summary>保管場所コード</summary>
	Public KEEPLCT_CD As String = Nothing
	'''<summary>保管場所略名称</summary>
	Public KEEPLCT_RNM As String = Nothing
	'''<summary>受領日付</summary>
	Public RECEIPT_DT As String = Nothing
	'''<summary>更新用フラグ</summary>
	Public SELECTUPDATE As Boolean = False
	'''<summary>貸出情報クラス</summary>
	Public clsLEND As datLEND

End Class

'''<summary>
'''貸出情報
'''</summary>
Public NotInheritable Class datLEND

	'''<summary>連番</summary>
	Public LENDSERIAL_NO As Integer = Nothing
	'''<summary>返却日付</summary>
	Public BACK_DT As String = Nothing
	'''<summary>返却予定日付</summary>
	Public EXPECTBACK_DT As String = Nothing
	'''<summary>貸出目的コード</summary>
	Public LENDAIM_CD As String = Nothing
	'''<summary>貸出目的略名称</summary>
	Public LENDAIM_RNM As String = Nothing
	'''<summary>発行日付</summary>
	Public ISSUE_DT As String = Nothing
	'''<summary>保存期限コード</summary>
	Public LCT_CD As String = Nothing
	'''<summary>貸出予定者区分</summary>
	Public BORROWER_DIV As String = Nothing
	'''<summary>貸出予定者ID</summary>
	Public BORROWER_CD As String = Nothing

End Class
