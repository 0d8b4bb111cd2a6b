' Holds the SQL text for listing one user's saved search hits. sqlSel_Cnt counts the
' MTT_SEARCH_RESULT rows for @USER_CD and @SEARCH_NO that have a matching LORRIRIA_CH course.
' sqlSel_List returns those same hits, ordered by patient, admission and course, with patient,
' admission, death and course details. Codes are turned into names through LEFT JOINs to master
' tables, so a missing master row gives NULL instead of dropping the hit, and dates use CONVERT
' style 111, giving yyyy/mm/dd text. The count has no #JOUKEN# join, so a lent-item join that
' repeats hits makes the list longer than the count.
Imports BRIVIVEL
Public NotInheritable Class sqlMSR050F010

    '---------------------------------------------------------------------------------------
    ' SQL文定数 パラメータ
    '---------------------------------------------------------------------------------------
    Public Const prmSYSDATE     As String = "@SYSDATE"  '日付(Now)
    Public Const prmNISUU_INIT  As String = "@NISUU_INIT"  '日数計算再定義(未入院、入院中でも記録完成まできていて退院日以外に値があり、計算すべき日付けがないとき)
    Public Const prmNISUU_PLUS  As String = "@NISUU_PLUS"  '日数計算再定義(退院済み、記録完成までいっていない場合)

    '---------------------------------------------------------------------------------------
    ' SQL文定数 条件
    '---------------------------------------------------------------------------------------
    Public Const JOUKEN         As String = "#JOUKEN#"

    '---------------------------------------------------------------------------------------
    ' SQL文定数 対象データ件数取得
    '---------------------------------------------------------------------------------------
    Public Const sqlSel_Cnt As String = _
          "SELECT COUNT(*) AS CNT " _
        & " FROM MTT_SEARCH_RESULT AS s " _
        & "INNER JOIN LORRIRIA_CH AS c " _
        & "   ON s.PATIENT_NO     = c.PATIENT_NO " _
        & "  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " _
        & "  AND s.CH_NO          = c.CH_NO" _
        & " WHERE s.USER_CD = " & "@USER_CD" _
        & "   AND s.SEARCH_NO = " & "@SEARCH_NO"

    '---------------------------------------------------------------------------------------
    ' SQL文定数 対象データ取得
    '---------------------------------------------------------------------------------------
    Public Const sqlSel_List As String = _
          "SELECT @SELECTED AS SELECTED" _
        & ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" _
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
        & ",(SELECT AREA_RNM " _
        & "  FROM MTM_AREA " _
        & " WHERE AREA_CD = (  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " _
        & " WHERE PATIENT_NO = s.PATIENT_NO " _
        & " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM" _
        & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
        & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
        & ",d.DEATH_AGE" _
        & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
        & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
        & ",CASE d.AUTOPSY_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS AUTOPSY_CHK_NM" _
        & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
        & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
        & ",CASE c.HSP_FLG WHEN " & "@FLG_CD_ON" & " THEN " & "@FLG_NM_ON" & " END AS HSP_FLG_NM" _
        & ",CASE c.OUT_HSP_FLG WHEN " & "@FLG_CD_ON" & " THEN " & "@FLG_NM_ON" & " END AS OUT_HSP_FLG_NM" _
        & ",CASE c.MAIN_DPM_FLG WHEN " & "@FLG_CD_ON" & " THEN " & "@FLG_NM_ON" & " END AS MAIN_DPM_FLG_NM" _
        & ",c.BYOREKI_NO" _
        & ",MTM_DEPT.DEPT_RNM" _
        & ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" _
        & ",c.DEPT_CD" _
        & ",MTM_DEPT.DSPORDER as DEPT_DSPORDER" _
        & ",MTM_WARD.WARD_CD" _
        & ",MTM_WARD.WARD_RNM" _
        & ",MTM_WARD.DSPORDER AS WARD_DSPORDER" _
        & ",C_STAFF.STAFF_CD AS C_STAFF_CD" _
        & ",C_STAFF.STAFF_NM AS C_STAFF_NM" _
        & ",C_STAFF.DSPORDER AS C_STAFF_DSPORDER" _
        & ",MTM_AREA.AREA_RNM" _
        & ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
        & ",c.START_AGE" _
        & ",MTM_HSP_CNL.HSP_CNL_RNM" _
        & ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
        & ",CASE c.TIME_OUT_FLG WHEN " & "@FLG_CD_ON" & " THEN " & "@FLG_NM_ON" & " END AS TIME_OUT_FLG_NM" _
        & ",CASE c.TAKE_AMBULANCE_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS TAKE_AMBULANCE_CHK_NM" _
        & ",MTM_HSP_AIM.HSP_AIM_RNM" _
        & ",CONVERT(VARCHAR,c.END_DT,111) AS END_DT" _
        & ",c.END_AGE" _
        & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
        & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
        & ",CASE" _
        & " WHEN c.HSP_DAYS <> 0 OR NOT c.END_DT IS NULL THEN c.HSP_DAYS" _
        & "      WHEN c.START_DT = " & prmSYSDATE & " THEN " & prmNISUU_INIT _
        & "      ELSE DATEDIFF(day,c.START_DT," & prmSYSDATE & ") + " & prmNISUU_PLUS & " END AS HSP_DAYS" _
        & ",MTM_HSP_FORM.HSP_FORM_RNM" _
        & ",c.TOTAL_MED_COST" _
        & ",CASE c.BLOOD_TRAN_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS BLOOD_TRAN_CHK_NM" _
        & ",CASE c.OPE_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS OPE_CHK_NM" _
        & ",CASE c.CLINICAL_TRIAL_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS CLINICAL_TRIAL_CHK_NM" _
        & ",CASE c.HSP_INFECTION_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS HSP_INFECTION_CHK_NM" _
        & ",CASE c.OTHER_DEPT_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS OTHER_DEPT_CHK_NM" _
        & ",CONVERT(VARCHAR,c.FIRST_DIAGNOSIS_DT,111) AS FIRST_DIAGNOSIS_DT" _
        & ",CASE c.INTRODUCTION_CHK WHEN " & "@CHK_CD_ON" & " THEN " & "@CHK_NM_ON" & " WHEN " & "@CHK_CD_OFF" & " THEN " & "@CHK_NM_OFF" & " END AS INTRODUCTION_CHK_NM" _
        & ",c.INTRODUCED_NM" _
        & ",c.REFERENCE_NM" _
        & ",C_JOB.JOB_RNM AS C_JOB_RNM" _
        & ",P_JOB.JOB_RNM AS P_JOB_RNM" _
        & ",c.DPC_CD" _
        & ",c.REMARKS" _
        & ",c.COMMENT" _
        & ",MTM_REG_STATUS.REG_STATUS_RNM" _
        & ",CONVERT(VARCHAR,c.REG_FINISHED_DT,111) AS REG_FINISHED_DT" _
        & ",RECORD_MNGSTATUS_CD " _
        & " FROM MTT_SEARCH_RESULT AS s" _
        & " INNER JOIN LORRIRIA_CH AS c" _
        & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
        & "                                    AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
        & "                                    AND s.CH_NO          = c.CH_NO" _
        & "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON s.PATIENT_NO          = b.PATIENT_NO" _
        & "  LEFT JOIN LORRIRIA_HSP       AS h       ON s.PATIENT_NO          = h.PATIENT_NO" _
        & "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
        & "  LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" _
        & "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        & "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
        & "  LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
        & "  LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
        & "  LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_AREA                 ON c.AREA_CD             = MTM_AREA.AREA_CD" _
        & "  LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
        & "  LEFT JOIN MTM_PLAN_EMERGENCY       ON c.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
        & "  LEFT JOIN MTM_HSP_AIM              ON c.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
        & "  LEFT JOIN MTM_HSP_FORM             ON c.HSP_FORM_CD         = MTM_HSP_FORM.HSP_FORM_CD" _
        & "  LEFT JOIN MTM_JOB AS C_JOB         ON c.CURRENT_JOB_CD      = C_JOB.JOB_CD" _
        & "  LEFT JOIN MTM_JOB AS P_JOB         ON c.PAST_JOB_CD         = P_JOB.JOB_CD" _
        & "  LEFT JOIN MTM_REG_STATUS           ON c.REG_STATUS_CD       = MTM_REG_STATUS.REG_STATUS_CD" _
        & JOUKEN _
        & " WHERE s.USER_CD   = " & "@USER_CD" _
        & "   AND s.SEARCH_NO = " & "@SEARCH_NO" _
        & " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO"

    ''' <summary>
    ''' The #JOUKEN# marker in sqlSel_List sits after the last join and before WHERE, so whatever
    ''' replaces it must be a join clause or nothing. All three fragments alias LORRIRIA_LENDITM as l, so
    ''' only one can be substituted at a time. A lent-item join that matches several rows repeats
    ''' the search hit once per match. This fragment matches admission-level lent items, where CH_NO
    ''' is 0 for the same patient and admission.
    ''' </summary>
    Public Const sqlTblMe_ih As String = _
        "  LEFT JOIN LORRIRIA_LENDITM AS l" & _
        "  ON s.PATIENT_NO          = l.PATIENT_NO" & _
        " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
        " AND 0                     = l.CH_NO"
    ''' <summary>
    ''' Joins lent items recorded against the same course as the hit by matching all three keys.
    ''' Each hit repeats once per lent-item row of its own course, and keeps one row with NULL l
    ''' columns when there is none.
    ''' </summary>
    Public Const sqlTblMe_ic As String = _
        "  LEFT JOIN LORRIRIA_LENDITM AS l" & _
        "  ON s.PATIENT_NO          = l.PATIENT_NO" & _
        " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
        " AND s.CH_NO               = l.CH_NO"
    ''' <summary>
    ''' Joins lent items held at patient level, where both HSP_HISTORY_NO and CH_NO are 0, without
    ''' regard to the hit's admission or course. Every hit for the same patient therefore pairs with
    ''' the same set of lent-item rows.
    ''' </summary>
    Public Const sqlTblMe_ib As String = _
        "  LEFT JOIN LORRIRIA_LENDITM AS l" & _
        "  ON s.PATIENT_NO          = l.PATIENT_NO" & _
        " AND 0                     = l.HSP_HISTORY_NO" & _
        " AND 0                     = l.CH_NO"

End Class
