''' <summary>
''' Holds the SQL text and Excel header captions for exporting clinical-path search results. The
''' rows come from the MTW_SEARCH_WORK work rows of one host, with patient, admission,
''' department-history, death and path/variance details. sqlSel is the complete query, and
''' excel_Header holds the captions in the same order as its select columns. The header has two {0}
''' slots, and a caller must fill them with String.Format before use. The private region constants
''' split the same text into two parts, a patient/admission/department part (BHC) and a path part
''' (Me). Joining sqlColBHC &amp; sqlColMe rebuilds the select list, sqlTblMe &amp; sqlTblBHC
''' rebuilds the join order, and excel_HeaderBHC &amp; excel_HeaderMe rebuilds excel_Header.
''' </summary>
Public NotInheritable Class sqlMRP150E010
    Public Const sqlSel As String = "" _
        & "SELECT  w.PATIENT_NO" _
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
        & ",i.PATH_CD" _
        & ",p.PATH_NM" _
        & ", RTRIM(CONVERT(char, i.START_DT , 111))  AS START_DT" _
        & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
        & ",x.STAFF_NM" _
        & ", RTRIM(CONVERT(char, i.VARIANCE_DAY , 111))  AS VARIANCE_DAY" _
        & ",vc.VARIANCE_CHK_NM" _
        & ",vt.VARIANCE_TYPE_NM" _
        & ",v1.REASON_NM" _
        & ",v2.REASON_NM" _
        & ",v3.REASON_NM" _
        & ",v4.REASON_NM" _
        & ",i.REMARKS" _
        & " FROM MTW_SEARCH_WORK AS w" _
        & " INNER JOIN LORRIRIA_PATH			  AS i	ON w.PATIENT_NO		= i.PATIENT_NO " _
        & "                                    AND w.HSP_HISTORY_NO	= i.HSP_HISTORY_NO " _
        & "                                    AND w.CH_NO			= i.CH_NO " _
        & "                                    AND w.SERIAL_NO		= i.PATH_SERIAL_NO" _
        & " LEFT JOIN MTM_PATH			  AS p	ON i.PATH_CD		= p.PATH_CD" _
        & " LEFT JOIN XTM_STAFF			  AS x	ON i.DOCTOR_CD		= x.STAFF_CD" _
        & " LEFT JOIN MTM_VARIANCE_CHK	  AS vc ON i.CHK_CD			= vc.VARIANCE_CHK_CD" _
        & " LEFT JOIN MTM_VARIANCE_TYPE	  AS vt ON i.TYPE_CD		= vt.VARIANCE_TYPE_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v1	ON i.REASON1_CD		= v1.REASON_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v2	ON i.REASON2_CD		= v2.REASON_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v3	ON i.REASON3_CD		= v3.REASON_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v4	ON i.REASON4_CD		= v4.REASON_CD " _
        & " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO " _
        & "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
        & " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO " _
        & "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
        & "                                            AND w.CH_NO               = c.CH_NO " _
        & " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO " _
        & "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
        & "                                            AND w.NEW_CH_NO           = bc.CH_NO " _
        & " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
        & " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
        & " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD " _
        & " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD " _
        & " LEFT JOIN MTM_DEATH_LCT				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
        & " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
        & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
        & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " _
        & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
        & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
        & " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
        & " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD " _
        & " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " _
        & " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD " _
        & "WHERE w.HOST_NM = @HOST_NM" _
        & " ORDER BY w.OUT_ORDER"

    'Excelヘッダ文字列
    Public Const excel_Header As String =
       "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,パスコード,パス名,適用開始日,適用終了日,指示医師名,バリアンス日,バリアンス有無,バリアンス種類,理由１,理由２,理由３,理由４,コメント"

#Region "条件付きでヘッダ、取得項目、条件文字列にする"

    '患者・入退院・科歴情報の取得項目SQL分
    Private Const sqlColBHC As String = "" _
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
        & ",c.HSP_DAYS"

    '患者・入退院・科歴情報の取得テーブル,条件SQL分
    Private Const sqlTblBHC As String = "" _
        & "  LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO " _
        & "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
        & " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO " _
        & "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
        & "                                            AND w.CH_NO               = c.CH_NO " _
        & " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO " _
        & "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
        & "                                            AND w.NEW_CH_NO           = bc.CH_NO " _
        & " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
        & " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
        & " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD " _
        & " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD " _
        & " LEFT JOIN MTM_DEATH_LCT				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
        & " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
        & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
        & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " _
        & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
        & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
        & " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
        & " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD " _
        & " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " _
        & " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"

    '患者・入退院・科歴情報のExcelヘッダ文字列
    Private Const excel_HeaderBHC As String =
    "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"

    'パス情報の取得項目SQL分
    Private Const sqlColMe As String = "" _
        & ",i.PATH_CD" _
        & ",p.PATH_NM" _
        & ", RTRIM(CONVERT(char, i.START_DT , 111))  AS START_DT" _
        & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
        & ",x.STAFF_NM" _
        & ", RTRIM(CONVERT(char, i.VARIANCE_DAY , 111))  AS VARIANCE_DAY" _
        & ",vc.VARIANCE_CHK_NM" _
        & ",vt.VARIANCE_TYPE_NM" _
        & ",v1.REASON_NM" _
        & ",v2.REASON_NM" _
        & ",v3.REASON_NM" _
        & ",v4.REASON_NM" _
        & ",i.REMARKS"

    'パス情報の取得テーブル,条件SQL分
    Private Const sqlTblMe As String = "" _
        & " INNER JOIN LORRIRIA_PATH			  AS i	ON w.PATIENT_NO		= i.PATIENT_NO " _
        & "                                    AND w.HSP_HISTORY_NO	= i.HSP_HISTORY_NO " _
        & "                                    AND w.CH_NO			= i.CH_NO " _
        & "                                    AND w.SERIAL_NO		= i.PATH_SERIAL_NO" _
        & " LEFT JOIN MTM_PATH			  AS p	ON i.PATH_CD		= p.PATH_CD" _
        & " LEFT JOIN XTM_STAFF			  AS x	ON i.DOCTOR_CD		= x.STAFF_CD" _
        & " LEFT JOIN MTM_VARIANCE_CHK	  AS vc ON i.CHK_CD			= vc.VARIANCE_CHK_CD" _
        & " LEFT JOIN MTM_VARIANCE_TYPE	  AS vt ON i.TYPE_CD		= vt.VARIANCE_TYPE_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v1	ON i.REASON1_CD		= v1.REASON_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v2	ON i.REASON2_CD		= v2.REASON_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v3	ON i.REASON3_CD		= v3.REASON_CD" _
        & " LEFT JOIN MTM_VARIANCE_REASON AS v4	ON i.REASON4_CD		= v4.REASON_CD"

    'パス情報のExcelヘッダ文字列
    Private Const excel_HeaderMe As String =
    ",パスコード,パス名,適用開始日,適用終了日,指示医師名,バリアンス日,バリアンス有無,バリアンス種類,理由１,理由２,理由３,理由４,コメント"

#End Region

End Class
