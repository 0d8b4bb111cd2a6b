''' <summary>
''' Holds SQL text only, as constants. Public Const values are copied into calling assemblies at
''' compile time, so edits here reach other assemblies only after those are rebuilt. Placeholders
''' must be filled before running. {0} appends conditions to the WHERE, {1} appends conditions to
''' the LORRIRIA_LEND join, {2} adds columns to the grouped search-result subquery, and {3} adds columns
''' to the list's source subquery. Conditions start with AND and columns start with a comma. The
''' suffix _C means stay level (CH_NO above 0), _H means admission level (CH_NO 0) and _B means
''' patient level (HSP_HISTORY_NO and CH_NO 0). sqlNewData, placed in {0} or {1}, keeps only the
''' highest LENDSERIAL_NO per patient, admission, stay and item: serials 1, 2 and 3 leave only 3.
''' </summary>
Public NotInheritable Class sqlMSR170F010

#Region "定数宣言"

    '貸出項目　マスター接頭辞
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    ''' <summary>
    ''' The SQL in this class spells the table LORRIRIA_LEND and the alias i out literally. These
    ''' constants are not spliced into it, so changing them does not change these queries.
    ''' </summary>
    Public Const LORRIRIA_LEND As String = "LORRIRIA_LEND"
    ''' <summary>
    ''' Every count and list query aliases the lending table as i, and sqlNewData and
    ''' sqlResult_AddCnd already read i, so any condition passed through {0} or {1} must qualify
    ''' lending columns with this same letter. In the admission and patient counts the search side
    ''' is the grouped subquery s, so such a condition can read from s only the columns that the
    ''' grouping and {2} leave there.
    ''' </summary>
    Public Const LORRIRIA_LEND_RN As String = "i"

    '結果画面　検索条件追加
    Public Const sqlResult_AddCnd As String =
            " AND s.SERIAL_NO = i.LENDSERIAL_NO"

    ''' <summary>
    ''' Shaped for {2}. It is unqualified because it goes into a SELECT over MTT_SEARCH_RESULT with
    ''' no alias, and into that SELECT's GROUP BY. Grouping on SERIAL_NO splits an admission or
    ''' patient into one row per distinct serial, so an admission found with serials 1 and 2 gives
    ''' two rows instead of one. sqlResult_AddCnd reads s.SERIAL_NO. In the list queries that column
    ''' exists only when {2} or {3} puts SERIAL_NO into s.
    ''' </summary>
    Public Const sqlResult_AddCol As String =
            ",SERIAL_NO"

    ''' <summary>
    ''' Shaped for {3}, where the source is aliased r. In the admission and patient subqueries r is
    ''' the grouped set, so r.SERIAL_NO exists there only if {2} also adds SERIAL_NO.
    ''' </summary>
    Public Const sqlSub_AddCol As String =
            ",r.SERIAL_NO"

    '貸出連番　最新のデータ
    Public Const sqlNewData As String =
                " AND i.LENDSERIAL_NO = " &
                    "(SELECT MAX(LENDSERIAL_NO) " &
                     " FROM LORRIRIA_LEND " &
                     "WHERE PATIENT_NO     = i.PATIENT_NO  " &
                       " AND HSP_HISTORY_NO = i.HSP_HISTORY_NO  " &
                       " AND CH_NO          = i.CH_NO  " &
                       " AND LENDITEM_CD    = i.LENDITEM_CD)"

