''' <summary>
''' Holds the SQL text for the record-item list in three units: C per diagnosis (HSP_HISTORY_NO &gt;
''' 0 and CH_NO &gt; 0), H per admission (CH_NO = 0) and B per patient (HSP_HISTORY_NO = 0 and CH_NO
''' = 0).
''' </summary>
Public NotInheritable Class sqlMSR160F010
    ''' <summary>
    ''' Chooses which item's loans are joined in sqlTblMe. Only a loan with BACK_DT NULL counts as
    ''' still out.
    ''' </summary>
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"      '領置物品CD
    Public Const prmITEM_M As String = "@LENDITEM_M"            '領置物品CD(物品種別：原本)
    Public Const prmITEM_S As String = "@LENDITEM_S"            '領置物品CD(物品種別：要約)
    ''' <summary>
    ''' Selects the master rows for the first other kind: m3 names OTHER1_MNGSTATUS_CD and k3 names
    ''' OTHER1_KEEPLCT_CD. OTHER1_COUNT and OTHER1_RECEIPT_DT reach the list without any lookup.
    ''' Each kind gets its own item-code parameter because MTM_LENDITEM_MNGSTATUS and
    ''' MTM_LENDITEM_KEEPLCT are joined on LENDITEM_CD together with the status or location code. As
    ''' a result, one code value can carry a different name per kind. For example, the same
    ''' MNGSTATUS_CD read for OTHER1 and OTHER2 resolves to two different names when the two item
    ''' codes differ.
    ''' </summary>
    Public Const prmITEM_1 As String = "@LENDITEM_1"            '領置物品CD(物品種別：その他１)
    Public Const prmITEM_2 As String = "@LENDITEM_2"            '領置物品CD(物品種別：その他２)
    Public Const prmITEM_3 As String = "@LENDITEM_3"            '領置物品CD(物品種別：その他３)
    Public Const prmUNIT_VALC As String = "@LENDUNIT_VALC"      '領置単位(単位：C)
    Public Const prmUNIT_VALH As String = "@LENDUNIT_VALH"      '領置単位(単位：H)
    Public Const prmUNIT_VALB As String = "@LENDUNIT_VALB"      '領置単位(単位：B)
    ''' <summary>
    ''' Each kind parameter states at which unit that item kind is kept. The CASE then reads that
    ''' kind's columns from ic, ih or ib to match.
    ''' </summary>
    Public Const prmUNIT_M As String = "@LENDUNIT_M"            '領置単位(物品種別：原本)
    Public Const prmUNIT_S As String = "@LENDUNIT_S"            '領置単位(物品種別：要約)
    Public Const prmUNIT_1 As String = "@LENDUNIT_1"            '領置単位(物品種別：その他１)
    Public Const prmUNIT_2 As String = "@LENDUNIT_2"            '領置単位(物品種別：その他２)
    ''' <summary>
    ''' Drives the four OTHER3_ CASEs. sqlTblMe_C, sqlTblMe_H and sqlTblMe_B differ in how many WHEN
    ''' branches each kind has: three in the C list, two or three in the H list, and one in the B
    ''' list. Even so, they must output the same column names, because sqlColMe and sqlTblMe read
    ''' s.OTHER3_COUNT and the rest the same way for every list. A column added to one derived table
    ''' therefore has to be added to all three, or the shared text fails to bind in the list that
    ''' lacks it.
    ''' </summary>
    Public Const prmUNIT_3 As String = "@LENDUNIT_3"            '領置単位(物品種別：その他３)

