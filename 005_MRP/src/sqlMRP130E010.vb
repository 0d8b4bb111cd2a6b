Public NotInheritable Class sqlMRP130E010
    ''' <summary>
    ''' Each comma-separated title sits over one sqlSel column, so adding or moving a column in one
    ''' needs the same change in the other. For example, the 26 titles before the first {{0}} match
    ''' the 26 columns from w.PATIENT_NO to d.AUTOPSY_NO. Under String.Format, {{0}} becomes a
    ''' literal {0} at the h.BYOREKI_NO and c.BYOREKI_NO positions, which leaves that title for a
    ''' later pass. {0} to {3} are filled in the first pass. {0} must span the c1, c2, c7 and c8
    ''' name/abbreviation pairs (8 columns), {1} the three CB_CHK columns, {2} the five CHD_CB_CHK
    ''' columns, and {3} the c3 to c6 pairs (8 columns).
    ''' </summary>
    Public Const excel_Header As String = "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,分娩日,分娩時年齢,分娩時月齢,在胎週数,在胎日数,児数{0},出血量,帝王切開区分,早産フラグ,流産フラグ{1},備考,子性別,分娩日,分娩時刻,血液型,Ｒｈ,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産{2}{3},備考,死産番号,死産日,死産時刻,週数,死産場所,死産場所(略称),剖検有無,剖検番号,人工中絶有無,母体合併症有無,コメント"
    ''' <summary>
    ''' Pattern for one name/abbreviation item. The leading comma attaches it to the title before
    ''' it. sqlSel returns CNT_NM before CNT_RNM for each item, so the name belongs in {0} and the
    ''' abbreviation in {1}. The c joins pick items through the ITEM_CD literals '1' to '8', the
    ''' same codes sqlSel_Header_Mtm_Cb_Div_Itm returns. Items 1, 2, 7 and 8 sit after 児数, and items
    ''' 3 to 6 fill {3}. Four items concatenated give ",N1,R1,N2,R2,N7,R7,N8,R8", which is eight
    ''' titles for eight columns.
    ''' </summary>
    Public Const excel_FreeFormat As String = ",{0},{1}"
    ''' <summary>
    ''' Two blank titles, the same width as excel_FreeFormat. sqlSel returns every CNT_NM/CNT_RNM
    ''' pair whether or not a header item exists, so an item left untitled still needs both
    ''' positions. Leaving them out would shift every later title left by two. For example, 出血量
    ''' would land over a CNT column instead of BLEEDING_VOLUME. The header queries skip rows whose
    ''' ITEM_NM is empty, so such an item returns no row to format and needs this pattern instead.
    ''' </summary>
    Public Const excel_FreeFormatEmpty As String = ",,"
    ''' <summary>
    ''' Pattern for one check title. Each check in sqlSel is a single CASE column, unlike the paired
    ''' CNT columns, so it takes one slot. The CB_CHK1 to CB_CHK3 columns fill {1} after 流産フラグ, and
    ''' CHD_CB_CHK1 to CHD_CB_CHK5 fill {2} after 死産. For example, three titles A, B and C give
    ''' ",A,B,C", so 備考 still lands over cb.REMARKS.
    ''' </summary>
    Public Const excel_FreeFormatChk As String = ",{0}"
    ''' <summary>
    ''' A single blank title that holds the position of a check column without a name. The SQL
    ''' always returns all three CB_CHK and all five CHD_CB_CHK columns, so {1} needs exactly three
    ''' patterns and {2} exactly five, whether filled or blank. One too few would leave each later
    ''' title one column off.
    ''' </summary>
    Public Const excel_FreeFormatEmptyChk As String = ","

    ''' <summary>
    ''' SELECT用Excelヘッダー文字列（分割/複数日）
    ''' </summary>
    Private Const excel_HeaderBHC As String = "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"

    ''' <summary>
    ''' SELECT用Excelヘッダー文字列（分娩）
    ''' </summary>
    Private Const excel_HeaderMe As String = ",分娩日,分娩時年齢,分娩時月齢,在胎週数,在胎日数,児数{0},出血量,帝王切開区分,早産フラグ,流産フラグ{1},備考,子性別,分娩日,分娩時刻,血液型,Ｒｈ,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産{2}{3},備考,死産番号,死産日,死産時刻,週数,死産場所,死産場所(略称),剖検有無,剖検番号,人工中絶有無,母体合併症有無,コメント"

    ''' <summary>
    ''' SELECT用SQL
    ''' </summary>
    Public Const sqlSel As String = "SELECT" & _
                                    "  w.PATIENT_NO" & _
                                    ",w.HSP_HISTORY_NO" & _
                                    ",w.CH_NO" & _
                                    ",b.PATIENT_NM" & _
                                    ",b.PATIENT_KNM" & _
                                    ",XTM_GENDER.GENDER_NM" & _
                                    ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" & _
                                    ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                                    ",MTM_RH.RH_NM" & _
                                    ",bc.ZIP_CD" & _
                                    ",BC_AREA.AREA_NM" & _
                                    ",BC_AREA.AREA_RNM" & _
                                    ",bc.ADDRESS_NM" & _
                                    ",MTM_DEATH_LCT.DEATH_LCT_NM" & _
                                    ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                    ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" & _
                                    ",d.DEATH_TIME" & _
                                    ",d.DEATH_AGE" & _
                                    ",d.DEATH_MONTH_AGE" & _
                                    ",d.DEATH_DAY_AGE" & _
                                    ",MTM_DEATH_DIV.DEATH_DIV_NM" & _
                                    ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" & _
                                    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                    ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" & _
                                    ",d.AUTOPSY_NO" & _
                                    ",h.BYOREKI_NO" & _
                                    ",H_DEPT.DEPT_NM" & _
                                    ",H_DEPT.DEPT_RNM" & _
                                    ",H_WARD.WARD_NM" & _
                                    ",H_WARD.WARD_RNM" & _
                                    ",H_STAFF.STAFF_NM" & _
                                    ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" & _
                                    ",h.HSP_AGE" & _
                                    ",h.HSP_MONTH_AGE" & _
                                    ",h.HSP_DAY_AGE" & _
                                    ",H_CNL.HSP_CNL_NM" & _
                                    ",H_CNL.HSP_CNL_RNM" & _
                                    ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" & _
                                    ",h.OUT_HSP_AGE" & _
                                    ",h.OUT_HSP_MONTH_AGE" & _
                                    ",h.OUT_HSP_DAY_AGE" & _
                                    ",H_O_CNL.OUT_HSP_CNL_NM" & _
                                    ",H_O_CNL.OUT_HSP_CNL_RNM" & _
                                    ",H_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                                    ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                    ",h.HSP_DAYS" & _
                                    ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" & _
                                    ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" & _
                                    ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" & _
                                    ",c.BYOREKI_NO" & _
                                    ",C_DEPT.DEPT_NM" & _
                                    ",C_DEPT.DEPT_RNM" & _
                                    ",C_WARD.WARD_NM" & _
                                    ",C_WARD.WARD_RNM" & _
                                    ",C_STAFF.STAFF_NM" & _
                                    ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" & _
                                    ",c.START_AGE" & _
                                    ",c.START_MONTH_AGE" & _
                                    ",c.START_DAY_AGE" & _
                                    ",C_CNL.HSP_CNL_NM" & _
                                    ",C_CNL.HSP_CNL_RNM" & _
                                    ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" & _
                                    ",c.END_AGE" & _
                                    ",c.END_MONTH_AGE" & _
                                    ",c.END_DAY_AGE" & _
                                    ",C_O_CNL.OUT_HSP_CNL_NM" & _
                                    ",C_O_CNL.OUT_HSP_CNL_RNM" & _
                                    ",C_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                                    ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                    ",c.HSP_DAYS" & _
                                    ", RTRIM(CONVERT(char, cb.CB_DT , 111))  AS CB_DT" & _
                                    ",cb.CB_AGE" & _
                                    ",cb.CB_MONTH_AGE" & _
                                    ",cb.GESTATIONAL_WEEK_COUNT" & _
                                    ",cb.GESTATIONAL_DAY_COUNT" & _
                                    ",cb.CHD_COUNT" & _
                                    ",c1.CNT_NM, c1.CNT_RNM" & _
                                    ",c2.CNT_NM, c2.CNT_RNM" & _
                                    ",c7.CNT_NM, c7.CNT_RNM" & _
                                    ",c8.CNT_NM, c8.CNT_RNM" & _
                                    ",cb.BLEEDING_VOLUME" & _
                                    ",MTM_CAESAREAN_OPERATION.CHK_NM" & _
                                    ",CASE cb.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" & _
                                    ",CASE cb.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" & _
                                    ",CASE cb.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM" & _
                                    ",CASE cb.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM" & _
                                    ",CASE cb.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM" & _
                                    ",cb.REMARKS" & _
                                    ",MTM_CB_GENDER.GENDER_NM" & _
                                    ", RTRIM(CONVERT(char, i.CHD_CB_DT , 111))  AS CHD_CB_DT" & _
                                    ",i.CHD_CB_TIME" & _
                                    ",cBlood.BLOODTYPE_NM" & _
                                    ",cRh.RH_NM" & _
                                    ",i.NEWBORN_NO" & _
                                    ",i.CHD_PATIENT_NO" & _
                                    ",i.NEWBORN_STATURE" & _
                                    ",i.NEWBORN_WEIGHT" & _
                                    ",a1.APGARSCORE AS APGARSCORE1" & _
                                    ",a5.APGARSCORE AS APGARSCORE5" & _
                                    ",CASE i.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM" & _
                                    ",CASE i.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM" & _
                                    ",CASE i.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM" & _
                                    ",CASE i.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM" & _
                                    ",CASE i.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM" & _
                                    ",CASE i.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM" & _
                                    ",CASE i.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM" & _
                                    ",CASE i.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM" & _
                                    ",c3.CNT_NM, c3.CNT_RNM" & _
                                    ",c4.CNT_NM, c4.CNT_RNM" & _
                                    ",c5.CNT_NM, c5.CNT_RNM" & _
                                    ",c6.CNT_NM, c6.CNT_RNM" & _
                                    ",i.CHD_REMARKS" & _
                                    ",sb.SB_NO" & _
                                    ", RTRIM(CONVERT(char, sb.SB_DT , 111))  AS SB_DT" & _
                                    ",sb.SB_TIME" & _
                                    ",sb.WEEK_COUNT" & _
                                    ",MTM_CB_SB_LCT.SB_LCT_NM" & _
                                    ",MTM_CB_SB_LCT.SB_LCT_RNM" & _
                                    ",CASE sb.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_AUTOPSY_CHK" & _
                                    ",sb.AUTOPSY_NO" & _
                                    ",CASE sb.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_INDUCED_ABORTION_CHK" & _
                                    ",CASE sb.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_MOTHER_CMPC_CHK" & _
                                    ",sb.REMARKS" & _
                                    " FROM" & _
                                    " MTW_SEARCH_WORK AS w" & _
                                    " INNER JOIN LORRIRIA_CB AS" & _
                                    "       cb" & _
                                    "      ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = cb.PATIENT_NO" & _
                                    "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = cb.HSP_HISTORY_NO" & _
                                    "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = cb.CH_NO" & _
                                    " INNER JOIN LORRIRIA_CB_CHILD AS" & _
                                    " i" & _
                                    "       ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = i.PATIENT_NO" & _
                                    "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = i.HSP_HISTORY_NO" & _
                                    "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = i.CH_NO" & _
                                    "                                   AND w.SERIAL_NO" & vbTab & vbTab & vbTab & "  = i.CB_SERIAL_NO" & _
                                    " LEFT JOIN LORRIRIA_CB_SB AS" & _
                                    "    sb" & _
                                    "       ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = sb.PATIENT_NO" & _
                                    "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = sb.HSP_HISTORY_NO" & _
                                    "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = sb.CH_NO" & _
                                    "                                   AND w.SERIAL_NO" & vbTab & vbTab & vbTab & "  = sb.CB_SERIAL_NO" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c1" & _
                                    "     ON cb.CB_DIV1" & vbTab & vbTab & vbTab & "  = c1.CNT_CD" & _
                                    "                                   AND c1.ITEM_CD" & vbTab & vbTab & vbTab & "  = '1'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c2" & _
                                    "     ON cb.CB_DIV2" & vbTab & vbTab & vbTab & "  = c2.CNT_CD" & _
                                    "                                   AND c2.ITEM_CD" & vbTab & vbTab & vbTab & "  = '2'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c7" & _
                                    "     ON cb.CB_DIV3" & vbTab & vbTab & vbTab & "  = c7.CNT_CD" & _
                                    "                                   AND c7.ITEM_CD" & vbTab & vbTab & vbTab & "  = '7'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c8" & _
                                    "     ON cb.CB_DIV4" & vbTab & vbTab & vbTab & "  = c8.CNT_CD" & _
                                    "                                   AND c8.ITEM_CD" & vbTab & vbTab & vbTab & "  = '8'" & _
                                    " LEFT JOIN MTM_CAESAREAN_OPERATION" & _
                                    "  ON cb.CAESAREAN_OPE_CD  " & vbTab & "  = MTM_CAESAREAN_OPERATION.CHK_CD" & _
                                    " LEFT JOIN MTM_CB_GENDER" & _
                                    "            ON i.GENDER_CD" & vbTab & vbTab & "      = MTM_CB_GENDER.GENDER_CD" & _
                                    " LEFT JOIN MTM_BLOODTYPE AS cBlood" & _
                                    "  ON i.CHD_BLOODTYPE_CD      = cBlood.BLOODTYPE_CD" & _
                                    " LEFT JOIN MTM_RH" & vbTab & vbTab & "AS cRh" & vbTab & _
                                    "   ON i.CHD_RH_CD" & vbTab & vbTab & vbTab & "  = cRh.RH_CD" & _
                                    " LEFT JOIN MTM_CB_APGARSCORE AS a1" & _
                                    "  ON i.APGARSCORE_1MIN       = a1.APGARSCORE_CD" & _
                                    " LEFT JOIN MTM_CB_APGARSCORE AS a5" & _
                                    "  ON i.APGARSCORE_5MIN       = a5.APGARSCORE_CD" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c3" & _
                                    "     ON i.CB_PTN1" & vbTab & vbTab & vbTab & "      = c3.CNT_CD" & _
                                    "                                   AND c3.ITEM_CD" & vbTab & vbTab & vbTab & "  = '3'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c4" & _
                                    "     ON i.CB_PTN2" & vbTab & vbTab & vbTab & vbTab & "  = c4.CNT_CD" & _
                                    "                                   AND c4.ITEM_CD" & vbTab & vbTab & vbTab & "  = '4'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c5" & _
                                    "     ON i.CB_PTN3" & vbTab & vbTab & vbTab & vbTab & "  = c5.CNT_CD" & _
                                    "                                   AND c5.ITEM_CD" & vbTab & vbTab & vbTab & "  = '5'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c6" & _
                                    "     ON i.CB_PTN4" & vbTab & vbTab & vbTab & vbTab & "  = c6.CNT_CD" & _
                                    "                                   AND c6.ITEM_CD" & vbTab & vbTab & vbTab & "  = '6'" & _
                                    " LEFT JOIN MTM_CB_SB_LCT" & _
                                    "            ON sb.SB_LCT" & vbTab & vbTab & vbTab & vbTab & "  = MTM_CB_SB_LCT.SB_LCT_CD " & _
                                    " LEFT JOIN QUAVOTEC_BASICINFO        AS b" & _
                                    "         ON w.PATIENT_NO          = b.PATIENT_NO " & _
                                    " LEFT JOIN LORRIRIA_HSP              AS h" & _
                                    "         ON w.PATIENT_NO          = h.PATIENT_NO" & _
                                    "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
                                    " LEFT JOIN LORRIRIA_CH               AS c" & _
                                    "         ON w.PATIENT_NO          = c.PATIENT_NO" & _
                                    "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                                    "                                             AND w.CH_NO               = c.CH_NO " & _
                                    " LEFT JOIN LORRIRIA_DEATH            AS d" & _
                                    "         ON w.PATIENT_NO          = d.PATIENT_NO " & _
                                    " LEFT JOIN LORRIRIA_CH               AS bc" & _
                                    "        ON w.PATIENT_NO          = bc.PATIENT_NO" & _
                                    "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                                    "                                             AND w.NEW_CH_NO           = bc.CH_NO " & _
                                    " LEFT JOIN XTM_GENDER" & _
                                    "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                    " LEFT JOIN MTM_BLOODTYPE" & _
                                    "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                                    " LEFT JOIN MTM_RH" & _
                                    "                            ON b.RH_CD               = MTM_RH.RH_CD " & _
                                    " LEFT JOIN MTM_AREA             AS BC_AREA  " & _
                                    " ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
                                    " LEFT JOIN MTM_DEATH_LCT" & _
                                    vbTab & vbTab & vbTab & vbTab & "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                    " LEFT JOIN MTM_DEATH_DIV" & _
                                    "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                    " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                                    "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                    " LEFT JOIN MTM_DEPT             AS H_DEPT  " & _
                                    "  ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
                                    " LEFT JOIN MTM_WARD             AS H_WARD  " & _
                                    "  ON h.WARD_CD" & vbTab & vbTab & vbTab & "  = H_WARD.WARD_CD " & _
                                    " LEFT JOIN XTM_STAFF            AS H_STAFF  " & _
                                    " ON h.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = H_STAFF.STAFF_CD " & _
                                    " LEFT JOIN MTM_HSP_CNL          AS H_CNL" & _
                                    "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" & _
                                    "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" & _
                                    " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                    " LEFT JOIN MTM_DEPT             AS C_DEPT  " & _
                                    "  ON c.DEPT_CD             = C_DEPT.DEPT_CD " & _
                                    " LEFT JOIN MTM_WARD             AS C_WARD  " & _
                                    "  ON c.WARD_CD" & vbTab & vbTab & vbTab & "  = C_WARD.WARD_CD " & _
                                    " LEFT JOIN XTM_STAFF            AS C_STAFF  " & _
                                    " ON c.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = C_STAFF.STAFF_CD " & _
                                    " LEFT JOIN MTM_HSP_CNL          AS C_CNL" & _
                                    "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" & _
                                    "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" & _
                                    " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                    " WHERE" & _
                                    " w.HOST_NM = @HOST_NM" & _
                                    " ORDER BY" & _
                                    " w.OUT_ORDER"

    ''' <summary>
    ''' SELECT用SQLカラム（分割/複数日）
    ''' </summary>
    Private Const sqlColBHC As String = " w.PATIENT_NO" & _
                                    ",w.HSP_HISTORY_NO" & _
                                    ",w.CH_NO" & _
                                    ",b.PATIENT_NM" & _
                                    ",b.PATIENT_KNM" & _
                                    ",XTM_GENDER.GENDER_NM" & _
                                    ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" & _
                                    ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                                    ",MTM_RH.RH_NM" & _
                                    ",bc.ZIP_CD" & _
                                    ",BC_AREA.AREA_NM" & _
                                    ",BC_AREA.AREA_RNM" & _
                                    ",bc.ADDRESS_NM" & _
                                    ",MTM_DEATH_LCT.DEATH_LCT_NM" & _
                                    ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                    ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" & _
                                    ",d.DEATH_TIME" & _
                                    ",d.DEATH_AGE" & _
                                    ",d.DEATH_MONTH_AGE" & _
                                    ",d.DEATH_DAY_AGE" & _
                                    ",MTM_DEATH_DIV.DEATH_DIV_NM" & _
                                    ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" & _
                                    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                    ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" & _
                                    ",d.AUTOPSY_NO" & _
                                    ",h.BYOREKI_NO" & _
                                    ",H_DEPT.DEPT_NM" & _
                                    ",H_DEPT.DEPT_RNM" & _
                                    ",H_WARD.WARD_NM" & _
                                    ",H_WARD.WARD_RNM" & _
                                    ",H_STAFF.STAFF_NM" & _
                                    ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" & _
                                    ",h.HSP_AGE" & _
                                    ",h.HSP_MONTH_AGE" & _
                                    ",h.HSP_DAY_AGE" & _
                                    ",H_CNL.HSP_CNL_NM" & _
                                    ",H_CNL.HSP_CNL_RNM" & _
                                    ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" & _
                                    ",h.OUT_HSP_AGE" & _
                                    ",h.OUT_HSP_MONTH_AGE" & _
                                    ",h.OUT_HSP_DAY_AGE" & _
                                    ",H_O_CNL.OUT_HSP_CNL_NM" & _
                                    ",H_O_CNL.OUT_HSP_CNL_RNM" & _
                                    ",H_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                                    ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                    ",h.HSP_DAYS" & _
                                    ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" & _
                                    ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" & _
                                    ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" & _
                                    ",c.BYOREKI_NO" & _
                                    ",C_DEPT.DEPT_NM" & _
                                    ",C_DEPT.DEPT_RNM" & _
                                    ",C_WARD.WARD_NM" & _
                                    ",C_WARD.WARD_RNM" & _
                                    ",C_STAFF.STAFF_NM" & _
                                    ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" & _
                                    ",c.START_AGE" & _
                                    ",c.START_MONTH_AGE" & _
                                    ",c.START_DAY_AGE" & _
                                    ",C_CNL.HSP_CNL_NM" & _
                                    ",C_CNL.HSP_CNL_RNM" & _
                                    ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" & _
                                    ",c.END_AGE" & _
                                    ",c.END_MONTH_AGE" & _
                                    ",c.END_DAY_AGE" & _
                                    ",C_O_CNL.OUT_HSP_CNL_NM" & _
                                    ",C_O_CNL.OUT_HSP_CNL_RNM" & _
                                    ",C_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                                    ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                    ",c.HSP_DAYS"

    ''' <summary>
    ''' SELECT用SQL結合（分割/複数日）
    ''' </summary>
    Private Const sqlTblBHC As String = "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" & _
                                    "         ON w.PATIENT_NO          = b.PATIENT_NO " & _
                                    " LEFT JOIN LORRIRIA_HSP              AS h" & _
                                    "         ON w.PATIENT_NO          = h.PATIENT_NO" & _
                                    "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
                                    " LEFT JOIN LORRIRIA_CH               AS c" & _
                                    "         ON w.PATIENT_NO          = c.PATIENT_NO" & _
                                    "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                                    "                                             AND w.CH_NO               = c.CH_NO " & _
                                    " LEFT JOIN LORRIRIA_DEATH            AS d" & _
                                    "         ON w.PATIENT_NO          = d.PATIENT_NO " & _
                                    " LEFT JOIN LORRIRIA_CH               AS bc" & _
                                    "        ON w.PATIENT_NO          = bc.PATIENT_NO" & _
                                    "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                                    "                                             AND w.NEW_CH_NO           = bc.CH_NO " & _
                                    " LEFT JOIN XTM_GENDER" & _
                                    "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                    " LEFT JOIN MTM_BLOODTYPE" & _
                                    "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                                    " LEFT JOIN MTM_RH" & _
                                    "                            ON b.RH_CD               = MTM_RH.RH_CD " & _
                                    " LEFT JOIN MTM_AREA             AS BC_AREA  " & _
                                    " ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
                                    " LEFT JOIN MTM_DEATH_LCT" & _
                                    vbTab & vbTab & vbTab & vbTab & "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                    " LEFT JOIN MTM_DEATH_DIV" & _
                                    "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                    " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                                    "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                    " LEFT JOIN MTM_DEPT             AS H_DEPT  " & _
                                    "  ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
                                    " LEFT JOIN MTM_WARD             AS H_WARD  " & _
                                    "  ON h.WARD_CD" & vbTab & vbTab & vbTab & "  = H_WARD.WARD_CD " & _
                                    " LEFT JOIN XTM_STAFF            AS H_STAFF  " & _
                                    " ON h.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = H_STAFF.STAFF_CD " & _
                                    " LEFT JOIN MTM_HSP_CNL          AS H_CNL" & _
                                    "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" & _
                                    "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" & _
                                    " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                    " LEFT JOIN MTM_DEPT             AS C_DEPT  " & _
                                    "  ON c.DEPT_CD             = C_DEPT.DEPT_CD " & _
                                    " LEFT JOIN MTM_WARD             AS C_WARD  " & _
                                    "  ON c.WARD_CD" & vbTab & vbTab & vbTab & "  = C_WARD.WARD_CD " & _
                                    " LEFT JOIN XTM_STAFF            AS C_STAFF  " & _
                                    " ON c.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = C_STAFF.STAFF_CD " & _
                                    " LEFT JOIN MTM_HSP_CNL          AS C_CNL" & _
                                    "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" & _
                                    "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " & _
                                    " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" & _
                                    " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' SELECT用SQLカラム（分娩）
    ''' </summary>
    Private Const sqlColMe As String = ", RTRIM(CONVERT(char, cb.CB_DT , 111))  AS CB_DT" & _
                                    ",cb.CB_AGE" & _
                                    ",cb.CB_MONTH_AGE" & _
                                    ",cb.GESTATIONAL_WEEK_COUNT" & _
                                    ",cb.GESTATIONAL_DAY_COUNT" & _
                                    ",cb.CHD_COUNT" & _
                                    ",c1.CNT_NM, c1.CNT_RNM" & _
                                    ",c2.CNT_NM, c2.CNT_RNM" & _
                                    ",c7.CNT_NM, c7.CNT_RNM" & _
                                    ",c8.CNT_NM, c8.CNT_RNM" & _
                                    ",cb.BLEEDING_VOLUME" & _
                                    ",MTM_CAESAREAN_OPERATION.CHK_NM" & _
                                    ",CASE cb.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" & _
                                    ",CASE cb.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" & _
                                    ",CASE cb.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM" & _
                                    ",CASE cb.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM" & _
                                    ",CASE cb.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM" & _
                                    ",cb.REMARKS" & _
                                    ",MTM_CB_GENDER.GENDER_NM" & _
                                    ", RTRIM(CONVERT(char, i.CHD_CB_DT , 111))  AS CHD_CB_DT" & _
                                    ",i.CHD_CB_TIME" & _
                                    ",cBlood.BLOODTYPE_NM" & _
                                    ",cRh.RH_NM" & _
                                    ",i.NEWBORN_NO" & _
                                    ",i.CHD_PATIENT_NO" & _
                                    ",i.NEWBORN_STATURE" & _
                                    ",i.NEWBORN_WEIGHT" & _
                                    ",a1.APGARSCORE AS APGARSCORE1" & _
                                    ",a5.APGARSCORE AS APGARSCORE5" & _
                                    ",CASE i.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM" & _
                                    ",CASE i.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM" & _
                                    ",CASE i.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM" & _
                                    ",CASE i.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM" & _
                                    ",CASE i.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM" & _
                                    ",CASE i.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM" & _
                                    ",CASE i.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM" & _
                                    ",CASE i.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM" & _
                                    ",c3.CNT_NM, c3.CNT_RNM" & _
                                    ",c4.CNT_NM, c4.CNT_RNM" & _
                                    ",c5.CNT_NM, c5.CNT_RNM" & _
                                    ",c6.CNT_NM, c6.CNT_RNM" & _
                                    ",i.CHD_REMARKS" & _
                                    ",sb.SB_NO" & _
                                    ", RTRIM(CONVERT(char, sb.SB_DT , 111))  AS SB_DT" & _
                                    ",sb.SB_TIME" & _
                                    ",sb.WEEK_COUNT" & _
                                    ",MTM_CB_SB_LCT.SB_LCT_NM" & _
                                    ",MTM_CB_SB_LCT.SB_LCT_RNM" & _
                                    ",CASE sb.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_AUTOPSY_CHK" & _
                                    ",sb.AUTOPSY_NO" & _
                                    ",CASE sb.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_INDUCED_ABORTION_CHK" & _
                                    ",CASE sb.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_MOTHER_CMPC_CHK" & _
                                    ",sb.REMARKS"

    ''' <summary>
    ''' SELECT用SQL結合（分娩）
    ''' </summary>
    Private Const sqlTblMe As String = " INNER JOIN LORRIRIA_CB AS" & _
                                    "       cb" & _
                                    "      ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = cb.PATIENT_NO" & _
                                    "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = cb.HSP_HISTORY_NO" & _
                                    "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = cb.CH_NO" & _
                                    " INNER JOIN LORRIRIA_CB_CHILD AS" & _
                                    " i" & _
                                    "       ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = i.PATIENT_NO" & _
                                    "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = i.HSP_HISTORY_NO" & _
                                    "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = i.CH_NO" & _
                                    "                                   AND w.SERIAL_NO" & vbTab & vbTab & vbTab & "  = i.CB_SERIAL_NO" & _
                                    " LEFT JOIN LORRIRIA_CB_SB AS" & _
                                    "    sb" & _
                                    "       ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = sb.PATIENT_NO" & _
                                    "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = sb.HSP_HISTORY_NO" & _
                                    "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = sb.CH_NO" & _
                                    "                                   AND w.SERIAL_NO" & vbTab & vbTab & vbTab & "  = sb.CB_SERIAL_NO" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c1" & _
                                    "     ON cb.CB_DIV1" & vbTab & vbTab & vbTab & "  = c1.CNT_CD" & _
                                    "                                   AND c1.ITEM_CD" & vbTab & vbTab & vbTab & "  = '1'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c2" & _
                                    "     ON cb.CB_DIV2" & vbTab & vbTab & vbTab & "  = c2.CNT_CD" & _
                                    "                                   AND c2.ITEM_CD" & vbTab & vbTab & vbTab & "  = '2'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c7" & _
                                    "     ON cb.CB_DIV3" & vbTab & vbTab & vbTab & "  = c7.CNT_CD" & _
                                    "                                   AND c7.ITEM_CD" & vbTab & vbTab & vbTab & "  = '7'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c8" & _
                                    "     ON cb.CB_DIV4" & vbTab & vbTab & vbTab & "  = c8.CNT_CD" & _
                                    "                                   AND c8.ITEM_CD" & vbTab & vbTab & vbTab & "  = '8'" & _
                                    " LEFT JOIN MTM_CAESAREAN_OPERATION" & _
                                    "  ON cb.CAESAREAN_OPE_CD  " & vbTab & "  = MTM_CAESAREAN_OPERATION.CHK_CD" & _
                                    " LEFT JOIN MTM_CB_GENDER" & _
                                    "            ON i.GENDER_CD" & vbTab & vbTab & "      = MTM_CB_GENDER.GENDER_CD" & _
                                    " LEFT JOIN MTM_BLOODTYPE AS cBlood" & _
                                    "  ON i.CHD_BLOODTYPE_CD      = cBlood.BLOODTYPE_CD" & _
                                    " LEFT JOIN MTM_RH" & vbTab & vbTab & "AS cRh" & vbTab & _
                                    "   ON i.CHD_RH_CD" & vbTab & vbTab & vbTab & "  = cRh.RH_CD" & _
                                    " LEFT JOIN MTM_CB_APGARSCORE AS a1" & _
                                    "  ON i.APGARSCORE_1MIN       = a1.APGARSCORE_CD" & _
                                    " LEFT JOIN MTM_CB_APGARSCORE AS a5" & _
                                    "  ON i.APGARSCORE_5MIN       = a5.APGARSCORE_CD" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c3" & _
                                    "     ON i.CB_PTN1" & vbTab & vbTab & vbTab & "      = c3.CNT_CD" & _
                                    "                                   AND c3.ITEM_CD" & vbTab & vbTab & vbTab & "  = '3'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c4" & _
                                    "     ON i.CB_PTN2" & vbTab & vbTab & vbTab & vbTab & "  = c4.CNT_CD" & _
                                    "                                   AND c4.ITEM_CD" & vbTab & vbTab & vbTab & "  = '4'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c5" & _
                                    "     ON i.CB_PTN3" & vbTab & vbTab & vbTab & vbTab & "  = c5.CNT_CD" & _
                                    "                                   AND c5.ITEM_CD" & vbTab & vbTab & vbTab & "  = '5'" & _
                                    " LEFT JOIN MTM_CB_DIV_CNT AS" & _
                                    " c6" & _
                                    "     ON i.CB_PTN4" & vbTab & vbTab & vbTab & vbTab & "  = c6.CNT_CD" & _
                                    "                                   AND c6.ITEM_CD" & vbTab & vbTab & vbTab & "  = '6'" & _
                                    " LEFT JOIN MTM_CB_SB_LCT" & _
                                    "            ON sb.SB_LCT" & vbTab & vbTab & vbTab & vbTab & "  = MTM_CB_SB_LCT.SB_LCT_CD"

    ''' <summary>
    ''' Header出力用(分娩種別：数量)
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Cb_Div_Itm As _
        String = "SELECT ITEM_CD,ITEM_RNM,ITEM_NM" & _
                 " FROM MTM_CB_DIV_ITM" & _
                 " WHERE ITEM_NM <> ''"

    ''' <summary>
    ''' Header出力用(分娩チェック)
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Cb_Chk_Itm As _
        String = "SELECT ITEM_CD,ITEM_RNM,ITEM_NM" & _
                 " FROM MTM_CB_CHK_ITM" & _
                 " WHERE ITEM_NM <> ''"

End Class
