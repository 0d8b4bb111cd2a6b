Public NotInheritable Class sqlMRP070E010
    'Excel(.csv)の列ヘッダー文字列
    Public Const excel_Header As String = _
         "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," _
       & "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号," _
       & "{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ," _
       & "{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,手術開始時刻,手術終了日,手術終了時刻,手術所要時間,手術時年齢,手術時月齢,手術時日齢,手術予定緊急,手術時間外フラグ,ASA-PS,ASA-PS(略称),麻酔区分１,麻酔区分１(略称),麻酔区分２,麻酔区分２(略称),麻酔時間,出血量,輸血量,術後合併症有無,術前日数,術後日数,補助区分１,補助区分１(略称),補助区分２,補助区分２(略称),手術回数,手術側数,備考１,備考２,対応病名ICDコード,対応病名,手術医師区分,手術医師区分(略称),医師,手術医師区分,手術医師区分(略称),医師,手術医師区分,手術医師区分(略称),医師,手術医師区分,手術医師区分(略称),医師,手術医師区分,手術医師区分(略称),医師"

    ''' <summary>
    ''' Holds only the patient, death, admission and department-stay headers, matching excel_Header
    ''' up to the second 在院日数 and sqlColBHC column for column. It ends without a trailing comma,
    ''' while excel_HeaderMe and excel_HeaderOpeDoc each start with one. So excel_HeaderBHC, then
    ''' excel_HeaderMe, then five copies of excel_HeaderOpeDoc, rebuilds excel_Header exactly. The
    ''' two {0} markers sit where h.BYOREKI_NO and c.BYOREKI_NO fall in the select list, so a single
    ''' String.Format argument labels both columns.
    ''' </summary>
    Private Const excel_HeaderBHC As String = _
        "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," _
      & "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号," _
      & "{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ," _
      & "{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"
    ''' <summary>
    ''' Names the operation columns of sqlColMe from MTM_OPE_DIV.OPE_DIV_NM through
    ''' i.SPT_DISEASE_NM. It does not name the fifteen doctor columns (o1 to o5, three each) that
    ''' sqlColMe also selects; those headers come from excel_HeaderOpeDoc. The leading comma lets it
    ''' be appended directly after excel_HeaderBHC without an extra separator.
    ''' </summary>
    Private Const excel_HeaderMe As String = _
        ",手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,手術開始時刻,手術終了日,手術終了時刻,手術所要時間,手術時年齢,手術時月齢,手術時日齢,手術予定緊急,手術時間外フラグ,ASA-PS,ASA-PS(略称),麻酔区分１,麻酔区分１(略称),麻酔区分２,麻酔区分２(略称),麻酔時間,出血量,輸血量,術後合併症有無,術前日数,術後日数,補助区分１,補助区分１(略称),補助区分２,補助区分２(略称),手術回数,手術側数,備考１,備考２,対応病名ICDコード,対応病名"
    ''' <summary>
    ''' Names one doctor triple, matching the OPE_DOCTOR_DIV_NM, OPE_DOCTOR_DIV_RNM and STAFF_NM
    ''' columns that each oN block returns. sqlColMe selects five such blocks, o1 to o5, so five
    ''' copies are needed to cover it. A sixth or later doctor row for the same operation never
    ''' reaches the output. Like excel_HeaderMe, it starts with a comma so copies can be
    ''' concatenated directly.
    ''' </summary>
    Private Const excel_HeaderOpeDoc As String = _
        ",手術医師区分,手術医師区分(略称),医師"

    Public Const sqlSel As String = _
        "SELECT  " _
      & " w.PATIENT_NO" _
      & ",w.HSP_HISTORY_NO" _
      & ",w.CH_NO" _
      & ",b.PATIENT_NM" _
      & ",b.PATIENT_KNM" _
      & ",XTM_GENDER.GENDER_NM" _
      & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
      & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
      & ",MTM_RH.RH_NM" _
      & ",bc.ZIP_CD" _
      & ",BC_AREA.AREA_NM" _
      & ",BC_AREA.AREA_RNM" _
      & ",bc.ADDRESS_NM" _
      & ",MTM_DEATH_LCT.DEATH_LCT_NM" _
      & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
      & ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
      & ",d.DEATH_TIME" _
      & ",d.DEATH_AGE" _
      & ",d.DEATH_MONTH_AGE" _
      & ",d.DEATH_DAY_AGE" _
      & ",MTM_DEATH_DIV.DEATH_DIV_NM" _
      & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
      & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
      & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
      & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
      & ",d.AUTOPSY_NO" _
      & ",h.BYOREKI_NO" _
      & ",H_DEPT.DEPT_NM" _
      & ",H_DEPT.DEPT_RNM" _
      & ",H_WARD.WARD_NM" _
      & ",H_WARD.WARD_RNM" _
      & ",H_STAFF.STAFF_NM" _
      & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
      & ",h.HSP_AGE" _
      & ",h.HSP_MONTH_AGE" _
      & ",h.HSP_DAY_AGE" _
      & ",H_CNL.HSP_CNL_NM" _
      & ",H_CNL.HSP_CNL_RNM" _
      & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
      & ",h.OUT_HSP_AGE" _
      & ",h.OUT_HSP_MONTH_AGE" _
      & ",h.OUT_HSP_DAY_AGE" _
      & ",H_O_CNL.OUT_HSP_CNL_NM" _
      & ",H_O_CNL.OUT_HSP_CNL_RNM" _
      & ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
      & ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
      & ",h.HSP_DAYS" _
      & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
      & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
      & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
      & ",c.BYOREKI_NO" _
      & ",C_DEPT.DEPT_NM" _
      & ",C_DEPT.DEPT_RNM" _
      & ",C_WARD.WARD_NM" _
      & ",C_WARD.WARD_RNM" _
      & ",C_STAFF.STAFF_NM" _
      & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
      & ",c.START_AGE" _
      & ",c.START_MONTH_AGE" _
      & ",c.START_DAY_AGE" _
      & ",C_CNL.HSP_CNL_NM" _
      & ",C_CNL.HSP_CNL_RNM" _
      & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
      & ",c.END_AGE" _
      & ",c.END_MONTH_AGE" _
      & ",c.END_DAY_AGE" _
      & ",C_O_CNL.OUT_HSP_CNL_NM" _
      & ",C_O_CNL.OUT_HSP_CNL_RNM" _
      & ",C_OUTCOME.OUT_HSP_OUTCOME_NM" _
      & ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
      & ",c.HSP_DAYS" _
      & ",MTM_OPE_DIV.OPE_DIV_NM" _
      & ",MTM_OPE_DIV.OPE_DIV_RNM" _
      & ",i.ICD9CM_CD" _
      & ",i.SCORE_CD" _
      & ",i.OPE_NM" _
      & ", RTRIM(CONVERT(char, i.OPE_DT , 111))  AS OPE_DT" _
      & ",i.OPE_TIME" _
      & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
      & ",i.END_TIME" _
      & ",i.OPE_REQUIRED_TIME" _
      & ",i.OPE_AGE" _
      & ",i.OPE_MONTH_AGE" _
      & ",i.OPE_DAY_AGE" _
      & ",MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
      & ",CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" _
      & ",MTM_ASA_PS_GRP.ASA_PS_GRP_NM" _
      & ",MTM_ASA_PS_GRP.ASA_PS_GRP_RNM" _
      & ",MTM_ANESTHESIA.ANESTHESIA_NM" _
      & ",MTM_ANESTHESIA.ANESTHESIA_RNM" _
      & ",MTM_ANESTHESIA2.ANESTHESIA_NM" _
      & ",MTM_ANESTHESIA2.ANESTHESIA_RNM" _
      & ",i.ANESTHESIA_TIME" _
      & ",i.BLEEDING_VOLUME" _
      & ",i.BLOOD_TRAN_VOLUME" _
      & ",CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM" _
      & ",i.PRE_OPE_DAYS" _
      & ",i.AFTER_OPE_DAYS" _
      & ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_NM" _
      & ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM" _
      & ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_NM" _
      & ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM" _
      & ",MTM_OPE_CNT.OPE_COUNT" _
      & ",MTM_OPE_PART_CNT.OPE_PART" _
      & ",i.REMARKS1" _
      & ",i.REMARKS2" _
      & ",i.SPT_DISEASE_ICD10_CD" _
      & ",i.SPT_DISEASE_NM" _
      & ",o1.OPE_DOCTOR_DIV_NM" _
      & ",o1.OPE_DOCTOR_DIV_RNM" _
      & ",o1.STAFF_NM" _
      & ",o2.OPE_DOCTOR_DIV_NM" _
      & ",o2.OPE_DOCTOR_DIV_RNM" _
      & ",o2.STAFF_NM" _
      & ",o3.OPE_DOCTOR_DIV_NM" _
      & ",o3.OPE_DOCTOR_DIV_RNM" _
      & ",o3.STAFF_NM" _
      & ",o4.OPE_DOCTOR_DIV_NM" _
      & ",o4.OPE_DOCTOR_DIV_RNM" _
      & ",o4.STAFF_NM" _
      & ",o5.OPE_DOCTOR_DIV_NM" _
      & ",o5.OPE_DOCTOR_DIV_RNM" _
      & ",o5.STAFF_NM" _
      & " FROM MTW_SEARCH_WORK AS w" _
      & " INNER JOIN LORRIRIA_OPE   AS i" _
      & "                     ON w.PATIENT_NO         =  i.PATIENT_NO" _
      & "                     AND w.HSP_HISTORY_NO     =  i.HSP_HISTORY_NO" _
      & "                     AND w.CH_NO              =  i.CH_NO" _
      & "                     AND w.SERIAL_NO          =  i.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 1) AS o1" _
      & "        ON w.PATIENT_NO         = o1.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o1.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o1.CH_NO" _
      & "       AND w.SERIAL_NO          = o1.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 2) AS o2" _
      & "        ON w.PATIENT_NO         = o2.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o2.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o2.CH_NO" _
      & "       AND w.SERIAL_NO          = o2.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 3) AS o3" _
      & "        ON w.PATIENT_NO         = o3.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o3.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o3.CH_NO" _
      & "       AND w.SERIAL_NO          = o3.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 4) AS o4" _
      & "        ON w.PATIENT_NO         = o4.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o4.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o4.CH_NO" _
      & "       AND w.SERIAL_NO          = o4.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 5) AS o5" _
      & "        ON w.PATIENT_NO         = o5.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o5.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o5.CH_NO" _
      & "       AND w.SERIAL_NO          = o5.OPE_SERIAL_NO" _
      & " LEFT JOIN MTM_OPE_DIV                        ON i.OPE_DIV            = MTM_OPE_DIV.OPE_DIV_CD" _
      & " LEFT JOIN MTM_OPE_PLAN_EMERGENCY             ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
      & " LEFT JOIN MTM_ASA_PS_GRP" _
      & "					  ON i.ASA_PS_GRP_CD	  = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
      & " LEFT JOIN MTM_ANESTHESIA  	                  ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD" _
      & " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD" _
      & " LEFT JOIN MTM_OPE_ASST_DIV  	              ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD" _
      & " LEFT JOIN MTM_OPE_ASST_DIV2  	              ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD" _
      & " LEFT JOIN MTM_OPE_CNT                        ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD" _
      & " LEFT JOIN MTM_OPE_PART_CNT                   ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD" _
      & " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO" _
      & " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" _
      & "                                            AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
      & " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" _
      & "                                            AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
      & "                                            AND w.CH_NO               = c.CH_NO" _
      & " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO" _
      & " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" _
      & "                                            AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
      & "                                            AND w.NEW_CH_NO           = bc.CH_NO" _
      & " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
      & " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
      & " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" _
      & " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
      & " LEFT JOIN MTM_DEATH_LCT                     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
      & " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
      & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
      & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
      & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
      & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD	 " _
      & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
      & " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
      & " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD	 " _
      & " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD	 " _
      & " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
      & " WHERE w.HOST_NM = @HOST_NM" _
      & " ORDER BY w.OUT_ORDER"

    Private Const sqlColBHC As String = _
        " w.PATIENT_NO" _
      & ",w.HSP_HISTORY_NO" _
      & ",w.CH_NO" _
      & ",b.PATIENT_NM" _
      & ",b.PATIENT_KNM" _
      & ",XTM_GENDER.GENDER_NM" _
      & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
      & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
      & ",MTM_RH.RH_NM" _
      & ",bc.ZIP_CD" _
      & ",BC_AREA.AREA_NM" _
      & ",BC_AREA.AREA_RNM" _
      & ",bc.ADDRESS_NM" _
      & ",MTM_DEATH_LCT.DEATH_LCT_NM" _
      & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
      & ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
      & ",d.DEATH_TIME" _
      & ",d.DEATH_AGE" _
      & ",d.DEATH_MONTH_AGE" _
      & ",d.DEATH_DAY_AGE" _
      & ",MTM_DEATH_DIV.DEATH_DIV_NM" _
      & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
      & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
      & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
      & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
      & ",d.AUTOPSY_NO" _
      & ",h.BYOREKI_NO" _
      & ",H_DEPT.DEPT_NM" _
      & ",H_DEPT.DEPT_RNM" _
      & ",H_WARD.WARD_NM" _
      & ",H_WARD.WARD_RNM" _
      & ",H_STAFF.STAFF_NM" _
      & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
      & ",h.HSP_AGE" _
      & ",h.HSP_MONTH_AGE" _
      & ",h.HSP_DAY_AGE" _
      & ",H_CNL.HSP_CNL_NM" _
      & ",H_CNL.HSP_CNL_RNM" _
      & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
      & ",h.OUT_HSP_AGE" _
      & ",h.OUT_HSP_MONTH_AGE" _
      & ",h.OUT_HSP_DAY_AGE" _
      & ",H_O_CNL.OUT_HSP_CNL_NM" _
      & ",H_O_CNL.OUT_HSP_CNL_RNM" _
      & ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
      & ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
      & ",h.HSP_DAYS" _
      & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
      & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
      & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
      & ",c.BYOREKI_NO" _
      & ",C_DEPT.DEPT_NM" _
      & ",C_DEPT.DEPT_RNM" _
      & ",C_WARD.WARD_NM" _
      & ",C_WARD.WARD_RNM" _
      & ",C_STAFF.STAFF_NM" _
      & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
      & ",c.START_AGE" _
      & ",c.START_MONTH_AGE" _
      & ",c.START_DAY_AGE" _
      & ",C_CNL.HSP_CNL_NM" _
      & ",C_CNL.HSP_CNL_RNM" _
      & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
      & ",c.END_AGE" _
      & ",c.END_MONTH_AGE" _
      & ",c.END_DAY_AGE" _
      & ",C_O_CNL.OUT_HSP_CNL_NM" _
      & ",C_O_CNL.OUT_HSP_CNL_RNM" _
      & ",C_OUTCOME.OUT_HSP_OUTCOME_NM" _
      & ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
      & ",c.HSP_DAYS"
    ''' <summary>
    ''' Provides the joins for sqlColBHC. All are LEFT JOINs, so no work row is dropped; a code with
    ''' no lookup match leaves its name column NULL. Order matters inside the string, since each ON
    ''' clause may only refer to tables joined before it: gender, blood type and Rh use b, MTM_AREA
    ''' uses bc, the death lookups use d, H_* uses h and C_* uses c. b and d join on PATIENT_NO
    ''' alone, and h on patient and stay. Each work row stays a single output row only while each of
    ''' these has at most one match.
    ''' </summary>
    Private Const sqlTblBHC As String = _
      " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO" _
      & " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" _
      & "                                            AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
      & " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" _
      & "                                            AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
      & "                                            AND w.CH_NO               = c.CH_NO" _
      & " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO" _
      & " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" _
      & "                                            AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
      & "                                            AND w.NEW_CH_NO           = bc.CH_NO" _
      & " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
      & " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
      & " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" _
      & " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
      & " LEFT JOIN MTM_DEATH_LCT                     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
      & " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
      & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
      & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
      & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
      & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD	 " _
      & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
      & " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
      & " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD	 " _
      & " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD	 " _
      & " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' Lists the operation columns and the fifteen doctor columns. The leading comma lets it follow
    ''' sqlColBHC. Alias i, its MTM_* lookups and o1 to o5 are defined only in sqlTblMe, so this
    ''' text is valid only when sqlTblMe is in the FROM clause. i.END_DT is returned as END_DT, the
    ''' same alias that c.END_DT gets in sqlColBHC, so those two columns can be told apart only by
    ''' position. TIME_OUT_FLG_NM and AFTER_OPE_CMPC_CHK_NM follow the same flag and check CASE
    ''' rules as the patient block.
    ''' </summary>
    Private Const sqlColMe As String = _
        ",MTM_OPE_DIV.OPE_DIV_NM" _
      & ",MTM_OPE_DIV.OPE_DIV_RNM" _
      & ",i.ICD9CM_CD" _
      & ",i.SCORE_CD" _
      & ",i.OPE_NM" _
      & ", RTRIM(CONVERT(char, i.OPE_DT , 111))  AS OPE_DT" _
      & ",i.OPE_TIME" _
      & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
      & ",i.END_TIME" _
      & ",i.OPE_REQUIRED_TIME" _
      & ",i.OPE_AGE" _
      & ",i.OPE_MONTH_AGE" _
      & ",i.OPE_DAY_AGE" _
      & ",MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
      & ",CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" _
      & ",MTM_ASA_PS_GRP.ASA_PS_GRP_NM" _
      & ",MTM_ASA_PS_GRP.ASA_PS_GRP_RNM" _
      & ",MTM_ANESTHESIA.ANESTHESIA_NM" _
      & ",MTM_ANESTHESIA.ANESTHESIA_RNM" _
      & ",MTM_ANESTHESIA2.ANESTHESIA_NM" _
      & ",MTM_ANESTHESIA2.ANESTHESIA_RNM" _
      & ",i.ANESTHESIA_TIME" _
      & ",i.BLEEDING_VOLUME" _
      & ",i.BLOOD_TRAN_VOLUME" _
      & ",CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM" _
      & ",i.PRE_OPE_DAYS" _
      & ",i.AFTER_OPE_DAYS" _
      & ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_NM" _
      & ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM" _
      & ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_NM" _
      & ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM" _
      & ",MTM_OPE_CNT.OPE_COUNT" _
      & ",MTM_OPE_PART_CNT.OPE_PART" _
      & ",i.REMARKS1" _
      & ",i.REMARKS2" _
      & ",i.SPT_DISEASE_ICD10_CD" _
      & ",i.SPT_DISEASE_NM" _
      & ",o1.OPE_DOCTOR_DIV_NM" _
      & ",o1.OPE_DOCTOR_DIV_RNM" _
      & ",o1.STAFF_NM" _
      & ",o2.OPE_DOCTOR_DIV_NM" _
      & ",o2.OPE_DOCTOR_DIV_RNM" _
      & ",o2.STAFF_NM" _
      & ",o3.OPE_DOCTOR_DIV_NM" _
      & ",o3.OPE_DOCTOR_DIV_RNM" _
      & ",o3.STAFF_NM" _
      & ",o4.OPE_DOCTOR_DIV_NM" _
      & ",o4.OPE_DOCTOR_DIV_RNM" _
      & ",o4.STAFF_NM" _
      & ",o5.OPE_DOCTOR_DIV_NM" _
      & ",o5.OPE_DOCTOR_DIV_RNM" _
      & ",o5.STAFF_NM"
    ''' <summary>
    ''' This needs the alias w ahead of it. The INNER JOIN to LORRIRIA_OPE removes work rows with no
    ''' matching OPE_SERIAL_NO, so adding this piece can shrink the result, not only widen it.
    ''' </summary>
    Private Const sqlTblMe As String = _
      " INNER JOIN LORRIRIA_OPE   AS i" _
      & "                     ON w.PATIENT_NO         =  i.PATIENT_NO" _
      & "                     AND w.HSP_HISTORY_NO     =  i.HSP_HISTORY_NO" _
      & "                     AND w.CH_NO              =  i.CH_NO" _
      & "                     AND w.SERIAL_NO          =  i.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 1) AS o1" _
      & "        ON w.PATIENT_NO         = o1.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o1.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o1.CH_NO" _
      & "       AND w.SERIAL_NO          = o1.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 2) AS o2" _
      & "        ON w.PATIENT_NO         = o2.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o2.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o2.CH_NO" _
      & "       AND w.SERIAL_NO          = o2.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 3) AS o3" _
      & "        ON w.PATIENT_NO         = o3.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o3.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o3.CH_NO" _
      & "       AND w.SERIAL_NO          = o3.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 4) AS o4" _
      & "        ON w.PATIENT_NO         = o4.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o4.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o4.CH_NO" _
      & "       AND w.SERIAL_NO          = o4.OPE_SERIAL_NO" _
      & " LEFT JOIN ( " _
      & " SELECT   " _
      & "   i2.PATIENT_NO " _
      & " ,i2.HSP_HISTORY_NO " _
      & " ,i2.CH_NO " _
      & " ,i2.OPE_SERIAL_NO " _
      & " ,i2.OPE_DOCTOR_DIV_NM " _
      & " ,i2.OPE_DOCTOR_DIV_RNM " _
      & " ,i2.STAFF_NM" _
      & " FROM (" _
      & "SELECT   " _
      & "  i.PATIENT_NO " _
      & ",i.HSP_HISTORY_NO " _
      & ",i.CH_NO " _
      & ",i.OPE_SERIAL_NO " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
      & ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
      & ",XTM_STAFF.STAFF_NM " _
      & ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
      & "FROM " _
      & " MTW_SEARCH_WORK AS w " _
      & "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
      & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
      & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
      & "   AND w.CH_NO             =  i.CH_NO " _
      & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
      & "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
      & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
      & "LEFT JOIN XTM_STAFF " _
      & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
      & ") AS i2" _
      & " WHERE i2.CNT = 5) AS o5" _
      & "        ON w.PATIENT_NO         = o5.PATIENT_NO" _
      & "       AND w.HSP_HISTORY_NO     = o5.HSP_HISTORY_NO" _
      & "       AND w.CH_NO              = o5.CH_NO" _
      & "       AND w.SERIAL_NO          = o5.OPE_SERIAL_NO" _
      & " LEFT JOIN MTM_OPE_DIV                        ON i.OPE_DIV            = MTM_OPE_DIV.OPE_DIV_CD" _
      & " LEFT JOIN MTM_OPE_PLAN_EMERGENCY             ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
      & " LEFT JOIN MTM_ASA_PS_GRP" _
      & "					  ON i.ASA_PS_GRP_CD	  = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
      & " LEFT JOIN MTM_ANESTHESIA  	                  ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD" _
      & " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD" _
      & " LEFT JOIN MTM_OPE_ASST_DIV  	              ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD" _
      & " LEFT JOIN MTM_OPE_ASST_DIV2  	              ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD" _
      & " LEFT JOIN MTM_OPE_CNT                        ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD" _
      & " LEFT JOIN MTM_OPE_PART_CNT                   ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD"

    ''' <summary>
    ''' Forms the inner part of each oN block in sqlTblMe. It numbers the doctor rows of each
    ''' operation key (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO) for the host's work rows,
    ''' by OPE_DOCTOR_SERIAL_NO from 1. It ends at WHERE i2.CNT = so that a number can be appended.
    ''' Example: doctor serials 2, 5 and 9 get CNT 1, 2 and 3; appending 2 returns the serial-5
    ''' doctor, and appending 4 returns no row. Duplicate work rows for one key would repeat each
    ''' doctor row and shift the numbering.
    ''' </summary>
    Private Const sqlOpeDoc As String = _
" SELECT   " _
& "   i2.PATIENT_NO " _
& " ,i2.HSP_HISTORY_NO " _
& " ,i2.CH_NO " _
& " ,i2.OPE_SERIAL_NO " _
& " ,i2.OPE_DOCTOR_DIV_NM " _
& " ,i2.OPE_DOCTOR_DIV_RNM " _
& " ,i2.STAFF_NM" _
& " FROM (" _
& "SELECT   " _
& "  i.PATIENT_NO " _
& ",i.HSP_HISTORY_NO " _
& ",i.CH_NO " _
& ",i.OPE_SERIAL_NO " _
& ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
& ",MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
& ",XTM_STAFF.STAFF_NM " _
& ",ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
& "FROM " _
& " MTW_SEARCH_WORK AS w " _
& "INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
& "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
& "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
& "   AND w.CH_NO             =  i.CH_NO " _
& "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  AND w.HOST_NM = @HOST_NM " _
& "LEFT JOIN MTM_OPE_DOCTOR_DIV " _
& "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
& "LEFT JOIN XTM_STAFF " _
& "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD " _
& ") AS i2" _
& " WHERE i2.CNT = "
End Class
