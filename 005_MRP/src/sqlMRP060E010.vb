Public NotInheritable Class sqlMRP060E010

    '********************************************************************************
    ' クラス名    : MRP/SQL処理/データ抽出処理(Excel)
    ' 処 理 名    : データ抽出処理(Excel)
    ' 作 成 日    : 2013/07/04
    '********************************************************************************

    '--------------------------------------------------------------------------------
    ' Except XLS Header
    '--------------------------------------------------------------------------------
    Public Const excel_Header As String = _
        "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,入院契機病名フラグ,医療資源投入１病名フラグ,医療資源投入２病名フラグ,入院時併存フラグ,入院後発症フラグ,現死因病名フラグ,直接死因病名フラグ,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,診断日,発症日,終了日,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,備考１,備考２,外因分類コード,外因分類,外因４桁目コード,外因４桁細分類,死因外因フラグ,標本番号,ＩＣＤＯ形態コード,ＩＣＤＯ形態名,ＩＣＤＯ形態６桁目コード,ＩＣＤＯ形態６桁目分類,がん登録状況,がん登録状況(略称),がん登録抽出日"
    '2016/07/06 パラメータによって病名抽出条件を使い分け ----- start
    '2017/08/16 複数病名 BHC対応 ----- start
    Private Const excel_HeaderBRIBENEX As String = _
        "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"
    ''' <summary>
    ''' Begins with a comma so it can be appended straight after excel_HeaderBRIBENEX, and the two
    ''' together give exactly excel_Header. Its headings follow sqlColMe in order, just as
    ''' excel_HeaderBRIBENEX follows sqlColBRIBENEX, so each pair has to change together.
    ''' </summary>
    Private Const excel_HeaderMe As String = _
        ",入院契機病名フラグ,医療資源投入１病名フラグ,医療資源投入２病名フラグ,入院時併存フラグ,入院後発症フラグ,現死因病名フラグ,直接死因病名フラグ,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,診断日,発症日,終了日,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,備考１,備考２,外因分類コード,外因分類,外因４桁目コード,外因４桁細分類,死因外因フラグ,標本番号,ＩＣＤＯ形態コード,ＩＣＤＯ形態名,ＩＣＤＯ形態６桁目コード,ＩＣＤＯ形態６桁目分類,がん登録状況,がん登録状況(略称),がん登録抽出日"
    '2017/08/16 複数病名 BHC対応 -----   end
    '2016/07/06 パラメータによって病名抽出条件を使い分け -----   end

    '--------------------------------------------------------------------------------
    ' sqlSel
    '--------------------------------------------------------------------------------
    '2016/07/06 パラメータによって病名抽出条件を使い分け ----- start
    '2017/08/16 複数病名 BHC対応 ----- start
    Public Const sqlSel As String = _
            "SELECT " _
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
        & ",CASE d.AUTOPSY_CHK" _
        & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
        & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
        & " END AS AUTOPSY_CHK" _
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
        & ",CASE c.HSP_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS HSP_FLG" _
        & ",CASE c.OUT_HSP_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS OUT_HSP_FLG" _
        & ",CASE c.MAIN_DPM_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS MAIN_DPM_FLG" _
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
        & ",CASE i.HSP_CHANCE_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS HSP_CHANCE_DISEASE_FLG" _
        & ",CASE i.DISEASE_MED_RES_FLG1" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DISEASE_MED_RES_FLG1" _
        & ",CASE i.DISEASE_MED_RES_FLG2" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DISEASE_MED_RES_FLG2" _
        & ",CASE i.HSP_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS HSP_DISEASE_FLG" _
        & ",CASE i.AFTER_HSP_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS AFTER_HSP_DISEASE_FLG" _
        & ",CASE i.DEATH_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DEATH_DISEASE_FLG" _
        & ",CASE i.DIRECT_DEATH_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DIRECT_DEATH_DISEASE_FLG" _
        & ",MTM_DISEASE_DIV.DISEASE_DIV_NM" _
        & ",MTM_DISEASE_DIV.DISEASE_DIV_RNM" _
        & ",i.ICD10_CD" _
        & ",i.DISEASE" _
        & ", RTRIM(CONVERT(char, DIAGNOSIS_DT , 111))  AS DIAGNOSIS_DT" _
        & ", RTRIM(CONVERT(char, ONSET_DT , 111))  AS ONSET_DT" _
        & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
        & ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM" _
        & ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM" _
        & ",i.PLURAL_GRP_CD" _
        & ",i.ICD9_CD" _
        & ",i.REMARKS1" _
        & ",i.REMARKS2" _
        & ",i.CAUSE_GRP_CD" _
        & ",i.CAUSE_GRP_NM" _
        & ",i.CAUSE_4DIGS_CD" _
        & ",i.CAUSE_4GRP_NM" _
        & ",CASE i.DEATH_CAUSE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DEATH_CAUSE_FLG" _
        & ",i.SPECIMEN_NO" _
        & ",i.ICDO_FORM_CD" _
        & ",i.ICDO_FORM_NM" _
        & ",i.ICDO_FORM_6DIGS_CD" _
        & ",MTM_DISEASE_FORM_6DIG_CD.FORM6_NM" _
        & ",MTM_CNR_REG_STATUS.REG_STATUS_NM" _
        & ",MTM_CNR_REG_STATUS.REG_STATUS_RNM" _
        & ", RTRIM(CONVERT(char, i.CNR_REG_EXTRACT_DT , 111))  AS CNR_REG_EXTRACT_DT" _
        & " FROM MTW_SEARCH_WORK AS w" _
        & " INNER JOIN LORRIRIA_DISEASE   AS i" _
        & "       ON w.PATIENT_NO          = i.PATIENT_NO" _
        & "                                    AND w.HSP_HISTORY_NO      = i.HSP_HISTORY_NO" _
        & "                                    AND w.CH_NO               = i.CH_NO" _
        & "                                    AND w.SERIAL_NO           = i.DISEASE_SERIAL_NO" _
        & "  LEFT JOIN MTM_DISEASE_DIV          ON i.DISEASE_DIV         = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
        & "  LEFT JOIN MTM_DISEASE_OUTCOME      ON i.DISEASE_OUTCOME_CD  = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" _
        & "  LEFT JOIN MTM_DISEASE_FORM_6DIG_CD ON i.ICDO_FORM_6DIGS_CD  = MTM_DISEASE_FORM_6DIG_CD.FORM6_CD" _
        & "  LEFT JOIN MTM_CNR_REG_STATUS  	    ON i.CNR_REG_STATUS_CD   = MTM_CNR_REG_STATUS.REG_STATUS_CD" _
        & "  LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO" _
        & "  LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" _
        & "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
        & "  LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" _
        & "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
        & "                                             AND w.CH_NO               = c.CH_NO" _
        & "  LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO" _
        & "  LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" _
        & "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
        & "                                             AND w.NEW_CH_NO           = bc.CH_NO" _
        & "  LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & "  LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
        & "  LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" _
        & "  LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
        & "  LEFT JOIN MTM_DEATH_LCT                     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        & "  LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
        & "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
        & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
        & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
        & "  LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
        & "  LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD" _
        & "  LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
        & " WHERE w.HOST_NM = @HOST_NM" _
        & " ORDER BY w.OUT_ORDER"

    ''' <summary>
    ''' This is the select list of sqlSel up to c.HSP_DAYS. It starts with a space instead of SELECT
    ''' and has no trailing comma, so a caller puts SELECT in front and may append sqlColMe, whose
    ''' leading comma joins the two into exactly sqlSel's list. It names b, d, h, c, bc and the
    ''' master aliases, so it runs only with sqlTblBRIBENEX in the FROM clause. Each date goes
    ''' through CONVERT style 111 into char, which pads to 30 characters, so RTRIM leaves plain
    ''' yyyy/mm/dd. A flag CASE has only the ON branch, so any other code, or NULL, comes out NULL,
    ''' and AUTOPSY_CHK maps just two codes.
    ''' </summary>
    Private Const sqlColBRIBENEX As String = _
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
        & ",CASE d.AUTOPSY_CHK" _
        & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
        & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
        & " END AS AUTOPSY_CHK" _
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
        & ",CASE c.HSP_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS HSP_FLG" _
        & ",CASE c.OUT_HSP_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS OUT_HSP_FLG" _
        & ",CASE c.MAIN_DPM_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS MAIN_DPM_FLG" _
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
    ''' This is the join text of sqlSel without the LORRIRIA_DISEASE part and without FROM or WHERE. It
    ''' refers to w, so it must follow a FROM clause that names the work table as w, with
    ''' PATIENT_NO, HSP_HISTORY_NO, CH_NO, NEW_HSP_NO and NEW_CH_NO. All joins are LEFT, so no work
    ''' row is lost for want of a match. However, d is matched on PATIENT_NO alone, so a patient
    ''' with more than one LORRIRIA_DEATH row repeats the work row once per death row. The aliases b, h,
    ''' c, d and bc must come before the master joins that use them, as they do here.
    ''' </summary>
    Private Const sqlTblBRIBENEX As String = _
            "  LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO" _
        & "  LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" _
        & "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
        & "  LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" _
        & "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
        & "                                             AND w.CH_NO               = c.CH_NO" _
        & "  LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO" _
        & "  LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" _
        & "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
        & "                                             AND w.NEW_CH_NO           = bc.CH_NO" _
        & "  LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & "  LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
        & "  LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" _
        & "  LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
        & "  LEFT JOIN MTM_DEATH_LCT                     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        & "  LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
        & "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
        & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
        & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
        & "  LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
        & "  LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD" _
        & "  LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
        & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"

    Private Const sqlColMe As String = _
            ",CASE i.HSP_CHANCE_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS HSP_CHANCE_DISEASE_FLG" _
        & ",CASE i.DISEASE_MED_RES_FLG1" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DISEASE_MED_RES_FLG1" _
        & ",CASE i.DISEASE_MED_RES_FLG2" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DISEASE_MED_RES_FLG2" _
        & ",CASE i.HSP_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS HSP_DISEASE_FLG" _
        & ",CASE i.AFTER_HSP_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS AFTER_HSP_DISEASE_FLG" _
        & ",CASE i.DEATH_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DEATH_DISEASE_FLG" _
        & ",CASE i.DIRECT_DEATH_DISEASE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DIRECT_DEATH_DISEASE_FLG" _
        & ",MTM_DISEASE_DIV.DISEASE_DIV_NM" _
        & ",MTM_DISEASE_DIV.DISEASE_DIV_RNM" _
        & ",i.ICD10_CD" _
        & ",i.DISEASE" _
        & ", RTRIM(CONVERT(char, DIAGNOSIS_DT , 111))  AS DIAGNOSIS_DT" _
        & ", RTRIM(CONVERT(char, ONSET_DT , 111))  AS ONSET_DT" _
        & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
        & ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM" _
        & ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM" _
        & ",i.PLURAL_GRP_CD" _
        & ",i.ICD9_CD" _
        & ",i.REMARKS1" _
        & ",i.REMARKS2" _
        & ",i.CAUSE_GRP_CD" _
        & ",i.CAUSE_GRP_NM" _
        & ",i.CAUSE_4DIGS_CD" _
        & ",i.CAUSE_4GRP_NM" _
        & ",CASE i.DEATH_CAUSE_FLG" _
        & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
        & " END AS DEATH_CAUSE_FLG" _
        & ",i.SPECIMEN_NO" _
        & ",i.ICDO_FORM_CD" _
        & ",i.ICDO_FORM_NM" _
        & ",i.ICDO_FORM_6DIGS_CD" _
        & ",MTM_DISEASE_FORM_6DIG_CD.FORM6_NM" _
        & ",MTM_CNR_REG_STATUS.REG_STATUS_NM" _
        & ",MTM_CNR_REG_STATUS.REG_STATUS_RNM" _
        & ", RTRIM(CONVERT(char, i.CNR_REG_EXTRACT_DT , 111))  AS CNR_REG_EXTRACT_DT"

    ''' <summary>
    ''' These are the disease joins of sqlSel. The INNER JOIN keeps only work rows whose SERIAL_NO
    ''' matches a DISEASE_SERIAL_NO for the same patient, admission and department stay, so with
    ''' this text the result can have fewer rows than the work table. It refers only to w and i, and
    ''' the joins that use i follow it inside the same string. The disease master tables are joined
    ''' without aliases, so none of them may be joined a second time in the same statement.
    ''' </summary>
    Private Const sqlTblMe As String = _
          " INNER JOIN LORRIRIA_DISEASE   AS i" _
        & "       ON w.PATIENT_NO          = i.PATIENT_NO" _
        & "                                    AND w.HSP_HISTORY_NO      = i.HSP_HISTORY_NO" _
        & "                                    AND w.CH_NO               = i.CH_NO" _
        & "                                    AND w.SERIAL_NO           = i.DISEASE_SERIAL_NO" _
        & "  LEFT JOIN MTM_DISEASE_DIV          ON i.DISEASE_DIV         = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
        & "  LEFT JOIN MTM_DISEASE_OUTCOME      ON i.DISEASE_OUTCOME_CD  = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" _
        & "  LEFT JOIN MTM_DISEASE_FORM_6DIG_CD ON i.ICDO_FORM_6DIGS_CD  = MTM_DISEASE_FORM_6DIG_CD.FORM6_CD" _
        & "  LEFT JOIN MTM_CNR_REG_STATUS  	    ON i.CNR_REG_STATUS_CD   = MTM_CNR_REG_STATUS.REG_STATUS_CD"

    '2017/08/16 複数病名 BHC対応 ----- end
    '2016/07/06 パラメータによって病名抽出条件を使い分け -----   end
End Class
