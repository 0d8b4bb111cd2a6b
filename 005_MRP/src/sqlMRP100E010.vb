''' <summary>
''' Fixed SQL and spreadsheet header text for the export. Each header part lines up one-to-one with
''' a block of columns in sqlSel, so a column added or moved in one must be matched in the other.
''' </summary>
Public NotInheritable Class sqlMRP100E010

    ''' <summary>
    ''' Every part begins with its own comma, so text put in the trailing {0} must also start with
    ''' one. One String.Format pass fills the trailing {0} and turns the doubled braces in the H and
    ''' C parts into a literal {0}. A second pass would then fill both of those with the same value.
    ''' </summary>
    Public Const excel_Header As String = _
" 患者番号,入退院歴番号,科歴番号" _
 + excel_HeaderB _
 + excel_HeaderH _
 + excel_HeaderC _
 + "{0}"
    ''' <summary>
    ''' Twenty-three names, matching the columns from b.PATIENT_NM through d.AUTOPSY_NO in sqlSel.
    ''' </summary>
    Private Const excel_HeaderB As String = _
 ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ," _
 + "最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," _
 + "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢," _
 + "死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称)," _
 + "剖検有無,剖検番号"
    ''' <summary>
    ''' The {{0}} slot heads h.BYOREKI_NO. The 20 names after it match the h columns through
    ''' h.HSP_DAYS, 21 columns in all.
    ''' </summary>
    Private Const excel_HeaderH As String = _
 ",{{0}}," _
 + "診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢," _
 + "入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称)," _
 + "退院転帰,退院転帰(略称),在院日数"
    ''' <summary>
    ''' Three flag names, then the {{0}} slot for c.BYOREKI_NO, then the same 20 stay columns as the
    ''' H part: 24 columns in all.
    ''' </summary>
    Private Const excel_HeaderC As String = _
 ",入院フラグ,退院フラグ,主科フラグ," _
 + "{{0}}," _
 + "診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢," _
 + "開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称)," _
 + "終了転帰,終了転帰(略称),在院日数"

    ''' <summary>
    ''' The {0} just before FROM takes extra column text, such as repeated sqlColAST1 pieces, and
    ''' each piece must start with a comma.
    ''' </summary>
    Public Const sqlSel As String = _
 "SELECT" _
 + "  w.PATIENT_NO" _
 + ",w.HSP_HISTORY_NO" _
 + ",w.CH_NO" _
 + ",b.PATIENT_NM" _
 + ",b.PATIENT_KNM" _
 + ",XTM_GENDER.GENDER_NM" _
 + ", RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " _
 + " AS BIRTH_DT" _
 + ",MTM_BLOODTYPE.BLOODTYPE_NM" _
 + ",MTM_RH.RH_NM" _
 + ",bc.ZIP_CD" _
 + ",BC_AREA.AREA_NM" _
 + ",BC_AREA.AREA_RNM" _
 + ",bc.ADDRESS_NM" _
 + ",MTM_DEATH_LCT.DEATH_LCT_NM" _
 + ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
  + ", RTRIM(CONVERT(char, d.DEATH_DT , 111)) " _
  + " AS DEATH_DT" _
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
  + ", RTRIM(CONVERT(char, h.HSP_DT , 111)) " _
  + " AS HSP_DT" _
  + ",h.HSP_AGE" _
  + ",h.HSP_MONTH_AGE" _
  + ",h.HSP_DAY_AGE" _
  + ",H_CNL.HSP_CNL_NM" _
  + ",H_CNL.HSP_CNL_RNM" _
  + ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111)) " _
  + " AS OUT_HSP_DT" _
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
 + ",c.BYOREKI_NO" _
 + ",C_DEPT.DEPT_NM" _
 + ",C_DEPT.DEPT_RNM" _
 + ",C_WARD.WARD_NM" _
 + ",C_WARD.WARD_RNM" _
 + ",C_STAFF.STAFF_NM" _
  + ", RTRIM(CONVERT(char, c.START_DT , 111)) " _
  + " AS START_DT" _
  + ",c.START_AGE" _
  + ",c.START_MONTH_AGE" _
  + ",c.START_DAY_AGE" _
  + ",C_CNL.HSP_CNL_NM" _
  + ",C_CNL.HSP_CNL_RNM" _
  + ", RTRIM(CONVERT(char, c.END_DT , 111)) " _
  + " AS END_DT" _
  + ",c.END_AGE" _
  + ",c.END_MONTH_AGE" _
  + ",c.END_DAY_AGE" _
  + ",C_O_CNL.OUT_HSP_CNL_NM" _
  + ",C_O_CNL.OUT_HSP_CNL_RNM" _
  + ",C_OUTCOME.OUT_HSP_OUTCOME_NM" _
  + ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
  + ",c.HSP_DAYS" _
 + "{0} " _
 + "FROM" _
 + " MTW_SEARCH_WORK AS w" _
 + " INNER JOIN LORRIRIA_ASST1     AS a" _
 + "       ON w.PATIENT_NO          = a.PATIENT_NO" _
 + "                                    AND w.HSP_HISTORY_NO      = a.HSP_HISTORY_NO" _
 + "                                    AND w.CH_NO               = a.CH_NO" _
 + "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" _
 + "         ON w.PATIENT_NO          = b.PATIENT_NO" _
 + "  LEFT JOIN LORRIRIA_HSP              AS h" _
 + "         ON w.PATIENT_NO          = h.PATIENT_NO" _
 + "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
 + "  LEFT JOIN LORRIRIA_CH               AS c" _
 + "         ON w.PATIENT_NO          = c.PATIENT_NO" _
 + "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
 + "                                             AND w.CH_NO               = c.CH_NO" _
 + "  LEFT JOIN LORRIRIA_DEATH            AS d" _
 + "         ON w.PATIENT_NO          = d.PATIENT_NO" _
 + "  LEFT JOIN LORRIRIA_CH               AS bc" _
 + "        ON w.PATIENT_NO          = bc.PATIENT_NO" _
 + "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
 + "                                             AND w.NEW_CH_NO           = bc.CH_NO" _
 + "  LEFT JOIN XTM_GENDER" _
 + "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
 + "  LEFT JOIN MTM_BLOODTYPE" _
 + "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
 + "  LEFT JOIN MTM_RH" _
 + "                            ON b.RH_CD               = MTM_RH.RH_CD" _
 + "  LEFT JOIN MTM_AREA             AS BC_AREA" _
 + "   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
 + "  LEFT JOIN MTM_DEATH_LCT				" _
 + "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
 + "  LEFT JOIN MTM_DEATH_DIV" _
 + "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
 + "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
 + "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
 + "  LEFT JOIN MTM_DEPT             AS H_DEPT" _
 + "    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
 + "  LEFT JOIN MTM_WARD             AS H_WARD" _
 + "    ON h.WARD_CD			  = H_WARD.WARD_CD" _
 + "  LEFT JOIN XTM_STAFF            AS H_STAFF" _
 + "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
 + "  LEFT JOIN MTM_HSP_CNL          AS H_CNL" _
 + "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
 + "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" _
 + "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
 + "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" _
 + " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
 + "  LEFT JOIN MTM_DEPT             AS C_DEPT" _
 + "    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
 + "  LEFT JOIN MTM_WARD             AS C_WARD" _
 + "    ON c.WARD_CD			  = C_WARD.WARD_CD" _
 + "  LEFT JOIN XTM_STAFF            AS C_STAFF" _
 + "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" _
 + "  LEFT JOIN MTM_HSP_CNL          AS C_CNL" _
 + "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
 + "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" _
 + "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
 + "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" _
 + " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
 + " WHERE" _
 + " w.HOST_NM = @HOST_NM" _
 + " ORDER BY" _
 + " w.OUT_ORDER"

    Private Const sqlColBHC As String = _
  " w.PATIENT_NO" _
  + ",w.HSP_HISTORY_NO" _
  + ",w.CH_NO" _
  + ",b.PATIENT_NM" _
  + ",b.PATIENT_KNM" _
  + ",XTM_GENDER.GENDER_NM" _
  + ", RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " _
  + " AS BIRTH_DT" _
  + ",MTM_BLOODTYPE.BLOODTYPE_NM" _
  + ",MTM_RH.RH_NM" _
  + ",bc.ZIP_CD" _
  + ",BC_AREA.AREA_NM" _
  + ",BC_AREA.AREA_RNM" _
  + ",bc.ADDRESS_NM" _
  + ",MTM_DEATH_LCT.DEATH_LCT_NM" _
  + ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
  + ", RTRIM(CONVERT(char, d.DEATH_DT , 111)) " _
  + " AS DEATH_DT" _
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
  + ", RTRIM(CONVERT(char, h.HSP_DT , 111)) " _
  + " AS HSP_DT" _
  + ",h.HSP_AGE" _
  + ",h.HSP_MONTH_AGE" _
  + ",h.HSP_DAY_AGE" _
  + ",H_CNL.HSP_CNL_NM" _
  + ",H_CNL.HSP_CNL_RNM" _
  + ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111)) " _
  + " AS OUT_HSP_DT" _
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
  + ",c.BYOREKI_NO" _
  + ",C_DEPT.DEPT_NM" _
  + ",C_DEPT.DEPT_RNM" _
  + ",C_WARD.WARD_NM" _
  + ",C_WARD.WARD_RNM" _
  + ",C_STAFF.STAFF_NM" _
  + ", RTRIM(CONVERT(char, c.START_DT , 111)) " _
  + " AS START_DT" _
  + ",c.START_AGE" _
  + ",c.START_MONTH_AGE" _
  + ",c.START_DAY_AGE" _
  + ",C_CNL.HSP_CNL_NM" _
  + ",C_CNL.HSP_CNL_RNM" _
  + ", RTRIM(CONVERT(char, c.END_DT , 111)) " _
  + " AS END_DT" _
  + ",c.END_AGE" _
  + ",c.END_MONTH_AGE" _
  + ",c.END_DAY_AGE" _
  + ",C_O_CNL.OUT_HSP_CNL_NM" _
  + ",C_O_CNL.OUT_HSP_CNL_RNM" _
  + ",C_OUTCOME.OUT_HSP_OUTCOME_NM" _
  + ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
  + ",c.HSP_DAYS"
    Public Const sqlColAST1 As String = _
       ",CASE a.ASST_ITM{0}" _
  + " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
  + " END AS ASST_ITM{0}_NM"
    ''' <summary>
    ''' Matches the ASST1 join in sqlSel and supplies the alias a that sqlColAST1 reads. It is an
    ''' INNER JOIN on all three work keys, so any work row with no matching LORRIRIA_ASST1 row drops
    ''' out of the result, unlike the LEFT JOINs after it. The text opens with a space, so it can
    ''' follow "FROM MTW_SEARCH_WORK AS w" directly.
    ''' </summary>
    Private Const sqlTblASST1 As String = _
       " INNER JOIN LORRIRIA_ASST1     AS a" _
  + "       ON w.PATIENT_NO          = a.PATIENT_NO" _
  + "                                    AND w.HSP_HISTORY_NO      = a.HSP_HISTORY_NO" _
  + "                                    AND w.CH_NO               = a.CH_NO"

    ''' <summary>
    ''' An unnamed all-NULL column that starts with its own comma, like sqlColAST1, so it can stand
    ''' in a column-list slot and keep the column count.
    ''' </summary>
    Public Const sqlColNull As String = _
     ", Null"
    ''' <summary>
    ''' Matches the LEFT JOIN chain in sqlSel after the ASST1 join, and supplies every alias that
    ''' sqlColBHC reads. None of those columns read a, so the two can form a query without
    ''' sqlTblASST1. LEFT JOINs keep each work row, and unmatched columns come back NULL. b, h, c, d
    ''' and bc come first because the lookup joins after them refer to those aliases in their ON
    ''' clauses. bc is a second LORRIRIA_CH join keyed by NEW_HSP_NO and NEW_CH_NO instead of the
    ''' row's own numbers, and it feeds the address columns. d and b join on PATIENT_NO alone, so
    ''' each work row pairs with every d or b row for that patient.
    ''' </summary>
    Private Const sqlTblBHC As String = _
     "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" _
  + "         ON w.PATIENT_NO          = b.PATIENT_NO" _
  + "  LEFT JOIN LORRIRIA_HSP              AS h" _
  + "         ON w.PATIENT_NO          = h.PATIENT_NO" _
  + "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
  + "  LEFT JOIN LORRIRIA_CH               AS c" _
  + "         ON w.PATIENT_NO          = c.PATIENT_NO" _
  + "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
  + "                                             AND w.CH_NO               = c.CH_NO" _
  + "  LEFT JOIN LORRIRIA_DEATH            AS d" _
  + "         ON w.PATIENT_NO          = d.PATIENT_NO" _
  + "  LEFT JOIN LORRIRIA_CH               AS bc" _
  + "        ON w.PATIENT_NO          = bc.PATIENT_NO" _
  + "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
  + "                                             AND w.NEW_CH_NO           = bc.CH_NO" _
  + "  LEFT JOIN XTM_GENDER" _
  + "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
  + "  LEFT JOIN MTM_BLOODTYPE" _
  + "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
  + "  LEFT JOIN MTM_RH" _
  + "                            ON b.RH_CD               = MTM_RH.RH_CD" _
  + "  LEFT JOIN MTM_AREA             AS BC_AREA" _
  + "   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
  + "  LEFT JOIN MTM_DEATH_LCT				" _
  + "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
  + "  LEFT JOIN MTM_DEATH_DIV" _
  + "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
  + "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
  + "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
  + "  LEFT JOIN MTM_DEPT             AS H_DEPT" _
  + "    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
  + "  LEFT JOIN MTM_WARD             AS H_WARD" _
  + "    ON h.WARD_CD			  = H_WARD.WARD_CD" _
  + "  LEFT JOIN XTM_STAFF            AS H_STAFF" _
  + "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
  + "  LEFT JOIN MTM_HSP_CNL          AS H_CNL" _
  + "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
  + "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" _
  + "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
  + "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" _
  + " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
  + "  LEFT JOIN MTM_DEPT             AS C_DEPT" _
  + "    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
  + "  LEFT JOIN MTM_WARD             AS C_WARD" _
  + "    ON c.WARD_CD			  = C_WARD.WARD_CD" _
  + "  LEFT JOIN XTM_STAFF            AS C_STAFF" _
  + "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" _
  + "  LEFT JOIN MTM_HSP_CNL          AS C_CNL" _
  + "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
  + "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" _
  + "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
  + "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" _
  + " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"


    ''' <summary>
    ''' Returns every item in ITEM_CD order. sqlMRP100R010.sqlSel_Asst1_ITM instead skips items with
    ''' an empty ITEM_NM and orders by DSPORDER. Headers and columns taken from the two line up only
    ''' while every item has an ITEM_NM and DSPORDER follows ITEM_CD.
    ''' </summary>
    Public Const sqlSel_Header_Asst1 As String = _
               " SELECT" _
          + " ITEM_CD AS ITEM_CD" _
          + ",ITEM_RNM AS ITEM_RNM " _
          + " FROM MTM_ASST1_ITM" _
          + " ORDER BY ITEM_CD"
End Class