#Region "件数取得SQL"
    '件数取得SQL（単位:病名単位）
    Public Const sqlSel_Cnt_C As String = _
          "SELECT COUNT(*) AS CNT " _
        & " FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_LENDITM AS i " _
        & "   ON s.PATIENT_NO     = i.PATIENT_NO " _
        & "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " _
        & "  AND s.CH_NO          = i.CH_NO" _
        & " WHERE s.USER_CD   = @USER_CD" _
        & "   AND s.SEARCH_NO = @SEARCH_NO" _
        & "   AND s.HSP_HISTORY_NO	> 0" _
        & "   AND s.CH_NO			> 0"

    '件数取得SQL（単位:入院単位）
    Public Const sqlSel_Cnt_H As String = _
          "SELECT COUNT(*) AS CNT" _
        & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO" _
        & "  FROM MTT_SEARCH_RESULT" _
        & " WHERE USER_CD   = @USER_CD" _
        & "   AND SEARCH_NO = @SEARCH_NO" _
        & "   AND HSP_HISTORY_NO	> 0" _
        & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS s INNER JOIN LORRIRIA_LENDITM AS i" _
        & "    ON s.PATIENT_NO     = i.PATIENT_NO" _
        & "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
        & "   AND 0                = i.CH_NO"

    '件数取得SQL（単位:患者単位）
    Public Const sqlSel_Cnt_B As String = _
          "SELECT COUNT(*) AS CNT" _
        & " FROM (SELECT PATIENT_NO" _
        & "  FROM MTT_SEARCH_RESULT" _
        & " WHERE USER_CD   = @USER_CD" _
        & "   AND SEARCH_NO = @SEARCH_NO" _
        & " GROUP BY PATIENT_NO ) AS s INNER JOIN LORRIRIA_LENDITM AS i" _
        & "    ON s.PATIENT_NO     = i.PATIENT_NO" _
        & "   AND 0                = i.HSP_HISTORY_NO" _
        & "   AND 0                = i.CH_NO"
#End Region

#Region "リストSQL"
    'リストSQL（単位:病名単位）
    Public Const sqlSel_List_C As String = _
           "SELECT " _
         & sqlColBHC _
         & sqlColMe _
         & " FROM (" _
         & sqlTblMe_C _
         & ") s" _
         & sqlTblMe _
         & sqlTblBHC _
         & sqlOrder

    'リストSQL（単位:入院単位）
    Public Const sqlSel_List_H As String = _
           "SELECT " _
         & sqlColBH _
         & sqlColMe _
         & " FROM (" _
         & sqlTblMe_H _
         & ") s" _
         & sqlTblMe _
         & sqlTblBH _
         & sqlOrder

    'リストSQL（単位:患者単位）
    Public Const sqlSel_List_B As String = _
           "SELECT " _
         & sqlColB _
         & sqlColMe _
         & " FROM (" _
         & sqlTblMe_B _
         & ") s" _
         & sqlTblMe _
         & sqlTblB _
         & sqlOrder
#End Region

