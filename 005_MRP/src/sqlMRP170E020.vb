''' <summary>
''' Holds the E020 lending-slip export: Excel header labels plus one SELECT built from fragments.
''' The columns of sqlSel are read by position, not by name. Several names repeat (STAFF_NM,
''' MNGSTATUS_NM, KEEPLCT_NM, STAFFDIV_NM), so a name lookup would pick the wrong one.
''' </summary>
Public NotInheritable Class sqlMRP170E020

    ''' <summary>ヘッダ情報:貸出票(CMRP170E020P)Excelファイル</summary>
    Public Const excel_Header As String = _
                 "患者番号,入退院歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,{0},診療科,診療科(略称),病棟,病棟(略称),医師" & _
                 ",入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数" & _
                 ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" & _
                 ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" & _
                 ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" & _
                 ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" & _
                 ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)" & _
                 ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称)" & _
                 ",貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名" & _
                 ",帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

    ''' <summary>ヘッダ情報(部分):患者属性</summary>
    Private Const excel_HeaderB As String = _
                 ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所"

    ''' <summary>ヘッダ情報(部分):入退院歴</summary>
    Private Const excel_HeaderH As String = _
                  ",{0},診療科,診療科(略称),病棟,病棟(略称),医師" & _
                  ",入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数"

    ''' <summary>ヘッダ情報(部分):診療科歴</summary>
    Private Const excel_HeaderC As String = _
                  ",入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,医師(カナ),開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称)" & _
                  ",終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"

    ''' <summary>ヘッダ情報(部分):関連資料</summary>
    Private Const excel_HeaderW As String = _
                  ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" & _
                  ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

    ''' <summary>ヘッダ情報(部分):貸出</summary>
    Private Const excel_HeaderL As String = _
                  ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称)" & _
                  ",貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名" & _
                  ",帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

    ''' <summary>E020 データ取得用のSQL</summary>
    Public Const sqlSel As String = _
                 "SELECT " & _
                 " w.PATIENT_NO,w.HSP_HISTORY_NO" & _
                 sqlColB & sqlColH & sqlColW & sqlColL & _
                 " FROM (" & sqlSubL & ") AS w" & _
                 sqlTblTarn & sqlTblB & sqlTblH & sqlTblW & sqlTblL & _
                 " ORDER BY w.OUT_ORDER"

    ''' <summary>E020 データ取得用のSQL(項目:患者基本)</summary>
    Private Const sqlColB As String = _
                 ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" & _
                 ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" & _
                 ",MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM"

    '''' <summary>E020 データ取得用のSQL(項目:入退院歴)</summary>
    Private Const sqlColH As String = _
                  ",h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM" & _
                  ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" & _
                  ",h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM" & _
                  ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" & _
                  ",h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM" & _
                  ",H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS"

    '''' <summary>E020 データ取得用のSQL(項目:関連資料)</summary>
    Private Const sqlColW As String = _
                  ",w.RECORD_COUNT,w.RECORD_RECEIPT_DT" & _
                  ",L1_STF.STAFF_NM" & _
                  ",L1_MNG.MNGSTATUS_NM " & _
                  ",L1_MNG.MNGSTATUS1_RNM" & _
                  ",L1_LCT.KEEPLCT_NM   " & _
                  ",L1_LCT.KEEPLCT_RNM" & _
                  ",L1_ARG.ARG_STATUS_NM" & _
                  ",L1_ARG.ARG_STATUS_RNM" & _
                  ",w.SUMMARY_COUNT,w.SUMMARY_RECEIPT_DT" & _
                  ",L2_MNG.MNGSTATUS_NM " & _
                  ",L2_MNG.MNGSTATUS1_RNM" & _
                  ",L2_LCT.KEEPLCT_NM   " & _
                  ",L2_LCT.KEEPLCT_RNM" & _
                  ",L2_STF.STAFF_NM,w.SUMMARY_APPROVAL_DT" & _
                  ",w.OTHER1_COUNT,w.OTHER1_RECEIPT_DT" & _
                  ",L3_MNG.MNGSTATUS_NM " & _
                  ",L3_MNG.MNGSTATUS1_RNM" & _
                  ",L3_LCT.KEEPLCT_NM   " & _
                  ",L3_LCT.KEEPLCT_RNM" & _
                  ",w.OTHER2_COUNT,w.OTHER2_RECEIPT_DT" & _
                  ",L4_MNG.MNGSTATUS_NM " & _
                  ",L4_MNG.MNGSTATUS1_RNM" & _
                  ",L4_LCT.KEEPLCT_NM   " & _
                  ",L4_LCT.KEEPLCT_RNM" & _
                  ",w.OTHER3_COUNT,w.OTHER3_RECEIPT_DT" & _
                  ",L5_MNG.MNGSTATUS_NM " & _
                  ",L5_MNG.MNGSTATUS1_RNM" & _
                  ",L5_LCT.KEEPLCT_NM   " & _
                  ",L5_LCT.KEEPLCT_RNM"

    '''' <summary>E020 データ取得用のSQL(項目:貸出)</summary>
    Private Const sqlColL As String = _
                  ",MTM_LENDITEM.LENDITEM_NM,MTM_LENDITEM.LENDITEM_RNM,l.SLIP_CD" & _
                  ",MTM_LENDAIM.LENDAIM_NM,MTM_LENDAIM.LENDAIM_RNM,MTM_LENDITEM_LCT.LCT_NM,MTM_LENDITEM_LCT.LCT_RNM" & _
                  ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" & _
                  ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" & _
                  ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" & _
                  ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" & _
                  ",L_STDB.STAFFDIV_NM,L_STDB.STAFFDIV_RNM,l.BORROWER_NM" & _
                  ",L_STDT.STAFFDIV_NM,L_STDT.STAFFDIV_RNM,l.TAKER_NM" & _
                  ",L_STFL.STAFF_NM" & _
                  ",L_STFB.STAFF_NM" & _
                  ",l.REMARKS"

    '''' <summary>E020 データ取得用のSQL(テーブル:貸出)</summary>
    Private Const sqlTblTarn As String = _
                  " INNER JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO" & _
                  "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
                  "                                    AND 0					 = l.CH_NO									" & _
                  "   AND @LENDITEM_CD = l.LENDITEM_CD									" & _
                  "   AND w.SERIAL_NO			 = l.LENDSERIAL_NO" & _
              "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO" & _
              "  LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO" & _
              "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
              "  LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO" & _
              "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
              "                                    AND w.NEW_CH_NO           = bc.CH_NO"

    '''' <summary>E020 データ取得用のSQL(項目:関連資料)</summary>
    Private Const sqlSubL As String = _
                  "SELECT r.OUT_ORDER,r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO,r.SERIAL_NO,r.NEW_HSP_NO,r.NEW_CH_NO" & _
                  ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" & _
                  ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  ELSE NULL END AS RECORD_RECEIPT_DT" & _
                  ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" & _
                  ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" & _
                  ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" & _
                  ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" & _
                  ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" & _
                  ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  ELSE NULL END AS SUMMARY_RECEIPT_DT" & _
                  ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" & _
                  ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" & _
                  ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" & _
                  ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111))  WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  ELSE NULL END AS SUMMARY_APPROVAL_DT" & _
                  ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" & _
                  ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  ELSE NULL END AS OTHER1_RECEIPT_DT" & _
                  ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" & _
                  ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" & _
                  ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" & _
                  ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  ELSE NULL END AS OTHER2_RECEIPT_DT" & _
                  ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" & _
                  ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" & _
                  ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" & _
                  ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  ELSE NULL END AS OTHER3_RECEIPT_DT" & _
                  ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" & _
                  ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                  " FROM MTW_SEARCH_WORK	AS r " & _
                  " LEFT JOIN LORRIRIA_LENDITM  AS ih	" & _
                  " ON r.PATIENT_NO		    = ih.PATIENT_NO									" & _
                     "AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO									" & _
                     "AND 0					    = ih.CH_NO " & _
                  " LEFT JOIN LORRIRIA_LENDITM	AS ib	" & _
                  " ON r.PATIENT_NO		    = ib.PATIENT_NO									" & _
                  "AND 0					    = ib.HSP_HISTORY_NO									" & _
                  "AND 0					    = ib.CH_NO " & _
                  " LEFT JOIN LORRIRIA_CH               " & _
                  " ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO									" & _
                  "AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO									" & _
                  "AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG " & _
                  " LEFT JOIN LORRIRIA_LENDITM  AS ic   " & _
                  " ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO									" & _
                  "AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO									" & _
                  "AND LORRIRIA_CH.CH_NO            = ic.CH_NO" & _
                  " WHERE r.HOST_NM = @HOST_NM"

    Private Const sqlCASE_UNIT_S As String = ",CASE "
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN "
    ''' <summary>
    ''' The admission-history branch. It reads alias ih, the LORRIRIA_LENDITM row that matches the
    ''' work row's PATIENT_NO and HSP_HISTORY_NO with CH_NO fixed at 0, so there is one value per
    ''' stay. In sqlSubL the record, other1, other2 and other3 columns offer only this branch and
    ''' the B branch. A C unit sent for those items therefore gives NULL, not department data. Date
    ''' values inside a branch are wrapped in RTRIM(CONVERT(char, x, 111)), so they arrive as
    ''' trimmed yyyy/mm/dd text.
    ''' </summary>
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN "
    ''' <summary>
    ''' The patient-level branch. It reads alias ib, the LORRIRIA_LENDITM row for the patient where
    ''' both HSP_HISTORY_NO and CH_NO are 0. That row is independent of the stay, so every work row
    ''' for one patient gets the same values here. Because ib is a LEFT JOIN, a patient with no such
    ''' row still produces a result row, and the chosen columns are NULL. This piece comes last
    ''' among the WHEN parts, so it is only reached when the unit parameter matched neither the C
    ''' nor the H value.
    ''' </summary>
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "
    ''' <summary>
    ''' The closing piece of each expression. It must be followed directly by the alias, and that
    ''' alias is the name the outer query reads as w.&lt;alias&gt; in sqlColW and sqlTblW. When the
    ''' unit parameter matches no WHEN value, including when it is NULL, the column is NULL. Code
    ''' columns that are NULL then find no row in the master joins of sqlTblW, so the status,
    ''' location and staff names for that item also come out NULL. The row itself is kept.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "


    '''' <summary>E020 データ取得用のSQL(テーブル:患者基本)</summary>
    Private Const sqlTblB As String = _
        "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
        "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" & _
        "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" & _
        "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"

    '''' <summary>E020 データ取得用のSQL(テーブル:入退院歴)</summary>
    Public Const sqlTblH As String = _
    "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" & _
    "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" & _
    "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" & _
    "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" & _
    "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" & _
    "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD"

    Private Const sqlTblW As String = _
        "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" & _
        "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" & _
        "  LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" & _
        "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" & _
        "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" & _
        "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" & _
        "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" & _
        "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" & _
        "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" & _
        "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" & _
        "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" & _
        "  LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" & _
        "  LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD"

    '''' <summary>E020 データ取得用のSQL(テーブル:貸出)</summary>
    Private Const sqlTblL As String = _
        "  LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" & _
        "  LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" & _
        "  LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" & _
        "  LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" & _
        "  LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" & _
        "  LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" & _
        "  LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD"

End Class
