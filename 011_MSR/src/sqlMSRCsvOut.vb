''' <summary>
''' Collects, as string constants, the SQL used to export search results to CSV. It covers pattern
''' and field-list queries keyed by screen, unit and pattern number, item-list queries, and SELECT,
''' JOIN, ORDER BY and column-conversion templates built around the work table MTW_SEARCH_WORK
''' aliased as w. The select templates take extra columns in {0}, joins in {1}, further conditions
''' in {2} and an order constant in {3}. Each join template is formatted with a table source and the
''' alias its columns are read through, and derived tables such as the lend-item and medical-cost
''' subqueries are passed in as table sources. Every statement keeps its @ names as placeholders, so
''' the caller must bind them, including the host-name parameter from sqlMSRCOMMON that limits w to
''' one host's rows.
''' </summary>
Public Class sqlMSRCsvOut

	' パラメタ
	Public Const prmSCREEN_CD		As String = "@SCREEN_CD"
	''' <summary>
	''' Screen code, unit code and pattern number together select one saved pattern; sqlSel_PTN and
	''' sqlSel_PTN_FIELD both compare all three, so a command running either must bind every one of
	''' these names.
	''' </summary>
	Public Const prmUNIT_CD			As String = "@UNIT_CD"
	Public Const prmPTN_NO			As String = "@PTN_NO"

	''' <summary>
	''' Formatted with a number to name a column of the sqlSel_PTN result, e.g.
	''' String.Format(itmREPEAT_COUNT, 3) gives REPEAT_COUNT3. That query selects REPEAT_COUNT1 to
	''' REPEAT_COUNT23 and REPEAT_COUNT31 only, so the number must be one of those.
	''' </summary>
	Public Const itmREPEAT_COUNT	As String = "REPEAT_COUNT{0}"
	''' <summary>
	''' Same scheme for the option flags: 1 gives OPT1_FLG, and sqlSel_PTN returns OPT1_FLG to
	''' OPT3_FLG.
	''' </summary>
	Public Const itmOPT_FLG			As String = "OPT{0}_FLG"
	Public Const itmDSP_NM			As String = "DSP_NM"
	''' <summary>
	''' The names from here to itmHSP_SPT match the column aliases of sqlSel_PTN_FIELD and
	''' sqlSel_FIELD, which return the same column list so one reader can handle rows from either;
	''' changing an alias in those queries means changing the matching constant too.
	''' </summary>
	Public Const itmTABLE_CD		As String = "TABLE_CD"
	Public Const itmTABLE_NM		As String = "TABLE_NM"
	''' <summary>
	''' TABLE_CD and FIELD_CD together identify a field: both field queries join
	''' MTM_SEARCH_CSV_FIELD on that pair.
	''' </summary>
	Public Const itmFIELD_CD		As String = "FIELD_CD"
	Public Const itmFIELD_NM		As String = "FIELD_NM"
	Public Const itmDSP_FIELD_NM	As String = "DSP_FIELD_NM"
	Public Const itmMASTER_NM		As String = "MASTER_NM"
	Public Const itmMST_FIELD_NM	As String = "MASTERFIELD_NM"
	''' <summary>
	''' Both field queries fill MASTERFIELD_RNM with MASTERFIELD_NM when no rename is stored, so a
	''' value read through this name is NULL only when both source columns are NULL.
	''' </summary>
	Public Const itmMST_FIELD_RNM	As String = "MASTERFIELD_RNM"
	Public Const itmCOMBINATION		As String = "COMBINATION"
	Public Const itmCONVERTING		As String = "CONVERTING"
	Public Const itmHSP_SPT			As String = "HSP_SPT"
	''' <summary>
	''' DSPORDER is returned by sqlASST1_ITM, sqlASST2_ITM and sqlINSPECT_ITM only; the other item
	''' queries do not select it.
	''' </summary>
	Public Const itmDSPORDER        As String = "DSPORDER"
    ''' <summary>
    ''' Only sqlINSPECT_ITM returns DOCTOR_NM.
    ''' </summary>
    Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
    ''' <summary>
    ''' MST_KEY exists only in sqlASST2_ITM, which renames that table's own ITEM_CD to MST_KEY and
    ''' puts SPT_FIELD_NM under ITEM_CD.
    ''' </summary>
    Public Const itmMST_KEY As String = "MST_KEY"

    ''' <summary>
    ''' Each item-list query returns ITEM_CD and ITEM_NM, aliasing differently named columns where
    ''' needed, and drops rows whose name is empty; a NULL name also fails the &lt;&gt; comparison,
    ''' so such rows are left out as well. None of these queries has an ORDER BY, so row order is up
    ''' to the database.
    ''' </summary>
    Public Const sqlHSP_ITM As String = "SELECT ITEM_CD,ITEM_NM FROM MTM_HSP_ITM WHERE ITEM_NM <> ''"
    ''' <summary>
    ''' INFECTION_CD and INFECTION_NM are renamed so the result reads like the other item lists.
    ''' </summary>
    Public Const sqlINFECTION_ITM As String = "SELECT INFECTION_CD AS ITEM_CD,INFECTION_NM AS ITEM_NM  FROM MTM_INFECTION WHERE INFECTION_NM <> ''"
    Public Const sqlMED_COST_ITM As String = "SELECT MED_COST_CD AS ITEM_CD,MED_COST_NM AS ITEM_NM FROM MTM_MED_COST_ITM WHERE MED_COST_NM <> ''"
    Public Const sqlOTHER_DEPT_ITM As String = "SELECT OTHER_DEPT_CD AS ITEM_CD,OTHER_DEPT_NM AS ITEM_NM FROM MTM_OTHER_DEPT WHERE OTHER_DEPT_NM <> ''"
    ''' <summary>
    ''' The two CB queries have the same shape as sqlHSP_ITM, reading MTM_CB_DIV_ITM and
    ''' MTM_CB_CHK_ITM.
    ''' </summary>
    Public Const selCB_DIV_ITM As String = "SELECT ITEM_CD,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''"
    Public Const selCB_CHK_ITM As String = "SELECT ITEM_CD,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''"
    ''' <summary>
    ''' Adds DSPORDER so a caller can sort the list itself.
    ''' </summary>
    Public Const sqlASST1_ITM As String = "SELECT ITEM_CD,ITEM_NM,DSPORDER FROM MTM_ASST1_ITM WHERE ITEM_NM <> ''"
    ''' <summary>
    ''' Here ITEM_CD in the result is SPT_FIELD_NM, not the table's code; the code comes back as
    ''' MST_KEY, so a reader keyed on ITEM_CD gets the field name.
    ''' </summary>
    Public Const sqlASST2_ITM As String = "SELECT ITEM_CD AS MST_KEY,SPT_FIELD_NM AS ITEM_CD,ITEM_NM,DSPORDER FROM MTM_ASST2_ITM WHERE ITEM_NM <> ''"
    ''' <summary>
    ''' Returns the inspection code as ITEM_CD, plus DOCTOR_NM and DSPORDER.
    ''' </summary>
    Public Const sqlINSPECT_ITM As String = "SELECT INSPECT_CD AS ITEM_CD,ITEM_NM,DOCTOR_NM,DSPORDER FROM MTM_INSPECT WHERE ITEM_NM <> ''"


    ' 抽出パターンから抽出項目と抽出条件をselect
    Public Const sqlSel_PTN As String =
					  "SELECT REPEAT_COUNT1 " _
					& ",REPEAT_COUNT2 " _
					& ",REPEAT_COUNT3 " _
					& ",REPEAT_COUNT4 " _
					& ",REPEAT_COUNT5" _
					& ",REPEAT_COUNT6 " _
					& ",REPEAT_COUNT7 " _
					& ",REPEAT_COUNT8 " _
					& ",REPEAT_COUNT9 " _
					& ",REPEAT_COUNT10" _
					& ",REPEAT_COUNT11" _
					& ",REPEAT_COUNT12" _
					& ",REPEAT_COUNT13" _
					& ",REPEAT_COUNT14" _
					& ",REPEAT_COUNT15" _
					& ",REPEAT_COUNT16" _
					& ",REPEAT_COUNT17" _
					& ",REPEAT_COUNT18" _
					& ",REPEAT_COUNT19" _
					& ",REPEAT_COUNT20" _
					& ",REPEAT_COUNT21" _
					& ",REPEAT_COUNT22" _
					& ",REPEAT_COUNT23" _
					& ",REPEAT_COUNT31" _
					& ",OPT1_FLG" _
					& ",OPT2_FLG" _
					& ",OPT3_FLG " _
					& " FROM MTM_SEARCH_CSV_PATTERN" _
					& " WHERE SCREEN_CD = " + prmSCREEN_CD _
					& "   AND UNIT_CD   = " + prmUNIT_CD _
					& "   AND PTN_NO    = " + prmPTN_NO

	' 抽出パターンから抽出項目をselect
	Public Const sqlSel_PTN_FIELD As String =
					  "SELECT f.TABLE_CD" _
					& ",t.TABLE_NM" _
					& ",f.FIELD_CD" _
					& ",f.FIELD_NM" _
					& ",f.DSP_FIELD_NM" _
					& ",f.MASTER_NM" _
					& ",f.MASTERFIELD_NM" _
					& ",CASE WHEN f.MASTERFIELD_RNM IS NULL THEN f.MASTERFIELD_NM ELSE f.MASTERFIELD_RNM END AS MASTERFIELD_RNM" _
					& ",f.COMBINATION" _
					& ",f.CONVERTING" _
					& ",f.HSP_SPT" _
					& ",'' AS ITEM_CD " _
					& " FROM MTM_SEARCH_CSV_PTN_FIELD	AS p" _
					& " INNER JOIN MTM_SEARCH_CSV_TBL	AS t	" _
					& " ON p.TABLE_CD = t.TABLE_CD" _
					& " INNER JOIN MTM_SEARCH_CSV_FIELD	AS f	" _
					& " ON p.TABLE_CD = f.TABLE_CD	" _
					& "AND p.FIELD_CD = f.FIELD_CD" _
					& " WHERE p.SCREEN_CD = " + prmSCREEN_CD _
					& "   AND p.UNIT_CD   = " + prmUNIT_CD _
					& "   AND p.PTN_NO    = " + prmPTN_NO _
					& "   AND f.NONDSP_FLG = 0" _
                    & " ORDER BY t.DSPORDER,p.CSV_NO,f.TABLE_CD,f.FIELD_CD"

	' 抽出可能テーブル、抽出可能項目をselect
	Public Const sqlSel_FIELD As String =
					  "SELECT f.TABLE_CD" _
					& ",t.TABLE_NM" _
					& ",f.FIELD_CD" _
					& ",f.FIELD_NM" _
					& ",f.DSP_FIELD_NM" _
					& ",f.MASTER_NM" _
					& ",f.MASTERFIELD_NM" _
					& ",CASE WHEN f.MASTERFIELD_RNM IS NULL THEN f.MASTERFIELD_NM ELSE f.MASTERFIELD_RNM END AS MASTERFIELD_RNM" _
					& ",f.COMBINATION" _
					& ",f.CONVERTING" _
					& ",f.HSP_SPT" _
					& ",'' AS ITEM_CD " _
					& " FROM MTM_SEARCH_CSV_TBL		AS t" _
					& " INNER JOIN MTM_SEARCH_CSV_FIELD	AS f	" _
					& " ON t.TABLE_CD = f.TABLE_CD" _
					& " WHERE f.NONDSP_FLG = 0"

	' CSVヘッダダミー
	Public Const HeaderBasic		As String = "患者番号"
	''' <summary>
	''' The header strings are comma-separated lists matching the key columns of the select
	''' templates: one name for selBASIC, two for selHSP, three for selCH.
	''' </summary>
	Public Const HeaderHSP			As String = "患者番号,入退院歴番号"
	Public Const HeaderCH			As String = "患者番号,入退院歴番号,科歴番号"
	''' <summary>
	''' HeaderSERIAL holds the same text as HeaderCH.
	''' </summary>
	Public Const HeaderSERIAL		As String = "患者番号,入退院歴番号,科歴番号"

	' 抽出SELECT文：患者単位
	' prmHostNm
	' derived_tbl
    ' orderBy
    Public Const selBASIC As String =
                      "SELECT w.PATIENT_NO {0} " _
                    & " FROM MTW_SEARCH_WORK AS w {1}" _
                    & " WHERE w.HOST_NM = " + sqlMSRCOMMON.prmHOST_NM + " {2} {3}"

    ' 抽出SELECT文：入退院歴単位
    ' prmHostNm
    ' derived_tbl
    ' orderBy
    Public Const selHSP As String =
					  "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO {0} " _
					& " FROM MTW_SEARCH_WORK AS w {1}" _
					& " WHERE w.HOST_NM = " + sqlMSRCOMMON.prmHOST_NM + "{2}{3}"

	' 抽出SELECT文：科歴単位
	' prmHostNm
	' derived_tbl
    ' orderBy
    Public Const selCH As String =
                      "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO {0} " _
    				& " FROM MTW_SEARCH_WORK AS w {1}" _
                    & " WHERE w.HOST_NM = " + sqlMSRCOMMON.prmHOST_NM + "{2}{3}"

    ' 抽出SELECT文：入退院歴科歴枝番単位（科歴単位補完用）
    ' prmHostNm
    ' derived_tbl
    ' orderBy
    Public Const selSERIAL2CH As String =
                      "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO {0} " _
                    & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                    & " FROM MTW_SEARCH_WORK" _
                    & " WHERE HOST_NM = " + sqlMSRCOMMON.prmHOST_NM _
                    & " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS w {1}" _
                    & " WHERE w.PATIENT_NO IS NOT NULL{2}{3}"

    ' 抽出SELECT文：入退院歴科歴枝番単位
    ' prmHostNm
    ' derived_tbl
    ' orderBy
    Public Const selSERIAL As String =
                      "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO,w.SERIAL_NO {0} " _
    				& " FROM MTW_SEARCH_WORK AS w {1}" _
                    & " WHERE w.HOST_NM = " + sqlMSRCOMMON.prmHOST_NM + "{2}{3}"

    ' SELECTのORDER BY
    ' 患者単位：患者番号
    Public Const orderBASIC As String = " ORDER BY w.OUT_ORDER,w.PATIENT_NO"

	' 入退院歴単位：患者毎、入院時期順、科順
	Public Const orderHSP As String = " ORDER BY w.OUT_ORDER,w.PATIENT_NO,w.HSP_HISTORY_NO"

	' 科歴単位：患者毎、入院時期順、科順
	Public Const orderCH As String = " ORDER BY w.OUT_ORDER,w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO"

	' 入退院歴科歴枝番単位：患者毎、入院時期順、科順、
	Public Const orderSERIAL As String = " ORDER BY w.OUT_ORDER,w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO,w.SERIAL_NO"

    ' WHEREの患者必須条件
    Public Const wherePatient As String = " AND {0}.PATIENT_NO IS NOT NULL"

    ' 行番号（疑似繰り返し）
    Public Const itmRowNum As String = "ROWNUM"
    ' 患者単位
    Public Const colRowNumBASIC As String = _
        ",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO" _
      & " ORDER BY {0}.HSP_HISTORY_NO,{0}.CH_NO{1}) AS ROWNUM"
    ''' <summary>
    ''' {0} is the alias whose keys are numbered, and {1} is appended straight after CH_NO inside
    ''' ORDER BY, so it must be empty or start with a comma. With {0}=c and {1}=",c.SERIAL_NO" the
    ''' text becomes ,ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY
    ''' c.CH_NO,c.SERIAL_NO) AS ROWNUM. Numbering restarts at 1 for each patient and admission,
    ''' unlike colRowNumBASIC, which restarts per patient only.
    ''' </summary>
    Public Const colRowNumHSP As String = _
        ",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO" _
      & " ORDER BY {0}.CH_NO{1}) AS ROWNUM"
    ''' <summary>
    ''' Here {1} is a prefix glued onto SERIAL_NO, not a list: {1}="OPE_" orders by
    ''' {0}.OPE_SERIAL_NO, while an empty {1} orders by {0}.SERIAL_NO. Numbering restarts per
    ''' patient, admission and department, so three rows under one CH_NO get ROWNUM 1, 2 and 3.
    ''' joinSerial uses the same prefix convention in its {2}.
    ''' </summary>
    Public Const colRowNumCH As String = _
        ",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO" _
      & " ORDER BY {0}.{1}SERIAL_NO) AS ROWNUM"

	' チェックボックス用（0:OFF 1:ON to 0:無 1:有）
    Public Const colConvCHK As String = "CASE {0} WHEN " + sqlMSRCOMMON.prmCHK_CD_ON _
                                                        + " THEN " + sqlMSRCOMMON.prmCHK_NM_ON _
                                                      + " WHEN " + sqlMSRCOMMON.prmCHK_CD_OFF _
                                                        + " THEN " + sqlMSRCOMMON.prmCHK_NM_OFF _
                                                      + " END"

    ' フラグ用（1だけ出力可 get NULL）
    Public Const colConvFLG As String = "CASE {0} WHEN " + sqlMSRCOMMON.prmFLG_CD_ON _
                                                        + " THEN " + sqlMSRCOMMON.prmFLG_NM_ON _
                                                      + " END"
	' 日付用 CONVERT(VARCHAR,"&日付列&" 
	Public Const colConvDT As String = "CONVERT(VARCHAR,{0},111)"

    ' 郵便番号 'XXX-XXXX'の形にする（最終項目アドレス1の可変をそれより後にすると間のスペースorZEROがうまく自動伸張しない）
    Public Const colConvZIPCD As String = "CASE WHEN {0} IS NULL OR LEN({0}) < 4" _
                                                    + " THEN {0}" _
                                                  + " ELSE SUBSTRING({0},1,3)" _
                                                     + " + '-' + SUBSTRING({0},4,LEN({0})-3) END"

	' マスタ用 LEFT JOIN
	Public Const joinMST As String = " LEFT JOIN {0} AS {1}" _
									   + " ON {2}"

	' マスタコンビネーション連結文
	Public Const joinMstCombination As String = "{0}.{2} = {1}.{2}"

	' JOIN：患者単位(MTW_SEARCH_WORK AS w)
	' LORRIRIA_PTN	AS p	ON w.PATIENT_NO = p.PATIENT_NO
    Public Const joinBASIC As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO"

    ' JOIN：入退院歴単位(MTW_SEARCH_WORK AS w)
    ' LORRIRIA_HSP	AS h	ON w.PATIENT_NO	  = h.PATIENT_NO
    '						   AND w.HSP_HISTORY_NO = h.HSP_HISTORY_NO
    Public Const joinHSP As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO" _
        & " AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO"

	' JOIN：入退院歴単位HOST_NM付(MTW_SEARCH_WORK AS w)
	' LORRIRIA_HSP	AS h	ON w.PATIENT_NO	  = h.PATIENT_NO
	'						   AND w.HSP_HISTORY_NO = h.HSP_HISTORY_NO
	'						   AND w.HOST_NM		= h.HOST_NM
	Public Const joinHSPHOST As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO" _
        & " AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO" _
        & " AND w.HOST_NM = {1}.HOST_NM"

	' JOIN：科テーブル科番号0を指定(MTW_SEARCH_WORK AS w)
	' LORRIRIA_CH	AS c	 ON w.PATIENT_NO	 = c.PATIENT_NO
	'						  AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO
	'						  AND w.CH_NO		   = c.CH_NO
	Public Const joinCHZERO As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO" _
        & " AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO" _
        & " AND 0 = {1}.CH_NO"

    ' JOIN：科テーブル(MTW_SEARCH_WORK AS w)
    ' LORRIRIA_CH	AS c	 ON w.PATIENT_NO	 = c.PATIENT_NO
    '						  AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO
    '						  AND w.CH_NO		   = c.CH_NO
    Public Const joinCH As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO" _
        & " AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO" _
        & " AND w.CH_NO = {1}.CH_NO"

    ' JOIN：SERIALテーブル(MTW_SEARCH_WORK AS w)
    ' LORRIRIA_OPE	as o	ON w.PATIENT_NO		= o.PATIENT_NO
    '						   AND w.HSP_HISTORY_NO = o.HSP_HISTORY_NO
    '						   AND w.CH_NO			= o.CH_NO
    '						   AND w.SERIAL_NO		= o.OPE_SERIAL_NO
    Public Const joinSerial As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO" _
        & " AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO" _
        & " AND w.CH_NO = {1}.CH_NO" _
        & " AND w.SERIAL_NO = {1}.{2}SERIAL_NO"

    ' JOIN：転科新入退院歴テーブル(MTW_SEARCH_WORK AS w)
    Public Const joinNewHsp As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO		= {1}.PATIENT_NO" _
          & " AND w.NEW_HSP_NO		= {1}.HSP_HISTORY_NO"

    ' JOIN：転科新科テーブル(MTW_SEARCH_WORK AS w)
    Public Const joinNewCH As String _
        = " LEFT JOIN {0} ON w.PATIENT_NO		= {1}.PATIENT_NO" _
          & " AND w.NEW_HSP_NO		= {1}.HSP_HISTORY_NO" _
          & " AND w.NEW_CH		= {1}.CH_NO"

	' JOIN：転科新科テーブル
	Public Const tblNewChSp As String = "NEW_CH"
	''' <summary>
	''' Has no format slots and fixes both the table, LORRIRIA_CH, and its alias, tblNewChSp, so it
	''' is appended as is, at most once per statement, and its columns are read as NEW_CH.column. It
	''' matches on w.NEW_HSP_NO and w.NEW_CH_NO; work rows with no matching department row keep
	''' NULLs through the LEFT JOIN.
	''' </summary>
	Public Const joinNewChSp As String =
							" LEFT JOIN LORRIRIA_CH AS " + tblNewChSp _
								   + " ON w.PATIENT_NO	= " + tblNewChSp + ".PATIENT_NO" _
								  + " AND w.NEW_HSP_NO	= " + tblNewChSp + ".HSP_HISTORY_NO" _
                                  + " AND w.NEW_CH_NO	= " + tblNewChSp + ".CH_NO"

    ' 転科単位
    Public Const tblDeptChange As String = "DEPT_CHANGE{0}"

    ''' <summary>
    ''' Numbers, per patient and admission in CH_NO order, the department rows that either started
    ''' with a transfer-in code or ended with a transfer-out code. The admission is taken from
    ''' w.NEW_HSP_NO, not w.HSP_HISTORY_NO. The parentheses keep the host filter applied to both
    ''' halves of the OR. Work rows are first grouped to one per patient and new admission, so each
    ''' department row is numbered once.
    ''' </summary>
    Public Const sqlSubDeptChangeB As String =
                                 "SELECT  LORRIRIA_CH.PATIENT_NO" _
                                & ",LORRIRIA_CH.HSP_HISTORY_NO" _
                                & ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO" _
                                & " ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" _
                                & ",DEPT_CD" _
                                & ",START_DT " _
                      & " FROM ( SELECT PATIENT_NO,NEW_HSP_NO,HOST_NM FROM MTW_SEARCH_WORK GROUP BY PATIENT_NO,NEW_HSP_NO,HOST_NM ) AS MTW_SEARCH_WORK" _
                      & " INNER JOIN LORRIRIA_CH" _
                      & "                   ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" _
                      & "                                     AND MTW_SEARCH_WORK.NEW_HSP_NO		= LORRIRIA_CH.HSP_HISTORY_NO" _
                      & " INNER JOIN MTM_HSP_CNL" _
                      & "              ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD " _
                      & " LEFT JOIN MTM_OUT_HSP_CNL" _
                      & "          ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                      & " WHERE MTW_SEARCH_WORK.HOST_NM		= " + sqlMSRCOMMON.prmHOST_NM _
                      & "   AND ( MTM_HSP_CNL.FIXED_CD		= " + prmFIXED_DEPT_CHANGE_HSP _
                      & "		 OR MTM_OUT_HSP_CNL.FIXED_CD	= " + prmFIXED_DEPT_CHANGE_OUT _
                      & "		  )"

    Public Const sqlSubDeptChangeH As String =
                                 "SELECT  LORRIRIA_CH.PATIENT_NO" _
                                & ",LORRIRIA_CH.HSP_HISTORY_NO" _
                                & ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO" _
                                & " ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" _
                                & ",DEPT_CD" _
                                & ",START_DT " _
                      & " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO " _
                      & " FROM MTW_SEARCH_WORK" _
                      & " WHERE HOST_NM = " + sqlMSRCOMMON.prmHOST_NM _
                      & " GROUP BY  PATIENT_NO,HSP_HISTORY_NO ) AS MTW_SEARCH_WORK" _
                      & " INNER JOIN LORRIRIA_CH" _
                      & "                   ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" _
                      & "                                     AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" _
                      & " INNER JOIN MTM_HSP_CNL" _
                      & "              ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD " _
                      & " LEFT JOIN MTM_OUT_HSP_CNL" _
                      & "          ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                      & " WHERE MTM_HSP_CNL.FIXED_CD		= " + prmFIXED_DEPT_CHANGE_HSP _
                      & "	   OR MTM_OUT_HSP_CNL.FIXED_CD  = " + prmFIXED_DEPT_CHANGE_OUT

    ''' <summary>
    ''' {1} is one of the department-change subqueries, wrapped in parentheses as a derived table;
    ''' {0} is a number used both in the alias DEPT_CHANGE{0} and as the ROW_NO to match; {2} is the
    ''' alias supplying PATIENT_NO and HSP_HISTORY_NO. For example, {0}=2, {1}=sqlSubDeptChangeH and
    ''' {2}=w join, as DEPT_CHANGE2, the second numbered row of w's admission, and tblDeptChange
    ''' formatted with 2 names the same alias. Each number can be joined once per statement, and the
    ''' subquery's @ parameters become parameters of the outer command.
    ''' </summary>
    Public Const joinDeptChange As String =
                            " LEFT JOIN ({1}) AS DEPT_CHANGE{0} " _
                                 + " ON {2}.PATIENT_NO		= DEPT_CHANGE{0}.PATIENT_NO" _
                                + " AND {2}.HSP_HISTORY_NO	= DEPT_CHANGE{0}.HSP_HISTORY_NO" _
                                + " AND {0}					= DEPT_CHANGE{0}.ROW_NO"

    ''' <summary>
    ''' Alias under which joinDeptChangeFrom exposes the earlier department row.
    ''' </summary>
    Public Const tblDeptChangeFrom As String = "DEPT_CHANGE_F"
    ''' <summary>
    ''' Bound to the fixed code that MTM_OUT_HSP_CNL.FIXED_CD is compared against, here and in both
    ''' department-change subqueries. Visual Basic lets constants refer to ones declared later in
    ''' the class, so their order here does not matter.
    ''' </summary>
    Public Const prmFIXED_DEPT_CHANGE_OUT As String = "@FIXED_DEPT_CHANGE_OUT"
	Public Const joinDeptChangeFrom As String =
							" LEFT JOIN LORRIRIA_CH AS " + tblDeptChangeFrom _
									  + "		   ON w.PATIENT_NO		= " + tblDeptChangeFrom + ".PATIENT_NO" _
						              + "		  AND w.HSP_HISTORY_NO	= " + tblDeptChangeFrom + ".HSP_HISTORY_NO" _
                                      + "		  AND (SELECT MAX(A.CH_NO) " _
                                        + " FROM LORRIRIA_CH AS A" _
                                        + " INNER JOIN MTM_OUT_HSP_CNL" _
                                        + "			ON A.END_CNL_CD		  = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                        + "		 WHERE A.PATIENT_NO       = w.PATIENT_NO" _
                                        + "		   AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO" _
                                        + "		   AND A.CH_NO			  < w.CH_NO" _
                                        + "		   AND MTM_OUT_HSP_CNL.FIXED_CD = " + prmFIXED_DEPT_CHANGE_OUT _
                                        + " ) = " + tblDeptChangeFrom + ".CH_NO"

    ''' <summary>
    ''' Alias under which joinDeptChangeTo exposes the later department row.
    ''' </summary>
    Public Const tblDeptChangeTo As String = "DEPT_CHANGE_T"
    ''' <summary>
    ''' Compared with MTM_HSP_CNL.FIXED_CD, the code mapped from a department row's start code.
    ''' </summary>
    Public Const prmFIXED_DEPT_CHANGE_HSP As String = "@FIXED_DEPT_CHANGE_HSP"
	Public Const joinDeptChangeTo As String =
							" LEFT JOIN LORRIRIA_CH AS " + tblDeptChangeTo _
									  + "		   ON w.PATIENT_NO		= " + tblDeptChangeTo + ".PATIENT_NO" _
									  + "		  AND w.HSP_HISTORY_NO	= " + tblDeptChangeTo + ".HSP_HISTORY_NO" _
                                      + "		  AND (SELECT MIN(A.CH_NO) " _
                                        + " FROM LORRIRIA_CH AS A" _
                                        + " INNER JOIN MTM_HSP_CNL" _
                                        + "			ON A.START_CNL_CD	  = MTM_HSP_CNL.HSP_CNL_CD" _
                                        + "		 WHERE A.PATIENT_NO       = w.PATIENT_NO" _
                                        + "		   AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO" _
                                        + "		   AND A.CH_NO			  > w.CH_NO" _
                                        + "		   AND MTM_HSP_CNL.FIXED_CD = " + prmFIXED_DEPT_CHANGE_HSP _
                                        + " ) = " + tblDeptChangeTo + ".CH_NO"


	' 主疾病用
	Public Const tblMainDisease As String = "MAIN_DISEASE"
    ''' <summary>
    ''' The IN subquery takes every MTM_DISEASE_DIV code whose FIXED_CD equals this parameter, so
    ''' several division codes can count as main disease.
    ''' </summary>
    Public Const prmFIXED_MAINDISEASE As String = "@FIXED_MAINDISEASE"
    ''' <summary>
    ''' {0} is the alias whose patient, admission and department keys are matched; the join alias is
    ''' fixed to MAIN_DISEASE, equal to tblMainDisease. The LEFT JOIN yields one output row per
    ''' matching disease row, so a department with two disease rows in listed divisions appears
    ''' twice, and a department with none keeps NULL disease columns.
    ''' </summary>
    Public Const joinMainDisease As String =
          " LEFT JOIN LORRIRIA_DISEASE AS MAIN_DISEASE " _
        & " ON {0}.PATIENT_NO		= MAIN_DISEASE.PATIENT_NO" _
        & " AND {0}.HSP_HISTORY_NO	= MAIN_DISEASE.HSP_HISTORY_NO" _
        & " AND {0}.CH_NO			= MAIN_DISEASE.CH_NO" _
        & " AND MAIN_DISEASE.DISEASE_DIV IN (SELECT DISEASE_DIV_CD " _
        & " FROM MTM_DISEASE_DIV WHERE FIXED_CD =" + prmFIXED_MAINDISEASE + ")"

	' 死亡原因用
	Public Const tblDeathDisease As String = "DEATH_DISEASE"
	''' <summary>
	''' Matched on patient only, through the alias in {0}, plus the flag column equal to the bound
	''' on code. With no admission condition, every flagged disease row of the patient, from any
	''' admission, produces its own output row.
	''' </summary>
	Public Const joinDeathDisease As String = _
		" LEFT JOIN LORRIRIA_DISEASE AS DEATH_DISEASE " _
			 + " ON {0}.PATIENT_NO		= DEATH_DISEASE.PATIENT_NO" _
			+ " AND " + sqlMSRCOMMON.prmFLG_CD_ON + " = DEATH_DISEASE.DEATH_DISEASE_FLG"

	' 直接原因用
	Public Const tblDeathDiseaseDirect As String = "DEATH_DISEASE_DIRECT"
	''' <summary>
	''' Same shape as joinDeathDisease but tests DIRECT_DEATH_DISEASE_FLG under the alias
	''' DEATH_DISEASE_DIRECT, so both joins can sit in one statement.
	''' </summary>
	Public Const joinDeathDiseaseDirect As String = _
		" LEFT JOIN LORRIRIA_DISEASE AS DEATH_DISEASE_DIRECT " _
			 + " ON {0}.PATIENT_NO		= DEATH_DISEASE_DIRECT.PATIENT_NO" _
			+ " AND " + sqlMSRCOMMON.prmFLG_CD_ON + " = DEATH_DISEASE_DIRECT.DIRECT_DEATH_DISEASE_FLG"

	' 手術名マスタ用
	Public Const tblOpeDisease As String = "OPE_DISEASE"
	''' <summary>
	''' {0} is the alias carrying SPT_DISEASE_MNG_DIV1 and SPT_DISEASE_MNG_NO, looked up in
	''' MTM_DISEASE by MNG_DIV and MNG_NO; when either key is NULL or unmatched, the OPE_DISEASE
	''' columns are NULL.
	''' </summary>
	Public Const joinOpeDisease As String =
		" LEFT JOIN MTM_DISEASE AS OPE_DISEASE " _
			 + " ON {0}.SPT_DISEASE_MNG_DIV1	=" + tblOpeDisease + ".MNG_DIV" _
			+ " AND {0}.SPT_DISEASE_MNG_NO		=" + tblOpeDisease + ".MNG_NO"

    ' JOIN：手術術者(MTW_SEARCH_WORK AS w)
    Public Const tblLorririaOpe As String = "LORRIRIA_OPE"

    ' JOIN：手術術者(MTW_SEARCH_WORK AS w)
    Public Const joinOpeDocter As String =
          " LEFT JOIN " _
            + "(SELECT LORRIRIA_OPE.PATIENT_NO" _
            + ",LORRIRIA_OPE.HSP_HISTORY_NO" _
            + ",LORRIRIA_OPE.CH_NO" _
            + ",LORRIRIA_OPE.OPE_SERIAL_NO" _
            + ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_OPE.PATIENT_NO,LORRIRIA_OPE.HSP_HISTORY_NO,LORRIRIA_OPE.CH_NO" _
            + " ORDER BY LORRIRIA_OPE.OPE_SERIAL_NO) AS ROWNUM" _
            + "  FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
            + " FROM MTW_SEARCH_WORK" _
            + " WHERE HOST_NM = " + sqlMSRCOMMON.prmHOST_NM _
            + " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO ) AS w2" _
            + " INNER JOIN LORRIRIA_OPE" _
            + "    ON w2.PATIENT_NO			= LORRIRIA_OPE.PATIENT_NO" _
            + "   AND w2.HSP_HISTORY_NO		= LORRIRIA_OPE.HSP_HISTORY_NO" _
            + "   AND w2.CH_NO				= LORRIRIA_OPE.CH_NO) AS OPE_DOCTER" _
            + "    ON w.PATIENT_NO						= OPE_DOCTER.PATIENT_NO" _
            + "   AND w.HSP_HISTORY_NO					= OPE_DOCTER.HSP_HISTORY_NO" _
            + "   AND w.CH_NO							= OPE_DOCTER.CH_NO" _
            + "  LEFT JOIN {1}" _
            + "    ON OPE_DOCTER.PATIENT_NO				= {1}.PATIENT_NO" _
            + "  AND OPE_DOCTER.HSP_HISTORY_NO			= {1}.HSP_HISTORY_NO" _
            + "  AND OPE_DOCTER.CH_NO					= {1}.CH_NO" _
            + "  AND OPE_DOCTER.OPE_SERIAL_NO			= {1}.OPE_SERIAL_NO"

    ' JOIN：手術実施日情報用JOIN
    Public Const joinOpeDocterSerial As String =
            "  LEFT JOIN {0} " _
            + "  ON w.PATIENT_NO				= {0}.PATIENT_NO" _
            + "  AND w.HSP_HISTORY_NO			= {0}.HSP_HISTORY_NO" _
            + "  AND w.CH_NO					= {0}.CH_NO" _
            + "  AND w.SERIAL_NO				= {0}.OPE_SERIAL_NO"

    ' 行番号（実施日連番）
    Public Const itmRowNumS As String = "ROWNUM_S"
    ''' <summary>
    ''' Used with joinOpeDocter, whose OPE_DOCTER derived table numbers each operation per patient,
    ''' admission and department by OPE_SERIAL_NO as ROWNUM. That template fills only {1}, though
    ''' String.Format still needs an argument at position 0. Here {0} is that per-operation table
    ''' and {1} a SERIAL_NO prefix, as in colRowNumCH. The list repeats ROWNUM and adds ROWNUM_S,
    ''' which numbers rows of {0} within one operation: operations 1 and 2 get ROWNUM 1 and 2, and
    ''' two rows of {0} under operation 2 get ROWNUM_S 1 and 2.
    ''' </summary>
    Public Const colRowNumOpeDoc As String = _
                 ",ROWNUM,ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO,{0}.OPE_SERIAL_NO" _
               & " ORDER BY {0}.{1}SERIAL_NO ) AS ROWNUM_S"
    ''' <summary>
    ''' Variant for joinOpeDocterSerial, where w.SERIAL_NO already equals {0}.OPE_SERIAL_NO. Instead
    ''' of ROWNUM it returns that operation serial as SERIAL_NO, with ROWNUM_S numbered the same
    ''' way.
    ''' </summary>
    Public Const colRowNumOpeDocSerial As String = _
                 ",{0}.OPE_SERIAL_NO AS SERIAL_NO,ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO,{0}.OPE_SERIAL_NO" _
               & " ORDER BY {0}.{1}SERIAL_NO ) AS ROWNUM_S"

    ''' <summary>
    ''' Appended after an ORDER BY constant, so it starts with a comma. orderCH followed by this,
    ''' formatted with {0}=x and an empty {1}, ends in ,w.CH_NO,x.OPE_SERIAL_NO,x.SERIAL_NO, which
    ''' keeps an operation's rows together in serial order.
    ''' </summary>
    Public Const orderOpeDoc As String = ",{0}.OPE_SERIAL_NO,{0}.{1}SERIAL_NO "

    ''' <summary>
    ''' Table name reused as the alias in joinLorririaCbSb.
    ''' </summary>
    Public Const tblLORRIRIA_CB_SB As String = "LORRIRIA_CB_SB"
    ''' <summary>
    ''' {0} is the alias carrying CB_SERIAL_NO. The literal table name doubles as the alias, so it
    ''' must stay equal to tblLORRIRIA_CB_SB, and the join can appear once per statement.
    ''' </summary>
    Public Const joinLorririaCbSb As String = _
          " LEFT JOIN LORRIRIA_CB_SB " _
            + " ON {0}.PATIENT_NO		= LORRIRIA_CB_SB.PATIENT_NO" _
            + " AND {0}.HSP_HISTORY_NO = LORRIRIA_CB_SB.HSP_HISTORY_NO" _
            + " AND {0}.CH_NO			= LORRIRIA_CB_SB.CH_NO" _
            + " AND {0}.CB_SERIAL_NO	= LORRIRIA_CB_SB.CB_SERIAL_NO"

    ' 現在貸出用結合
    Public Const joinLorririaLendPlus As String =
          " AND @LENDITEM_CD = {0}.LENDITEM_CD" _
        + " AND {0}.BACK_DT IS NULL"

    ' 貸出物品最新１件用
    Public Const joinLorririaLendMyPlus As String =
          " AND @LENDITEM_CD = {0}.LENDITEM_CD"

    ' 貸出先情報
    Public Const prmITEM_M As String = "@LENDITEM_M"
    Public Const prmITEM_S As String = "@LENDITEM_S"
    Public Const prmITEM_1 As String = "@LENDITEM_1"
    Public Const prmITEM_2 As String = "@LENDITEM_2"
    Public Const prmITEM_3 As String = "@LENDITEM_3"
    Public Const prmUNIT_VALC As String = "@LENDUNIT_VALC"
    Public Const prmUNIT_VALH As String = "@LENDUNIT_VALH"
    Public Const prmUNIT_VALB As String = "@LENDUNIT_VALB"
    Public Const prmUNIT_M As String = "@LENDUNIT_M"
    Public Const prmUNIT_S As String = "@LENDUNIT_S"
    Public Const prmUNIT_1 As String = "@LENDUNIT_1"
    Public Const prmUNIT_2 As String = "@LENDUNIT_2"
    Public Const prmUNIT_3 As String = "@LENDUNIT_3"
    Private Const sqlCASE_UNIT_S As String = ",CASE "
    ''' <summary>
    ''' The ic. prefix fixes the alias a derived table must give its department-level
    ''' LORRIRIA_LENDITM join. In tblLORRIRIA_LENDITM_C that join is INNER, over work rows with
    ''' HSP_HISTORY_NO and CH_NO above 0, so only departments that have a lend row come out; in the
    ''' _H version, ic is the row of the admission's department flagged as main.
    ''' </summary>
    Private Const sqlCASE_UNIT_C As String = " WHEN " + prmUNIT_VALC + " THEN ic."
    ''' <summary>
    ''' The ih. prefix needs an admission-level join with CH_NO 0. tblLORRIRIA_LENDITM_H joins it
    ''' INNER, so admissions without such a row are absent, while the _C version joins it LEFT.
    ''' </summary>
    Private Const sqlCASE_UNIT_H As String = " WHEN " + prmUNIT_VALH + " THEN ih."
    ''' <summary>
    ''' The ib. prefix needs the patient-level join with both numbers 0; only tblLORRIRIA_LENDITM_B
    ''' joins it INNER, and that version uses no other branch.
    ''' </summary>
    Private Const sqlCASE_UNIT_B As String = " WHEN " + prmUNIT_VALB + " THEN ib."
    ''' <summary>
    ''' The column name written after this fragment becomes the output alias, and the padding spaces
    ''' after each column name keep it apart from the next WHEN. A derived table omits a level by
    ''' leaving its fragment out, as the _H version does for ic in every group but SUMMARY_, so a
    ''' unit value naming that level falls to ELSE NULL.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "

    ' 貸出先情報1行
    Public Const tblLORRIRIA_LENDITM_C As String =
        "(SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_C _
          & "RECORD_COUNT         " + sqlCASE_UNIT_H _
          & "RECORD_COUNT         " + sqlCASE_UNIT_B _
          & "RECORD_COUNT         " + sqlCASE_UNIT_E _
          & "RECORD_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_C _
          & "RECORD_RECEIPT_DT    " + sqlCASE_UNIT_H _
          & "RECORD_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "RECORD_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "RECORD_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_C _
          & "RECORD_RECIPIENT_CD  " + sqlCASE_UNIT_H _
          & "RECORD_RECIPIENT_CD  " + sqlCASE_UNIT_B _
          & "RECORD_RECIPIENT_CD  " + sqlCASE_UNIT_E _
          & "RECORD_RECIPIENT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_C _
          & "RECORD_KEEPLCT_CD    " + sqlCASE_UNIT_H _
          & "RECORD_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "RECORD_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "RECORD_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_C _
          & "RECORD_ARG_STATUS_CD " + sqlCASE_UNIT_H _
          & "RECORD_ARG_STATUS_CD " + sqlCASE_UNIT_B _
          & "RECORD_ARG_STATUS_CD " + sqlCASE_UNIT_E _
          & "RECORD_ARG_STATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_C _
          & "RECORD_MNGSTATUS_CD  " + sqlCASE_UNIT_H _
          & "RECORD_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "RECORD_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "RECORD_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_COUNT        " + sqlCASE_UNIT_H _
          & "SUMMARY_COUNT        " + sqlCASE_UNIT_B _
          & "SUMMARY_COUNT        " + sqlCASE_UNIT_E _
          & "SUMMARY_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_RECEIPT_DT   " + sqlCASE_UNIT_H _
          & "SUMMARY_RECEIPT_DT   " + sqlCASE_UNIT_B _
          & "SUMMARY_RECEIPT_DT   " + sqlCASE_UNIT_E _
          & "SUMMARY_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_KEEPLCT_CD   " + sqlCASE_UNIT_H _
          & "SUMMARY_KEEPLCT_CD   " + sqlCASE_UNIT_B _
          & "SUMMARY_KEEPLCT_CD   " + sqlCASE_UNIT_E _
          & "SUMMARY_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_MAKER_CD     " + sqlCASE_UNIT_H _
          & "SUMMARY_MAKER_CD     " + sqlCASE_UNIT_B _
          & "SUMMARY_MAKER_CD     " + sqlCASE_UNIT_E _
          & "SUMMARY_MAKER_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_MNGSTATUS_CD " + sqlCASE_UNIT_H _
          & "SUMMARY_MNGSTATUS_CD " + sqlCASE_UNIT_B _
          & "SUMMARY_MNGSTATUS_CD " + sqlCASE_UNIT_E _
          & "SUMMARY_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_APPROVAL_DT  " + sqlCASE_UNIT_H _
          & "SUMMARY_APPROVAL_DT  " + sqlCASE_UNIT_B _
          & "SUMMARY_APPROVAL_DT  " + sqlCASE_UNIT_E _
          & "SUMMARY_APPROVAL_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_C _
          & "OTHER1_COUNT         " + sqlCASE_UNIT_H _
          & "OTHER1_COUNT         " + sqlCASE_UNIT_B _
          & "OTHER1_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER1_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_C _
          & "OTHER1_RECEIPT_DT    " + sqlCASE_UNIT_H _
          & "OTHER1_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "OTHER1_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER1_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_C _
          & "OTHER1_KEEPLCT_CD    " + sqlCASE_UNIT_H _
          & "OTHER1_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "OTHER1_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER1_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_C _
          & "OTHER1_MNGSTATUS_CD  " + sqlCASE_UNIT_H _
          & "OTHER1_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "OTHER1_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER1_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_C _
          & "OTHER2_COUNT         " + sqlCASE_UNIT_H _
          & "OTHER2_COUNT         " + sqlCASE_UNIT_B _
          & "OTHER2_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER2_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_C _
          & "OTHER2_RECEIPT_DT    " + sqlCASE_UNIT_H _
          & "OTHER2_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "OTHER2_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER2_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_C _
          & "OTHER2_KEEPLCT_CD    " + sqlCASE_UNIT_H _
          & "OTHER2_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "OTHER2_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER2_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_C _
          & "OTHER2_MNGSTATUS_CD  " + sqlCASE_UNIT_H _
          & "OTHER2_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "OTHER2_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER2_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_C _
          & "OTHER3_COUNT         " + sqlCASE_UNIT_H _
          & "OTHER3_COUNT         " + sqlCASE_UNIT_B _
          & "OTHER3_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER3_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_C _
          & "OTHER3_RECEIPT_DT    " + sqlCASE_UNIT_H _
          & "OTHER3_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "OTHER3_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER3_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_C _
          & "OTHER3_KEEPLCT_CD    " + sqlCASE_UNIT_H _
          & "OTHER3_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "OTHER3_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER3_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_C _
          & "OTHER3_MNGSTATUS_CD  " + sqlCASE_UNIT_H _
          & "OTHER3_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "OTHER3_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER3_MNGSTATUS_CD" _
        & "  FROM " _
        & "(SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
        & " FROM MTW_SEARCH_WORK" _
        & " WHERE HOST_NM = " + sqlMSRCOMMON.prmHOST_NM _
        & "   AND HSP_HISTORY_NO	> 0" _
        & "   AND CH_NO				> 0" _
        & " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO ) AS r" _
        & " INNER JOIN LORRIRIA_LENDITM  AS ic	" _
        & " ON r.PATIENT_NO		    = ic.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
        & "									AND r.CH_NO				    = ic.CH_NO" _
        & "  LEFT JOIN LORRIRIA_LENDITM	AS ih	" _
        & " ON r.PATIENT_NO		    = ih.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
        & "									AND 0					    = ih.CH_NO" _
        & "  LEFT JOIN LORRIRIA_LENDITM	AS ib	" _
        & " ON r.PATIENT_NO		    = ib.PATIENT_NO" _
        & "									AND 0					    = ib.HSP_HISTORY_NO" _
        & "									AND 0					    = ib.CH_NO) AS LORRIRIA_LENDITM"

    ' 貸出先情報1行 入院用
    Public Const tblLORRIRIA_LENDITM_H As String =
        "(SELECT ih.PATIENT_NO,ih.HSP_HISTORY_NO,ih.CH_NO" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_H _
          & "RECORD_COUNT         " + sqlCASE_UNIT_B _
          & "RECORD_COUNT         " + sqlCASE_UNIT_E _
          & "RECORD_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_H _
          & "RECORD_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "RECORD_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "RECORD_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_H _
          & "RECORD_RECIPIENT_CD  " + sqlCASE_UNIT_B _
          & "RECORD_RECIPIENT_CD  " + sqlCASE_UNIT_E _
          & "RECORD_RECIPIENT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_H _
          & "RECORD_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "RECORD_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "RECORD_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_H _
          & "RECORD_ARG_STATUS_CD " + sqlCASE_UNIT_B _
          & "RECORD_ARG_STATUS_CD " + sqlCASE_UNIT_E _
          & "RECORD_ARG_STATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_H _
          & "RECORD_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "RECORD_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "RECORD_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_COUNT        " + sqlCASE_UNIT_H _
          & "SUMMARY_COUNT        " + sqlCASE_UNIT_B _
          & "SUMMARY_COUNT        " + sqlCASE_UNIT_E _
          & "SUMMARY_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_RECEIPT_DT   " + sqlCASE_UNIT_H _
          & "SUMMARY_RECEIPT_DT   " + sqlCASE_UNIT_B _
          & "SUMMARY_RECEIPT_DT   " + sqlCASE_UNIT_E _
          & "SUMMARY_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_KEEPLCT_CD   " + sqlCASE_UNIT_H _
          & "SUMMARY_KEEPLCT_CD   " + sqlCASE_UNIT_B _
          & "SUMMARY_KEEPLCT_CD   " + sqlCASE_UNIT_E _
          & "SUMMARY_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_MAKER_CD     " + sqlCASE_UNIT_H _
          & "SUMMARY_MAKER_CD     " + sqlCASE_UNIT_B _
          & "SUMMARY_MAKER_CD     " + sqlCASE_UNIT_E _
          & "SUMMARY_MAKER_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_MNGSTATUS_CD " + sqlCASE_UNIT_H _
          & "SUMMARY_MNGSTATUS_CD " + sqlCASE_UNIT_B _
          & "SUMMARY_MNGSTATUS_CD " + sqlCASE_UNIT_E _
          & "SUMMARY_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_C _
          & "SUMMARY_APPROVAL_DT  " + sqlCASE_UNIT_H _
          & "SUMMARY_APPROVAL_DT  " + sqlCASE_UNIT_B _
          & "SUMMARY_APPROVAL_DT  " + sqlCASE_UNIT_E _
          & "SUMMARY_APPROVAL_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_H _
          & "OTHER1_COUNT         " + sqlCASE_UNIT_B _
          & "OTHER1_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER1_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_H _
          & "OTHER1_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "OTHER1_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER1_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_H _
          & "OTHER1_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "OTHER1_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER1_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_H _
          & "OTHER1_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "OTHER1_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER1_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_H _
          & "OTHER2_COUNT         " + sqlCASE_UNIT_B _
          & "OTHER2_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER2_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_H _
          & "OTHER2_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "OTHER2_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER2_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_H _
          & "OTHER2_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "OTHER2_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER2_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_H _
          & "OTHER2_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "OTHER2_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER2_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_H _
          & "OTHER3_COUNT         " + sqlCASE_UNIT_B _
          & "OTHER3_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER3_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_H _
          & "OTHER3_RECEIPT_DT    " + sqlCASE_UNIT_B _
          & "OTHER3_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER3_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_H _
          & "OTHER3_KEEPLCT_CD    " + sqlCASE_UNIT_B _
          & "OTHER3_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER3_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_H _
          & "OTHER3_MNGSTATUS_CD  " + sqlCASE_UNIT_B _
          & "OTHER3_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER3_MNGSTATUS_CD" _
          & " FROM" _
          & " (SELECT PATIENT_NO,HSP_HISTORY_NO " _
          & " FROM MTW_SEARCH_WORK" _
          & " WHERE HOST_NM = " + sqlMSRCOMMON.prmHOST_NM _
          & "   AND HSP_HISTORY_NO	> 0" _
          & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS r" _
          & " INNER JOIN LORRIRIA_LENDITM  AS ih	" _
          & " ON r.PATIENT_NO		    = ih.PATIENT_NO" _
          & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
          & "									AND 0					    = ih.CH_NO" _
          & "  LEFT JOIN LORRIRIA_LENDITM	AS ib	" _
          & " ON r.PATIENT_NO		    = ib.PATIENT_NO" _
          & "									AND 0					    = ib.HSP_HISTORY_NO" _
          & "									AND 0					    = ib.CH_NO" _
          & "  LEFT JOIN LORRIRIA_CH                " _
          & "ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" _
          & "									AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" _
          & "									AND " + sqlMSRCOMMON.prmFLG_CD_ON + " = LORRIRIA_CH.MAIN_DPM_FLG" _
          & "  LEFT JOIN LORRIRIA_LENDITM  AS ic    " _
          & "ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" _
          & "									AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" _
          & "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO) AS LORRIRIA_LENDITM"

    ' 貸出先情報1行 患者単位用
    Public Const tblLORRIRIA_LENDITM_B As String =
        "(SELECT ib.PATIENT_NO,ib.HSP_HISTORY_NO,ib.CH_NO" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_B _
          & "RECORD_COUNT         " + sqlCASE_UNIT_E _
          & "RECORD_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_B _
          & "RECORD_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "RECORD_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_B _
          & "RECORD_RECIPIENT_CD  " + sqlCASE_UNIT_E _
          & "RECORD_RECIPIENT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_B _
          & "RECORD_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "RECORD_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_B _
          & "RECORD_ARG_STATUS_CD " + sqlCASE_UNIT_E _
          & "RECORD_ARG_STATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_M + sqlCASE_UNIT_B _
          & "RECORD_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "RECORD_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_B _
          & "SUMMARY_COUNT        " + sqlCASE_UNIT_E _
          & "SUMMARY_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_B _
          & "SUMMARY_RECEIPT_DT   " + sqlCASE_UNIT_E _
          & "SUMMARY_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_B _
          & "SUMMARY_KEEPLCT_CD   " + sqlCASE_UNIT_E _
          & "SUMMARY_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_B _
          & "SUMMARY_MAKER_CD     " + sqlCASE_UNIT_E _
          & "SUMMARY_MAKER_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_B _
          & "SUMMARY_MNGSTATUS_CD " + sqlCASE_UNIT_E _
          & "SUMMARY_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_S + sqlCASE_UNIT_B _
          & "SUMMARY_APPROVAL_DT  " + sqlCASE_UNIT_E _
          & "SUMMARY_APPROVAL_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_B _
          & "OTHER1_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER1_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_B _
          & "OTHER1_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER1_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_B _
          & "OTHER1_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER1_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_1 + sqlCASE_UNIT_B _
          & "OTHER1_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER1_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_B _
          & "OTHER2_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER2_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_B _
          & "OTHER2_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER2_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_B _
          & "OTHER2_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER2_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_2 + sqlCASE_UNIT_B _
          & "OTHER2_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER2_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_B _
          & "OTHER3_COUNT         " + sqlCASE_UNIT_E _
          & "OTHER3_COUNT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_B _
          & "OTHER3_RECEIPT_DT    " + sqlCASE_UNIT_E _
          & "OTHER3_RECEIPT_DT" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_B _
          & "OTHER3_KEEPLCT_CD    " + sqlCASE_UNIT_E _
          & "OTHER3_KEEPLCT_CD" _
        & sqlCASE_UNIT_S _
          & prmUNIT_3 + sqlCASE_UNIT_B _
          & "OTHER3_MNGSTATUS_CD  " + sqlCASE_UNIT_E _
          & "OTHER3_MNGSTATUS_CD" _
        & " FROM" _
        & " (SELECT PATIENT_NO " _
        & " FROM MTW_SEARCH_WORK" _
        & " WHERE HOST_NM = " + sqlMSRCOMMON.prmHOST_NM _
        & " GROUP BY PATIENT_NO ) AS r" _
        & " INNER JOIN LORRIRIA_LENDITM	AS ib	" _
        & " ON r.PATIENT_NO		    = ib.PATIENT_NO" _
        & "									AND 0					    = ib.HSP_HISTORY_NO" _
        & "									AND 0					    = ib.CH_NO) AS LORRIRIA_LENDITM"

	' 医科別医事情報
	' prmHostNm
	Public Const tblLORRIRIA_MED_COST As String =
		 "(SELECT m.PATIENT_NO,m.HSP_HISTORY_NO,0 AS CH_NO" _
      & ",SUM(m.MED_COST01) AS MED_COST01,SUM(m.MED_COST02) AS MED_COST02,SUM(m.MED_COST03) AS MED_COST03,SUM(m.MED_COST04) AS MED_COST04,SUM(m.MED_COST05) AS MED_COST05" _
      & ",SUM(m.MED_COST06) AS MED_COST06,SUM(m.MED_COST07) AS MED_COST07,SUM(m.MED_COST08) AS MED_COST08,SUM(m.MED_COST09) AS MED_COST09,SUM(m.MED_COST10) AS MED_COST10" _
      & ",SUM(m.MED_COST11) AS MED_COST11,SUM(m.MED_COST12) AS MED_COST12,SUM(m.MED_COST13) AS MED_COST13,SUM(m.MED_COST14) AS MED_COST14,SUM(m.MED_COST15) AS MED_COST15" _
      & ",SUM(m.MED_COST16) AS MED_COST16,SUM(m.MED_COST17) AS MED_COST17,SUM(m.MED_COST18) AS MED_COST18,SUM(m.MED_COST19) AS MED_COST19,SUM(m.MED_COST20) AS MED_COST20" _
      & ",SUM(m.MED_COST21) AS MED_COST21,SUM(m.MED_COST22) AS MED_COST22,SUM(m.MED_COST23) AS MED_COST23,SUM(m.MED_COST24) AS MED_COST24,SUM(m.MED_COST25) AS MED_COST25" _
      & ",SUM(m.MED_COST26) AS MED_COST26,SUM(m.MED_COST27) AS MED_COST27,SUM(m.MED_COST28) AS MED_COST28,SUM(m.MED_COST29) AS MED_COST29,SUM(m.MED_COST30) AS MED_COST30" _
      & ",SUM(m.MED_COST31) AS MED_COST31,SUM(m.MED_COST32) AS MED_COST32,SUM(m.MED_COST33) AS MED_COST33,SUM(m.MED_COST34) AS MED_COST34,SUM(m.MED_COST35) AS MED_COST35" _
      & ",SUM(m.MED_COST36) AS MED_COST36,SUM(m.MED_COST37) AS MED_COST37,SUM(m.MED_COST38) AS MED_COST38,SUM(m.MED_COST39) AS MED_COST39,SUM(m.MED_COST40) AS MED_COST40" _
      & ",SUM(m.MED_COST41) AS MED_COST41,SUM(m.MED_COST42) AS MED_COST42,SUM(m.MED_COST43) AS MED_COST43,SUM(m.MED_COST44) AS MED_COST44,SUM(m.MED_COST45) AS MED_COST45" _
      & ",MAX(m.DATA_CAPTURE_DT) AS DATA_CAPTURE_DT" _
      & ",MAX(m.NEW_REG_DT) AS NEW_REG_DT" _
      & ",MAX(m.LASTUPDUSER_CD) AS LASTUPDUSER_CD" _
      & ",MAX(m.LASTUPD_DT) AS LASTUPD_DT " _
      & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,HOST_NM FROM MTW_SEARCH_WORK GROUP BY PATIENT_NO,HSP_HISTORY_NO,HOST_NM) AS w" _
      & " INNER JOIN LORRIRIA_MED_COST	AS m	" _
      & " ON w.PATIENT_NO	 = m.PATIENT_NO" _
      & "									AND w.HSP_HISTORY_NO = m.HSP_HISTORY_NO" _
      & " WHERE w.HOST_NM = " + sqlMSRCOMMON.prmHOST_NM _
      & "   AND m.CH_NO   > 0" _
      & " GROUP BY m.PATIENT_NO,m.HSP_HISTORY_NO) AS LORRIRIA_MED_COST"

End Class