#Region "件数取得SQL"
    '件数取得
    Public Const sqlSel_Cnt_C As String =
            "SELECT COUNT(*) AS CNT " &
             "FROM MTT_SEARCH_RESULT AS s " &
            "INNER JOIN LORRIRIA_LEND AS i  " &
                "  ON s.PATIENT_NO           = i.PATIENT_NO " &
                "  AND s.HSP_HISTORY_NO       = i.HSP_HISTORY_NO " &
                "  AND s.CH_NO                = i.CH_NO " &
                "  AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" &
                " {1} " &
             "WHERE s.USER_CD     = @USER_CD " &
               "  AND s.SEARCH_NO   = @SEARCH_NO " &
               "  AND s.HSP_HISTORY_NO	> 0 " &
               "  AND s.CH_NO	> 0 " &
               "{0}"

    ''' <summary>
    ''' Admission-level count. Search rows are grouped per patient and admission, so several stays
    ''' of one admission count once per matching lending entry, and entries are matched at CH_NO 0.
    ''' {2} is used in both the SELECT and the GROUP BY, so it must be a comma-led list of plain
    ''' column names. Pass the same {0}, {1} and {2} as sqlSel_List_H so the count agrees with the
    ''' list.
    ''' </summary>
    Public Const sqlSel_Cnt_H As String =
            "SELECT COUNT(*) AS CNT " &
            "FROM (SELECT PATIENT_NO,HSP_HISTORY_NO" &
                   "{2} " &
                 " FROM MTT_SEARCH_RESULT" &
                " WHERE USER_CD   = @USER_CD " &
                 "  AND SEARCH_NO = @SEARCH_NO " &
                 "  AND HSP_HISTORY_NO	> 0" &
               " GROUP BY PATIENT_NO,HSP_HISTORY_NO" &
                      "{2} " &
                  ") AS s " &
            "INNER JOIN LORRIRIA_LEND AS i  " &
                "  ON s.PATIENT_NO           = i.PATIENT_NO " &
                "  AND s.HSP_HISTORY_NO       = i.HSP_HISTORY_NO " &
                "  AND 0                      = i.CH_NO " &
                "  AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" &
                "{1}	 " &
                 "WHERE i.PATIENT_NO Is Not NULL " &
                    "{0}"

    ''' <summary>
    ''' Patient-level count, matching lending entries whose admission and stay numbers are 0. There
    ''' is no HSP_HISTORY_NO filter, so every search row of the patient falls into the group.
    ''' </summary>
    Public Const sqlSel_Cnt_B As String =
            "SELECT COUNT(*) AS CNT " &
            "FROM (SELECT PATIENT_NO" &
                   "{2} " &
                 " FROM MTT_SEARCH_RESULT" &
                " WHERE USER_CD   = @USER_CD " &
                 "  AND SEARCH_NO = @SEARCH_NO" &
               " GROUP BY PATIENT_NO" &
                      "{2} " &
                  ") AS s  " &
            "INNER JOIN LORRIRIA_LEND AS i   " &
              "  ON s.PATIENT_NO     = i.PATIENT_NO  " &
              "  AND 0                = i.HSP_HISTORY_NO  " &
              "  AND 0                = i.CH_NO " &
              "  AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" &
                "{1}	 " &
                 "WHERE i.PATIENT_NO Is Not NULL " &
                    "{0}"

#End Region

#Region "一覧表示SQL"
    ''' <summary>
    ''' Stay-level list. {0} filters after all joins. With the same {0} and {1}, the row count
    ''' equals sqlSel_Cnt_C as long as the LORRIRIA_LENDITM joins add no rows.
    ''' </summary>
    Public Const sqlSel_List_C As String =
            "SELECT " & sqlColBHC &
                sqlColMe &
             " FROM (" & sqlTblMe_C &
                   ") s" &
                   sqlTblMe &
                   sqlTblBHC &
                 "	 WHERE i.PATIENT_NO Is Not NULL " &
                    "{0}" &
            sqlOrder

    ''' <summary>
    ''' Admission-level list. Use the same {0}, {1} and {2} as sqlSel_Cnt_H.
    ''' </summary>
    Public Const sqlSel_List_H As String =
            "SELECT " & sqlColBH &
                sqlColMe &
             " FROM (" & sqlTblMe_H &
                   ") s" &
                   sqlTblMe &
                   sqlTblBH &
                 "	 WHERE i.PATIENT_NO Is Not NULL " &
                    "{0}" &
            sqlOrder

    ''' <summary>
    ''' Patient-level list. Use the same {0}, {1} and {2} as sqlSel_Cnt_B.
    ''' </summary>
    Public Const sqlSel_List_B As String =
            "SELECT " & sqlColB &
                sqlColMe &
             " FROM (" & sqlTblMe_B &
                   ") s" &
                   sqlTblMe &
                   sqlTblB &
                 "	 WHERE i.PATIENT_NO Is Not NULL " &
                    "{0}" &
            sqlOrder
#End Region

#Region "一覧表示　列・結合"
    ''' <summary>
    ''' The three column lists return the same names in the same order, so any level binds to the
    ''' same grid. A column added to one list needs a NULL column of the same name in the other two.
    ''' The stay level takes department and BYOREKI_NO from the stay and dates from the admission.
    ''' </summary>
    Private Const sqlColBHC As String =
            sqlColModelB &
            ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" &
            ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" &
            ",c.BYOREKI_NO" &
            ",MTM_DEPT.DEPT_RNM" &
            ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" &
            ",c.DEPT_CD" &
            ",MTM_WARD.WARD_CD" &
            ",MTM_WARD.WARD_RNM" &
            ",MTM_WARD.DSPORDER AS WARD_DSPORDER" &
            ",C_STAFF.STAFF_CD  AS C_STAFF_CD" &
            ",C_STAFF.STAFF_NM  AS C_STAFF_NM" &
            ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" &
            ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" &
            ",MTM_HSP_CNL.HSP_CNL_RNM" &
            ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" &
            ",c.END_AGE" &
            ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" &
            ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" &
            ",c.HSP_DAYS"

    ''' <summary>
    ''' c and h are LEFT joined on the source keys, so a stay with no LORRIRIA_CH or LORRIRIA_HSP row still
    ''' lists, with NULL details. This ends with sqlTblB, so sqlSel_List_C must not add it again.
    ''' </summary>
    Private Const sqlTblBHC As String =
            " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO          = c.PATIENT_NO " &
            "                                  AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO " &
            "                                  AND s.CH_NO               = c.CH_NO" &
            " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO " &
            "                                  AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" &
            " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" &
            " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" &
            " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" &
            " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" &
            " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" &
            " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" &
            sqlTblB

    ''' <summary>
    ''' The admission level reads department and BYOREKI_NO from LORRIRIA_HSP. Stay-only columns come as
    ''' NULL through sqlColModelC.
    ''' </summary>
    Private Const sqlColBH As String =
            sqlColModelB &
            ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" &
            ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" &
            ",h.BYOREKI_NO" &
            ",MTM_DEPT.DEPT_RNM" &
            ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" &
            ",h.DEPT_CD" &
            sqlColModelC

    ''' <summary>
    ''' Stay-only columns returned as NULL at the admission and patient levels. Keep names and order
    ''' equal to the matching part of sqlColBHC.
    ''' </summary>
    Private Const sqlColModelC As String =
            ",NULL AS WARD_CD" &
            ",NULL AS WARD_RNM" &
            ",NULL AS WARD_DSPORDER" &
            ",NULL AS C_STAFF_CD" &
            ",NULL AS C_STAFF_NM" &
            ",NULL AS C_STAFF_DSPORDER" &
            ",NULL AS START_DT" &
            ",NULL AS HSP_CNL_RNM" &
            ",NULL AS END_DT" &
            ",NULL AS END_AGE" &
            ",NULL AS OUT_HSP_CNL_RNM" &
            ",NULL AS OUT_HSP_OUTCOME_RNM" &
            ",NULL AS HSP_DAYS"

    ''' <summary>
    ''' This also ends with sqlTblB, which is joined once per query.
    ''' </summary>
    Private Const sqlTblBH As String =
            " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO " &
            "                                  AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" &
            " LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" &
            sqlTblB

    ''' <summary>
    ''' At patient level, admission and department columns are NULL.
    ''' </summary>
    Private Const sqlColB As String =
            sqlColModelB &
            ",NULL AS HSP_DT" &
            ",NULL AS OUT_HSP_DT" &
            ",NULL AS BYOREKI_NO" &
            ",NULL AS DEPT_RNM" &
            ",NULL AS DEPT_DSPORDER" &
            ",NULL AS DEPT_CD" &
            sqlColModelC

    Private Const sqlColModelB As String =
            "@SELECTED AS SELECTED" &
            ",s.PATIENT_NO" &
            ",s.HSP_HISTORY_NO" &
            ",s.CH_NO" &
            ",b.PATIENT_NM" &
            ",b.PATIENT_KNM" &
            ",XTM_GENDER.GENDER_NM" &
            ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" &
            ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" &
            ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" &
            ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" &
            ",(SELECT AREA_RNM " &
            "  FROM MTM_AREA " &
            " WHERE AREA_CD = (" &
            "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " &
            " WHERE PATIENT_NO = s.PATIENT_NO " &
            " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM"

    ''' <summary>
    ''' XTM_GENDER is joined through b, so it must come after the QUAVOTEC_BASICINFO join.
    ''' </summary>
    Private Const sqlTblB As String =
            " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" &
            " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD"

    ''' <summary>
    ''' SORT_SEQ numbers rows in the same key order as sqlOrder, so it runs 1 to n down the
    ''' displayed list; change both together. Item counts, dates and codes come from the source
    ''' subquery s, and lending details come from i. RECORD_KEEPLCT_NM and KEEPLCT_RNM_NM both read
    ''' k1.
    ''' </summary>
    Private Const sqlColMe As String =
            ",ROW_NUMBER() OVER(ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO) AS SORT_SEQ" &
            ",i.LENDSERIAL_NO AS SERIAL_NO" &
            ",s.RECORD_COUNT" &
            ",CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT" &
            ",s1.STAFF_NM AS RECORD_RECIPIENT_NM" &
            ",k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM" &
            ",m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM" &
            ",k1.KEEPLCT_RNM AS KEEPLCT_RNM_NM" &
            ",a1.ARG_STATUS_RNM" &
            ",s.SUMMARY_COUNT" &
            ",CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT" &
            ",m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM" &
            ",k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM" &
            ",s2.STAFF_NM AS SUMMARY_MAKER_NM" &
            ",CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT" &
            ",s.OTHER1_COUNT" &
            ",CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT" &
            ",m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM" &
            ",k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM" &
            ",s.OTHER2_COUNT" &
            ",CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT" &
            ",m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM" &
            ",k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM" &
            ",s.OTHER3_COUNT" &
            ",CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT" &
            ",m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM" &
            ",k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM" &
            ",MTM_LENDITEM.LENDITEM_RNM" &
            ",i.SLIP_CD" &
            ",MTM_LENDAIM.LENDAIM_RNM" &
            ",MTM_LENDITEM_LCT.LCT_RNM" &
            ",CONVERT(VARCHAR,i.ISSUE_DT,111) AS ISSUE_DT" &
            ",CONVERT(VARCHAR,i.EXPECTBACK_DT,111) AS EXPECTBACK_DT" &
            ",CONVERT(VARCHAR,i.URGEDBACK_DT,111) AS URGEDBACK_DT" &
            ",CONVERT(VARCHAR,i.BACK_DT,111) AS BACK_DT" &
            ",xb.STAFFDIV_RNM AS BORROWER_DIV_NM" &
            ",i.BORROWER_NM" &
            ",xt.STAFFDIV_RNM AS TAKER_DIV_NM" &
            ",i.TAKER_NM" &
            ",sl.STAFF_NM AS LENDCLERK_NM" &
            ",sb.STAFF_NM AS BACKCLERK_NM" &
            ",i.REMARKS"

    Private Const sqlTblMe As String =
            " INNER JOIN LORRIRIA_LEND	AS i		    	 ON s.PATIENT_NO		   = i.PATIENT_NO											" &
            "AND s.HSP_HISTORY_NO	   = i.HSP_HISTORY_NO											" &
            "AND s.CH_NO			       = i.CH_NO                                         " &
            "AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" &
            "{1}" &
            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON " & prmITEM_M & " = m1.LENDITEM_CD AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" &
            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON " & prmITEM_M & " = k1.LENDITEM_CD AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" &
            " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON " & prmITEM_M & " = a1.LENDITEM_CD AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" &
            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON " & prmITEM_S & " = m2.LENDITEM_CD AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" &
            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON " & prmITEM_S & " = k2.LENDITEM_CD AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" &
            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON " & prmITEM_1 & " = m3.LENDITEM_CD AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" &
            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON " & prmITEM_1 & " = k3.LENDITEM_CD AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" &
            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON " & prmITEM_2 & " = m4.LENDITEM_CD AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" &
            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON " & prmITEM_2 & " = k4.LENDITEM_CD AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" &
            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON " & prmITEM_3 & " = m5.LENDITEM_CD AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" &
            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON " & prmITEM_3 & " = k5.LENDITEM_CD AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" &
            " LEFT JOIN XTM_STAFF				  AS s1	 ON s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" &
            " LEFT JOIN XTM_STAFF				  AS s2	 ON s.SUMMARY_MAKER_CD     = s2.STAFF_CD" &
            " LEFT JOIN MTM_LENDITEM					 ON i.LENDITEM_CD    = MTM_LENDITEM.LENDITEM_CD" &
            " LEFT JOIN MTM_LENDAIM					 ON i.LENDAIM_CD     = MTM_LENDAIM.LENDAIM_CD" &
            " LEFT JOIN MTM_LENDITEM_LCT				 ON i.LCT_CD		 = MTM_LENDITEM_LCT.LCT_CD" &
            " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON i.BORROWER_DIV   = xb.STAFFDIV_CD" &
            " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON i.TAKER_DIV	     = xt.STAFFDIV_CD" &
            " LEFT JOIN XTM_STAFF				  AS sl	 ON i.LENDCLERK_CD   = sl.STAFF_CD" &
            " LEFT JOIN XTM_STAFF				  AS sb	 ON i.BACKCLERK_CD   = sb.STAFF_CD"
#End Region

#Region "項目マスター接頭辞"
    ''' <summary>
    ''' Item codes compared with LENDITEM_CD in the status, location and ARG_STATUS masters: M for
    ''' record, S for summary, 1 to 3 for the other items.
    ''' </summary>
    Public Const prmITEM_M As String = "@LENDITEM_M"
    ''' <summary>
    ''' Picks the m2 and k2 rows for the SUMMARY_ status and location codes. The summary group has
    ''' no ARG_STATUS lookup, so this item never reaches a1.
    ''' </summary>
    Public Const prmITEM_S As String = "@LENDITEM_S"
    ''' <summary>
    ''' Used only by m3 and k3, which resolve the OTHER1_ management status and location codes.
    ''' </summary>
    Public Const prmITEM_1 As String = "@LENDITEM_1"
    ''' <summary>
    ''' Used only by m4 and k4, which resolve the OTHER2_ management status and location codes.
    ''' </summary>
    Public Const prmITEM_2 As String = "@LENDITEM_2"
    ''' <summary>
    ''' Used only by m5 and k5, which resolve the OTHER3_ management status and location codes.
    ''' </summary>
    Public Const prmITEM_3 As String = "@LENDITEM_3"
