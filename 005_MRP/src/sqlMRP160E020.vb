Option Explicit On


''' <summary>
''' 事由削除リスト Item定義クラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlMRP160E020


    ''' <summary>
    ''' エクセルヘッダ行
    ''' </summary>
    ''' <remarks></remarks>
    Public Const excel_Header As String = "患者番号,入退院歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

    ''' <summary>
    ''' エクセルヘッダ行(Bカルテのみ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const excel_HeaderB As String = ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号"


    ''' <summary>
    ''' エクセルヘッダ行(Hサマリのみ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const excel_HeaderH As String = ",{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数"

    ''' <summary>
    ''' エクセルヘッダ行(Cカルテ＋複数ファイルのメディウムのみ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const excel_HeaderC As String = ",入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,医師(カナ),開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"

    ''' <summary>
    ''' エクセルヘッダ行(W管理情報のみ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const excel_HeaderW As String = ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

    ''' <summary>
    ''' エクセルヘッダ行(L付加)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const excel_HeaderL As String = ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

    ''' <summary>
    ''' SQL文
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlSel As String _
           = "SELECT  w.PATIENT_NO," _
           & "w.HSP_HISTORY_NO," _
           & "b.PATIENT_NM," _
           & "b.PATIENT_KNM," _
           & "XTM_GENDER.GENDER_NM," _
           & " RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," _
           & "MTM_BLOODTYPE.BLOODTYPE_NM," _
           & "MTM_RH.RH_NM," _
           & "bc.ZIP_CD," _
           & "BC_AREA.AREA_NM," _
           & "BC_AREA.AREA_RNM," _
           & "bc.ADDRESS_NM," _
           & "MTM_DEATH_LCT.DEATH_LCT_NM," _
           & "MTM_DEATH_LCT.DEATH_LCT_RNM," _
           & " RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," _
           & "d.DEATH_TIME," _
           & "d.DEATH_AGE," _
           & "d.DEATH_MONTH_AGE," _
           & "d.DEATH_DAY_AGE," _
           & "MTM_DEATH_DIV.DEATH_DIV_NM," _
           & "MTM_DEATH_DIV.DEATH_DIV_RNM," _
           & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," _
           & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
           & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK," _
           & "d.AUTOPSY_NO," _
           & "h.BYOREKI_NO," _
           & "H_DEPT.DEPT_NM," _
           & "H_DEPT.DEPT_RNM," _
           & "H_WARD.WARD_NM," _
           & "H_WARD.WARD_RNM," _
           & "H_STAFF.STAFF_NM," _
           & " RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," _
           & "h.HSP_AGE," _
           & "h.HSP_MONTH_AGE," _
           & "h.HSP_DAY_AGE," _
           & "H_CNL.HSP_CNL_NM," _
           & "H_CNL.HSP_CNL_RNM," _
           & " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," _
           & "h.OUT_HSP_AGE," _
           & "h.OUT_HSP_MONTH_AGE," _
           & "h.OUT_HSP_DAY_AGE," _
           & "H_O_CNL.OUT_HSP_CNL_NM," _
           & "H_O_CNL.OUT_HSP_CNL_RNM," _
           & "H_OUTCOME.OUT_HSP_OUTCOME_NM," _
           & "H_OUTCOME.OUT_HSP_OUTCOME_RNM," _
           & "h.HSP_DAYS," _
           & "w.RECORD_COUNT," _
           & "w.RECORD_RECEIPT_DT," _
           & "L1_STF.STAFF_NM," _
           & "L1_MNG.MNGSTATUS_NM ," _
           & "L1_MNG.MNGSTATUS1_RNM," _
           & "L1_LCT.KEEPLCT_NM   ," _
           & "L1_LCT.KEEPLCT_RNM," _
           & "L1_ARG.ARG_STATUS_NM," _
           & "L1_ARG.ARG_STATUS_RNM," _
           & "w.SUMMARY_COUNT," _
           & "w.SUMMARY_RECEIPT_DT," _
           & "L2_MNG.MNGSTATUS_NM ," _
           & "L2_MNG.MNGSTATUS1_RNM," _
           & "L2_LCT.KEEPLCT_NM   ," _
           & "L2_LCT.KEEPLCT_RNM," _
           & "L2_STF.STAFF_NM," _
           & "w.SUMMARY_APPROVAL_DT," _
           & "w.OTHER1_COUNT," _
           & "w.OTHER1_RECEIPT_DT," _
           & "L3_MNG.MNGSTATUS_NM ," _
           & "L3_MNG.MNGSTATUS1_RNM," _
           & "L3_LCT.KEEPLCT_NM   ," _
           & "L3_LCT.KEEPLCT_RNM," _
           & "w.OTHER2_COUNT," _
           & "w.OTHER2_RECEIPT_DT," _
           & "L4_MNG.MNGSTATUS_NM ," _
           & "L4_MNG.MNGSTATUS1_RNM," _
           & "L4_LCT.KEEPLCT_NM   ," _
           & "L4_LCT.KEEPLCT_RNM," _
           & "w.OTHER3_COUNT," _
           & "w.OTHER3_RECEIPT_DT," _
           & "L5_MNG.MNGSTATUS_NM ," _
           & "L5_MNG.MNGSTATUS1_RNM," _
           & "L5_LCT.KEEPLCT_NM   ," _
           & "L5_LCT.KEEPLCT_RNM," _
           & "MTM_LENDITEM.LENDITEM_NM," _
           & "MTM_LENDITEM.LENDITEM_RNM," _
           & "l.SLIP_CD," _
           & "MTM_LENDAIM.LENDAIM_NM," _
           & "MTM_LENDAIM.LENDAIM_RNM," _
           & "MTM_LENDITEM_LCT.LCT_NM," _
           & "MTM_LENDITEM_LCT.LCT_RNM," _
           & " RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT," _
           & " RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT," _
           & " RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT," _
           & " RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT," _
           & "L_STDB.STAFFDIV_NM," _
           & "L_STDB.STAFFDIV_RNM," _
           & "l.BORROWER_NM," _
           & "L_STDT.STAFFDIV_NM," _
           & "L_STDT.STAFFDIV_RNM," _
           & "l.TAKER_NM," _
           & "L_STFL.STAFF_NM," _
           & "L_STFB.STAFF_NM," _
           & "l.REMARKS" _
           & " FROM (SELECT r.OUT_ORDER," _
           & "r.PATIENT_NO," _
           & "r.HSP_HISTORY_NO," _
           & "r.CH_NO," _
           & "r.NEW_HSP_NO," _
           & "r.NEW_CH_NO," _
           & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT," _
           & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  ELSE NULL END AS RECORD_RECEIPT_DT," _
           & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD," _
           & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD," _
           & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD," _
           & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD," _
           & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT," _
           & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  ELSE NULL END AS SUMMARY_RECEIPT_DT," _
           & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD," _
           & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD," _
           & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD," _
           & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111))  WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  ELSE NULL END AS SUMMARY_APPROVAL_DT," _
           & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT," _
           & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  ELSE NULL END AS OTHER1_RECEIPT_DT," _
           & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD," _
           & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD," _
           & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT," _
           & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  ELSE NULL END AS OTHER2_RECEIPT_DT," _
           & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD," _
           & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD," _
           & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT," _
           & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  ELSE NULL END AS OTHER3_RECEIPT_DT," _
           & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD," _
           & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
           & " FROM MTW_SEARCH_WORK	AS r" _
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
           & "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO" _
           & " WHERE r.HOST_NM = @HOST_NM) AS w " _
           & " LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO" _
           & "  LEFT JOIN LORRIRIA_DEATH     AS d       ON w.PATIENT_NO          = d.PATIENT_NO" _
           & "  LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO" _
           & "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
           & "  LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO" _
           & "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
           & "                                    AND w.NEW_CH_NO           = bc.CH_NO" _
           & "  LEFT JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO" _
           & "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" _
           & "                                    AND 0	 				 = l.CH_NO" _
           & "									   AND @LENDITEM_CD = l.LENDITEM_CD" _
           & "									   AND l.BACK_DT			 IS NULL" _
           & "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
           & "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
           & "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
           & "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD" _
           & "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
           & "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
           & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
           & "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
           & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
           & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
           & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
           & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
           & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
           & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" _
           & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" _
           & "  LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" _
           & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" _
           & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" _
           & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" _
           & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" _
           & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" _
           & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" _
           & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" _
           & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" _
           & "  LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" _
           & "  LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD" _
           & "  LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
           & "  LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
           & "  LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" _
           & "  LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" _
           & "  LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" _
           & "  LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" _
           & "  LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD" _
           & " ORDER BY w.OUT_ORDER"

    ''' <summary>
    ''' SQM文(Item項目)(Ｂカルテのみ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlColB As String = _
           ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM," _
           & " RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," _
           & "MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM"

    ''' <summary>
    ''' SQL文(Item項目)(死亡情報)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlColD As String = _
           ",MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM," _
           & " RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," _
           & "d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE,MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM," _
           & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
           & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK,d.AUTOPSY_NO"

    ''' <summary>
    ''' SQL文(Item項目)(Ｈサマリのみ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlColH As String = _
           ",h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM," _
           & " RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," _
           & "h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM," _
           & " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," _
            & "h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS"

    ''' <summary>
    ''' SQL文(Item項目)(W管理情報)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlColW As String = _
           ",w.RECORD_COUNT,w.RECORD_RECEIPT_DT,L1_STF.STAFF_NM,L1_MNG.MNGSTATUS_NM ,L1_MNG.MNGSTATUS1_RNM" _
           & ",L1_LCT.KEEPLCT_NM   ,L1_LCT.KEEPLCT_RNM,L1_ARG.ARG_STATUS_NM,L1_ARG.ARG_STATUS_RNM" _
           & ",w.SUMMARY_COUNT,w.SUMMARY_RECEIPT_DT,L2_MNG.MNGSTATUS_NM ,L2_MNG.MNGSTATUS1_RNM,L2_LCT.KEEPLCT_NM   ,L2_LCT.KEEPLCT_RNM,L2_STF.STAFF_NM,w.SUMMARY_APPROVAL_DT" _
           & ",w.OTHER1_COUNT,w.OTHER1_RECEIPT_DT,L3_MNG.MNGSTATUS_NM ,L3_MNG.MNGSTATUS1_RNM,L3_LCT.KEEPLCT_NM   ,L3_LCT.KEEPLCT_RNM" _
           & ",w.OTHER2_COUNT,w.OTHER2_RECEIPT_DT,L4_MNG.MNGSTATUS_NM ,L4_MNG.MNGSTATUS1_RNM,L4_LCT.KEEPLCT_NM   ,L4_LCT.KEEPLCT_RNM" _
           & ",w.OTHER3_COUNT,w.OTHER3_RECEIPT_DT,L5_MNG.MNGSTATUS_NM ,L5_MNG.MNGSTATUS1_RNM,L5_LCT.KEEPLCT_NM   ,L5_LCT.KEEPLCT_RNM"

    ''' <summary>
    ''' SQL文(Item項目)(L付加)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlColL As String = _
          ",MTM_LENDITEM.LENDITEM_NM,MTM_LENDITEM.LENDITEM_RNM,l.SLIP_CD,MTM_LENDAIM.LENDAIM_NM,MTM_LENDAIM.LENDAIM_RNM,MTM_LENDITEM_LCT.LCT_NM,MTM_LENDITEM_LCT.LCT_RNM," _
          & " RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT," _
          & " RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT," _
          & " RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT," _
          & " RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT," _
          & "L_STDB.STAFFDIV_NM,L_STDB.STAFFDIV_RNM,l.BORROWER_NM,L_STDT.STAFFDIV_NM,L_STDT.STAFFDIV_RNM,l.TAKER_NM,L_STFL.STAFF_NM,L_STFB.STAFF_NM,l.REMARKS"

    ''' <summary>
    ''' SQL文(FROM句)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlTblTarn As String = _
           "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO" _
           & "  LEFT JOIN LORRIRIA_DEATH     AS d       ON w.PATIENT_NO          = d.PATIENT_NO" _
           & "  LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO" _
           & "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
           & "  LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO" _
           & "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
           & "                                    AND w.NEW_CH_NO           = bc.CH_NO" _
           & "  LEFT JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO" _
           & "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" _
           & "                                    AND 0	 				 = l.CH_NO" _
           & "									   AND @LENDITEM_CD = l.LENDITEM_CD" _
           & "									   AND l.BACK_DT			 IS NULL"

    ''' <summary>
    ''' SQL文(Ｌの取得)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlSubL As String = "SELECT r.OUT_ORDER," _
            & "r.PATIENT_NO," _
            & "r.HSP_HISTORY_NO," _
            & "r.CH_NO," _
            & "r.NEW_HSP_NO," _
            & "r.NEW_CH_NO," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  ELSE NULL END AS RECORD_RECEIPT_DT," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  ELSE NULL END AS SUMMARY_RECEIPT_DT," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111))  WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  ELSE NULL END AS SUMMARY_APPROVAL_DT," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  ELSE NULL END AS OTHER1_RECEIPT_DT," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  ELSE NULL END AS OTHER2_RECEIPT_DT," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111))  WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  ELSE NULL END AS OTHER3_RECEIPT_DT," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
            & " FROM MTW_SEARCH_WORK	AS r" _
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
            & "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO" _
            & " WHERE r.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' CASE文(区分-頭)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlCASE_UNIT_S As String = ",CASE "

    ''' <summary>
    ''' CASE文(Cカルテ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN "

    ''' <summary>
    ''' CASE文(Hサマリ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN "

    ''' <summary>
    ''' CASE文(Bカルテ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "

    ''' <summary>
    ''' CASE文(区分-後)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "


    ''' <summary>
    ''' SQL文(FROM句)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlTblB As String = _
           "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
           & "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
           & "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
           & "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"

    ''' <summary>
    ''' SQL文(FROM句)（死亡情報）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlTblD As String = _
           "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
           & "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
           & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"

    ''' <summary>
    ''' SQL文(FROM句)
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlTblH As String = _
           "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
           & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
           & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
           & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
           & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
           & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' SQL文(FROM句)(W管理情報)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlTblW As String = _
          "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" _
          & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" _
          & "  LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" _
          & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" _
          & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" _
          & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" _
          & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" _
          & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" _
          & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" _
          & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" _
          & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" _
          & "  LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" _
          & "  LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD"

    ''' <summary>
    ''' SQL文(FROM句)(L付加)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlTblL As String = _
           "  LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
           & "  LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
           & "  LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" _
           & "  LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" _
           & "  LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" _
           & "  LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" _
           & "  LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD"

End Class
