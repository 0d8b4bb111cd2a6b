' Holds, as compile-time string constants, one SQL Server query and the comma-separated Excel
' caption row for a report of lending records. The query reads the MTW_SEARCH_WORK rows whose
' HOST_NM equals @HOST_NM. It keeps only rows that have a LORRIRIA_LEND row with the same patient,
' hospitalization and history numbers, the lend item @LENDITEM_CD and LENDSERIAL_NO equal to the
' work row's SERIAL_NO. LEFT JOINs to the code tables then add patient, hospitalization, history,
' record-item and lending details. Caption fragments and SELECT fragments are joined in the same
' section order, so each caption matches one result column by position. The caller must bind every
' @ parameter in the text before the query runs.
Option Strict Off
Option Explicit On

Public NotInheritable Class sqlMRP170E030

    '------------------------------------------------------------
    'EXCELタイトル
    '------------------------------------------------------------
    Public Const excel_Header As String = "" _
       & "患者番号,入退院歴番号,科歴番号" _
       & excel_HeaderB _
       & excel_HeaderH _
       & excel_HeaderC _
       & excel_HeaderW _
       & excel_HeaderL

    '------------------------------------------------------------
    'EXCELタイトル(患者基本情報)
    '------------------------------------------------------------
    Private Const excel_HeaderB As String = "" _
       & ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ" _
       & ",最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所"

    '------------------------------------------------------------
    'EXCELタイトル(入院情報)
    '------------------------------------------------------------
    Private Const excel_HeaderH As String = "" _
       & ",{0},診療科,診療科(略称),病棟,病棟(略称)" _
       & ",医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称)" _
       & ",退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称)" _
       & ",在院日数"

    '------------------------------------------------------------
    'EXCELタイトル(歴情報)
    '------------------------------------------------------------
    Private Const excel_HeaderC As String = "" _
       & ",入院フラグ,退院フラグ,主科フラグ" _
       & ",{0},診療科,診療科(略称),病棟,病棟(略称),医師" _
       & ",開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称)" _
       & ",終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称)" _
       & ",在院日数"

    '------------------------------------------------------------
    'EXCELタイトル(病歴項目)
    '------------------------------------------------------------
    Private Const excel_HeaderW As String = "" _
       & ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" _
       & ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" _
       & ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" _
       & ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" _
       & ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

    '------------------------------------------------------------
    'EXCELタイトル(貸出情報)
    '------------------------------------------------------------
    Private Const excel_HeaderL As String = "" _
       & ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日" _
       & ",借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"


    '*************************************************************
    '  抽出用SQL文
    '*************************************************************
    'ＳＥＬＥＣＴ部
    Public Const sqlSel As String = "" _
        & "SELECT  " _
        & "w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO" _
        & sqlColB _
        & sqlColH _
        & sqlColC _
        & sqlColW _
        & sqlColL _
        & " FROM (" & sqlSubL & ") AS w" _
        & sqlTblTarn _
        & sqlTblB _
        & sqlTblH _
        & sqlTblC _
        & sqlTblW _
        & sqlTblL _
        & " ORDER BY w.OUT_ORDER"


    'ＳＥＬＥＣＴ部([基本情報] 患者番号,患者情報)
    Private Const sqlColB As String = "" _
        & ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
        & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
        & ",MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM" _
        & ",bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM"

    'ＳＥＬＥＣＴ部([入院歴情報])
    Private Const sqlColH As String = "" _
        & ",h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM" _
        & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
        & ",h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM" _
        & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
        & ",h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM" _
        & ",H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS"

    'ＳＥＬＥＣＴ部([歴情報])
    Private Const sqlColC As String = "" _
        & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
        & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
        & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
        & ", c.BYOREKI_NO" _
        & ", C_DEPT.DEPT_NM" _
        & ", C_DEPT.DEPT_RNM" _
        & ", C_WARD.WARD_NM" _
        & ", C_WARD.WARD_RNM" _
        & ", C_STAFF.STAFF_NM" _
        & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
        & ", c.START_AGE" _
        & ", c.START_MONTH_AGE" _
        & ", c.START_DAY_AGE" _
        & ", C_CNL.HSP_CNL_NM" _
       & ",C_CNL.HSP_CNL_RNM" _
        & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
        & ", c.END_AGE" _
        & ", c.END_MONTH_AGE" _
        & ", c.END_DAY_AGE" _
        & ", C_O_CNL.OUT_HSP_CNL_NM" _
        & ", C_O_CNL.OUT_HSP_CNL_RNM" _
        & ", C_OUTCOME.OUT_HSP_OUTCOME_NM" _
        & ", C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
        & ", c.HSP_DAYS"

    'ＳＥＬＥＣＴ部([病歴項目])
    Private Const sqlColW As String = "" _
        & ",w.RECORD_COUNT,w.RECORD_RECEIPT_DT,L1_STF.STAFF_NM" _
        & ",L1_MNG.MNGSTATUS_NM ,L1_MNG.MNGSTATUS1_RNM" _
        & ",L1_LCT.KEEPLCT_NM   ,L1_LCT.KEEPLCT_RNM" _
        & ",L1_ARG.ARG_STATUS_NM,L1_ARG.ARG_STATUS_RNM" _
        & ",w.SUMMARY_COUNT,w.SUMMARY_RECEIPT_DT" _
        & ",L2_MNG.MNGSTATUS_NM ,L2_MNG.MNGSTATUS1_RNM" _
        & ",L2_LCT.KEEPLCT_NM   ,L2_LCT.KEEPLCT_RNM" _
        & ",L2_STF.STAFF_NM,w.SUMMARY_APPROVAL_DT" _
        & ",w.OTHER1_COUNT,w.OTHER1_RECEIPT_DT" _
        & ",L3_MNG.MNGSTATUS_NM ,L3_MNG.MNGSTATUS1_RNM" _
        & ",L3_LCT.KEEPLCT_NM   ,L3_LCT.KEEPLCT_RNM" _
        & ",w.OTHER2_COUNT,w.OTHER2_RECEIPT_DT" _
        & ",L4_MNG.MNGSTATUS_NM ,L4_MNG.MNGSTATUS1_RNM" _
        & ",L4_LCT.KEEPLCT_NM   ,L4_LCT.KEEPLCT_RNM" _
        & ",w.OTHER3_COUNT,w.OTHER3_RECEIPT_DT" _
        & ",L5_MNG.MNGSTATUS_NM ,L5_MNG.MNGSTATUS1_RNM" _
        & ",L5_LCT.KEEPLCT_NM   ,L5_LCT.KEEPLCT_RNM"

    'ＳＥＬＥＣＴ部([貸出情報])
    Private Const sqlColL As String = "" _
        & ",MTM_LENDITEM.LENDITEM_NM,MTM_LENDITEM.LENDITEM_RNM" _
        & ",l.SLIP_CD,MTM_LENDAIM.LENDAIM_NM,MTM_LENDAIM.LENDAIM_RNM,MTM_LENDITEM_LCT.LCT_NM" _
        & ",MTM_LENDITEM_LCT.LCT_RNM" _
        & ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" _
        & ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" _
        & ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" _
        & ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" _
        & ",L_STDB.STAFFDIV_NM,L_STDB.STAFFDIV_RNM,l.BORROWER_NM" _
        & ",L_STDT.STAFFDIV_NM,L_STDT.STAFFDIV_RNM,l.TAKER_NM" _
        & ",L_STFL.STAFF_NM,L_STFB.STAFF_NM" _
        & ",l.REMARKS"

    'ＦＲＯＭ部(T)(L)
    Private Const sqlTblTarn As String = " " _
        & "INNER JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO" _
        & "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" _
        & "                                    AND w.CH_NO				 = l.CH_NO" _
        & "									   AND @LENDITEM_CD = l.LENDITEM_CD" _
        & "									   AND w.SERIAL_NO			 = l.LENDSERIAL_NO " _
        & " LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO" _
        & "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
        & " LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO" _
        & "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
        & "                                    AND w.NEW_CH_NO           = bc.CH_NO " _
        & " LEFT JOIN LORRIRIA_CH        AS c       ON w.PATIENT_NO          = c.PATIENT_NO" _
        & "                                    AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
        & "                                    AND w.CH_NO				 = c.CH_NO"

    'カラム(L)
    Private Const sqlSubL As String = "" _
        & "SELECT r.OUT_ORDER" _
        & ",r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO,r.SERIAL_NO,r.NEW_HSP_NO,r.NEW_CH_NO" _
        & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT          WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" _
        & ",CASE @LENDUNIT_M" & sqlCASE_UNIT_C _
        & " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_H _
        & " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_B _
        & " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " _
        & " ELSE NULL END AS RECORD_RECEIPT_DT" _
        & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" _
        & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" _
        & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" _
        & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" _
        & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" _
        & ",CASE @LENDUNIT_S" & sqlCASE_UNIT_C _
        & " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_H _
        & " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_B _
        & " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " _
        & " ELSE NULL END AS SUMMARY_RECEIPT_DT" _
        & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
        & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" _
        & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
        & ",CASE @LENDUNIT_S" & sqlCASE_UNIT_C _
        & " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111)) " _
        & sqlCASE_UNIT_H _
        & " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111)) " _
        & sqlCASE_UNIT_B _
        & " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " _
        & " ELSE NULL END AS SUMMARY_APPROVAL_DT" _
        & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" _
        & ",CASE @LENDUNIT_1" & sqlCASE_UNIT_C _
        & " RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_H _
        & " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_B _
        & " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111)) " _
        & " ELSE NULL END AS OTHER1_RECEIPT_DT" _
        & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" _
        & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
        & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" _
        & ",CASE @LENDUNIT_2" & sqlCASE_UNIT_C _
        & " RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_H _
        & " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_B _
        & " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111)) " _
        & " ELSE NULL END AS OTHER2_RECEIPT_DT" _
        & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" _
        & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
        & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" _
        & ",CASE @LENDUNIT_3" & sqlCASE_UNIT_C _
        & " RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_H _
        & " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111)) " _
        & sqlCASE_UNIT_B _
        & " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111)) " _
        & " ELSE NULL END AS OTHER3_RECEIPT_DT" _
        & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" _
        & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
        & " FROM MTW_SEARCH_WORK   AS r" _
        & "  LEFT JOIN LORRIRIA_LENDITM  AS ic	 ON r.PATIENT_NO		    = ic.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
        & "									AND r.CH_NO				    = ic.CH_NO" _
        & "  LEFT JOIN LORRIRIA_LENDITM	AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
        & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
        & "									AND 0					    = ih.CH_NO" _
        & "  LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
        & "									AND 0					    = ib.HSP_HISTORY_NO" _
        & "									AND 0					    = ib.CH_NO" _
        & " WHERE r.HOST_NM = @HOST_NM" _
        & ""

    'WHEN 用
    Private Const sqlCASE_UNIT_S As String = ",CASE "
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN "
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN "
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "

    'ＦＲＯＭ部([基本情報])
    Private Const sqlTblB As String = " " _
        & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
        & "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
        & "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"

    'ＦＲＯＭ部([入院歴情報])
    Public Const sqlTblH As String = " " _
        & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
        & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
        & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
       & ""

    'ＦＲＯＭ部([歴情報])
    Private Const sqlTblC As String = " " _
        & " LEFT JOIN MTM_DEPT				AS C_DEPT	 ON c.DEPT_CD				= C_DEPT.DEPT_CD" _
        & "  LEFT JOIN MTM_WARD				AS C_WARD	 ON c.WARD_CD				= C_WARD.WARD_CD" _
        & "  LEFT JOIN XTM_STAFF			AS C_STAFF   ON c.DOCTOR_CD				= C_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_HSP_CNL			AS C_CNL     ON c.START_CNL_CD			= C_CNL.HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_CNL		AS C_O_CNL	 ON c.END_CNL_CD			= C_O_CNL.OUT_HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_OUTCOME	AS C_OUTCOME ON c.END_OUTCOME_CD		= C_OUTCOME.OUT_HSP_OUTCOME_CD" _
       & ""

    'ＦＲＯＭ部([病歴項目])
    Private Const sqlTblW As String = " " _
       & " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" _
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
       & ""

    'ＦＲＯＭ部([貸出情報])
    Private Const sqlTblL As String = " " _
       & " LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
       & "  LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
       & "  LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" _
       & "  LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" _
       & "  LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" _
       & "  LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" _
       & "  LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD" _
       & ""

End Class
