''' <summary>
''' Admission-based queries, with one row per PATIENT_NO and HSP_HISTORY_NO pair in the user's
''' search result. LORRIRIA_HSP is inner-joined, so a pair with no admission row is dropped from both the
''' count and the list. A missing basic-info, death or master row only leaves its columns NULL.
''' sqlSel_Cnt has no #JOUKEN# and no lending join, so the chosen lending fragment never changes the
''' count.
''' </summary>
Public NotInheritable Class sqlMSR040F010
    '----------------------------------------------------------
    '  パラメータークエリー用パラメーター
    '----------------------------------------------------------
    Public Const prmSYSDATE As String = "@SYSDATE"                      'システム日付
    Public Const prmNISUU_INIT As String = "@NISUU_INIT"                'パラメーター値【入院の日数を設定】
    Public Const prmNISUU_PLUS As String = "@NISUU_PLUS"                'パラメーター値【入院の日数を設定にて補正】

    '----------------------------------------------------------
    '  動作制御用予約語
    '----------------------------------------------------------
    Public Const JOUKEN As String = "#JOUKEN#"        'ＣＳＶ出力条件定義
    '----------------------------------------------------------
    '件数取得
    '----------------------------------------------------------
    Public Const sqlSel_Cnt As String = _
        "SELECT COUNT(*) AS CNT FROM (" & _
        "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
        " FROM MTT_SEARCH_RESULT WHERE USER_CD   = @USER_CD " & _
        "  AND SEARCH_NO = @SEARCH_NO GROUP BY  PATIENT_NO,HSP_HISTORY_NO ) AS s " & _
        "INNER JOIN LORRIRIA_HSP AS h " & _
        "   ON s.PATIENT_NO     = h.PATIENT_NO " & _
        "  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO"

    '----------------------------------------------------------
    '一覧取得（入院情報のみ）
    '----------------------------------------------------------
    Public Const sqlSel_List As String = _
        "SELECT " & _
        "@SELECTED AS SELECTED," & _
        "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO) AS SORT_SEQ," & _
        "s.PATIENT_NO," & _
        "s.HSP_HISTORY_NO," & _
        "b.PATIENT_NM," & _
        "b.PATIENT_KNM," & _
        "XTM_GENDER.GENDER_NM," & _
        "CONVERT(VARCHAR,b.BIRTH_DT,111)       AS BIRTH_DT," & _
        "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
        "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
        "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
        "(SELECT " & _
        "AREA_RNM  " & _
        " FROM MTM_AREA " & _
        " WHERE AREA_CD = (" & _
        "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " & _
        " WHERE PATIENT_NO = s.PATIENT_NO " & _
        " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
        " )) AS NEW_AREA_RNM," & _
        "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
        "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
        "d.DEATH_AGE," & _
        "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
        "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
        "h.BYOREKI_NO," & _
        "MTM_DEPT.DEPT_RNM," & _
        "h.DEPT_CD AS DEPT_CD," & _
        "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
        "MTM_WARD.WARD_CD," & _
        "MTM_WARD.WARD_RNM," & _
        "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
        "H_STAFF.STAFF_CD AS C_STAFF_CD," & _
        "H_STAFF.STAFF_NM AS C_STAFF_NM," & _
        "H_STAFF.DSPORDER AS C_STAFF_DSPORDER," & _
        "CONVERT(VARCHAR,h.HSP_DT,    111) AS HSP_DT," & _
        "h.HSP_AGE," & _
        "MTM_HSP_CNL.HSP_CNL_RNM," & _
        "MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
        "CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," & _
        "CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM," & _
        "MTM_HSP_AIM.HSP_AIM_RNM," & _
        "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
        "h.OUT_HSP_AGE," & _
        "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
        "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
        "CASE WHEN h.HSP_DAYS <> 0 OR NOT h.OUT_HSP_DT IS NULL THEN h.HSP_DAYS " & _
        "     WHEN h.HSP_DT = @SYSDATE THEN @NISUU_INIT " & _
        "     ELSE DATEDIFF(day,h.HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS," & _
        "MTM_HSP_FORM.HSP_FORM_RNM," & _
        "h.TOTAL_MED_COST," & _
        "h.DPC_NO," & _
        "h.REMARKS," & _
        "CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM," & _
        "CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM," & _
        "CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," & _
        "CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," & _
        "F1.CNT_RNM AS HSP_FREEITEM1_NM," & _
        "F2.CNT_RNM AS HSP_FREEITEM2_NM," & _
        "F3.CNT_RNM AS HSP_FREEITEM3_NM," & _
        "F4.CNT_RNM AS HSP_FREEITEM4_NM," & _
        "F5.CNT_RNM AS HSP_FREEITEM5_NM," & _
        "F6.CNT_RNM AS HSP_FREEITEM6_NM," & _
        "h.INTRODUCED_CD," & _
        "h.INTRODUCED_NM," & _
        "h.INTRODUCED_DOCTOR_NM," & _
        "h.INTRODUCED_REMARKS," & _
        "h.REFERENCE_CD," & _
        "h.REFERENCE_NM," & _
        "h.REFERENCE_DOCTOR_NM," & _
        "h.REFERENCE_REMARKS," & _
        "l.RECORD_MNGSTATUS_CD " & _
        "FROM (" & _
        "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
        " FROM MTT_SEARCH_RESULT WHERE USER_CD   = @USER_CD " & _
        "  AND SEARCH_NO = @SEARCH_NO GROUP BY  PATIENT_NO,HSP_HISTORY_NO ) AS s " & _
        "INNER JOIN LORRIRIA_HSP AS h            " & _
        " ON s.PATIENT_NO          = h.PATIENT_NO                                   " & _
        " AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
        " LEFT JOIN QUAVOTEC_BASICINFO AS b      " & _
        " ON s.PATIENT_NO          = b.PATIENT_NO " & _
        " LEFT JOIN LORRIRIA_DEATH AS d          " & _
        " ON s.PATIENT_NO          = d.PATIENT_NO " & _
        " LEFT JOIN XTM_GENDER              " & _
        " ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
        " LEFT JOIN MTM_DEATH_LCT           " & _
        " ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
        " LEFT JOIN MTM_DEATH_DIV           " & _
        " ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
        " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " & _
        " ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
        " LEFT JOIN MTM_DEPT                " & _
        " ON h.DEPT_CD             = MTM_DEPT.DEPT_CD " & _
        " LEFT JOIN MTM_WARD                " & _
        " ON h.WARD_CD             = MTM_WARD.WARD_CD " & _
        " LEFT JOIN XTM_STAFF AS H_STAFF    " & _
        " ON h.DOCTOR_CD           = H_STAFF.STAFF_CD " & _
        " LEFT JOIN MTM_HSP_CNL             " & _
        " ON h.HSP_CNL_CD          = MTM_HSP_CNL.HSP_CNL_CD " & _
        " LEFT JOIN MTM_PLAN_EMERGENCY      " & _
        " ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " & _
        " LEFT JOIN MTM_HSP_AIM             " & _
        " ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD " & _
        " LEFT JOIN MTM_OUT_HSP_CNL         " & _
        " ON h.OUT_HSP_CNL_CD      = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME     " & _
        " ON h.OUT_HSP_OUTCOME_CD  = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " & _
        " LEFT JOIN MTM_HSP_FORM" & vbTab & vbTab & vbTab & "   " & _
        " ON h.HSP_FORM_CD" & vbTab & vbTab & " = MTM_HSP_FORM.HSP_FORM_CD " & _
        " LEFT JOIN MTM_HSP_ITM_CNT AS F1" & vbTab & _
        "ON '001' = F1.ITEM_CD AND H.HSP_FREEITEM1 = F1.CNT_CD " & _
        " LEFT JOIN MTM_HSP_ITM_CNT AS F2" & vbTab & _
        "ON '002' = F2.ITEM_CD AND H.HSP_FREEITEM2 = F2.CNT_CD " & _
        " LEFT JOIN MTM_HSP_ITM_CNT AS F3" & vbTab & _
        "ON '003' = F3.ITEM_CD AND H.HSP_FREEITEM3 = F3.CNT_CD " & _
        " LEFT JOIN MTM_HSP_ITM_CNT AS F4" & vbTab & _
        "ON '004' = F4.ITEM_CD AND H.HSP_FREEITEM4 = F4.CNT_CD " & _
        " LEFT JOIN MTM_HSP_ITM_CNT AS F5" & vbTab & _
        "ON '005' = F5.ITEM_CD AND H.HSP_FREEITEM5 = F5.CNT_CD " & _
        " LEFT JOIN MTM_HSP_ITM_CNT AS F6" & vbTab & _
        "ON '006' = F6.ITEM_CD AND H.HSP_FREEITEM6 = F6.CNT_CD" & JOUKEN & _
        " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO"

    ''' <summary>
    ''' Lending join fragment for sqlSel_List, put in place of #JOUKEN#. It matches the lending row
    ''' kept for the admission as a whole, with CH_NO 0. sqlSel_List selects l.RECORD_MNGSTATUS_CD
    ''' but defines alias l only through this fragment or the two below, so one of them has to
    ''' replace #JOUKEN# before the query can run. #JOUKEN# follows F6.CNT_CD with no space, so the
    ''' fragment's leading spaces keep the join separate from it. With no matching lending row the
    ''' status column is NULL and the list row stays.
    ''' </summary>
    Public Const sqlTblMe_ih As String = _
        "  LEFT JOIN LORRIRIA_LENDITM AS l " & _
        " ON s.PATIENT_NO          = l.PATIENT_NO" & _
        " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
        " AND 0                     = l.CH_NO"
    Public Const sqlTblMe_ic As String = _
        "  LEFT JOIN LORRIRIA_CH      AS c " & _
        " ON s.PATIENT_NO          = c.PATIENT_NO" & _
        " AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
        " AND @FLG_CD_ON = c.MAIN_DPM_FLG" & _
        "  LEFT JOIN LORRIRIA_LENDITM AS l " & _
        " ON s.PATIENT_NO          = l.PATIENT_NO" & _
        " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
        " AND c.CH_NO               = l.CH_NO"
    ''' <summary>
    ''' Patient-level variant. The lending row is matched with HSP_HISTORY_NO 0 and CH_NO 0, so the
    ''' admission on the list row plays no part in the match. For example, a patient with admissions
    ''' 1 and 2 in the result gets the same RECORD_MNGSTATUS_CD on both list rows, taken from the
    ''' lending row keyed by that patient with 0 and 0.
    ''' </summary>
    Public Const sqlTblMe_ib As String = _
        "  LEFT JOIN LORRIRIA_LENDITM AS l " & _
        " ON s.PATIENT_NO          = l.PATIENT_NO" & _
        " AND 0                     = l.HSP_HISTORY_NO" & _
        " AND 0                     = l.CH_NO"

    'ヘッダー
    Public Const sqlSel_Header As String = _
                                "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_HSP_ITM WHERE ITEM_NM <> ''"

End Class
