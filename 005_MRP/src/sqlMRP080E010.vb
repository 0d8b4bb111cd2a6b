Public NotInheritable Class sqlMRP080E010

    ''' <summary>
    ''' Header row for sqlSel, with 81 comma-separated names matching its 81 columns position by
    ''' position. The {0} at position 27 stands over h.BYOREKI_NO and the {0} at position 51 stands
    ''' over c.BYOREKI_NO. Both are composite-format placeholders, so the text needs formatting
    ''' before it is written out. If it goes through String.Format, any literal brace added here
    ''' must be doubled.
    ''' </summary>
    Public Const excel_Header As String = "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,治療処置区分,治療処置区分(略称),ＩＣＤ９ＣＭコード,点数表コード,治療処置名,実施日,補助区分,補助区分(略称),備考１,備考２"
    ''' <summary>
    ''' The first 71 names of excel_Header, ending with the department stay's 在院日数. Appending
    ''' excel_HeaderMe gives exactly excel_Header, just as sqlSel appends sqlColMe to sqlColBHC.
    ''' </summary>
    Private Const excel_HeaderBHC As String = "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"
    ''' <summary>
    ''' Starts with a comma so it can follow excel_HeaderBHC directly. Its 10 names line up with the
    ''' 10 columns of sqlColMe, treatment division through 備考２.
    ''' </summary>
    Private Const excel_HeaderMe As String = ",治療処置区分,治療処置区分(略称),ＩＣＤ９ＣＭコード,点数表コード,治療処置名,実施日,補助区分,補助区分(略称),備考１,備考２"

    Private Const sqlColBHC As String = _
                     " w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO,b.PATIENT_NM,b.PATIENT_KNM" _
                     & ",XTM_GENDER.GENDER_NM" _
                     & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
                     & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
                     & ",MTM_RH.RH_NM" _
                     & ",bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM" _
                     & ",MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM" _
                     & ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
                     & ",d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE" _
                     & ",MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM" _
                     & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
                     & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                     & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                                          & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
                     & ",d.AUTOPSY_NO" _
                     & ",h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM" _
                     & ",H_STAFF.STAFF_NM" _
                     & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
                     & ",h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE" _
                     & ",H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM" _
                     & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
                     & ",h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE" _
                     & ",H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM" _
                     & ",H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                     & ",h.HSP_DAYS" _
                     & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
                     & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
                     & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
                     & ",c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM,C_WARD.WARD_NM,C_WARD.WARD_RNM" _
                     & ",C_STAFF.STAFF_NM" _
                     & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
                     & ",c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE" _
                     & ",C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM" _
                     & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
                     & ",c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE" _
                     & ",C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM" _
                     & ",C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                     & ",c.HSP_DAYS"
    ''' <summary>
    ''' Every join is a LEFT JOIN, so a missing basic-info, stay, death or master row leaves blank
    ''' columns instead of dropping the record. LORRIRIA_DEATH is matched on PATIENT_NO alone and LORRIRIA_HSP
    ''' on patient and HSP_HISTORY_NO alone; more than one matching row repeats the record once per
    ''' match. The address and area columns come from the LORRIRIA_CH row given by w.NEW_HSP_NO and
    ''' w.NEW_CH_NO, not from c.
    ''' </summary>
    Private Const sqlTblBHC As String = _
                     "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" _
                     & "         ON w.PATIENT_NO          = b.PATIENT_NO" _
                     & "  LEFT JOIN LORRIRIA_HSP              AS h" _
                     & "         ON w.PATIENT_NO          = h.PATIENT_NO" _
                     & "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
                     & "  LEFT JOIN LORRIRIA_CH               AS c" _
                     & "         ON w.PATIENT_NO          = c.PATIENT_NO" _
                     & "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                     & "                                            AND w.CH_NO               = c.CH_NO" _
                     & "  LEFT JOIN LORRIRIA_DEATH            AS d" _
                     & "         ON w.PATIENT_NO          = d.PATIENT_NO" _
                     & "  LEFT JOIN LORRIRIA_CH               AS bc" _
                     & "         ON w.PATIENT_NO          = bc.PATIENT_NO" _
                     & "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                     & "                                            AND w.NEW_CH_NO           = bc.CH_NO" _
                     & "  LEFT JOIN XTM_GENDER" _
                     & "                       ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                     & "  LEFT JOIN MTM_BLOODTYPE" _
                     & "                       ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
                     & "  LEFT JOIN MTM_RH" _
                     & "                       ON b.RH_CD               = MTM_RH.RH_CD" _
                     & "  LEFT JOIN MTM_AREA             AS BC_AREA" _
                     & "                       ON bc.AREA_CD            = BC_AREA.AREA_CD" _
                     & "  LEFT JOIN MTM_DEATH_LCT" _
                     & "			 ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                     & "  LEFT JOIN MTM_DEATH_DIV" _
                     & "                       ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                     & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
                     & "                       ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                     & "  LEFT JOIN MTM_DEPT             AS H_DEPT" _
                     & "                       ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
                     & "  LEFT JOIN MTM_WARD             AS H_WARD" _
                     & "                       ON h.WARD_CD			  = H_WARD.WARD_CD" _
                     & "  LEFT JOIN XTM_STAFF            AS H_STAFF" _
                     & "                       ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
                     & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL" _
                     & "                       ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
                     & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" _
                     & "                       ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
                     & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" _
                     & "                       ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
                     & "  LEFT JOIN MTM_DEPT             AS C_DEPT" _
                     & "                       ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
                     & "  LEFT JOIN MTM_WARD             AS C_WARD" _
                     & "                       ON c.WARD_CD			  = C_WARD.WARD_CD" _
                     & "  LEFT JOIN XTM_STAFF            AS C_STAFF" _
                     & "                       ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" _
                     & "  LEFT JOIN MTM_HSP_CNL          AS C_CNL" _
                     & "                       ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
                     & "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" _
                     & "                       ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
                     & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" _
                     & "                       ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' The 10 treatment columns. The leading comma joins them straight onto sqlColBHC. The aliases
    ''' i, MTM_CARE_DIV and MTM_CARE_ASST_DIV exist only through sqlTblMe, so this fragment cannot
    ''' be used without that join.
    ''' </summary>
    Private Const sqlColMe As String = _
                     ",MTM_CARE_DIV.CARE_DIV_NM,MTM_CARE_DIV.CARE_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.CARE_NM" _
                     & ", RTRIM(CONVERT(char, i.CARE_DT , 111))  AS CARE_DT" _
                     & ",MTM_CARE_ASST_DIV.CARE_ASST_DIV_NM,MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM" _
                     & ",i.REMARKS1,i.REMARKS2"
    ''' <summary>
    ''' INNER JOIN: a work row without its LORRIRIA_CARE record is left out of the export. The work
    ''' table's SERIAL_NO is matched to CARE_SERIAL_NO.
    ''' </summary>
    Private Const sqlTblMe As String = _
                     " INNER JOIN LORRIRIA_CARE AS i" _
                     & "          ON w.PATIENT_NO         = i.PATIENT_NO" _
                     & "                                  AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
                     & "                                  AND w.CH_NO              = i.CH_NO" _
                     & "                                  AND w.SERIAL_NO          = i.CARE_SERIAL_NO" _
                     & " LEFT JOIN MTM_CARE_DIV            ON i.CARE_DIV           = MTM_CARE_DIV.CARE_DIV_CD" _
                     & " LEFT JOIN MTM_CARE_ASST_DIV       ON i.ASST_DIV           = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD"

    Public Const sqlSel As String = _
                     "SELECT " & sqlColBHC _
                     & sqlColMe _
                     & " FROM MTW_SEARCH_WORK AS w" _
                     & sqlTblMe _
                     & sqlTblBHC _
                     & " WHERE w.HOST_NM = @HOST_NM" _
                     & " ORDER BY w.OUT_ORDER"

End Class
