' Holds the text of one T-SQL query, sqlSel, which lists lending and storage data for the cases a
' host has placed in MTW_SEARCH_WORK. It also holds excel_Header, the comma-separated headings for
' the same 126 columns in the same order. Both are written out in full, and the private constants
' repeat them in pieces: a heading part per column group (B, H, C, W, L), the matching column
' lists sqlCol*, the derived table sqlSubL, the base joins sqlTblTarn and the master-name joins
' sqlTbl*. A column change must reach the heading, sqlSel and the matching pieces together, or
' headings and data fall out of line.
Option Strict On
Option Explicit On


Public NotInheritable Class sqlMRP160E030

    '******************************************************************************
    '*  機能　：貸出・借用管理情報データリストヘッダー
    '*  備考　：
    '******************************************************************************
    Public Const excel_Header As String = "患者番号,入退院歴番号,科歴番号" _
                                        + ",氏名,氏名カナ,性別,生年月日" _
                                        + ",血液型,Ｒｈ" _
                                        + ",最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所" _
                                        + ",死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢" _
                                        + ",死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称)" _
                                        + ",剖検有無,剖検番号" _
                                        + ",{0}" _
                                        + ",診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢" _
                                        + ",入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称)" _
                                        + ",退院転帰,退院転帰(略称),在院日数" _
                                        + ",入院フラグ,退院フラグ,主科フラグ" _
                                        + ",{0}" _
                                        + ",診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢" _
                                        + ",開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称)" _
                                        + ",終了転帰,終了転帰(略称),在院日数" _
                                        + ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" _
                                        + ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" _
                                        + ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" _
                                        + ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" _
                                        + ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)" _
                                        + ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日" _
                                        + ",借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"
    ''' <summary>
    ''' Patient headings, 23 in all, in the order of sqlColB (10 columns) followed by sqlColD (13
    ''' columns). The part starts with a comma and leaves out 患者番号, 入退院歴番号 and 科歴番号, so it must come
    ''' after those three. Those three headings, then this part, then excel_HeaderH, excel_HeaderC,
    ''' excel_HeaderW and excel_HeaderL, gives the same text as excel_Header. Each code shown by
    ''' name takes two headings, the name and the one marked (略称), to match the _NM and _RNM column
    ''' pair the SQL selects.
    ''' </summary>
    Private Const excel_HeaderB As String = ",氏名,氏名カナ,性別,生年月日" _
                                        + ",血液型,Ｒｈ" _
                                        + ",最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所" _
                                        + ",死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢" _
                                        + ",死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称)" _
                                        + ",剖検有無,剖検番号"
    ''' <summary>
    ''' Admission headings, 21 in all, matching sqlColH one for one. The leading {0} heads the
    ''' h.BYOREKI_NO column, and its text comes from the caller through composite formatting.
    ''' Because excel_HeaderC also uses {0}, not {1}, a single String.Format call on the joined
    ''' headings puts the same text over both BYOREKI_NO columns. The admission and discharge pairs
    ''' (日, 年齢, 月齢, 日齢, 経路, 経路(略称)) follow the SQL order, with 在院日数 last, matching h.HSP_DAYS.
    ''' </summary>
    Private Const excel_HeaderH As String = ",{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢" _
                                        + ",入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称)" _
                                        + ",退院転帰,退院転帰(略称),在院日数"
    ''' <summary>
    ''' Case headings, 24 in all, matching sqlColC: the three flag headings, then {0} over
    ''' c.BYOREKI_NO, then 20 start and end headings. The flags come before {0} here just as the
    ''' three CASE flags come before c.BYOREKI_NO in the SQL. Moving one without the other would
    ''' shift every later heading by three places. The start and end headings repeat the admission
    ''' pattern with 開始 and 終了 in place of 入院 and 退院, because sqlTblC joins the case codes to the
    ''' same route and outcome masters as sqlTblH.
    ''' </summary>
    Private Const excel_HeaderC As String = ",入院フラグ,退院フラグ,主科フラグ" _
                                        + ",{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢" _
                                        + ",開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称)" _
                                        + ",終了転帰,終了転帰(略称),在院日数"
    ''' <summary>
    ''' Lent-item storage headings, 35 in all, matching sqlColW. They come in five groups: カルテ 9,
    ''' サマリ 8, and 他１, 他２ and 他３ with 6 each. Only the カルテ group has 受領者 and 整理状況, and only the サマリ
    ''' group has 作成者 and 承認日, because those are the only groups whose columns sqlSubL selects.
    ''' Within サマリ, 作成者 sits after the storage place pair and before 承認日, the same spots
    ''' L2_STF.STAFF_NM and w.SUMMARY_APPROVAL_DT hold in the column list.
    ''' </summary>
    Private Const excel_HeaderW As String = ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" _
                                        + ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" _
                                        + ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" _
                                        + ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" _
                                        + ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"
    ''' <summary>
    ''' Loan headings, 20 in all, matching sqlColL: 11 for the item, slip code, purpose, location
    ''' and four dates, then 9 for the borrower, the taker, the two clerks and the remarks. 借用者名 and
    ''' 帯出者名 sit over l.BORROWER_NM and l.TAKER_NM, which are read as stored on the loan row. Each
    ''' person's division, by contrast, is a code resolved through XTM_STAFFDIV. 貸出取扱者 and 返却取扱者 are
    ''' staff names looked up from the two clerk codes.
    ''' </summary>
    Private Const excel_HeaderL As String = ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日" _
                                        + ",借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

    '******************************************************************************
    '*  機能　：貸出・借用管理情報データリスト取得SQL
    '*  備考　：
    '******************************************************************************
    Public Const sqlSel As String = "SELECT " _
                                   + " w.PATIENT_NO" _
                                   + ",w.HSP_HISTORY_NO" _
                                   + ",w.CH_NO" _
                                   + ",b.PATIENT_NM" _
                                   + ",b.PATIENT_KNM" _
                                   + ",XTM_GENDER.GENDER_NM" _
                                   + ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
                                   + ",MTM_BLOODTYPE.BLOODTYPE_NM" _
                                   + ",MTM_RH.RH_NM" _
                                   + ",bc.ZIP_CD" _
                                   + ",BC_AREA.AREA_NM" _
                                   + ",BC_AREA.AREA_RNM" _
                                   + ",bc.ADDRESS_NM" _
                                   + ",MTM_DEATH_LCT.DEATH_LCT_NM" _
                                   + ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                                   + ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
                                   + ",d.DEATH_TIME" _
                                   + ",d.DEATH_AGE" _
                                   + ",d.DEATH_MONTH_AGE" _
                                   + ",d.DEATH_DAY_AGE" _
                                   + ",MTM_DEATH_DIV.DEATH_DIV_NM" _
                                   + ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                                   + ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
                                   + ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                                   + ",CASE d.AUTOPSY_CHK" _
                                   + " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                                   + " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
                                   + " END AS AUTOPSY_CHK" _
                                   + ",d.AUTOPSY_NO" _
                                   + ",h.BYOREKI_NO" _
                                   + ",H_DEPT.DEPT_NM" _
                                   + ",H_DEPT.DEPT_RNM" _
                                   + ",H_WARD.WARD_NM" _
                                   + ",H_WARD.WARD_RNM" _
                                   + ",H_STAFF.STAFF_NM" _
                                   + ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
                                   + ",h.HSP_AGE" _
                                   + ",h.HSP_MONTH_AGE" _
                                   + ",h.HSP_DAY_AGE" _
                                   + ",H_CNL.HSP_CNL_NM" _
                                   + ",H_CNL.HSP_CNL_RNM" _
                                   + ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
                                   + ",h.OUT_HSP_AGE" _
                                   + ",h.OUT_HSP_MONTH_AGE" _
                                   + ",h.OUT_HSP_DAY_AGE" _
                                   + ",H_O_CNL.OUT_HSP_CNL_NM" _
                                   + ",H_O_CNL.OUT_HSP_CNL_RNM" _
                                   + ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
                                   + ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                                   + ",h.HSP_DAYS" _
                                   + ",CASE c.HSP_FLG" _
                                   + " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                                   + " END AS HSP_FLG" _
                                   + ",CASE c.OUT_HSP_FLG" _
                                   + " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                                   + " END AS OUT_HSP_FLG" _
                                   + ",CASE c.MAIN_DPM_FLG" _
                                   + " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                                   + " END AS MAIN_DPM_FLG" _
                                   + ", c.BYOREKI_NO" _
                                   + ", C_DEPT.DEPT_NM" _
                                   + ", C_DEPT.DEPT_RNM" _
                                   + ", C_WARD.WARD_NM" _
                                   + ", C_WARD.WARD_RNM" _
                                   + ", C_STAFF.STAFF_NM" _
                                   + ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
                                   + ", c.START_AGE" _
                                   + ", c.START_MONTH_AGE" _
                                   + ", c.START_DAY_AGE" _
                                   + ", C_CNL.HSP_CNL_NM" _
                                   + ",C_CNL.HSP_CNL_RNM" _
                                   + ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
                                   + ", c.END_AGE" _
                                   + ", c.END_MONTH_AGE" _
                                   + ", c.END_DAY_AGE" _
                                   + ", C_O_CNL.OUT_HSP_CNL_NM" _
                                   + ", C_O_CNL.OUT_HSP_CNL_RNM" _
                                   + ", C_OUTCOME.OUT_HSP_OUTCOME_NM" _
                                   + ", C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                                   + ", c.HSP_DAYS" _
                                   + ",w.RECORD_COUNT" _
                                   + ",w.RECORD_RECEIPT_DT" _
                                   + ",L1_STF.STAFF_NM" _
                                   + ",L1_MNG.MNGSTATUS_NM " _
                                   + ",L1_MNG.MNGSTATUS1_RNM" _
                                   + ",L1_LCT.KEEPLCT_NM  " _
                                   + " ,L1_LCT.KEEPLCT_RNM" _
                                   + ",L1_ARG.ARG_STATUS_NM" _
                                   + ",L1_ARG.ARG_STATUS_RNM" _
                                   + ",w.SUMMARY_COUNT" _
                                   + ",w.SUMMARY_RECEIPT_DT" _
                                   + ",L2_MNG.MNGSTATUS_NM " _
                                   + ",L2_MNG.MNGSTATUS1_RNM" _
                                   + ",L2_LCT.KEEPLCT_NM  " _
                                   + " ,L2_LCT.KEEPLCT_RNM" _
                                   + ",L2_STF.STAFF_NM" _
                                   + ",w.SUMMARY_APPROVAL_DT" _
                                   + ",w.OTHER1_COUNT" _
                                   + ",w.OTHER1_RECEIPT_DT" _
                                   + ",L3_MNG.MNGSTATUS_NM " _
                                   + ",L3_MNG.MNGSTATUS1_RNM" _
                                   + ",L3_LCT.KEEPLCT_NM  " _
                                   + " ,L3_LCT.KEEPLCT_RNM" _
                                   + ",w.OTHER2_COUNT" _
                                   + ",w.OTHER2_RECEIPT_DT" _
                                   + ",L4_MNG.MNGSTATUS_NM " _
                                   + ",L4_MNG.MNGSTATUS1_RNM" _
                                   + ",L4_LCT.KEEPLCT_NM  " _
                                   + " ,L4_LCT.KEEPLCT_RNM" _
                                   + ",w.OTHER3_COUNT" _
                                   + ",w.OTHER3_RECEIPT_DT" _
                                   + ",L5_MNG.MNGSTATUS_NM " _
                                   + ",L5_MNG.MNGSTATUS1_RNM" _
                                   + ",L5_LCT.KEEPLCT_NM  " _
                                   + " ,L5_LCT.KEEPLCT_RNM" _
                                   + ",MTM_LENDITEM.LENDITEM_NM" _
                                   + ",MTM_LENDITEM.LENDITEM_RNM" _
                                   + ",l.SLIP_CD" _
                                   + ",MTM_LENDAIM.LENDAIM_NM" _
                                   + ",MTM_LENDAIM.LENDAIM_RNM" _
                                   + ",MTM_LENDITEM_LCT.LCT_NM" _
                                   + ",MTM_LENDITEM_LCT.LCT_RNM" _
                                   + ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" _
                                   + ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" _
                                   + ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" _
                                   + ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" _
                                   + ",L_STDB.STAFFDIV_NM" _
                                   + ",L_STDB.STAFFDIV_RNM" _
                                   + ",l.BORROWER_NM" _
                                   + ",L_STDT.STAFFDIV_NM" _
                                   + ",L_STDT.STAFFDIV_RNM" _
                                   + ",l.TAKER_NM" _
                                   + ",L_STFL.STAFF_NM" _
                                   + ",L_STFB.STAFF_NM" _
                                   + ",l.REMARKS" _
                                   + " FROM" _
                                   + "(SELECT" _
                                   + " r.OUT_ORDER" _
                                   + ",r.PATIENT_NO" _
                                   + ",r.HSP_HISTORY_NO" _
                                   + ",r.CH_NO" _
                                   + ",r.NEW_HSP_NO" _
                                   + ",r.NEW_CH_NO" _
                                   + ",CASE @LENDUNIT_M" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT " _
                                   + "         WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT " _
                                   + "         WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT " _
                                   + "         ELSE NULL END AS RECORD_COUNT" _
                                   + ",CASE @LENDUNIT_M" _
                                   + " WHEN @LENDUNIT_VALC THEN " _
                                   + " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALH THEN " _
                                   + " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALB THEN " _
                                   + " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  " _
                                   + " ELSE NULL END AS RECORD_RECEIPT_DT" _
                                   + ",CASE @LENDUNIT_M" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD  " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD  " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD  " _
                                   + " ELSE NULL END AS RECORD_RECIPIENT_CD" _
                                   + ",CASE @LENDUNIT_M" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD  " _
                                   + "   WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD  " _
                                   + "   WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD  " _
                                   + "   ELSE NULL END AS RECORD_KEEPLCT_CD" _
                                   + ",CASE @LENDUNIT_M" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  " _
                                   + "   WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  " _
                                   + "   WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " _
                                   + "   ELSE NULL END AS RECORD_ARG_STATUS_CD" _
                                   + ",CASE @LENDUNIT_M" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD  " _
                                   + "  WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD  " _
                                   + "  WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD  " _
                                   + "  ELSE NULL END AS RECORD_MNGSTATUS_CD" _
                                   + ",CASE @LENDUNIT_S" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT " _
                                   + "        WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT " _
                                   + "        WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT " _
                                   + "        ELSE NULL END AS SUMMARY_COUNT" _
                                   + ",CASE @LENDUNIT_S" _
                                   + " WHEN @LENDUNIT_VALC THEN " _
                                   + " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALH THEN " _
                                   + " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALB THEN " _
                                   + " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  " _
                                   + " ELSE NULL END AS SUMMARY_RECEIPT_DT" _
                                   + ",CASE @LENDUNIT_S" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD   " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD   " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD   " _
                                   + " ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
                                   + ",CASE @LENDUNIT_S" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD     " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD     " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD     " _
                                   + " ELSE NULL END AS SUMMARY_MAKER_CD" _
                                   + ",CASE @LENDUNIT_S" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " _
                                   + " ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
                                   + ",CASE @LENDUNIT_S" _
                                   + " WHEN @LENDUNIT_VALC THEN " _
                                   + " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALH THEN " _
                                   + " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALB THEN " _
                                   + " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  " _
                                   + " ELSE NULL END AS SUMMARY_APPROVAL_DT" _
                                   + ",CASE @LENDUNIT_1" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT " _
                                   + "         WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT " _
                                   + "         WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT " _
                                   + "         ELSE NULL END AS OTHER1_COUNT" _
                                   + ",CASE @LENDUNIT_1" _
                                   + " WHEN @LENDUNIT_VALC THEN " _
                                   + " RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALH THEN " _
                                   + " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALB THEN " _
                                   + " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  " _
                                   + " ELSE NULL END AS OTHER1_RECEIPT_DT" _
                                   + ",CASE @LENDUNIT_1" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD    " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD    " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD    " _
                                   + " ELSE NULL END AS OTHER1_KEEPLCT_CD" _
                                   + ",CASE @LENDUNIT_1" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD  " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD  " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD  " _
                                   + " ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
                                   + ",CASE @LENDUNIT_2" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT " _
                                   + "         WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT " _
                                   + "         WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT " _
                                   + "         ELSE NULL END AS OTHER2_COUNT" _
                                   + ",CASE @LENDUNIT_2" _
                                   + " WHEN @LENDUNIT_VALC THEN " _
                                   + " RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALH THEN " _
                                   + " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALB THEN " _
                                   + " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  " _
                                   + " ELSE NULL END AS OTHER2_RECEIPT_DT" _
                                   + ",CASE @LENDUNIT_2" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD    " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD    " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD    " _
                                   + " ELSE NULL END AS OTHER2_KEEPLCT_CD" _
                                   + ",CASE @LENDUNIT_2" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD  " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD  " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD  " _
                                   + " ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
                                   + ",CASE @LENDUNIT_3" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT " _
                                   + "         WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT " _
                                   + "         WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT " _
                                   + "         ELSE NULL END AS OTHER3_COUNT" _
                                   + ",CASE @LENDUNIT_3" _
                                   + " WHEN @LENDUNIT_VALC THEN " _
                                   + " RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALH THEN " _
                                   + " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111))  " _
                                   + " WHEN @LENDUNIT_VALB THEN " _
                                   + " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  " _
                                   + " ELSE NULL END AS OTHER3_RECEIPT_DT" _
                                   + ",CASE @LENDUNIT_3" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD    " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD    " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD    " _
                                   + " ELSE NULL END AS OTHER3_KEEPLCT_CD" _
                                   + ",CASE @LENDUNIT_3" _
                                   + " WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD  " _
                                   + " WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD  " _
                                   + " WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD  " _
                                   + " ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
                                   + " FROM" _
                                   + " MTW_SEARCH_WORK   AS r" _
                                   + " INNER JOIN LORRIRIA_LENDITM  AS ic" _
                                   + "	 		ON r.PATIENT_NO	    = ic.PATIENT_NO" _
                                   + "									AND r.HSP_HISTORY_NO    = ic.HSP_HISTORY_NO" _
                                   + "									AND r.CH_NO			    = ic.CH_NO" _
                                   + " LEFT JOIN LORRIRIA_LENDITM	AS ih	 ON r.PATIENT_NO	    = ih.PATIENT_NO" _
                                   + "									AND r.HSP_HISTORY_NO    = ih.HSP_HISTORY_NO" _
                                   + "									AND 0				    = ih.CH_NO" _
                                   + " LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO	    = ib.PATIENT_NO" _
                                   + "		   							AND 0				    = ib.HSP_HISTORY_NO" _
                                   + "									AND 0				    = ib.CH_NO" _
                                   + " WHERE" _
                                   + " r.HOST_NM = @HOST_NM" _
                                   + ") AS w" _
                                   + " LEFT JOIN QUAVOTEC_BASICINFO AS b" _
                                   + "        ON w.PATIENT_NO          = b.PATIENT_NO" _
                                   + " LEFT JOIN LORRIRIA_DEATH     AS d" _
                                   + "        ON w.PATIENT_NO          = d.PATIENT_NO" _
                                   + " LEFT JOIN LORRIRIA_HSP       AS h" _
                                   + "        ON w.PATIENT_NO          = h.PATIENT_NO" _
                                   + "                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
                                   + " LEFT JOIN LORRIRIA_CH        AS bc" _
                                   + "        ON w.PATIENT_NO          = bc.PATIENT_NO" _
                                   + "                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                                   + "                              AND w.NEW_CH_NO           = bc.CH_NO" _
                                   + " LEFT JOIN LORRIRIA_CH        AS c" _
                                   + "        ON w.PATIENT_NO          = c.PATIENT_NO" _
                                   + "                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                                   + "                              AND w.CH_NO				 = c.CH_NO" _
                                   + " LEFT JOIN LORRIRIA_LEND      AS l" _
                                   + "        ON w.PATIENT_NO          = l.PATIENT_NO" _
                                   + "                              AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" _
                                   + "                              AND w.CH_NO				 = l.CH_NO" _
                                   + "		   AND @LENDITEM_CD = l.LENDITEM_CD" _
                                   + "		   AND l.BACK_DT			 IS NULL" _
                                   + " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                   + " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
                                   + " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
                                   + " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD" _
                                   + " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                   + " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                   + " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                                   + " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
                                   + " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
                                   + " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
                                   + " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
                                   + " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
                                   + " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
                                   + " LEFT JOIN MTM_DEPT				AS C_DEPT	 ON c.DEPT_CD				= C_DEPT.DEPT_CD" _
                                   + " LEFT JOIN MTM_WARD				AS C_WARD	 ON c.WARD_CD				= C_WARD.WARD_CD" _
                                   + " LEFT JOIN XTM_STAFF			AS C_STAFF   ON c.DOCTOR_CD				= C_STAFF.STAFF_CD" _
                                   + " LEFT JOIN MTM_HSP_CNL			AS C_CNL     ON c.START_CNL_CD			= C_CNL.HSP_CNL_CD" _
                                   + " LEFT JOIN MTM_OUT_HSP_CNL		AS C_O_CNL	 ON c.END_CNL_CD			= C_O_CNL.OUT_HSP_CNL_CD" _
                                   + " LEFT JOIN MTM_OUT_HSP_OUTCOME	AS C_OUTCOME ON c.END_OUTCOME_CD		= C_OUTCOME.OUT_HSP_OUTCOME_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" _
                                   + " LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" _
                                   + " LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD" _
                                   + " LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
                                   + " LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
                                   + " LEFT JOIN MTM_LENDITEM_LCT							 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" _
                                   + " LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" _
                                   + " LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" _
                                   + " LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" _
                                   + " LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD" _
                                   + " ORDER BY w.OUT_ORDER"

    ''' <summary>
    ''' Patient columns, 10 in all, the same text as the matching part of sqlSel. Name, gender,
    ''' birth date, blood type and Rh come from b, which is keyed on patient alone. The
    ''' postcode, area and address come from bc, the LORRIRIA_CH row named by NEW_HSP_NO and
    ''' NEW_CH_NO. That row is not the listed case c, so every case of a patient shows the same
    ''' address. Birth date is formatted by CONVERT style 111 as yyyy/mm/dd. RTRIM is needed
    ''' because CONVERT to char without a length pads the value with trailing spaces.
    ''' </summary>
    Private Const sqlColB As String = ",b.PATIENT_NM" _
                                        + ",b.PATIENT_KNM" _
                                        + ",XTM_GENDER.GENDER_NM" _
                                        + ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
                                        + ",MTM_BLOODTYPE.BLOODTYPE_NM" _
                                        + ",MTM_RH.RH_NM" _
                                        + ",bc.ZIP_CD" _
                                        + ",BC_AREA.AREA_NM" _
                                        + ",BC_AREA.AREA_RNM" _
                                        + ",bc.ADDRESS_NM"
    Private Const sqlColD As String = ",MTM_DEATH_LCT.DEATH_LCT_NM" _
                                        + ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                                        + ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
                                        + ",d.DEATH_TIME" _
                                        + ",d.DEATH_AGE" _
                                        + ",d.DEATH_MONTH_AGE" _
                                        + ",d.DEATH_DAY_AGE" _
                                        + ",MTM_DEATH_DIV.DEATH_DIV_NM" _
                                        + ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                                        + ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
                                        + ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                                        + ",CASE d.AUTOPSY_CHK" _
                                        + " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                                        + " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
                                        + " END AS AUTOPSY_CHK" _
                                        + ",d.AUTOPSY_NO"
    ''' <summary>
    ''' Admission columns, 21 in all, from the LORRIRIA_HSP row matching the case's patient and
    ''' HSP_HISTORY_NO. Each code has both a full name (_NM) and a short name (_RNM) column, and
    ''' the headings follow that same pair order. Admission and discharge dates use style 111
    ''' plus RTRIM, which gives yyyy/mm/dd with no padding.
    ''' </summary>
    Private Const sqlColH As String = ",h.BYOREKI_NO" _
                                        + ",H_DEPT.DEPT_NM" _
                                        + ",H_DEPT.DEPT_RNM" _
                                        + ",H_WARD.WARD_NM" _
                                        + ",H_WARD.WARD_RNM" _
                                        + ",H_STAFF.STAFF_NM" _
                                        + ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
                                        + ",h.HSP_AGE" _
                                        + ",h.HSP_MONTH_AGE" _
                                        + ",h.HSP_DAY_AGE" _
                                        + ",H_CNL.HSP_CNL_NM" _
                                        + ",H_CNL.HSP_CNL_RNM" _
                                        + ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
                                        + ",h.OUT_HSP_AGE" _
                                        + ",h.OUT_HSP_MONTH_AGE" _
                                        + ",h.OUT_HSP_DAY_AGE" _
                                        + ",H_O_CNL.OUT_HSP_CNL_NM" _
                                        + ",H_O_CNL.OUT_HSP_CNL_RNM" _
                                        + ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
                                        + ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                                        + ",h.HSP_DAYS"
    Private Const sqlColC As String = ",CASE c.HSP_FLG" _
                                        + " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                                        + " END AS HSP_FLG" _
                                        + ",CASE c.OUT_HSP_FLG" _
                                        + " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                                        + " END AS OUT_HSP_FLG" _
                                        + ",CASE c.MAIN_DPM_FLG" _
                                        + " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                                        + " END AS MAIN_DPM_FLG" _
                                        + ", c.BYOREKI_NO" _
                                        + ", C_DEPT.DEPT_NM" _
                                        + ", C_DEPT.DEPT_RNM" _
                                        + ", C_WARD.WARD_NM" _
                                        + ", C_WARD.WARD_RNM" _
                                        + ", C_STAFF.STAFF_NM" _
                                        + ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
                                        + ", c.START_AGE" _
                                        + ", c.START_MONTH_AGE" _
                                        + ", c.START_DAY_AGE" _
                                        + ", C_CNL.HSP_CNL_NM" _
                                        + ",C_CNL.HSP_CNL_RNM" _
                                        + ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
                                        + ", c.END_AGE" _
                                        + ", c.END_MONTH_AGE" _
                                        + ", c.END_DAY_AGE" _
                                        + ", C_O_CNL.OUT_HSP_CNL_NM" _
                                        + ", C_O_CNL.OUT_HSP_CNL_RNM" _
                                        + ", C_OUTCOME.OUT_HSP_OUTCOME_NM" _
                                        + ", C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                                        + ", c.HSP_DAYS"
    ''' <summary>
    ''' Storage columns, 35 in all. Counts and dates are read straight from w, where sqlSubL has
    ''' already chosen the case, admission or patient level for each group and turned the dates into
    ''' yyyy/mm/dd text. They are not converted again here. Status, place, status-of-arrangement and
    ''' staff codes appear only as names joined in by sqlTblW. When a group's selector matched no
    ''' level, its codes are NULL, the equality joins find nothing, and every column of that group
    ''' comes out empty. The extra spaces inside these strings change only the spacing of the SQL.
    ''' </summary>
    Private Const sqlColW As String = ",w.RECORD_COUNT" _
                                        + ",w.RECORD_RECEIPT_DT" _
                                        + ",L1_STF.STAFF_NM" _
                                        + ",L1_MNG.MNGSTATUS_NM " _
                                        + ",L1_MNG.MNGSTATUS1_RNM" _
                                        + ",L1_LCT.KEEPLCT_NM   " _
                                        + " ,L1_LCT.KEEPLCT_RNM" _
                                        + ",L1_ARG.ARG_STATUS_NM" _
                                        + ",L1_ARG.ARG_STATUS_RNM" _
                                        + ",w.SUMMARY_COUNT" _
                                        + ",w.SUMMARY_RECEIPT_DT" _
                                        + ",L2_MNG.MNGSTATUS_NM " _
                                        + ",L2_MNG.MNGSTATUS1_RNM" _
                                        + ",L2_LCT.KEEPLCT_NM   " _
                                        + " ,L2_LCT.KEEPLCT_RNM" _
                                        + ",L2_STF.STAFF_NM" _
                                        + ",w.SUMMARY_APPROVAL_DT" _
                                        + ",w.OTHER1_COUNT" _
                                        + ",w.OTHER1_RECEIPT_DT" _
                                        + ",L3_MNG.MNGSTATUS_NM " _
                                        + ",L3_MNG.MNGSTATUS1_RNM" _
                                        + ",L3_LCT.KEEPLCT_NM   " _
                                        + " ,L3_LCT.KEEPLCT_RNM" _
                                        + ",w.OTHER2_COUNT" _
                                        + ",w.OTHER2_RECEIPT_DT" _
                                        + ",L4_MNG.MNGSTATUS_NM " _
                                        + ",L4_MNG.MNGSTATUS1_RNM" _
                                        + ",L4_LCT.KEEPLCT_NM   " _
                                        + " ,L4_LCT.KEEPLCT_RNM" _
                                        + ",w.OTHER3_COUNT" _
                                        + ",w.OTHER3_RECEIPT_DT" _
                                        + ",L5_MNG.MNGSTATUS_NM " _
                                        + ",L5_MNG.MNGSTATUS1_RNM" _
                                        + ",L5_LCT.KEEPLCT_NM   " _
                                        + " ,L5_LCT.KEEPLCT_RNM"
    Private Const sqlColL As String = ",MTM_LENDITEM.LENDITEM_NM" _
                                        + ",MTM_LENDITEM.LENDITEM_RNM" _
                                        + ",l.SLIP_CD" _
                                        + ",MTM_LENDAIM.LENDAIM_NM" _
                                        + ",MTM_LENDAIM.LENDAIM_RNM" _
                                        + ",MTM_LENDITEM_LCT.LCT_NM" _
                                        + ",MTM_LENDITEM_LCT.LCT_RNM" _
                                        + ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" _
                                        + ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" _
                                        + ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" _
                                        + ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" _
                                        + ",L_STDB.STAFFDIV_NM" _
                                        + ",L_STDB.STAFFDIV_RNM" _
                                        + ",l.BORROWER_NM" _
                                        + ",L_STDT.STAFFDIV_NM" _
                                        + ",L_STDT.STAFFDIV_RNM" _
                                        + ",l.TAKER_NM" _
                                        + ",L_STFL.STAFF_NM" _
                                        + ",L_STFB.STAFF_NM" _
                                        + ",l.REMARKS"

    Private Const sqlTblTarn As String = " LEFT JOIN QUAVOTEC_BASICINFO AS b" _
                                        + "        ON w.PATIENT_NO          = b.PATIENT_NO" _
                                        + " LEFT JOIN LORRIRIA_DEATH     AS d" _
                                        + "        ON w.PATIENT_NO          = d.PATIENT_NO" _
                                        + " LEFT JOIN LORRIRIA_HSP       AS h" _
                                        + "        ON w.PATIENT_NO          = h.PATIENT_NO" _
                                        + "                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
                                        + " LEFT JOIN LORRIRIA_CH        AS bc" _
                                        + "        ON w.PATIENT_NO          = bc.PATIENT_NO" _
                                        + "                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                                        + "                              AND w.NEW_CH_NO           = bc.CH_NO" _
                                        + " LEFT JOIN LORRIRIA_CH        AS c" _
                                        + "        ON w.PATIENT_NO          = c.PATIENT_NO" _
                                        + "                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                                        + "                              AND w.CH_NO				 = c.CH_NO" _
                                        + " LEFT JOIN LORRIRIA_LEND      AS l" _
                                        + "        ON w.PATIENT_NO          = l.PATIENT_NO" _
                                        + "                              AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" _
                                        + "                              AND w.CH_NO				 = l.CH_NO" _
                                        + "		   AND @LENDITEM_CD = l.LENDITEM_CD" _
                                        + "		   AND l.BACK_DT			 IS NULL"
    Private Const sqlSubL As String = "SELECT " _
                                        + " r.OUT_ORDER" _
                                        + ",r.PATIENT_NO" _
                                        + ",r.HSP_HISTORY_NO" _
                                        + ",r.CH_NO" _
                                        + ",r.NEW_HSP_NO" _
                                        + ",r.NEW_CH_NO" _
                                        + ",CASE @LENDUNIT_M" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT " _
                                        + "         WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT " _
                                        + "         WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT " _
                                        + "         ELSE NULL END AS RECORD_COUNT" _
                                        + ",CASE @LENDUNIT_M" _
                                        + " WHEN @LENDUNIT_VALC THEN " _
                                        + " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALH THEN " _
                                        + " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALB THEN " _
                                        + " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  " _
                                        + " ELSE NULL END AS RECORD_RECEIPT_DT" _
                                        + ",CASE @LENDUNIT_M" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD  " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD  " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD  " _
                                        + " ELSE NULL END AS RECORD_RECIPIENT_CD" _
                                        + ",CASE @LENDUNIT_M" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD  " _
                                        + "   WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD  " _
                                        + "   WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD  " _
                                        + "   ELSE NULL END AS RECORD_KEEPLCT_CD" _
                                        + ",CASE @LENDUNIT_M" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  " _
                                        + "   WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  " _
                                        + "   WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " _
                                        + "   ELSE NULL END AS RECORD_ARG_STATUS_CD" _
                                        + ",CASE @LENDUNIT_M" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD  " _
                                        + "  WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD  " _
                                        + "  WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD  " _
                                        + "  ELSE NULL END AS RECORD_MNGSTATUS_CD" _
                                        + ",CASE @LENDUNIT_S" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT " _
                                        + "        WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT " _
                                        + "        WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT " _
                                        + "        ELSE NULL END AS SUMMARY_COUNT" _
                                        + ",CASE @LENDUNIT_S" _
                                        + " WHEN @LENDUNIT_VALC THEN " _
                                        + " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALH THEN " _
                                        + " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALB THEN " _
                                        + " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  " _
                                        + " ELSE NULL END AS SUMMARY_RECEIPT_DT" _
                                        + ",CASE @LENDUNIT_S" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD   " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD   " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD   " _
                                        + " ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
                                        + ",CASE @LENDUNIT_S" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD     " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD     " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD     " _
                                        + " ELSE NULL END AS SUMMARY_MAKER_CD" _
                                        + ",CASE @LENDUNIT_S" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " _
                                        + " ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
                                        + ",CASE @LENDUNIT_S" _
                                        + " WHEN @LENDUNIT_VALC THEN " _
                                        + " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALH THEN " _
                                        + " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALB THEN " _
                                        + " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  " _
                                        + " ELSE NULL END AS SUMMARY_APPROVAL_DT" _
                                        + ",CASE @LENDUNIT_1" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT " _
                                        + "         WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT " _
                                        + "         WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT " _
                                        + "         ELSE NULL END AS OTHER1_COUNT" _
                                        + ",CASE @LENDUNIT_1" _
                                        + " WHEN @LENDUNIT_VALC THEN " _
                                        + " RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALH THEN " _
                                        + " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALB THEN " _
                                        + " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  " _
                                        + " ELSE NULL END AS OTHER1_RECEIPT_DT" _
                                        + ",CASE @LENDUNIT_1" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD    " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD    " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD    " _
                                        + " ELSE NULL END AS OTHER1_KEEPLCT_CD" _
                                        + ",CASE @LENDUNIT_1" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD  " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD  " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD  " _
                                        + " ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
                                        + ",CASE @LENDUNIT_2" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT " _
                                        + "         WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT " _
                                        + "         WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT " _
                                        + "         ELSE NULL END AS OTHER2_COUNT" _
                                        + ",CASE @LENDUNIT_2" _
                                        + " WHEN @LENDUNIT_VALC THEN " _
                                        + " RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALH THEN " _
                                        + " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALB THEN " _
                                        + " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  " _
                                        + " ELSE NULL END AS OTHER2_RECEIPT_DT" _
                                        + ",CASE @LENDUNIT_2" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD    " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD    " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD    " _
                                        + " ELSE NULL END AS OTHER2_KEEPLCT_CD" _
                                        + ",CASE @LENDUNIT_2" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD  " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD  " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD  " _
                                        + " ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
                                        + ",CASE @LENDUNIT_3" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT " _
                                        + "         WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT " _
                                        + "         WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT " _
                                        + "         ELSE NULL END AS OTHER3_COUNT" _
                                        + ",CASE @LENDUNIT_3" _
                                        + " WHEN @LENDUNIT_VALC THEN " _
                                        + " RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALH THEN " _
                                        + " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111))  " _
                                        + " WHEN @LENDUNIT_VALB THEN " _
                                        + " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  " _
                                        + " ELSE NULL END AS OTHER3_RECEIPT_DT" _
                                        + ",CASE @LENDUNIT_3" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD    " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD    " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD    " _
                                        + " ELSE NULL END AS OTHER3_KEEPLCT_CD" _
                                        + ",CASE @LENDUNIT_3" _
                                        + " WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD  " _
                                        + " WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD  " _
                                        + " WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD  " _
                                        + " ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
                                        + " FROM" _
                                        + " MTW_SEARCH_WORK   AS r" _
                                        + " INNER JOIN LORRIRIA_LENDITM  AS ic" _
                                        + "	 		ON r.PATIENT_NO	    = ic.PATIENT_NO" _
                                        + "									AND r.HSP_HISTORY_NO    = ic.HSP_HISTORY_NO" _
                                        + "									AND r.CH_NO			    = ic.CH_NO" _
                                        + " LEFT JOIN LORRIRIA_LENDITM	AS ih	 ON r.PATIENT_NO	    = ih.PATIENT_NO" _
                                        + "									AND r.HSP_HISTORY_NO    = ih.HSP_HISTORY_NO" _
                                        + "									AND 0				    = ih.CH_NO" _
                                        + " LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO	    = ib.PATIENT_NO" _
                                        + "		   							AND 0				    = ib.HSP_HISTORY_NO" _
                                        + "									AND 0				    = ib.CH_NO" _
                                        + " WHERE" _
                                        + " r.HOST_NM = @HOST_NM"
    Private Const sqlCASE_UNIT_S As String = ",CASE "
    ''' <summary>
    ''' Case-level branch: its column must come from alias ic, the LORRIRIA_LENDITM row joined on
    ''' the full patient, history and case key. ic comes from an INNER JOIN, so this branch always
    ''' has a row to read, though a single column may still be null. The text ends with a space so
    ''' that the column expression can be appended directly.
    ''' </summary>
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN "
    ''' <summary>
    ''' Admission-level branch: its column must come from alias ih, the LORRIRIA_LENDITM row for the
    ''' same patient and history with CH_NO 0. ih comes from a LEFT JOIN, so when no such row exists
    ''' this branch yields NULL even though the selector matched.
    ''' </summary>
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN "
    ''' <summary>
    ''' Patient-level branch: its column must come from alias ib, the LORRIRIA_LENDITM row for the
    ''' patient with HSP_HISTORY_NO and CH_NO both 0. Every case of the patient therefore shows the
    ''' same values for a group placed at this level. If no such row exists, the LEFT JOIN leaves
    ''' the branch NULL.
    ''' </summary>
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "
    ''' <summary>
    ''' Closes the CASE. A selector that equals none of the three level values, or is null, falls to
    ''' ELSE and gives NULL. The text ends with AS and a space, so the column alias must follow it.
    ''' That alias is how the outer query, sqlColW and sqlTblW refer to the chosen value as
    ''' w.&lt;alias&gt;.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "

    ''' <summary>
    ''' Name lookups for the patient columns in sqlColB. Gender, blood type and Rh are joined on b's
    ''' codes, and the area name on bc's AREA_CD, so this part needs b and bc from sqlTblTarn
    ''' earlier in the FROM clause. XTM_GENDER, MTM_BLOODTYPE and MTM_RH have no alias, and sqlColB
    ''' refers to them by table name. Joining any of them a second time would need an alias. Being
    ''' LEFT joins, an unknown or null code leaves the name empty without removing the row.
    ''' </summary>
    Private Const sqlTblB As String = " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                        + " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
                                        + " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
                                        + " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"
    ''' <summary>
    ''' Name lookups for the death columns in sqlColD, all keyed on d. The d side uses DEATH_LCT_CD,
    ''' then DEATH_DIV and AFTER_OPE_DEATH_DIV without a _CD suffix, while each master uses the _CD
    ''' name. A patient with no LORRIRIA_DEATH row has a null d, so all three joins find nothing and
    ''' every death name comes out empty.
    ''' </summary>
    Private Const sqlTblD As String = " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                        + " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                        + " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"
    ''' <summary>
    ''' Name lookups for the admission columns in sqlColH, keyed on h, and the one public join part.
    ''' The same masters appear again in sqlTblC under C_ aliases. The separate H_ and C_ aliases
    ''' are what let both sets share one FROM clause and be named apart in the column lists.
    ''' DOCTOR_CD is matched to STAFF_CD in XTM_STAFF. The admission route uses MTM_HSP_CNL, while
    ''' the discharge route and outcome use MTM_OUT_HSP_CNL and MTM_OUT_HSP_OUTCOME.
    ''' </summary>
    Public Const sqlTblH As String = " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
                                        + " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
                                        + " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
                                        + " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
                                        + " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
                                        + " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD"
    ''' <summary>
    ''' Name lookups for the case columns in sqlColC, keyed on c. The case's start route
    ''' START_CNL_CD is matched in MTM_HSP_CNL, the admission route master. Its end route END_CNL_CD
    ''' and end outcome END_OUTCOME_CD are matched in the discharge masters. So a case and an
    ''' admission with the same code show the same route or outcome name. Because c is a LEFT join,
    ''' a case missing from LORRIRIA_CH leaves all six lookups empty.
    ''' </summary>
    Private Const sqlTblC As String = " LEFT JOIN MTM_DEPT				AS C_DEPT	 ON c.DEPT_CD				= C_DEPT.DEPT_CD" _
                                        + " LEFT JOIN MTM_WARD				AS C_WARD	 ON c.WARD_CD				= C_WARD.WARD_CD" _
                                        + " LEFT JOIN XTM_STAFF			AS C_STAFF   ON c.DOCTOR_CD				= C_STAFF.STAFF_CD" _
                                        + " LEFT JOIN MTM_HSP_CNL			AS C_CNL     ON c.START_CNL_CD			= C_CNL.HSP_CNL_CD" _
                                        + " LEFT JOIN MTM_OUT_HSP_CNL		AS C_O_CNL	 ON c.END_CNL_CD			= C_O_CNL.OUT_HSP_CNL_CD" _
                                        + " LEFT JOIN MTM_OUT_HSP_OUTCOME	AS C_OUTCOME ON c.END_OUTCOME_CD		= C_OUTCOME.OUT_HSP_OUTCOME_CD"
    Private Const sqlTblW As String = " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" _
                                        + " LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" _
                                        + " LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD"
    ''' <summary>
    ''' Name lookups for the loan columns in sqlColL, all keyed on l. MTM_LENDITEM, MTM_LENDAIM and
    ''' MTM_LENDITEM_LCT have no alias, and sqlColL uses their table names. XTM_STAFFDIV is joined
    ''' twice, as L_STDB for the borrower's division and L_STDT for the taker's, and XTM_STAFF
    ''' twice, as L_STFL for the lending clerk and L_STFB for the return clerk. When the case has no
    ''' unreturned loan, l is null and all seven lookups come out empty.
    ''' </summary>
    Private Const sqlTblL As String = " LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
                                        + " LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
                                        + " LEFT JOIN MTM_LENDITEM_LCT							 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" _
                                        + " LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" _
                                        + " LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" _
                                        + " LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" _
                                        + " LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD"
End Class