#End Region

#Region "単位"
    ''' <summary>
    ''' VALC, VALH and VALB carry the values that mean stay, admission and patient. M, S, 1, 2 and 3
    ''' carry the unit of each item group and are compared against them. If two VAL parameters hold
    ''' the same value, the earlier WHEN wins: stay before admission before patient.
    ''' </summary>
    Public Const prmUNIT_VALC As String = "@LENDUNIT_VALC"
    ''' <summary>
    ''' A unit equal to this value takes its columns from ih, the LORRIRIA_LENDITM row with the same
    ''' patient and admission and CH_NO 0. At stay level that admission row repeats on each stay of
    ''' the admission. ih is not joined in the patient subquery, which has no WHEN for this value,
    ''' so the group comes back NULL there.
    ''' </summary>
    Public Const prmUNIT_VALH As String = "@LENDUNIT_VALH"
    ''' <summary>
    ''' A unit equal to this value reads ib, the LORRIRIA_LENDITM row with admission and stay 0.
    ''' This is the only level that all three source subqueries offer, so it never falls through to
    ''' NULL for lack of a branch.
    ''' </summary>
    Public Const prmUNIT_VALB As String = "@LENDUNIT_VALB"
    ''' <summary>
    ''' Drives the six RECORD_ columns together: count, receipt date, recipient, location,
    ''' ARG_STATUS and management status. These are all read from the same level's LORRIRIA_LENDITM
    ''' row.
    ''' </summary>
    Public Const prmUNIT_M As String = "@LENDUNIT_M"
    ''' <summary>
    ''' Drives the six SUMMARY_ columns. The admission subquery keeps a stay branch for these
    ''' columns alone, reached through the main-department stay.
    ''' </summary>
    Public Const prmUNIT_S As String = "@LENDUNIT_S"
    ''' <summary>
    ''' Drives the four OTHER1_ columns: count, receipt date, location and management status.
    ''' </summary>
    Public Const prmUNIT_1 As String = "@LENDUNIT_1"
    ''' <summary>
    ''' Drives the four OTHER2_ columns: count, receipt date, location and management status.
    ''' </summary>
    Public Const prmUNIT_2 As String = "@LENDUNIT_2"
    ''' <summary>
    ''' Drives the four OTHER3_ columns: count, receipt date, location and management status.
    ''' </summary>
    Public Const prmUNIT_3 As String = "@LENDUNIT_3"
    ''' <summary>
    ''' These build "CASE unit WHEN level value THEN alias.column ... ELSE NULL END AS column". The
    ''' leading comma appends each CASE to the select list. The column name after each level prefix
    ''' must match the name given after sqlCASE_UNIT_E.
    ''' </summary>
    Private Const sqlCASE_UNIT_S As String = ",CASE "
    Private Const sqlCASE_UNIT_C As String = " WHEN " & prmUNIT_VALC & " THEN ic."
    ''' <summary>
    ''' ih is the admission row, with CH_NO 0. The stay and admission subqueries join it, and the
    ''' patient subquery does not, so this piece must stay out of the patient subquery.
    ''' </summary>
    Private Const sqlCASE_UNIT_H As String = " WHEN " & prmUNIT_VALH & " THEN ih."
    ''' <summary>
    ''' ib is the patient row, with admission and stay 0. All three subqueries join it, so this
    ''' branch is the one present at every level.
    ''' </summary>
    Private Const sqlCASE_UNIT_B As String = " WHEN " & prmUNIT_VALB & " THEN ib."
    ''' <summary>
    ''' When the unit matches no WHEN at this level, the column is NULL. The name after AS is the
    ''' name the outer query reads as s.&lt;name&gt; in sqlColMe and sqlTblMe. The padding spaces
    ''' after each column name in the subqueries only separate tokens.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "
#End Region

#Region "サブクエリ"
    Private Const sqlTblMe_C As String = "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO" &
                                                "{3}" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_C & "RECORD_COUNT         " &
                                        sqlCASE_UNIT_H & "RECORD_COUNT         " &
                                        sqlCASE_UNIT_B & "RECORD_COUNT         " &
                                        sqlCASE_UNIT_E & "RECORD_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_C & "RECORD_RECEIPT_DT    " &
                                        sqlCASE_UNIT_H & "RECORD_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_C & "RECORD_RECIPIENT_CD  " &
                                        sqlCASE_UNIT_H & "RECORD_RECIPIENT_CD  " &
                                        sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " &
                                        sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_C & "RECORD_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_H & "RECORD_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_C & "RECORD_ARG_STATUS_CD " &
                                        sqlCASE_UNIT_H & "RECORD_ARG_STATUS_CD " &
                                        sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " &
                                        sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_C & "RECORD_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_H & "RECORD_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_COUNT        " &
                                        sqlCASE_UNIT_H & "SUMMARY_COUNT        " &
                                        sqlCASE_UNIT_B & "SUMMARY_COUNT        " &
                                        sqlCASE_UNIT_E & "SUMMARY_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_RECEIPT_DT   " &
                                        sqlCASE_UNIT_H & "SUMMARY_RECEIPT_DT   " &
                                        sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " &
                                        sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_KEEPLCT_CD   " &
                                        sqlCASE_UNIT_H & "SUMMARY_KEEPLCT_CD   " &
                                        sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " &
                                        sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_MAKER_CD     " &
                                        sqlCASE_UNIT_H & "SUMMARY_MAKER_CD     " &
                                        sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " &
                                        sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_MNGSTATUS_CD " &
                                        sqlCASE_UNIT_H & "SUMMARY_MNGSTATUS_CD " &
                                        sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " &
                                        sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_APPROVAL_DT  " &
                                        sqlCASE_UNIT_H & "SUMMARY_APPROVAL_DT  " &
                                        sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " &
                                        sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_C & "OTHER1_COUNT         " &
                                        sqlCASE_UNIT_H & "OTHER1_COUNT         " &
                                        sqlCASE_UNIT_B & "OTHER1_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER1_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_C & "OTHER1_RECEIPT_DT    " &
                                        sqlCASE_UNIT_H & "OTHER1_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_C & "OTHER1_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_H & "OTHER1_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_C & "OTHER1_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_H & "OTHER1_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_C & "OTHER2_COUNT         " &
                                        sqlCASE_UNIT_H & "OTHER2_COUNT         " &
                                        sqlCASE_UNIT_B & "OTHER2_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER2_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_C & "OTHER2_RECEIPT_DT    " &
                                        sqlCASE_UNIT_H & "OTHER2_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_C & "OTHER2_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_H & "OTHER2_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_C & "OTHER2_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_H & "OTHER2_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_C & "OTHER3_COUNT         " &
                                        sqlCASE_UNIT_H & "OTHER3_COUNT         " &
                                        sqlCASE_UNIT_B & "OTHER3_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER3_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_C & "OTHER3_RECEIPT_DT    " &
                                        sqlCASE_UNIT_H & "OTHER3_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_C & "OTHER3_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_H & "OTHER3_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_C & "OTHER3_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_H & "OTHER3_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" &
           "  FROM MTT_SEARCH_RESULT AS r " &
           " LEFT JOIN LORRIRIA_LENDITM  AS ic	" &
               " ON r.PATIENT_NO		    = ic.PATIENT_NO									" &
               "AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO									" &
               "AND r.CH_NO				    = ic.CH_NO " &
           " LEFT JOIN LORRIRIA_LENDITM	AS ih	" &
               " ON r.PATIENT_NO		    = ih.PATIENT_NO									" &
               "AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO									" &
               "AND 0					    = ih.CH_NO " &
           " LEFT JOIN LORRIRIA_LENDITM	AS ib	" &
               " ON r.PATIENT_NO		    = ib.PATIENT_NO									" &
               "AND 0					    = ib.HSP_HISTORY_NO									" &
               "AND 0					    = ib.CH_NO" &
            " WHERE r.USER_CD   = @USER_CD " &
               "  AND r.SEARCH_NO = @SEARCH_NO " &
               "  AND r.HSP_HISTORY_NO	> 0 " &
               "  AND r.CH_NO			> 0"

    Private Const sqlTblMe_H As String = "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,0 AS CH_NO" &
                                                "{3}" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_H & "RECORD_COUNT         " &
                                        sqlCASE_UNIT_B & "RECORD_COUNT         " &
                                        sqlCASE_UNIT_E & "RECORD_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_H & "RECORD_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_H & "RECORD_RECIPIENT_CD  " &
                                        sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " &
                                        sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_H & "RECORD_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_H & "RECORD_ARG_STATUS_CD " &
                                        sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " &
                                        sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_H & "RECORD_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_COUNT        " &
                                        sqlCASE_UNIT_H & "SUMMARY_COUNT        " &
                                        sqlCASE_UNIT_B & "SUMMARY_COUNT        " &
                                        sqlCASE_UNIT_E & "SUMMARY_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_RECEIPT_DT   " &
                                        sqlCASE_UNIT_H & "SUMMARY_RECEIPT_DT   " &
                                        sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " &
                                        sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_KEEPLCT_CD   " &
                                        sqlCASE_UNIT_H & "SUMMARY_KEEPLCT_CD   " &
                                        sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " &
                                        sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_MAKER_CD     " &
                                        sqlCASE_UNIT_H & "SUMMARY_MAKER_CD     " &
                                        sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " &
                                        sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_MNGSTATUS_CD " &
                                        sqlCASE_UNIT_H & "SUMMARY_MNGSTATUS_CD " &
                                        sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " &
                                        sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_C & "SUMMARY_APPROVAL_DT  " &
                                        sqlCASE_UNIT_H & "SUMMARY_APPROVAL_DT  " &
                                        sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " &
                                        sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_H & "OTHER1_COUNT         " &
                                        sqlCASE_UNIT_B & "OTHER1_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER1_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_H & "OTHER1_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_H & "OTHER1_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_H & "OTHER1_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_H & "OTHER2_COUNT         " &
                                        sqlCASE_UNIT_B & "OTHER2_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER2_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_H & "OTHER2_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_H & "OTHER2_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_H & "OTHER2_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_H & "OTHER3_COUNT         " &
                                        sqlCASE_UNIT_B & "OTHER3_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER3_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_H & "OTHER3_RECEIPT_DT    " &
                                        sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_H & "OTHER3_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_H & "OTHER3_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" &
           " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO" &
                      "{2} " &
                 " FROM MTT_SEARCH_RESULT" &
                " WHERE USER_CD   = @USER_CD " &
                 "  AND SEARCH_NO = @SEARCH_NO " &
                 "  AND HSP_HISTORY_NO	> 0" &
               " GROUP BY PATIENT_NO,HSP_HISTORY_NO" &
                      "{2} " &
                  ") AS r " &
           " LEFT JOIN LORRIRIA_LENDITM  AS ih	" &
               " ON r.PATIENT_NO		    = ih.PATIENT_NO									" &
               "AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO									" &
               "AND 0					    = ih.CH_NO " &
           " LEFT JOIN LORRIRIA_LENDITM	AS ib	" &
               " ON r.PATIENT_NO		    = ib.PATIENT_NO									" &
               "AND 0					    = ib.HSP_HISTORY_NO									" &
               "AND 0					    = ib.CH_NO " &
           " LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO									" &
               "AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO									" &
               "AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG " &
           " LEFT JOIN LORRIRIA_LENDITM  AS ic    ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO									" &
               "AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO									" &
               "AND LORRIRIA_CH.CH_NO            = ic.CH_NO"

    ''' <summary>
    ''' Patient-level source: search rows grouped per patient only. There is no admission filter, so
    ''' rows with HSP_HISTORY_NO 0 count too, matching sqlSel_Cnt_B. Admission and stay are forced
    ''' to 0, so sqlTblMe joins only patient-level lending entries, and only ib is joined. Every
    ''' group has just the patient branch, so a unit equal to VALC or VALH leaves that group NULL.
    ''' Example: search rows (100, 1, 1) and (100, 2, 1) give one row for patient 100. With {2} set
    ''' to ",SERIAL_NO" and serials 1 and 2, they give two rows.
    ''' </summary>
    Private Const sqlTblMe_B As String = "SELECT r.PATIENT_NO,0 AS HSP_HISTORY_NO,0 AS CH_NO" &
                                                "{3}" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_B & "RECORD_COUNT         " &
                                        sqlCASE_UNIT_E & "RECORD_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " &
                                        sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " &
                                        sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_M & sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_B & "SUMMARY_COUNT        " &
                                        sqlCASE_UNIT_E & "SUMMARY_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " &
                                        sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " &
                                        sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " &
                                        sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " &
                                        sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_S & sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " &
                                        sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_B & "OTHER1_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER1_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_1 & sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_B & "OTHER2_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER2_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_2 & sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_B & "OTHER3_COUNT         " &
                                        sqlCASE_UNIT_E & "OTHER3_COUNT" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " &
                                        sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " &
                                        sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" &
           sqlCASE_UNIT_S & prmUNIT_3 & sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " &
                                        sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" &
           " FROM (SELECT PATIENT_NO" &
                      "{2} " &
                 " FROM MTT_SEARCH_RESULT" &
                " WHERE USER_CD   = @USER_CD " &
                 "  AND SEARCH_NO = @SEARCH_NO" &
               " GROUP BY PATIENT_NO" &
                      "{2} " &
                  ") AS r " &
           "LEFT JOIN LORRIRIA_LENDITM	AS ib	" &
               " ON r.PATIENT_NO		    = ib.PATIENT_NO									" &
               "AND 0					    = ib.HSP_HISTORY_NO									" &
               "AND 0					    = ib.CH_NO"
#End Region

    ''' <summary>
    ''' Same keys as the ROW_NUMBER in sqlColMe. Keep the two identical so SORT_SEQ follows display
    ''' order.
    ''' </summary>
    Private Const sqlOrder As String =
                " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO"
#End Region

End Class
