' Holds only constants, with no methods or state: column names for reading result rows, parameter
' names for binding, and two query texts built from those parameter names at compile time, so
' renaming a prm constant also renames its placeholder in the SQL. Either query needs all sixteen
' parameters bound before it runs (one patient number and five history, chart and item triples),
' because every placeholder is in the text whether or not its slot is in use. Rows from the
' lending query are then read back by the itm names.
Option Explicit On

''' <summary>
''' Field and parameter names for the lending check, plus two LORRIRIA_LEND queries for one patient and
''' up to five (history number, chart number, item code) triples. sqlSelLending returns only loans
''' with no return date, and sqlSelBacked returns only loans that have one, so no row appears in
''' both results. Dates come back as yyyy/mm/dd text (style 111), or as an empty string when null,
''' so a missing date reads as '' rather than DBNull.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL080F010


	'-------------------------------------------------------------------------------
	' 画面項目定数 
	'-------------------------------------------------------------------------------

	Public Const itmPATIENT_NO As String = "PATIENT_NO"
	''' <summary>
	''' Matches the HSP_HISTORY_NO column that both queries select. It is the only column
	''' sqlSelBacked returns, so that result tells whether returned loans exist and how many, not
	''' which item each belongs to.
	''' </summary>
	Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
	Public Const itmCH_NO As String = "CH_NO"
	Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
	''' <summary>
	''' LENDSERIAL_NO is selected by sqlSelLending but is not a filter parameter, so a single triple
	''' can match several loans that differ in serial number.
	''' </summary>
	Public Const itmLENDSERIAL_NO As String = "LENDSERIAL_NO"

	'-------------------------------------------------------------------------------
	' SQL文パラメタ定数 
	'-------------------------------------------------------------------------------

	Public Const prmPATIENT_NO As String = "@PATIENT_NO"
	''' <summary>
	''' The five triples are joined with OR, so a row matches when its history number, chart number
	''' and item code all equal any one slot. Binding the same triple into two slots gives the same
	''' rows as binding it once. Under standard null comparison, a slot bound to NULL matches
	''' nothing.
	''' </summary>
	Public Const prmHSP_HISTORY_NO1 As String = "@HSP_HISTORY_NO1"
	Public Const prmCH_NO1 As String = "@CH_NO1"
	Public Const prmLENDITEM_CD1 As String = "@LENDITEM_CD1"
	Public Const prmHSP_HISTORY_NO2 As String = "@HSP_HISTORY_NO2"
	Public Const prmCH_NO2 As String = "@CH_NO2"
	Public Const prmLENDITEM_CD2 As String = "@LENDITEM_CD2"
	Public Const prmHSP_HISTORY_NO3 As String = "@HSP_HISTORY_NO3"
	Public Const prmCH_NO3 As String = "@CH_NO3"
	Public Const prmLENDITEM_CD3 As String = "@LENDITEM_CD3"
	Public Const prmHSP_HISTORY_NO4 As String = "@HSP_HISTORY_NO4"
	Public Const prmCH_NO4 As String = "@CH_NO4"
	Public Const prmLENDITEM_CD4 As String = "@LENDITEM_CD4"
	Public Const prmHSP_HISTORY_NO5 As String = "@HSP_HISTORY_NO5"
	Public Const prmCH_NO5 As String = "@CH_NO5"
	''' <summary>
	''' In sqlSelLending the matched loans are joined to four master tables with LEFT JOIN. A loan
	''' whose item, aim, location or borrower division code has no master row is still returned,
	''' with that name column null.
	''' </summary>
	Public Const prmLENDITEM_CD5 As String = "@LENDITEM_CD5"

	'-------------------------------------------------------------------------------
	' SQL文定数 
	'-------------------------------------------------------------------------------

	''' <summary>
	''' SQL文定数：貸出情報取得(LORRIRIA_LEND)
	''' </summary>
	Public Const sqlSelLending As String = _
		"SELECT " _
			& " L.HSP_HISTORY_NO, " _
			& " L.CH_NO, " _
			& " L.LENDITEM_CD, " _
			& " L.LENDSERIAL_NO, " _
			& " L.SLIP_CD, " _
			& " LIM.LENDITEM_NM, " _
			& " LA.LENDAIM_NM, " _
			& " LIL.LCT_NM, " _
			& " CASE WHEN L.ISSUE_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, L.ISSUE_DT, 111) " _
			& " END AS ISSUE_DT, " _
			& " CASE WHEN L.EXPECTBACK_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " _
			& " END AS EXPECTBACK_DT, " _
			& " CASE WHEN L.URGEDBACK_DT IS NULL  " _
			& " THEN ''  " _
			& " ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) " _
			& " END AS URGEDBACK_DT, " _
			& " STD.STAFFDIV_NM, " _
			& " L.BORROWER_NM " _
		& " FROM LORRIRIA_LEND L" _
		& " LEFT JOIN MTM_LENDITEM LIM ON L.LENDITEM_CD = LIM.LENDITEM_CD" _
		& " LEFT JOIN MTM_LENDAIM	LA ON L.LENDAIM_CD = LA.LENDAIM_CD " _
		& " LEFT JOIN MTM_LENDITEM_LCT LIL ON L.LCT_CD = LIL.LCT_CD" _
		& " LEFT JOIN XTM_STAFFDIV STD ON L.BORROWER_DIV = STD.STAFFDIV_CD " _
		& " WHERE L.PATIENT_NO = " & prmPATIENT_NO _
		& "   AND " _
		& "  ( " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO1 _
		& "     AND L.CH_NO = " & prmCH_NO1 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD1 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO2 _
		& "     AND L.CH_NO = " & prmCH_NO2 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD2 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO3 _
		& "     AND L.CH_NO = " & prmCH_NO3 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD3 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO4 _
		& "     AND L.CH_NO = " & prmCH_NO4 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD4 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO5 _
		& "     AND L.CH_NO = " & prmCH_NO5 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD5 _
		& "    ) " _
		& "  ) " _
		& "  AND L.BACK_DT IS NULL" _
		& " ORDER BY L.LENDITEM_CD, L.SLIP_CD"


	''' <summary>
	''' SQL文定数：返却済確認(LORRIRIA_LEND)
	''' </summary>
	Public Const sqlSelBacked As String = _
		"SELECT " _
			& " L.HSP_HISTORY_NO" _
		& " FROM LORRIRIA_LEND L" _
		& " WHERE L.PATIENT_NO = " & prmPATIENT_NO _
		& "   AND " _
		& "  ( " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO1 _
		& "     AND L.CH_NO = " & prmCH_NO1 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD1 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO2 _
		& "     AND L.CH_NO = " & prmCH_NO2 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD2 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO3 _
		& "     AND L.CH_NO = " & prmCH_NO3 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD3 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO4 _
		& "     AND L.CH_NO = " & prmCH_NO4 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD4 _
		& "    ) " _
		& "   OR " _
		& "   ( " _
		& "        L.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO5 _
		& "     AND L.CH_NO = " & prmCH_NO5 _
		& "     AND L.LENDITEM_CD = " & prmLENDITEM_CD5 _
		& "    ) " _
		& "  ) " _
		& "  AND L.BACK_DT IS NOT NULL"

End Class
