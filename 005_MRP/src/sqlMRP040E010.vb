Public NotInheritable Class sqlMRP040E010

    '出力ファイル用ヘッダー
    Public Const excel_Header As String =
    "患者番号,入退院歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," + _
    "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号," + _
    "{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称)," + _
    "退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日," + _
    "医療費合計,ＤＰＣ,備考,転科有無,兼科有無,治験有無,院内感染有無{0},診療科１,診療科１(略称),診療科１開始日,診療科２,診療科２(略称),診療科２開始日,診療科３,診療科３(略称),診療科３開始日,診療科４,診療科４(略称),診療科４開始日,診療科５,診療科５(略称),診療科５開始日," + _
    "カルテ受領日,カルテ管理状況,カルテ管理状況(略称),サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ承認日"

    Private Const excel_HeaderB As String =
    ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," + _
    "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号"

    Private Const excel_HeaderH As String =
    ",{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称)," + _
    "退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日," + _
    "医療費合計,ＤＰＣ,備考,転科有無,兼科有無,治験有無,院内感染有無{0},診療科１,診療科１(略称),診療科１開始日,診療科２,診療科２(略称),診療科２開始日,診療科３,診療科３(略称),診療科３開始日,診療科４,診療科４(略称),診療科４開始日,診療科５,診療科５(略称),診療科５開始日"

    Private Const excel_HeaderL As String =
    ",カルテ受領日,カルテ管理状況,カルテ管理状況(略称),サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ承認日"

    '出力ファイル用フリー項目フォーマット
    Public Const excel_FreeFormat As String =
    ",{0},{1}"

    '出力ファイル用フリー項目データなしフォーマット
    Public Const excel_FreeFormatEmpty As String =
    ",,"

    'データ抽出SQL
    Public Const sqlSel As String =
    "SELECT " + _
    " h.PATIENT_NO" + _
    ",h.HSP_HISTORY_NO" + _
    ",b.PATIENT_NM" + _
    ",b.PATIENT_KNM" + _
    ",XTM_GENDER.GENDER_NM" + _
    ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" + _
    ",MTM_BLOODTYPE.BLOODTYPE_NM" + _
    ",MTM_RH.RH_NM" + _
    ",bc.ZIP_CD" + _
    ",BC_AREA.AREA_NM" + _
    ",BC_AREA.AREA_RNM" + _
    ",bc.ADDRESS_NM" + _
    ",MTM_DEATH_LCT.DEATH_LCT_NM" + _
    ",MTM_DEATH_LCT.DEATH_LCT_RNM" + _
    ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" + _
    ",d.DEATH_TIME" + _
    ",d.DEATH_AGE" + _
    ",d.DEATH_MONTH_AGE" + _
    ",d.DEATH_DAY_AGE" + _
    ",MTM_DEATH_DIV.DEATH_DIV_NM" + _
    ",MTM_DEATH_DIV.DEATH_DIV_RNM" + _
    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" + _
    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" + _
    ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" + _
    ",d.AUTOPSY_NO" + _
    ",h.BYOREKI_NO" + _
    ",H_DEPT.DEPT_NM" + _
    ",H_DEPT.DEPT_RNM" + _
    ",H_WARD.WARD_NM" + _
    ",H_WARD.WARD_RNM" + _
    ",H_STAFF.STAFF_NM" + _
    ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" + _
    ",h.HSP_TIME" + _
    ",h.HSP_AGE" + _
    ",h.HSP_MONTH_AGE" + _
    ",h.HSP_DAY_AGE" + _
    ",H_CNL.HSP_CNL_NM" + _
    ",H_CNL.HSP_CNL_RNM" + _
    ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" + _
    ",CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" + _
    ",CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" + _
    ",MTM_HSP_AIM.HSP_AIM_NM" + _
    ",MTM_HSP_AIM.HSP_AIM_RNM" + _
    ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" + _
    ",h.OUT_HSP_TIME" + _
    ",h.OUT_HSP_AGE" + _
    ",h.OUT_HSP_MONTH_AGE" + _
    ",h.OUT_HSP_DAY_AGE" + _
    ",H_O_CNL.OUT_HSP_CNL_NM" + _
    ",H_O_CNL.OUT_HSP_CNL_RNM" + _
    ",H_OUTCOME.OUT_HSP_OUTCOME_NM" + _
    ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" + _
    ",h.HSP_DAYS" + _
    ",MTM_HSP_FORM.HSP_FORM_NM" + _
    ",MTM_HSP_FORM.HSP_FORM_RNM" + _
    ",h.STATURE" + _
    ",h.WEIGHT" + _
    ",CASE h.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM" + _
    ",MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV" + _
    ", RTRIM(CONVERT(char, h.LAST_OUT_HSP_DT , 111))  AS LAST_OUT_HSP_DT" + _
    ",CASE h.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM" + _
    ", RTRIM(CONVERT(char, h.SAME_DISEASE_LAST_HSP_DT , 111))  AS SAME_DISEASE_LAST_HSP_DT" + _
    ",h.TOTAL_MED_COST" + _
    ",h.DPC_NO" + _
    ",h.REMARKS" + _
    ",CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM" + _
    ",CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM" + _
    ",CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" + _
    ",CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" + _
    ",H_FREE1.CNT_NM" + _
    ",H_FREE1.CNT_RNM" + _
    ",H_FREE2.CNT_NM" + _
    ",H_FREE2.CNT_RNM" + _
    ",H_FREE3.CNT_NM" + _
    ",H_FREE3.CNT_RNM" + _
    ",H_FREE4.CNT_NM" + _
    ",H_FREE4.CNT_RNM" + _
    ",H_FREE5.CNT_NM" + _
    ",H_FREE5.CNT_RNM" + _
    ",H_FREE6.CNT_NM" + _
    ",H_FREE6.CNT_RNM" + _
    ",c1.DEPT_NM" + _
    ",c1.DEPT_RNM" + _
    ",c1.START_DT" + _
    ",c2.DEPT_NM" + _
    ",c2.DEPT_RNM" + _
    ",c2.START_DT" + _
    ",c3.DEPT_NM" + _
    ",c3.DEPT_RNM" + _
    ",c3.START_DT" + _
    ",c4.DEPT_NM" + _
    ",c4.DEPT_RNM" + _
    ",c4.START_DT" + _
    ",c5.DEPT_NM" + _
    ",c5.DEPT_RNM" + _
    ",c5.START_DT" + _
    ",l.RECORD_RECEIPT_DT" + _
    ",L1_MNG.MNGSTATUS_NM" + _
    ",L1_MNG.MNGSTATUS1_RNM" + _
    ",l.SUMMARY_RECEIPT_DT" + _
    ",L2_MNG.MNGSTATUS_NM" + _
    ",L2_MNG.MNGSTATUS1_RNM" + _
    ",l.SUMMARY_APPROVAL_DT" + _
    " FROM MTW_SEARCH_WORK AS w" + _
    " INNER JOIN LORRIRIA_HSP       AS h" + _
    "       ON w.PATIENT_NO          = h.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" + _
    "  LEFT JOIN QUAVOTEC_BASICINFO AS b" + _
    "       ON w.PATIENT_NO          = b.PATIENT_NO" + _
    "  LEFT JOIN LORRIRIA_DEATH     AS d" + _
    "       ON w.PATIENT_NO          = d.PATIENT_NO" + _
    "  LEFT JOIN LORRIRIA_CH        AS bc" + _
    "      ON w.PATIENT_NO          = bc.PATIENT_NO" + _
    "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" + _
    "                                    AND w.NEW_CH_NO           = bc.CH_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c1 ON w.PATIENT_NO          = c1.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c1.HSP_HISTORY_NO" + _
    "                                    AND 1                     = c1.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c2 ON w.PATIENT_NO          = c2.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c2.HSP_HISTORY_NO" + _
    "                                    AND 2                     = c2.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c3 ON w.PATIENT_NO          = c3.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c3.HSP_HISTORY_NO" + _
    "                                    AND 3                     = c3.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c4 ON w.PATIENT_NO          = c4.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c4.HSP_HISTORY_NO" + _
    "                                    AND 4                     = c4.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c5 ON w.PATIENT_NO          = c5.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c5.HSP_HISTORY_NO" + _
    "                                    AND 5                     = c5.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubLI + _
    ") AS  l ON w.PATIENT_NO          = l.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" + _
    "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" + _
    "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" + _
    "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" + _
    "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD" + _
    "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" + _
    "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" + _
    "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" + _
    "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" + _
    "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" + _
    "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" + _
    "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" + _
    "  LEFT JOIN MTM_PLAN_EMERGENCY                ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" + _
    "  LEFT JOIN MTM_HSP_AIM                       ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" + _
    "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" + _
    "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" + _
    "  LEFT JOIN MTM_SELF_OTHER_HSP_DIV            ON h.LAST_SELF_OTHER_HSP_DIV = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" + _
    "  LEFT JOIN MTM_HSP_FORM			             ON h.HSP_FORM_CD		  = MTM_HSP_FORM.HSP_FORM_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE1	 ON '001' = H_FREE1.ITEM_CD AND h.HSP_FREEITEM1 = H_FREE1.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE2	 ON '002' = H_FREE2.ITEM_CD AND h.HSP_FREEITEM2 = H_FREE2.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE3	 ON '003' = H_FREE3.ITEM_CD AND h.HSP_FREEITEM3 = H_FREE3.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE4	 ON '004' = H_FREE4.ITEM_CD AND h.HSP_FREEITEM4 = H_FREE4.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE5	 ON '005' = H_FREE5.ITEM_CD AND h.HSP_FREEITEM5 = H_FREE5.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE6	 ON '006' = H_FREE6.ITEM_CD AND h.HSP_FREEITEM6 = H_FREE6.CNT_CD" + _
    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG   ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD" + _
    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG   ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD" + _
    " WHERE w.HOST_NM = @HOST_NM" + _
    " ORDER BY w.OUT_ORDER"

    '基本SQL部分
    Private Const sqlColB As String =
    ",b.PATIENT_NM" + _
    ",b.PATIENT_KNM" + _
    ",XTM_GENDER.GENDER_NM" + _
    ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" + _
    ",MTM_BLOODTYPE.BLOODTYPE_NM" + _
    ",MTM_RH.RH_NM" + _
    ",bc.ZIP_CD" + _
    ",BC_AREA.AREA_NM" + _
    ",BC_AREA.AREA_RNM" + _
    ",bc.ADDRESS_NM"

    '死亡SQL部分
    Private Const sqlColD As String =
    ",MTM_DEATH_LCT.DEATH_LCT_NM" + _
    ",MTM_DEATH_LCT.DEATH_LCT_RNM" + _
    ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" + _
    ",d.DEATH_TIME" + _
    ",d.DEATH_AGE" + _
    ",d.DEATH_MONTH_AGE" + _
    ",d.DEATH_DAY_AGE" + _
    ",MTM_DEATH_DIV.DEATH_DIV_NM" + _
    ",MTM_DEATH_DIV.DEATH_DIV_RNM" + _
    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" + _
    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" + _
    ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" + _
    ",d.AUTOPSY_NO"

    '入退院SQL部分
    Private Const sqlColH As String =
    ",h.BYOREKI_NO" + _
    ",H_DEPT.DEPT_NM" + _
    ",H_DEPT.DEPT_RNM" + _
    ",H_WARD.WARD_NM" + _
    ",H_WARD.WARD_RNM" + _
    ",H_STAFF.STAFF_NM" + _
    ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" + _
    ",h.HSP_TIME" + _
    ",h.HSP_AGE" + _
    ",h.HSP_MONTH_AGE" + _
    ",h.HSP_DAY_AGE" + _
    ",H_CNL.HSP_CNL_NM" + _
    ",H_CNL.HSP_CNL_RNM" + _
    ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" + _
    ",CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" + _
    ",CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" + _
    ",MTM_HSP_AIM.HSP_AIM_NM" + _
    ",MTM_HSP_AIM.HSP_AIM_RNM" + _
    ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" + _
    ",h.OUT_HSP_TIME" + _
    ",h.OUT_HSP_AGE" + _
    ",h.OUT_HSP_MONTH_AGE" + _
    ",h.OUT_HSP_DAY_AGE" + _
    ",H_O_CNL.OUT_HSP_CNL_NM" + _
    ",H_O_CNL.OUT_HSP_CNL_RNM" + _
    ",H_OUTCOME.OUT_HSP_OUTCOME_NM" + _
    ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" + _
    ",h.HSP_DAYS" + _
    ",MTM_HSP_FORM.HSP_FORM_NM" + _
    ",MTM_HSP_FORM.HSP_FORM_RNM" + _
    ",h.STATURE" + _
    ",h.WEIGHT" + _
    ",CASE h.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM" + _
    ",MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV" + _
    ", RTRIM(CONVERT(char, h.LAST_OUT_HSP_DT , 111))  AS LAST_OUT_HSP_DT" + _
    ",CASE h.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM" + _
    ", RTRIM(CONVERT(char, h.SAME_DISEASE_LAST_HSP_DT , 111))  AS SAME_DISEASE_LAST_HSP_DT" + _
    ",h.TOTAL_MED_COST" + _
    ",h.DPC_NO" + _
    ",h.REMARKS" + _
    ",CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM" + _
    ",CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM" + _
    ",CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" + _
    ",CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" + _
    ",H_FREE1.CNT_NM" + _
    ",H_FREE1.CNT_RNM" + _
    ",H_FREE2.CNT_NM" + _
    ",H_FREE2.CNT_RNM" + _
    ",H_FREE3.CNT_NM" + _
    ",H_FREE3.CNT_RNM" + _
    ",H_FREE4.CNT_NM" + _
    ",H_FREE4.CNT_RNM" + _
    ",H_FREE5.CNT_NM" + _
    ",H_FREE5.CNT_RNM" + _
    ",H_FREE6.CNT_NM" + _
    ",H_FREE6.CNT_RNM" + _
    ",c1.DEPT_NM" + _
    ",c1.DEPT_RNM" + _
    ",c1.START_DT" + _
    ",c2.DEPT_NM" + _
    ",c2.DEPT_RNM" + _
    ",c2.START_DT" + _
    ",c3.DEPT_NM" + _
    ",c3.DEPT_RNM" + _
    ",c3.START_DT" + _
    ",c4.DEPT_NM" + _
    ",c4.DEPT_RNM" + _
    ",c4.START_DT" + _
    ",c5.DEPT_NM" + _
    ",c5.DEPT_RNM" + _
    ",c5.START_DT"

    '貸出部分SQL部分
    Private Const sqlColL As String =
    ",l.RECORD_RECEIPT_DT" + _
    ",L1_MNG.MNGSTATUS_NM" + _
    ",L1_MNG.MNGSTATUS1_RNM" + _
    ",l.SUMMARY_RECEIPT_DT" + _
    ",L2_MNG.MNGSTATUS_NM" + _
    ",L2_MNG.MNGSTATUS1_RNM" + _
    ",l.SUMMARY_APPROVAL_DT"

    '結合テーブルSQL部分
    Private Const sqlTblTarn As String =
    " INNER JOIN LORRIRIA_HSP       AS h" + _
    "       ON w.PATIENT_NO          = h.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" + _
    "  LEFT JOIN QUAVOTEC_BASICINFO AS b" + _
    "       ON w.PATIENT_NO          = b.PATIENT_NO" + _
    "  LEFT JOIN LORRIRIA_DEATH     AS d" + _
    "       ON w.PATIENT_NO          = d.PATIENT_NO" + _
    "  LEFT JOIN LORRIRIA_CH        AS bc" + _
    "      ON w.PATIENT_NO          = bc.PATIENT_NO" + _
    "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" + _
    "                                    AND w.NEW_CH_NO           = bc.CH_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c1 ON w.PATIENT_NO          = c1.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c1.HSP_HISTORY_NO" + _
    "                                    AND 1                     = c1.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c2 ON w.PATIENT_NO          = c2.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c2.HSP_HISTORY_NO" + _
    "                                    AND 2                     = c2.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c3 ON w.PATIENT_NO          = c3.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c3.HSP_HISTORY_NO" + _
    "                                    AND 3                     = c3.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c4 ON w.PATIENT_NO          = c4.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c4.HSP_HISTORY_NO" + _
    "                                    AND 4                     = c4.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubCh + _
    ") AS c5 ON w.PATIENT_NO          = c5.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = c5.HSP_HISTORY_NO" + _
    "                                    AND 5                     = c5.ROW_NO" + _
    "  LEFT JOIN (" + _
    sqlSubLI + _
    ") AS  l ON w.PATIENT_NO          = l.PATIENT_NO" + _
    "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO"

    '病棟履歴サブSQL部分
    Private Const sqlSubCh As String =
    "SELECT " + _
    " LORRIRIA_CH.PATIENT_NO" + _
    ",LORRIRIA_CH.HSP_HISTORY_NO" + _
    ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" + _
    ",DEPT_NM" + _
    ",DEPT_RNM" + _
    ", RTRIM(CONVERT(char, START_DT , 111))  AS START_DT" + _
    "  FROM MTW_SEARCH_WORK INNER JOIN LORRIRIA_CH                   ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" + _
    "                                    AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO INNER JOIN MTM_HSP_CNL              ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD" + _
    "  LEFT JOIN MTM_OUT_HSP_CNL          ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" + _
    "  LEFT JOIN MTM_DEPT                 ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" + _
    " WHERE MTW_SEARCH_WORK.HOST_NM		= @HOST_NM" + _
    "   AND ( MTM_HSP_CNL.FIXED_CD		= @FIXED_CD" + _
    "      OR MTM_OUT_HSP_CNL.FIXED_CD    = @OUT_HSP_CNL_FIXED_CD" + _
    "       )"

    '貸出品目状況サブSQL部分
    Private Const sqlSubLI As String =
    "SELECT " + _
    "r.PATIENT_NO" + _
    ",r.HSP_HISTORY_NO" + _
    ",CASE @LENDUNIT_M" + _
    " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT   , 111)) " + _
    " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " + _
    " ELSE NULL END AS RECORD_RECEIPT_DT" + _
    ",CASE @LENDUNIT_M" + _
    " WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD  " + _
    " WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD  " + _
    " ELSE NULL END AS RECORD_MNGSTATUS_CD" + _
    ",CASE @LENDUNIT_S" + _
    " WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT    , 111)) " + _
    " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT    , 111)) " + _
    " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT    , 111)) " + _
    " ELSE NULL END AS SUMMARY_RECEIPT_DT" + _
    ",CASE @LENDUNIT_S" + _
    " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD " + _
    " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD " + _
    " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " + _
    " ELSE NULL END AS SUMMARY_MNGSTATUS_CD" + _
    ",CASE @LENDUNIT_S" + _
    " WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT   , 111)) " + _
    " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT   , 111)) " + _
    " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT   , 111)) " + _
    " ELSE NULL END AS SUMMARY_APPROVAL_DT" + _
    " FROM MTW_SEARCH_WORK   AS r" + _
    "  LEFT JOIN LORRIRIA_LENDITM  AS ih" + _
    "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" + _
    "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" + _
    "									AND 0					    = ih.CH_NO" + _
    "  LEFT JOIN LORRIRIA_LENDITM	AS ib" + _
    "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" + _
    "									AND 0					    = ib.HSP_HISTORY_NO" + _
    "									AND 0					    = ib.CH_NO" + _
    "  LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" + _
    "									AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" + _
    "									AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG" + _
    "  LEFT JOIN LORRIRIA_LENDITM  AS ic    ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" + _
    "									AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" + _
    "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO" +
    " WHERE r.HOST_NM = @HOST_NM"

    Private Const sqlCASE_UNIT_S As String = ",CASE "
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN "
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN "
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "

    '基本結合テーブルSQL部分
    Private Const sqlTblB As String =
    "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" + _
    "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" + _
    "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" + _
    "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"

    '死亡結合テーブルSQL部分
    Private Const sqlTblD As String =
    "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" + _
    "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" + _
    "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"

    '入退院結合テーブルSQL部分
    Public Const sqlTblH As String =
    "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" + _
    "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" + _
    "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" + _
    "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" + _
    "  LEFT JOIN MTM_PLAN_EMERGENCY                ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" + _
    "  LEFT JOIN MTM_HSP_AIM                       ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" + _
    "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" + _
    "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" + _
    "  LEFT JOIN MTM_SELF_OTHER_HSP_DIV            ON h.LAST_SELF_OTHER_HSP_DIV = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" + _
    "  LEFT JOIN MTM_HSP_FORM			             ON h.HSP_FORM_CD		  = MTM_HSP_FORM.HSP_FORM_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE1	 ON '001' = H_FREE1.ITEM_CD AND h.HSP_FREEITEM1 = H_FREE1.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE2	 ON '002' = H_FREE2.ITEM_CD AND h.HSP_FREEITEM2 = H_FREE2.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE3	 ON '003' = H_FREE3.ITEM_CD AND h.HSP_FREEITEM3 = H_FREE3.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE4	 ON '004' = H_FREE4.ITEM_CD AND h.HSP_FREEITEM4 = H_FREE4.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE5	 ON '005' = H_FREE5.ITEM_CD AND h.HSP_FREEITEM5 = H_FREE5.CNT_CD" + _
    "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE6	 ON '006' = H_FREE6.ITEM_CD AND h.HSP_FREEITEM6 = H_FREE6.CNT_CD"

    '貸出部分SQL部分
    Private Const sqlTblL As String =
    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG   ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD" + _
    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG   ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD"

    '自由記載項目見出しデータ抽出SQL
    Public Const prmFIXED_CD As String = "@OUT_HSP_CNL_FIXED_CD"
    ''' <summary>
    ''' Reads the free item header rows from MTM_HSP_ITM, leaving out rows whose ITEM_NM is NULL or
    ''' empty, since NULL &lt;&gt; '' is not true. There is no ORDER BY, so ITEM_CD is what ties a
    ''' row to a slot: sqlSel joins H_FREE1 to H_FREE6 on ITEM_CD '001' to '006'. Each slot's data
    ''' is CNT_NM then CNT_RNM, while this query returns ITEM_RNM before ITEM_NM, so fill
    ''' excel_FreeFormat's {0} and {1} with that order in mind. For the header to match the twelve
    ''' free data columns, {0} must receive six two-column pieces, with excel_FreeFormatEmpty for
    ''' any slot lacking a header row.
    ''' </summary>
    Public Const sqlSel_Header As String =
    "SELECT " +
    "ITEM_CD" + _
    ",ITEM_RNM" + _
    ",ITEM_NM" + _
    " FROM MTM_HSP_ITM" + _
    " WHERE ITEM_NM <> ''"

End Class
