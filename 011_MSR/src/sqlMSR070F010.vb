Public NotInheritable Class sqlMSR070F010
    ''' <summary>
    ''' Table name that LORRIRIA_OPE_RN aliases in every query below.
    ''' </summary>
    Public Const LORRIRIA_OPE As String = "LORRIRIA_OPE"
    ''' <summary>
    ''' The alias the queries give LORRIRIA_OPE. This value and the SQL text must change together, or
    ''' references built from it point at an alias that no longer exists.
    ''' </summary>
    Public Const LORRIRIA_OPE_RN As String = "i"
    ''' <summary>
    ''' Table name that LORRIRIA_OPE_DOCTOR_RN aliases inside the doctor subquery.
    ''' </summary>
    Public Const LORRIRIA_OPE_DOCTOR As String = "LORRIRIA_OPE_DOCTOR"
    ''' <summary>
    ''' The alias of LORRIRIA_OPE_DOCTOR, visible only inside the doctor subquery. A condition built with
    ''' it belongs in the {1} slot, never in {0}.
    ''' </summary>
    Public Const LORRIRIA_OPE_DOCTOR_RN As String = "i2"

    ''' <summary>
    ''' Counts surgery rows for the saved search. MTM_OPE_DIV is joined only so {0} can filter on
    ''' it; with an empty {0}, the LEFT JOIN removes no rows. This count equals the row count of
    ''' sqlSel_List only while each LEFT JOIN there finds at most one row per key. LORRIRIA_DEATH, for
    ''' one, is joined on PATIENT_NO alone, so two death rows for one patient would double that
    ''' patient's list rows but not this count.
    ''' </summary>
    Public Const sqlSel_Cnt As String = "" _
                                      & "SELECT COUNT(*) AS CNT" _
                                      & " FROM MTT_SEARCH_RESULT AS s" _
                                      & " INNER JOIN LORRIRIA_OPE AS i" _
                                      & "    ON s.PATIENT_NO     = i.PATIENT_NO" _
                                      & "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                                      & "   AND s.CH_NO          = i.CH_NO" _
                                      & "  LEFT JOIN MTM_OPE_DIV" _
                                      & "    ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD" _
                                      & " WHERE s.USER_CD   = @USER_CD" _
                                      & "   AND s.SEARCH_NO = @SEARCH_NO {0}"
    Public Const sqlSel_CntDoc As String = "" _
                                      & "SELECT COUNT(*) AS CNT" _
                                      & " FROM MTT_SEARCH_RESULT AS s" _
                                      & " INNER JOIN LORRIRIA_OPE AS i" _
                                      & "    ON s.PATIENT_NO     = i.PATIENT_NO" _
                                      & "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                                      & "   AND s.CH_NO          = i.CH_NO" _
                                      & " INNER JOIN" _
                                      & " (SELECT " _
                                      & " i2.PATIENT_NO" _
                                      & " ,i2.HSP_HISTORY_NO" _
                                      & " ,i2.CH_NO" _
                                      & " ,i2.OPE_SERIAL_NO" _
                                      & " FROM MTT_SEARCH_RESULT AS s" _
                                      & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i2" _
                                      & "    ON s.PATIENT_NO      = i2.PATIENT_NO" _
                                      & "   AND s.HSP_HISTORY_NO  = i2.HSP_HISTORY_NO" _
                                      & "   AND s.CH_NO           = i2.CH_NO" _
                                      & " WHERE s.USER_CD   = @USER_CD" _
                                      & "   AND s.SEARCH_NO = @SEARCH_NO {1}" _
                                      & " GROUP BY i2.PATIENT_NO,i2.HSP_HISTORY_NO,i2.CH_NO,i2.OPE_SERIAL_NO) AS i3" _
                                      & "  ON i.PATIENT_NO        = i3.PATIENT_NO" _
                                      & " AND i.HSP_HISTORY_NO    = i3.HSP_HISTORY_NO" _
                                      & " AND i.CH_NO             = i3.CH_NO" _
                                      & " AND i.OPE_SERIAL_NO     = i3.OPE_SERIAL_NO" _
                                      & " WHERE s.USER_CD   = @USER_CD" _
                                      & "   AND s.SEARCH_NO = @SEARCH_NO {0}"

    ''' <summary>
    ''' Returns one row per saved-search surgery, with every lookup, stay, basic-info and death
    ''' table LEFT joined so that a missing record gives NULL columns rather than dropping the row.
    ''' CONVERT style 111 turns dates into yyyy/mm/dd text; for example, a BIRTH_DT of 4 March 2001
    ''' comes back as '2001/03/04'. Each CASE has no ELSE, so a flag value that matches none of the
    ''' supplied codes yields NULL. NEW_AREA_RNM comes from the patient's latest stay, not the row's
    ''' own stay. With stays (1,1), (1,2) and (2,1), it reads (2,1). It also expects MTM_AREA to
    ''' hold at most one row per AREA_CD.
    ''' </summary>
    Public Const sqlSel_List As String = "" _
                                         & "SELECT @SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
                                         & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
                                         & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
                                         & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
                                         & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
                                         & ",(SELECT AREA_RNM" _
                                         & "   FROM MTM_AREA" _
                                         & "  WHERE AREA_CD" _
                                         & " =" _
                                         & " (" _
                                         & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" _
                                         & "  WHERE PATIENT_NO = s.PATIENT_NO" _
                                         & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
                                         & " )) AS NEW_AREA_RNM" _
                                         & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                                         & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
                                         & ",d.DEATH_AGE" _
                                         & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                                         & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                                         & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
                                         & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
                                         & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
                                         & ",c.BYOREKI_NO" _
                                         & ",MTM_DEPT.DEPT_RNM" _
                                         & ",c.DEPT_CD" _
                                         & ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" _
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
                                         & ",c.HSP_DAYS" _
                                         & ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ,i.OPE_SERIAL_NO AS SERIAL_NO,MTM_OPE_DIV.OPE_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.OPE_NM,CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT,i.OPE_TIME,i.OPE_REQUIRED_TIME,i.OPE_AGE,MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM,CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM,MTM_ASA_PS_GRP.ASA_PS_GRP_RNM,MTM_ANESTHESIA.ANESTHESIA_RNM,MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2,i.ANESTHESIA_TIME,i.BLEEDING_VOLUME,i.BLOOD_TRAN_VOLUME,CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM,i.PRE_OPE_DAYS,i.AFTER_OPE_DAYS,MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM,MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2,MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART,i.REMARKS1,i.REMARKS2,i.SPT_DISEASE_ICD10_CD,i.SPT_DISEASE_NM" _
                                         & " FROM MTT_SEARCH_RESULT AS s" _
                                         & " INNER JOIN LORRIRIA_OPE AS i" _
                                         & "                      ON s.PATIENT_NO         = i.PATIENT_NO" _
                                         & "                                             AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
                                         & "                                             AND s.CH_NO              = i.CH_NO" _
                                         & " LEFT JOIN MTM_OPE_DIV" _
                                         & "                        ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD" _
                                         & " LEFT JOIN MTM_OPE_PLAN_EMERGENCY" _
                                         & "             ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
                                         & " LEFT JOIN MTM_ASA_PS_GRP	" _
                                         & "				 ON i.ASA_PS_GRP_CD		 = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
                                         & " LEFT JOIN MTM_ANESTHESIA  	" _
                                         & "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD" _
                                         & " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2" _
                                         & "  ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD" _
                                         & " LEFT JOIN MTM_OPE_ASST_DIV  	" _
                                         & "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD" _
                                         & " LEFT JOIN MTM_OPE_ASST_DIV2  	" _
                                         & "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD" _
                                         & " LEFT JOIN MTM_OPE_CNT" _
                                         & "                        ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD" _
                                         & " LEFT JOIN MTM_OPE_PART_CNT" _
                                         & "                   ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD" _
                                         & " LEFT JOIN LORRIRIA_CH AS c" _
                                         & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
                                         & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                                         & "                                   AND s.CH_NO          = c.CH_NO" _
                                         & " LEFT JOIN LORRIRIA_HSP AS H" _
                                         & "             ON s.PATIENT_NO     = h.PATIENT_NO" _
                                         & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
                                         & " LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                                         & "       ON s.PATIENT_NO     = b.PATIENT_NO" _
                                         & " LEFT JOIN LORRIRIA_DEATH AS d" _
                                         & "           ON s.PATIENT_NO          = d.PATIENT_NO" _
                                         & " LEFT JOIN XTM_GENDER" _
                                         & "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                         & " LEFT JOIN MTM_DEATH_LCT" _
                                         & "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                         & " LEFT JOIN MTM_DEATH_DIV" _
                                         & "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                         & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
                                         & "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                                         & " LEFT JOIN MTM_DEPT" _
                                         & "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
                                         & " LEFT JOIN MTM_WARD" _
                                         & "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
                                         & " LEFT JOIN XTM_STAFF AS C_STAFF" _
                                         & "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
                                         & " LEFT JOIN MTM_HSP_CNL" _
                                         & "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
                                         & " LEFT JOIN MTM_OUT_HSP_CNL" _
                                         & "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                         & " LEFT JOIN MTM_OUT_HSP_OUTCOME" _
                                         & "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
                                         & " WHERE s.USER_CD   = @USER_CD" _
                                         & "   AND s.SEARCH_NO = @SEARCH_NO {0}" _
                                         & " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"
    ''' <summary>
    ''' Doctor-limited counterpart of sqlSel_List: the same text plus the i3 join, so only surgeries
    ''' with a doctor row appear, each once. {0} is in the outer WHERE, where MTM_OPE_DIV is joined,
    ''' so sqlSel_Main fits there. {1} is inside the subquery and sees only s and i2. The i3 join is
    ''' INNER, so placing it after the LEFT JOINs does not change which surgery rows survive.
    ''' </summary>
    Public Const sqlSel_ListDoc As String = "" _
                                         & "SELECT @SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
                                         & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
                                         & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
                                         & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
                                         & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
                                         & ",(SELECT AREA_RNM" _
                                         & "   FROM MTM_AREA" _
                                         & "  WHERE AREA_CD" _
                                         & " =" _
                                         & " (" _
                                         & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" _
                                         & "  WHERE PATIENT_NO = s.PATIENT_NO" _
                                         & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
                                         & " )) AS NEW_AREA_RNM" _
                                         & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                                         & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
                                         & ",d.DEATH_AGE" _
                                         & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                                         & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                                         & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
                                         & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
                                         & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
                                         & ",c.BYOREKI_NO" _
                                         & ",MTM_DEPT.DEPT_RNM" _
                                         & ",c.DEPT_CD" _
                                         & ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" _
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
                                         & ",c.HSP_DAYS" _
                                         & ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ,i.OPE_SERIAL_NO AS SERIAL_NO,MTM_OPE_DIV.OPE_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.OPE_NM,CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT,i.OPE_TIME,i.OPE_REQUIRED_TIME,i.OPE_AGE,MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM,CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM,MTM_ASA_PS_GRP.ASA_PS_GRP_RNM,MTM_ANESTHESIA.ANESTHESIA_RNM,MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2,i.ANESTHESIA_TIME,i.BLEEDING_VOLUME,i.BLOOD_TRAN_VOLUME,CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM,i.PRE_OPE_DAYS,i.AFTER_OPE_DAYS,MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM,MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2,MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART,i.REMARKS1,i.REMARKS2,i.SPT_DISEASE_ICD10_CD,i.SPT_DISEASE_NM" _
                                         & " FROM MTT_SEARCH_RESULT AS s" _
                                         & " INNER JOIN LORRIRIA_OPE AS i" _
                                         & "                      ON s.PATIENT_NO         = i.PATIENT_NO" _
                                         & "                                             AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
                                         & "                                             AND s.CH_NO              = i.CH_NO" _
                                         & " LEFT JOIN MTM_OPE_DIV" _
                                         & "                        ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD" _
                                         & " LEFT JOIN MTM_OPE_PLAN_EMERGENCY" _
                                         & "             ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
                                         & " LEFT JOIN MTM_ASA_PS_GRP	" _
                                         & "				 ON i.ASA_PS_GRP_CD		 = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
                                         & " LEFT JOIN MTM_ANESTHESIA  	" _
                                         & "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD" _
                                         & " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2" _
                                         & "  ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD" _
                                         & " LEFT JOIN MTM_OPE_ASST_DIV  	" _
                                         & "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD" _
                                         & " LEFT JOIN MTM_OPE_ASST_DIV2  	" _
                                         & "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD" _
                                         & " LEFT JOIN MTM_OPE_CNT" _
                                         & "                        ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD" _
                                         & " LEFT JOIN MTM_OPE_PART_CNT" _
                                         & "                   ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD" _
                                         & " LEFT JOIN LORRIRIA_CH AS c" _
                                         & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
                                         & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                                         & "                                   AND s.CH_NO          = c.CH_NO" _
                                         & " LEFT JOIN LORRIRIA_HSP AS H" _
                                         & "             ON s.PATIENT_NO     = h.PATIENT_NO" _
                                         & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
                                         & " LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                                         & "       ON s.PATIENT_NO     = b.PATIENT_NO" _
                                         & " LEFT JOIN LORRIRIA_DEATH AS d" _
                                         & "           ON s.PATIENT_NO          = d.PATIENT_NO" _
                                         & " LEFT JOIN XTM_GENDER" _
                                         & "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                         & " LEFT JOIN MTM_DEATH_LCT" _
                                         & "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                         & " LEFT JOIN MTM_DEATH_DIV" _
                                         & "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                         & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
                                         & "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                                         & " LEFT JOIN MTM_DEPT" _
                                         & "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
                                         & " LEFT JOIN MTM_WARD" _
                                         & "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
                                         & " LEFT JOIN XTM_STAFF AS C_STAFF" _
                                         & "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
                                         & " LEFT JOIN MTM_HSP_CNL" _
                                         & "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
                                         & " LEFT JOIN MTM_OUT_HSP_CNL" _
                                         & "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                         & " LEFT JOIN MTM_OUT_HSP_OUTCOME" _
                                         & "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
                                         & " INNER JOIN" _
                                         & " (SELECT " _
                                         & " i2.PATIENT_NO" _
                                         & " ,i2.HSP_HISTORY_NO" _
                                         & " ,i2.CH_NO" _
                                         & " ,i2.OPE_SERIAL_NO" _
                                         & " FROM MTT_SEARCH_RESULT AS s" _
                                         & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i2" _
                                         & "    ON s.PATIENT_NO      = i2.PATIENT_NO" _
                                         & "   AND s.HSP_HISTORY_NO  = i2.HSP_HISTORY_NO" _
                                         & "   AND s.CH_NO           = i2.CH_NO" _
                                         & " WHERE s.USER_CD   = @USER_CD" _
                                         & "   AND s.SEARCH_NO = @SEARCH_NO {1}" _
                                         & " GROUP BY i2.PATIENT_NO,i2.HSP_HISTORY_NO,i2.CH_NO,i2.OPE_SERIAL_NO) AS i3" _
                                         & "  ON i.PATIENT_NO        = i3.PATIENT_NO" _
                                         & " AND i.HSP_HISTORY_NO    = i3.HSP_HISTORY_NO" _
                                         & " AND i.CH_NO             = i3.CH_NO" _
                                         & " AND i.OPE_SERIAL_NO     = i3.OPE_SERIAL_NO" _
                                         & " WHERE s.USER_CD   = @USER_CD" _
                                         & "   AND s.SEARCH_NO = @SEARCH_NO {0}" _
                                         & " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"
    ''' <summary>
    ''' Patient, stay, death, department, ward and doctor columns, also written out in full in both
    ''' list queries. This constant is its own copy, so editing it does not change sqlSel_List or
    ''' sqlSel_ListDoc. It reads the aliases b, c, d, h and C_STAFF that sqlTblBHC defines, so the
    ''' two must change together. It has no SELECT and no leading comma, so it must come first in a
    ''' column list.
    ''' </summary>
    Private Const sqlColBHC As String = "@SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
                                       & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
                                       & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
                                       & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
                                       & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
                                       & ",(SELECT AREA_RNM" _
                                       & "   FROM MTM_AREA" _
                                       & "  WHERE AREA_CD" _
                                       & " =" _
                                       & " (" _
                                       & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" _
                                       & "  WHERE PATIENT_NO = s.PATIENT_NO" _
                                       & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
                                       & " )) AS NEW_AREA_RNM" _
                                       & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                                       & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
                                       & ",d.DEATH_AGE" _
                                       & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                                       & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                                       & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
                                       & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
                                       & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
                                       & ",c.BYOREKI_NO" _
                                       & ",MTM_DEPT.DEPT_RNM" _
                                       & ",c.DEPT_CD" _
                                       & ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" _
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
    ''' <summary>
    ''' Every join here is LEFT, so a surgery row stays even with no stay, basic-info or death
    ''' record, and those columns come back NULL. Each master-table join follows the join that
    ''' defines the alias it reads (c, b or d), so the order inside this text must be kept.
    ''' </summary>
    Private Const sqlTblBHC As String = " LEFT JOIN LORRIRIA_CH AS c" _
                                      & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
                                      & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                                      & "                                   AND s.CH_NO          = c.CH_NO" _
                                      & " LEFT JOIN LORRIRIA_HSP AS H" _
                                      & "             ON s.PATIENT_NO     = h.PATIENT_NO" _
                                      & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
                                      & " LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                                      & "       ON s.PATIENT_NO     = b.PATIENT_NO" _
                                      & " LEFT JOIN LORRIRIA_DEATH AS d" _
                                      & "           ON s.PATIENT_NO          = d.PATIENT_NO" _
                                      & " LEFT JOIN XTM_GENDER" _
                                      & "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                      & " LEFT JOIN MTM_DEATH_LCT" _
                                      & "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                      & " LEFT JOIN MTM_DEATH_DIV" _
                                      & "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                      & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
                                      & "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                                      & " LEFT JOIN MTM_DEPT" _
                                      & "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
                                      & " LEFT JOIN MTM_WARD" _
                                      & "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
                                      & " LEFT JOIN XTM_STAFF AS C_STAFF" _
                                      & "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
                                      & " LEFT JOIN MTM_HSP_CNL" _
                                      & "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
                                      & " LEFT JOIN MTM_OUT_HSP_CNL" _
                                      & "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                      & " LEFT JOIN MTM_OUT_HSP_OUTCOME" _
                                      & "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"
    ''' <summary>
    ''' Surgery columns. The text starts with a comma, so it must follow sqlColBHC. SORT_SEQ numbers
    ''' rows by the s key columns plus OPE_SERIAL_NO. The join makes those equal to the i columns in
    ''' sqlOrder, so the numbering follows the display order. For patient 1 with surgeries 1 and 2,
    ''' and patient 2 with surgery 1, the values are 1, 2, 3. Rows that repeat all four keys, as the
    ''' death join can produce, are numbered in no fixed order.
    ''' </summary>
    Private Const sqlColMe As String = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ,i.OPE_SERIAL_NO AS SERIAL_NO,MTM_OPE_DIV.OPE_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.OPE_NM,CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT,i.OPE_TIME,i.OPE_REQUIRED_TIME,i.OPE_AGE,MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM,CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM,MTM_ASA_PS_GRP.ASA_PS_GRP_RNM,MTM_ANESTHESIA.ANESTHESIA_RNM,MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2,i.ANESTHESIA_TIME,i.BLEEDING_VOLUME,i.BLOOD_TRAN_VOLUME,CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM,i.PRE_OPE_DAYS,i.AFTER_OPE_DAYS,MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM,MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2,MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART,i.REMARKS1,i.REMARKS2,i.SPT_DISEASE_ICD10_CD,i.SPT_DISEASE_NM"
    ''' <summary>
    ''' Defines alias i, which every surgery column and master join reads, so this join must come
    ''' before them in the FROM. Because it is INNER, search rows without a surgery never appear.
    ''' </summary>
    Private Const sqlTblMe As String = " INNER JOIN LORRIRIA_OPE AS i" _
                                     & "                      ON s.PATIENT_NO         = i.PATIENT_NO" _
                                     & "                                             AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
                                     & "                                             AND s.CH_NO              = i.CH_NO" _
                                     & " LEFT JOIN MTM_OPE_DIV" _
                                     & "                        ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD" _
                                     & " LEFT JOIN MTM_OPE_PLAN_EMERGENCY" _
                                     & "             ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
                                     & " LEFT JOIN MTM_ASA_PS_GRP	" _
                                     & "				 ON i.ASA_PS_GRP_CD		 = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
                                     & " LEFT JOIN MTM_ANESTHESIA  	" _
                                     & "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD" _
                                     & " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2" _
                                     & "  ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD" _
                                     & " LEFT JOIN MTM_OPE_ASST_DIV  	" _
                                     & "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD" _
                                     & " LEFT JOIN MTM_OPE_ASST_DIV2  	" _
                                     & "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD" _
                                     & " LEFT JOIN MTM_OPE_CNT" _
                                     & "                        ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD" _
                                     & " LEFT JOIN MTM_OPE_PART_CNT" _
                                     & "                   ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD"
    ''' <summary>
    ''' Uses the same four keys as the SORT_SEQ window in sqlColMe. Changing one without the other
    ''' would make SORT_SEQ disagree with the row order.
    ''' </summary>
    Private Const sqlOrder As String = " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"

    ''' <summary>
    ''' Opens the parenthesised subquery that sqlGrpOpeDoc closes with ") AS i3", so neither piece
    ''' is valid SQL alone and they must be joined in this order. Any extra filter on doctor rows
    ''' goes between the two pieces, is written against alias i2, and must begin with AND, since
    ''' this WHERE ends on a complete condition. The alias s inside the subquery is scoped to it and
    ''' does not clash with the outer s.
    ''' </summary>
    Private Const sqlTblOpeDoc As String = _
        " INNER JOIN" _
 & " (SELECT " _
 & " i2.PATIENT_NO" _
 & " ,i2.HSP_HISTORY_NO" _
 & " ,i2.CH_NO" _
 & " ,i2.OPE_SERIAL_NO" _
 & " FROM MTT_SEARCH_RESULT AS s" _
 & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i2" _
 & "    ON s.PATIENT_NO      = i2.PATIENT_NO" _
 & "   AND s.HSP_HISTORY_NO  = i2.HSP_HISTORY_NO" _
 & "   AND s.CH_NO           = i2.CH_NO" _
 & " WHERE s.USER_CD   = @USER_CD" _
 & "   AND s.SEARCH_NO = @SEARCH_NO"
    ''' <summary>
    ''' Grouping on the four key columns leaves one i3 row per surgery, however many LORRIRIA_OPE_DOCTOR
    ''' rows it has. A surgery with three doctor rows still joins once. Without the GROUP BY it
    ''' would appear three times in the list and be counted three times. Because the join to i3 is
    ''' INNER, a surgery with no doctor row drops out.
    ''' </summary>
    Private Const sqlGrpOpeDoc As String = _
        " GROUP BY i2.PATIENT_NO,i2.HSP_HISTORY_NO,i2.CH_NO,i2.OPE_SERIAL_NO) AS i3" _
 & "  ON i.PATIENT_NO        = i3.PATIENT_NO" _
 & " AND i.HSP_HISTORY_NO    = i3.HSP_HISTORY_NO" _
 & " AND i.CH_NO             = i3.CH_NO" _
 & " AND i.OPE_SERIAL_NO     = i3.OPE_SERIAL_NO"

    ''' <summary>
    ''' Must match the parameter spelled in sqlSel_Main exactly, or SQL Server reports an undeclared
    ''' variable.
    ''' </summary>
    Public Const prmFIXED_CD As String = "@FIXED_CD"
    Public Const sqlSel_Main As String = _
                                         " AND MTM_OPE_DIV.FIXED_CD = @FIXED_CD"


End Class