#Region "SQL解体"
    'カラム(病名病歴)
    Private Const sqlColBHC As String = _
          "@SELECTED AS SELECTED" _
        & ",s.PATIENT_NO" _
        & ",s.HSP_HISTORY_NO" _
        & ",s.CH_NO" _
        & ",b.PATIENT_NM" _
        & ",b.PATIENT_KNM" _
        & ",XTM_GENDER.GENDER_NM" _
        & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
        & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
        & ",(SELECT AREA_RNM" _
        & "   FROM MTM_AREA" _
        & "  WHERE AREA_CD = (" _
        & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" _
        & "  WHERE PATIENT_NO = s.PATIENT_NO" _
        & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
        & " )) AS NEW_AREA_RNM" _
        & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
        & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
        & ",d.DEATH_AGE" _
        & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
        & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
        & ",CASE d.AUTOPSY_CHK" _
        & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
        & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
        & " END AS AUTOPSY_CHK_NM" _
        & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
        & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
        & ",c.BYOREKI_NO" _
        & ",MTM_DEPT.DEPT_RNM" _
        & ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" _
        & ",c.DEPT_CD" _
        & ",MTM_WARD.WARD_CD" _
        & ",MTM_WARD.WARD_RNM" _
        & ",MTM_WARD.DSPORDER AS WARD_DSPORDER" _
        & ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
        & ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
        & ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
        & ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
        & ",MTM_HSP_CNL.HSP_CNL_RNM" _
        & ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
        & ",c.END_AGE" _
        & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
        & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
        & ",c.HSP_DAYS"

    'テーブル(病名病歴)
    Private Const sqlTblBHC As String = _
          " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO          = c.PATIENT_NO" _
        & "                                   AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
        & "                                   AND s.CH_NO               = c.CH_NO" _
        & " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" _
        & "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
        & " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
        & " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
        & " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
        & " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
        & " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
        & " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" _
        & " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" _
        & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        & " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"

    'カラム(入院)
    Private Const sqlColBH As String = _
          "@SELECTED AS SELECTED" _
        & ",s.PATIENT_NO" _
        & ",s.HSP_HISTORY_NO" _
        & ",s.CH_NO" _
        & ",b.PATIENT_NM" _
        & ",b.PATIENT_KNM" _
        & ",XTM_GENDER.GENDER_NM" _
        & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
        & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
        & ",(SELECT AREA_RNM" _
        & "   FROM MTM_AREA" _
        & "  WHERE AREA_CD = (" _
        & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" _
        & "  WHERE PATIENT_NO = s.PATIENT_NO" _
        & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
        & " )) AS NEW_AREA_RNM" _
        & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
        & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
        & ",d.DEATH_AGE" _
        & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
        & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
        & ",CASE d.AUTOPSY_CHK" _
        & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
        & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
        & " END AS AUTOPSY_CHK_NM" _
        & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
        & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
        & ",h.BYOREKI_NO" _
        & ",MTM_DEPT.DEPT_RNM" _
        & ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" _
        & ",h.DEPT_CD" _
        & ",NULL AS WARD_CD" _
        & ",NULL AS WARD_RNM" _
        & ",NULL AS WARD_DSPORDER" _
        & ",NULL AS C_STAFF_CD" _
        & ",NULL AS C_STAFF_NM" _
        & ",NULL AS C_STAFF_DSPORDER" _
        & ",NULL AS WARD_RNM" _
        & ",NULL AS C_STAFF_NM" _
        & ",NULL AS START_DT" _
        & ",NULL AS HSP_CNL_RNM" _
        & ",NULL AS END_DT" _
        & ",NULL AS END_AGE" _
        & ",NULL AS OUT_HSP_CNL_RNM" _
        & ",NULL AS OUT_HSP_OUTCOME_RNM" _
        & ",NULL AS HSP_DAYS"

    ''' <summary>
    ''' Holds nine NULL placeholder columns, WARD_RNM through HSP_DAYS, written with a leading comma
    ''' so the text can only follow an existing column in a select list. Its text is identical to
    ''' the last nine columns of sqlColBH. It names no table alias, so it needs no join and binds
    ''' the same way whichever table fragment follows it.
    ''' </summary>
    Private Const sqlColModelC As String = _
          ",NULL AS WARD_RNM" _
        & ",NULL AS C_STAFF_NM" _
        & ",NULL AS START_DT" _
        & ",NULL AS HSP_CNL_RNM" _
        & ",NULL AS END_DT" _
        & ",NULL AS END_AGE" _
        & ",NULL AS OUT_HSP_CNL_RNM" _
        & ",NULL AS OUT_HSP_OUTCOME_RNM" _
        & ",NULL AS HSP_DAYS"

    'テーブル(入院)
    Private Const sqlTblBH As String = _
          " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" _
        & "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
        & " LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" _
        & " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" _
        & " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" _
        & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        & " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"

    'カラム(患者)
    Private Const sqlColB As String = _
         "@SELECTED AS SELECTED," _
       & "s.PATIENT_NO," _
       & "s.HSP_HISTORY_NO," _
       & "s.CH_NO," _
       & "b.PATIENT_NM," _
       & "b.PATIENT_KNM," _
       & "XTM_GENDER.GENDER_NM," _
       & "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," _
       & "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," _
       & "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," _
       & "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," _
       & "(SELECT AREA_RNM" _
       & "   FROM MTM_AREA" _
       & "  WHERE AREA_CD = (" _
       & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" _
       & "  WHERE PATIENT_NO = s.PATIENT_NO" _
       & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
       & " )) AS NEW_AREA_RNM," _
       & "MTM_DEATH_LCT.DEATH_LCT_RNM," _
       & "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," _
       & "d.DEATH_AGE," _
       & "MTM_DEATH_DIV.DEATH_DIV_RNM," _
       & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
       & "CASE d.AUTOPSY_CHK" _
       & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
       & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
       & " END AS AUTOPSY_CHK_NM," _
       & "NULL AS HSP_DT," _
       & "NULL AS OUT_HSP_DT," _
       & "NULL AS BYOREKI_NO," _
       & "NULL AS DEPT_RNM," _
       & "NULL AS DEPT_DSPORDER," _
       & "NULL AS DEPT_CD," _
       & "NULL AS WARD_CD," _
       & "NULL AS WARD_RNM," _
       & "NULL AS WARD_DSPORDER," _
       & "NULL AS C_STAFF_CD," _
       & "NULL AS C_STAFF_NM," _
       & "NULL AS C_STAFF_DSPORDER," _
       & "NULL AS WARD_RNM," _
       & "NULL AS C_STAFF_NM," _
       & "NULL AS START_DT," _
       & "NULL AS HSP_CNL_RNM," _
       & "NULL AS END_DT," _
       & "NULL AS END_AGE," _
       & "NULL AS OUT_HSP_CNL_RNM," _
       & "NULL AS OUT_HSP_OUTCOME_RNM," _
       & "NULL AS HSP_DAYS"

    ''' <summary>
    ''' Holds the 18 patient-level columns that open sqlColBHC and sqlColBH, in the same order. It
    ''' has no trailing comma, so the next fragment must start with a comma, as sqlColMe does. It
    ''' needs the aliases s, b and d and the gender and death masters that sqlTblB joins.
    ''' NEW_AREA_RNM takes AREA_CD from the patient's LORRIRIA_CH row with the highest
    ''' HSP_HISTORY_NO, then the highest CH_NO. For rows (1,2) and (2,1) it picks (2,1); with no
    ''' row, the inner query is NULL and the result is NULL. Dates use CONVERT style 111,
    ''' yyyy/mm/dd.
    ''' </summary>
    Private Const sqlColModelB As String = _
          "@SELECTED AS SELECTED" _
        & ",s.PATIENT_NO" _
        & ",s.HSP_HISTORY_NO" _
        & ",s.CH_NO" _
        & ",b.PATIENT_NM" _
        & ",b.PATIENT_KNM" _
        & ",XTM_GENDER.GENDER_NM" _
        & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
        & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
        & ",(SELECT AREA_RNM" _
        & "   FROM MTM_AREA" _
        & "  WHERE AREA_CD = (" _
        & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" _
        & "  WHERE PATIENT_NO = s.PATIENT_NO" _
        & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
        & " )) AS NEW_AREA_RNM" _
        & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
        & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
        & ",d.DEATH_AGE" _
        & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
        & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
        & ",CASE d.AUTOPSY_CHK" _
        & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
        & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
        & " END AS AUTOPSY_CHK_NM"

    'テーブル(患者)
    Private Const sqlTblB As String = _
          " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" _
        & " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" _
        & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        & " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"

    'カラム(共通部分)
    Private Const sqlColMe As String = _
          ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO) AS SORT_SEQ" _
        & ",s.RECORD_COUNT" _
        & ",CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT" _
        & ",s1.STAFF_NM AS RECORD_RECIPIENT_NM" _
        & ",m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM" _
        & ",k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM" _
        & ",a1.ARG_STATUS_RNM" _
        & ",s.SUMMARY_COUNT" _
        & ",CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT" _
        & ",m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM" _
        & ",k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM" _
        & ",s2.STAFF_NM AS SUMMARY_MAKER_NM" _
        & ",CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT" _
        & ",s.OTHER1_COUNT" _
        & ",CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT" _
        & ",m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM" _
        & ",k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM" _
        & ",s.OTHER2_COUNT" _
        & ",CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT" _
        & ",m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM" _
        & ",k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM" _
        & ",s.OTHER3_COUNT" _
        & ",CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT" _
        & ",m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM" _
        & ",k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM" _
        & ",MTM_LENDITEM.LENDITEM_RNM" _
        & ",LORRIRIA_LEND.SLIP_CD" _
        & ",MTM_LENDAIM.LENDAIM_RNM" _
        & ",MTM_LENDITEM_LCT.LCT_RNM" _
        & ",CONVERT(VARCHAR,LORRIRIA_LEND.ISSUE_DT,111) AS ISSUE_DT" _
        & ",CONVERT(VARCHAR,LORRIRIA_LEND.EXPECTBACK_DT,111) AS EXPECTBACK_DT" _
        & ",CONVERT(VARCHAR,LORRIRIA_LEND.URGEDBACK_DT,111) AS URGEDBACK_DT" _
        & ",CONVERT(VARCHAR,LORRIRIA_LEND.BACK_DT,111) AS BACK_DT" _
        & ",xb.STAFFDIV_RNM AS BORROWER_DIV_NM" _
        & ",LORRIRIA_LEND.BORROWER_NM" _
        & ",xt.STAFFDIV_RNM AS TAKER_DIV_NM" _
        & ",LORRIRIA_LEND.TAKER_NM" _
        & ",sl.STAFF_NM AS LENDCLERK_NM" _
        & ",sb.STAFF_NM AS BACKCLERK_NM" _
        & ",LORRIRIA_LEND.REMARKS"

    'CASE文(物品種別)
    Private Const sqlCASE_UNIT_S As String = ",CASE "

    ''' <summary>
    ''' Each alias ends with a dot so that the column name appended right after it completes the
    ''' reference. The trailing spaces in those names only pad the SQL text.
    ''' </summary>
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN ic."
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN ih."
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN ib."

    ''' <summary>
    ''' The name after AS becomes a column of the derived table s. sqlColMe and sqlTblMe refer to
    ''' these as s.&lt;name&gt;, so the alias, the select column and the join column must keep the
    ''' same spelling.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "

    'テーブル(共通部分)SELECT文(単位:病名単位)
    Private Const sqlTblMe_C As String = _
          "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_C & "RECORD_COUNT         " _
        & sqlCASE_UNIT_H & "RECORD_COUNT         " _
        & sqlCASE_UNIT_B & "RECORD_COUNT         " _
        & sqlCASE_UNIT_E & "RECORD_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_C & "RECORD_RECEIPT_DT    " _
        & sqlCASE_UNIT_H & "RECORD_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_C & "RECORD_RECIPIENT_CD  " _
        & sqlCASE_UNIT_H & "RECORD_RECIPIENT_CD  " _
        & sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " _
        & sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_C & "RECORD_KEEPLCT_CD    " _
        & sqlCASE_UNIT_H & "RECORD_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_C & "RECORD_ARG_STATUS_CD " _
        & sqlCASE_UNIT_H & "RECORD_ARG_STATUS_CD " _
        & sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " _
        & sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_C & "RECORD_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_H & "RECORD_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_COUNT        " _
        & sqlCASE_UNIT_H & "SUMMARY_COUNT        " _
        & sqlCASE_UNIT_B & "SUMMARY_COUNT        " _
        & sqlCASE_UNIT_E & "SUMMARY_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_RECEIPT_DT   " _
        & sqlCASE_UNIT_H & "SUMMARY_RECEIPT_DT   " _
        & sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " _
        & sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_KEEPLCT_CD   " _
        & sqlCASE_UNIT_H & "SUMMARY_KEEPLCT_CD   " _
        & sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " _
        & sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_MAKER_CD     " _
        & sqlCASE_UNIT_H & "SUMMARY_MAKER_CD     " _
        & sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " _
        & sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_MNGSTATUS_CD " _
        & sqlCASE_UNIT_H & "SUMMARY_MNGSTATUS_CD " _
        & sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " _
        & sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_APPROVAL_DT  " _
        & sqlCASE_UNIT_H & "SUMMARY_APPROVAL_DT  " _
        & sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " _
        & sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_C & "OTHER1_COUNT         " _
        & sqlCASE_UNIT_H & "OTHER1_COUNT         " _
        & sqlCASE_UNIT_B & "OTHER1_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER1_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_C & "OTHER1_RECEIPT_DT    " _
        & sqlCASE_UNIT_H & "OTHER1_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_C & "OTHER1_KEEPLCT_CD    " _
        & sqlCASE_UNIT_H & "OTHER1_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_C & "OTHER1_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_H & "OTHER1_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_C & "OTHER2_COUNT         " _
        & sqlCASE_UNIT_H & "OTHER2_COUNT         " _
        & sqlCASE_UNIT_B & "OTHER2_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER2_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_C & "OTHER2_RECEIPT_DT    " _
        & sqlCASE_UNIT_H & "OTHER2_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_C & "OTHER2_KEEPLCT_CD    " _
        & sqlCASE_UNIT_H & "OTHER2_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_C & "OTHER2_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_H & "OTHER2_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_C & "OTHER3_COUNT         " _
        & sqlCASE_UNIT_H & "OTHER3_COUNT         " _
        & sqlCASE_UNIT_B & "OTHER3_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER3_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_C & "OTHER3_RECEIPT_DT    " _
        & sqlCASE_UNIT_H & "OTHER3_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_C & "OTHER3_KEEPLCT_CD    " _
        & sqlCASE_UNIT_H & "OTHER3_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_C & "OTHER3_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_H & "OTHER3_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" _
        & "  FROM MTT_SEARCH_RESULT AS r" _
        & " INNER JOIN LORRIRIA_LENDITM  AS ic	 ON r.PATIENT_NO		    = ic.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
        & "									AND r.CH_NO				    = ic.CH_NO" _
        & "  LEFT JOIN LORRIRIA_LENDITM	AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
        & "									AND 0					    = ih.CH_NO" _
        & "  LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
        & "									AND 0					    = ib.HSP_HISTORY_NO" _
        & "									AND 0					    = ib.CH_NO" _
        & " WHERE r.USER_CD   = @USER_CD" _
        & "   AND r.SEARCH_NO = @SEARCH_NO" _
        & "   AND r.HSP_HISTORY_NO	> 0" _
        & "   AND r.CH_NO			> 0"

    'テーブル(共通部分)SELECT文(単位:入院単位)
    Private Const sqlTblMe_H As String = _
          "SELECT ih.PATIENT_NO,ih.HSP_HISTORY_NO,ih.CH_NO" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_H & "RECORD_COUNT         " _
        & sqlCASE_UNIT_B & "RECORD_COUNT         " _
        & sqlCASE_UNIT_E & "RECORD_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_H & "RECORD_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_H & "RECORD_RECIPIENT_CD  " _
        & sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " _
        & sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_H & "RECORD_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_H & "RECORD_ARG_STATUS_CD " _
        & sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " _
        & sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_H & "RECORD_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_COUNT        " _
        & sqlCASE_UNIT_H & "SUMMARY_COUNT        " _
        & sqlCASE_UNIT_B & "SUMMARY_COUNT        " _
        & sqlCASE_UNIT_E & "SUMMARY_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_RECEIPT_DT   " _
        & sqlCASE_UNIT_H & "SUMMARY_RECEIPT_DT   " _
        & sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " _
        & sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_KEEPLCT_CD   " _
        & sqlCASE_UNIT_H & "SUMMARY_KEEPLCT_CD   " _
        & sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " _
        & sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_MAKER_CD     " _
        & sqlCASE_UNIT_H & "SUMMARY_MAKER_CD     " _
        & sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " _
        & sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_MNGSTATUS_CD " _
        & sqlCASE_UNIT_H & "SUMMARY_MNGSTATUS_CD " _
        & sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " _
        & sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_C & "SUMMARY_APPROVAL_DT  " _
        & sqlCASE_UNIT_H & "SUMMARY_APPROVAL_DT  " _
        & sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " _
        & sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_H & "OTHER1_COUNT         " _
        & sqlCASE_UNIT_B & "OTHER1_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER1_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_H & "OTHER1_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_H & "OTHER1_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_H & "OTHER1_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_H & "OTHER2_COUNT         " _
        & sqlCASE_UNIT_B & "OTHER2_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER2_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_H & "OTHER2_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_H & "OTHER2_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_H & "OTHER2_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_H & "OTHER3_COUNT         " _
        & sqlCASE_UNIT_B & "OTHER3_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER3_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_H & "OTHER3_RECEIPT_DT    " _
        & sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_H & "OTHER3_KEEPLCT_CD    " _
        & sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_H & "OTHER3_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" _
        & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO" _
        & "  FROM MTT_SEARCH_RESULT" _
        & " WHERE USER_CD   = @USER_CD" _
        & "   AND SEARCH_NO = @SEARCH_NO" _
        & "   AND HSP_HISTORY_NO	> 0" _
        & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS r" _
        & " INNER JOIN LORRIRIA_LENDITM  AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
        & "									AND 0					    = ih.CH_NO" _
        & "  LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
        & "									AND 0					    = ib.HSP_HISTORY_NO" _
        & "									AND 0					    = ib.CH_NO" _
        & "  LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" _
        & "									AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG" _
        & "  LEFT JOIN LORRIRIA_LENDITM  AS ic    ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" _
        & "									AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" _
        & "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO"

    'テーブル(共通部分)SELECT文(単位:患者単位)
    Private Const sqlTblMe_B As String = _
          "SELECT ib.PATIENT_NO,ib.HSP_HISTORY_NO,ib.CH_NO" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_B & "RECORD_COUNT         " _
        & sqlCASE_UNIT_E & "RECORD_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " _
        & sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " _
        & sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_M _
        & sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_B & "SUMMARY_COUNT        " _
        & sqlCASE_UNIT_E & "SUMMARY_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " _
        & sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " _
        & sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " _
        & sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " _
        & sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_S _
        & sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " _
        & sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_B & "OTHER1_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER1_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_1 _
        & sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_B & "OTHER2_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER2_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_2 _
        & sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_B & "OTHER3_COUNT         " _
        & sqlCASE_UNIT_E & "OTHER3_COUNT" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " _
        & sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " _
        & sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" _
        & sqlCASE_UNIT_S & prmUNIT_3 _
        & sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " _
        & sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" _
        & " FROM (SELECT PATIENT_NO" _
        & "  FROM MTT_SEARCH_RESULT" _
        & " WHERE USER_CD   = @USER_CD" _
        & "   AND SEARCH_NO = @SEARCH_NO" _
        & " GROUP BY PATIENT_NO ) AS r" _
        & " INNER JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
        & "									AND 0					    = ib.HSP_HISTORY_NO" _
        & "									AND 0					    = ib.CH_NO"

    'テーブル(共通部分) ※これは全SELECT共通
    Private Const sqlTblMe As String = _
          " LEFT JOIN LORRIRIA_LEND				    	 ON s.PATIENT_NO		   = LORRIRIA_LEND.PATIENT_NO" _
        & "											AND s.HSP_HISTORY_NO	   = LORRIRIA_LEND.HSP_HISTORY_NO" _
        & "											AND s.CH_NO			       = LORRIRIA_LEND.CH_NO" _
        & "											AND @LENDITEM_CD = LORRIRIA_LEND.LENDITEM_CD" _
        & "											AND LORRIRIA_LEND.BACK_DT IS NULL" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON @LENDITEM_M = m1.LENDITEM_CD AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON @LENDITEM_M = k1.LENDITEM_CD AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" _
        & " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON @LENDITEM_M = a1.LENDITEM_CD AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON @LENDITEM_S = m2.LENDITEM_CD AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON @LENDITEM_S = k2.LENDITEM_CD AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON @LENDITEM_1 = m3.LENDITEM_CD AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON @LENDITEM_1 = k3.LENDITEM_CD AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON @LENDITEM_2 = m4.LENDITEM_CD AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON @LENDITEM_2 = k4.LENDITEM_CD AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON @LENDITEM_3 = m5.LENDITEM_CD AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON @LENDITEM_3 = k5.LENDITEM_CD AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" _
        & " LEFT JOIN XTM_STAFF				  AS s1	 ON s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF				  AS s2	 ON s.SUMMARY_MAKER_CD     = s2.STAFF_CD" _
        & " LEFT JOIN MTM_LENDITEM					 ON LORRIRIA_LEND.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
        & " LEFT JOIN MTM_LENDAIM					 ON LORRIRIA_LEND.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
        & " LEFT JOIN MTM_LENDITEM_LCT				 ON LORRIRIA_LEND.LCT_CD		   = MTM_LENDITEM_LCT.LCT_CD" _
        & " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON LORRIRIA_LEND.BORROWER_DIV  = xb.STAFFDIV_CD" _
        & " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON LORRIRIA_LEND.TAKER_DIV	   = xt.STAFFDIV_CD" _
        & " LEFT JOIN XTM_STAFF				  AS sl	 ON LORRIRIA_LEND.LENDCLERK_CD  = sl.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF				  AS sb	 ON LORRIRIA_LEND.BACKCLERK_CD  = sb.STAFF_CD"

    ''' <summary>
    ''' This uses the same keys in the same order as the ROW_NUMBER in sqlColMe, so SORT_SEQ 1, 2, 3
    ''' follows the returned row order. Both must be changed together.
    ''' </summary>
    Private Const sqlOrder As String = _
          " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO"

#End Region
End Class
