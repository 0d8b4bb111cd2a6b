Public NotInheritable Class sqlMRP050E010

#Region "項目名定数"
   ''' <summary>
   ''' Column name returned by sqlSel_Header_Asst2, for reading each item's type from its result
   ''' rows.
   ''' </summary>
   Public Const itmITEM_TYPE As String = "ITEM_TYPE"               ' アイテムタイプ
   ''' <summary>
   ''' Column name returned by sqlSel_Header_Asst2 alongside ITEM_TYPE; it holds the supplementary
   ''' field name for that item.
   ''' </summary>
   Public Const itmSPT_FIELD_NM As String = "SPT_FIELD_NM"         ' 補足項目区分(タイトル用)
   ''' <summary>
   ''' Column name returned by sqlSel_InspectMst; each code read here is the value placed into the
   ''' {0} of sqlFld_INSPECT and sqlSel_Inspect_Join.
   ''' </summary>
   Public Const itmINSPECT_CD As String = "INSPECT_CD"             ' 監査項目コード
   ''' <summary>
   ''' Matches the FIXED_CD column that sqlCH selects from C_OUTCOME as its fourth column, and also
   ''' the column name used in MTM_HSP_CNL, MTM_OUT_HSP_CNL and MTM_DISEASE_DIV filters.
   ''' </summary>
   Public Const itmFIXED_CD As String = "FIXED_CD"                 ' 確定番号
   ''' <summary>
   ''' Column name returned by sqlSel_InspectMst next to INSPECT_CD.
   ''' </summary>
   Public Const itmDOCTOR_NM As String = "DOCTOR_NM"               ' 医師名
#End Region

#Region "パラメータ定数"
   ''' <summary>
   ''' Name of the parameter that sqlSubCh and sqlCH compare with MTM_HSP_CNL.FIXED_CD to recognise
   ''' a start route that is a department change. Every statement that embeds those texts needs it
   ''' bound, including all five copies of sqlSubCh inside sqlHSP.
   ''' </summary>
   Public Const prmFIXED_DEPT_CHANGE_HSP As String = "@FIXED_DEPT_CHANGE_HSP"          ' @FIXED_DEPT_CHANGE_HSP
   ''' <summary>
   ''' Parameter compared with MTM_OUT_HSP_CNL.FIXED_CD to recognise an end route that is a
   ''' department change. It is used by sqlSubCh and by both the FDC and TDC lookups in sqlCH.
   ''' </summary>
   Public Const prmFIXED_DEPT_CHANGE_OUT As String = "@FIXED_DEPT_CHANGE_OUT"          ' @FIXED_DEPT_CHANGE_OUT
#End Region

#Region "その他"
#Region "EXCELヘッダー"
   ' 基本情報
   Public Const excel_HeaderB As String = _
   "患者番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,輸血歴有無,関連患者番号,コメント," & _
   "喫煙有無,吸い始め年齢,やめた年齢,喫煙本数,喫煙年数,飲酒有無,妊娠歴有無,妊娠回数," & _
   "出産歴有無,出産回数,初潮年齢,閉経年齢,初回来院日,最終来院日,最終受診科," & _
   "最終受診科(略称),最終退院日,国籍,国籍(略称),出生地,出生地住所,連絡先氏名,連絡先郵便番号," & _
   "連絡先住所,連絡先電話番号,連絡先続柄,連絡先続柄(略称)"

   ''' <summary>
   ''' Returns one row per patient found by the search. The inner GROUP BY removes duplicate
   ''' patient numbers from the work table. The INNER JOIN drops patients without an QUAVOTEC_BASICINFO
   ''' row. The LEFT JOINs keep the patient when a code has no master entry and leave that name
   ''' empty. CONVERT style 111 gives yyyy/mm/dd, which is 10 characters. A char with no length is
   ''' 30 wide, so RTRIM strips the 20 trailing spaces. A CHK CASE yields the on label or the off
   ''' label; any other code, including NULL, gives an empty cell.
   ''' </summary>
   Public Const sqlBasic As String = "" _
       & "SELECT " _
       & " b.PATIENT_NO" _
       & ",b.PATIENT_NM" _
       & ",b.PATIENT_KNM" _
       & ",XTM_GENDER.GENDER_NM" _
       & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " _
       & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
       & ",MTM_RH.RH_NM" _
       & ",CASE b.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK" _
       & ",b.RELATION_PATIENT_NO" _
       & ",b.REMARKS" _
       & ",MTM_SMOKING_CHK.SMOKING_CHK_NM" _
       & ",b.SMOKING_START_AGE" _
       & ",b.SMOKING_END_AGE" _
       & ",b.SMOKING_COUNT" _
       & ",b.SMOKING_AGE" _
       & ",CASE b.DRINKING_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS DRINKING_CHK" _
       & ",CASE b.PREGNANCY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS PREGNANCY_CHK" _
       & ",b.PREGNANCY_COUNT" _
       & ",CASE b.CB_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CB_CHK" _
       & ",b.CB_COUNT" _
       & ",b.MENARCHE_AGE" _
       & ",b.MENOPAUSE_AGE" _
       & ", RTRIM(CONVERT(char, b.FIRSTHSPVST_DT , 111)) " _
       & " AS FIRSTHSPVST_DT" _
       & ", RTRIM(CONVERT(char, b.LASTHSPVST_DT , 111)) " _
       & " AS LASTHSPVST_DT" _
       & ",MTM_DEPT.DEPT_NM" _
       & ",MTM_DEPT.DEPT_RNM" _
       & ", RTRIM(CONVERT(char, b.LASTLEFTHSP_DT , 111)) " _
       & " AS LASTLEFTHSP_DT" _
       & ",MTM_NATIONALITY.NATIONALITY_NM" _
       & ",MTM_NATIONALITY.NATIONALITY_RNM" _
       & ",MTM_PREFECTURE.PREFECTURE_NM" _
       & ",b.DOMICILE_ADDRESS" _
       & ",b.CONTACT_PATIENT_NM" _
       & ",b.CONTACT_ZIP_CD" _
       & ",b.CONTACT_ADDRESS" _
       & ",b.CONTACT_TELNUMBER" _
       & ",MTM_RELATION.RELATION_NM" _
       & ",MTM_RELATION.RELATION_RNM" _
       & " FROM" _
       & " (" _
       & " SELECT" _
       & " PATIENT_NO  " _
       & " FROM" _
       & " MTW_SEARCH_WORK " _
       & " WHERE" _
       & " HOST_NM = @HOST_NM " _
       & " GROUP BY" _
       & " PATIENT_NO" _
       & " ) AS w" _
       & " INNER JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO" _
       & "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
       & "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
       & "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
       & "  LEFT JOIN MTM_SMOKING_CHK          ON b.SMOKING_CHK         = MTM_SMOKING_CHK.SMOKING_CHK_CD" _
       & "  LEFT JOIN MTM_DEPT                 ON b.LASTDEPT_CD         = MTM_DEPT.DEPT_CD" _
       & "  LEFT JOIN MTM_NATIONALITY          ON b.NATIONALITY_CD		 = MTM_NATIONALITY.NATIONALITY_CD" _
       & "  LEFT JOIN MTM_PREFECTURE           ON b.DOMICILE_ADDRESS_CD = MTM_PREFECTURE.PREFECTURE_CD" _
       & "  LEFT JOIN MTM_RELATION             ON b.CONTACT_RELATION    = MTM_RELATION.RELATION_CD" _
       & ""

   '死亡
   Public Const excel_HeaderD As String = _
   "患者番号,死亡場所,死亡場所(略称),死亡場所コメント,死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢," & _
   "死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,原死因ICD10コード," & _
   "原死因病名、外因,直接死因ICD10コード,直接死因病名,院外死亡病院１コード,院外死亡病名１," & _
   "院外死亡病名２コード,院外死亡病名２,コメント"
   ''' <summary>
   ''' Only patients with an LORRIRIA_DEATH row are exported. d1 and d2 join LORRIRIA_DISEASE by patient
   ''' number alone, filtered by the cause-of-death flag and the direct-cause flag. If a patient
   ''' has two diseases with one flag, the death row appears twice, and both flags together
   ''' multiply. When no disease carries the flag, those columns stay empty.
   ''' </summary>
   Public Const sqlDeth As String = "" _
       & "SELECT " _
       & " d.PATIENT_NO" _
       & ",MTM_DEATH_LCT.DEATH_LCT_NM" _
       & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
       & ",d.DEATH_LCT" _
       & ", RTRIM(CONVERT(char, d.DEATH_DT , 111)) " _
       & " AS DEATH_DT" _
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
       & ",d1.ICD10_CD" _
       & ",d1.DISEASE" _
       & ",d2.ICD10_CD" _
       & ",d2.DISEASE" _
       & ",d.DEATH_DISEASE1_CD" _
       & ",d.DEATH_DISEASE1" _
       & ",d.DEATH_DISEASE2_CD" _
       & ",d.DEATH_DISEASE2" _
       & ",d.DEATH_REMARKS" _
       & " FROM" _
       & " (" _
       & " SELECT" _
       & " PATIENT_NO  " _
       & " FROM" _
       & " MTW_SEARCH_WORK " _
       & " WHERE" _
       & " HOST_NM = @HOST_NM " _
       & " GROUP BY" _
       & " PATIENT_NO" _
       & " ) AS w" _
       & "  INNER JOIN LORRIRIA_DEATH     AS d                         ON w.PATIENT_NO                   =  d.PATIENT_NO" _
       & "   LEFT JOIN MTM_DEATH_LCT							   ON d.DEATH_LCT_CD				 = MTM_DEATH_LCT.DEATH_LCT_CD" _
       & "   LEFT JOIN MTM_DEATH_DIV                              ON d.DEATH_DIV                    = MTM_DEATH_DIV.DEATH_DIV_CD" _
       & "   LEFT JOIN MTM_AFTER_OPE_DEATH_DIV                    ON d.AFTER_OPE_DEATH_DIV          = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
       & "   LEFT JOIN LORRIRIA_DISEASE   AS d1                        ON w.PATIENT_NO                   = d1.PATIENT_NO" _
       & "                                                       AND @FLG_ON = d1.DEATH_DISEASE_FLG" _
       & "   LEFT JOIN LORRIRIA_DISEASE   AS d2                        ON w.PATIENT_NO                   = d2.PATIENT_NO" _
       & "                                                       AND @FLG_ON = d2.DIRECT_DEATH_DISEASE_FLG" _
       & ""
#End Region

#Region "HSPヘッダー"
   ''' <summary>
   ''' Titles for sqlHSP in select-list order. {0} sits where sqlHSP returns h.BYOREKI_NO. {1} sits
   ''' where the twelve H_FREE1 to H_FREE6 name and short-name columns come. The filled text must
   ''' therefore add exactly as many comma-separated titles as those columns, or every later title
   ''' shifts. {1} must begin with a comma, because the template has none before it.
   ''' </summary>
   Public Const excel_HeaderH As String = _
   "患者番号,入退院歴番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師," & _
   "入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称)," & _
   "予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),退院日,退院時刻" & _
   ",退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称)" & _
   ",在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日" & _
   ",同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,ＤＰＣ,備考" & _
   ",転科有無,兼科有無,治験有無,院内感染有無{1}," & _
   "診療科１,診療科１(略称),診療科１開始日," & _
   "診療科２,診療科２(略称),診療科２開始日," & _
   "診療科３,診療科３(略称),診療科３開始日," & _
   "診療科４,診療科４(略称),診療科４開始日," & _
   "診療科５,診療科５(略称),診療科５開始日"
#End Region

   ''' <summary>
   ''' Returns one row per admission. The inner GROUP BY collapses the work rows of the several
   ''' stays of one admission, so the LORRIRIA_HSP row is not repeated. The five c1 to c5 joins place
   ''' the first five department changes side by side. A sixth change or later is not exported, and
   ''' fewer changes leave the remaining columns empty. sqlSubCh appears five times, so every bound
   ''' parameter it uses must be present. There is no ORDER BY, so row order is up to SQL Server.
   ''' </summary>
   Public Const sqlHSP As String = "" _
       & "SELECT " _
       & " h.PATIENT_NO" _
       & ",h.HSP_HISTORY_NO" _
       & ",h.BYOREKI_NO" _
       & ",H_DEPT.DEPT_NM" _
       & ",H_DEPT.DEPT_RNM" _
       & ",H_WARD.WARD_NM" _
       & ",H_WARD.WARD_RNM" _
       & ",H_STAFF.STAFF_NM" _
       & ", RTRIM(CONVERT(char, h.HSP_DT , 111)) " _
       & " AS HSP_DT" _
       & ",h.HSP_TIME" _
       & ",h.HSP_AGE" _
       & ",h.HSP_MONTH_AGE" _
       & ",h.HSP_DAY_AGE" _
       & ",H_CNL.HSP_CNL_NM" _
       & ",H_CNL.HSP_CNL_RNM" _
       & ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
       & ",CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" _
       & ",CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" _
       & ",MTM_HSP_AIM.HSP_AIM_NM" _
       & ",MTM_HSP_AIM.HSP_AIM_RNM" _
       & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111)) " _
       & " AS OUT_HSP_DT" _
       & ",h.OUT_HSP_TIME" _
       & ",h.OUT_HSP_AGE" _
       & ",h.OUT_HSP_MONTH_AGE" _
       & ",h.OUT_HSP_DAY_AGE" _
       & ",H_O_CNL.OUT_HSP_CNL_NM" _
       & ",H_O_CNL.OUT_HSP_CNL_RNM" _
       & ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
       & ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
       & ",h.HSP_DAYS" _
       & ",MTM_HSP_FORM.HSP_FORM_NM" _
       & ",MTM_HSP_FORM.HSP_FORM_RNM" _
       & ",h.STATURE" _
       & ",h.WEIGHT" _
       & ",CASE h.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM" _
       & ",MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV" _
       & ", RTRIM(CONVERT(char, h.LAST_OUT_HSP_DT , 111)) " _
       & " AS LAST_OUT_HSP_DT" _
       & ",CASE h.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM" _
       & ", RTRIM(CONVERT(char, h.SAME_DISEASE_LAST_HSP_DT , 111)) " _
       & " AS SAME_DISEASE_LAST_HSP_DT" _
       & ",h.TOTAL_MED_COST" _
       & ",h.DPC_NO" _
       & ",h.REMARKS" _
       & ",CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM" _
       & ",CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM" _
       & ",CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" _
       & ",CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" _
       & ",H_FREE1.CNT_NM" _
       & ",H_FREE1.CNT_RNM" _
       & ",H_FREE2.CNT_NM" _
       & ",H_FREE2.CNT_RNM" _
       & ",H_FREE3.CNT_NM" _
       & ",H_FREE3.CNT_RNM" _
       & ",H_FREE4.CNT_NM" _
       & ",H_FREE4.CNT_RNM" _
       & ",H_FREE5.CNT_NM" _
       & ",H_FREE5.CNT_RNM" _
       & ",H_FREE6.CNT_NM" _
       & ",H_FREE6.CNT_RNM" _
       & ",c1.DEPT_NM" _
       & ",c1.DEPT_RNM" _
       & ",c1.START_DT" _
       & ",c2.DEPT_NM" _
       & ",c2.DEPT_RNM" _
       & ",c2.START_DT" _
       & ",c3.DEPT_NM" _
       & ",c3.DEPT_RNM" _
       & ",c3.START_DT" _
       & ",c4.DEPT_NM" _
       & ",c4.DEPT_RNM" _
       & ",c4.START_DT" _
       & ",c5.DEPT_NM" _
       & ",c5.DEPT_RNM" _
       & ",c5.START_DT" _
       & " FROM" _
       & " (" _
       & " SELECT" _
       & " PATIENT_NO," _
       & "HSP_HISTORY_NO  " _
       & " FROM" _
       & " MTW_SEARCH_WORK " _
       & " WHERE" _
       & " HOST_NM = @HOST_NM " _
       & " GROUP BY" _
       & " PATIENT_NO," _
       & "HSP_HISTORY_NO" _
       & " ) AS w" _
       & " INNER JOIN LORRIRIA_HSP              AS h" _
       & "         ON w.PATIENT_NO          = h.PATIENT_NO" _
       & "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
       & "  LEFT JOIN (" _
       & sqlSubCh _
       & ")   AS c1" _
       & "        ON w.PATIENT_NO          = c1.PATIENT_NO" _
       & "                                             AND w.HSP_HISTORY_NO      = c1.HSP_HISTORY_NO" _
       & "                                             AND 1                     = c1.ROW_NO" _
       & "  LEFT JOIN (" _
       & sqlSubCh _
       & ")   AS c2" _
       & "        ON w.PATIENT_NO          = c2.PATIENT_NO" _
       & "                                             AND w.HSP_HISTORY_NO      = c2.HSP_HISTORY_NO" _
       & "                                             AND 2                     = c2.ROW_NO" _
       & "  LEFT JOIN (" _
       & sqlSubCh _
       & ")   AS c3" _
       & "        ON w.PATIENT_NO          = c3.PATIENT_NO" _
       & "                                             AND w.HSP_HISTORY_NO      = c3.HSP_HISTORY_NO" _
       & "                                             AND 3                     = c3.ROW_NO" _
       & "  LEFT JOIN (" _
       & sqlSubCh _
       & ")   AS c4" _
       & "        ON w.PATIENT_NO          = c4.PATIENT_NO" _
       & "                                             AND w.HSP_HISTORY_NO      = c4.HSP_HISTORY_NO" _
       & "                                             AND 4                     = c4.ROW_NO" _
       & "  LEFT JOIN (" _
       & sqlSubCh _
       & ")   AS c5" _
       & "        ON w.PATIENT_NO          = c5.PATIENT_NO" _
       & "                                             AND w.HSP_HISTORY_NO      = c5.HSP_HISTORY_NO" _
       & "                                             AND 5                     = c5.ROW_NO" _
       & "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
       & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
       & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
       & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
       & "  LEFT JOIN MTM_PLAN_EMERGENCY                ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
       & "  LEFT JOIN MTM_HSP_AIM                       ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" _
       & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
       & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
       & "  LEFT JOIN MTM_SELF_OTHER_HSP_DIV            ON h.LAST_SELF_OTHER_HSP_DIV = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" _
       & "  LEFT JOIN MTM_HSP_FORM			             ON h.HSP_FORM_CD		  = MTM_HSP_FORM.HSP_FORM_CD" _
       & "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE1	 ON '001' = H_FREE1.ITEM_CD AND h.HSP_FREEITEM1 = H_FREE1.CNT_CD" _
       & "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE2	 ON '002' = H_FREE2.ITEM_CD AND h.HSP_FREEITEM2 = H_FREE2.CNT_CD" _
       & "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE3	 ON '003' = H_FREE3.ITEM_CD AND h.HSP_FREEITEM3 = H_FREE3.CNT_CD" _
       & "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE4	 ON '004' = H_FREE4.ITEM_CD AND h.HSP_FREEITEM4 = H_FREE4.CNT_CD" _
       & "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE5	 ON '005' = H_FREE5.ITEM_CD AND h.HSP_FREEITEM5 = H_FREE5.CNT_CD" _
       & "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE6	 ON '006' = H_FREE6.ITEM_CD AND h.HSP_FREEITEM6 = H_FREE6.CNT_CD" _
       & ""
   Private Const sqlSubCh As String = "" _
       & "SELECT " _
       & " LORRIRIA_CH.PATIENT_NO" _
       & ",LORRIRIA_CH.HSP_HISTORY_NO" _
       & ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" _
       & ",DEPT_NM" _
       & ",DEPT_RNM" _
       & ", RTRIM(CONVERT(char, START_DT , 111)) " _
       & " AS START_DT" _
       & " FROM" _
       & " (" _
       & " SELECT" _
       & " PATIENT_NO," _
       & "HSP_HISTORY_NO  " _
       & " FROM" _
       & " MTW_SEARCH_WORK " _
       & " WHERE" _
       & " HOST_NM = @HOST_NM " _
       & " GROUP BY" _
       & " PATIENT_NO," _
       & "HSP_HISTORY_NO" _
       & " ) AS w" _
       & " INNER JOIN LORRIRIA_CH                   ON w.PATIENT_NO						= LORRIRIA_CH.PATIENT_NO" _
       & "                                     AND w.HSP_HISTORY_NO					= LORRIRIA_CH.HSP_HISTORY_NO" _
       & " INNER JOIN MTM_HSP_CNL              ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD" _
       & "  LEFT JOIN MTM_OUT_HSP_CNL          ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
       & "  LEFT JOIN MTM_DEPT                 ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" _
       & " WHERE MTM_HSP_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_HSP" _
       & "    OR MTM_OUT_HSP_CNL.FIXED_CD	= @FIXED_DEPT_CHANGE_OUT" _
       & ""

#Region "CHヘッダー"
   ''' <summary>
   ''' Titles for sqlCH. {0} sits where sqlCH returns c.BYOREKI_NO. {1} follows the referral doctor
   ''' names, where sqlCH returns the six INFECTION_FLG_NM columns, and must start with a comma.
   ''' sqlCH also selects C_OUTCOME.FIXED_CD as its fourth column, which has no title here.
   ''' </summary>
   Public Const excel_HeaderC As String = _
   "患者番号,入退院歴番号,科歴番号,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),転科元名,転科元名(略称)," & _
   "転科先名,転科先名(略称),病棟,病棟(略称),医師,郵便番号,診療圏,診療圏(略称),住所,電話番号,開始日,開始時刻" & _
   ",開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),終了日" & _
   ",終了時刻,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重" & _
   ",再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,輸血有無,手術有無,治験有無,院内感染" & _
   ",対診有無,初診日,紹介状有無,紹介元名,紹介元医師名,紹介先名,紹介先医師名{1},感染症その他,アレルギー１,アレルギー２,アレルギー３" & _
   ",アレルギー４,アレルギー５,アレルギー６,アレルギーその他,現職,現職(略称),既職,既職(略称),ＤＰＣ,備考,保険１,保険１(略称),保険２" & _
   ",保険２(略称),保険３,保険３(略称),世帯主,続柄,続柄(略称),同居状況,コメント,がん登録数,がん登録予定数,登録状況,登録状況(略称),登録完了日,登録者" & _
   ",統計対象外フラグ,病名数,手術数,治療処置数,検査数,補足項目１数,補足項目２数,分娩数,救命救急数,対診科数,医療費数,パス数,主病名ＩＣＤ１０コード,主病名"
#End Region
   Public Const sqlCH As String = "" _
   & "SELECT " _
   & " c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO,C_OUTCOME.FIXED_CD" _
   & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
   & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
   & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
   & ",c.BYOREKI_NO" _
   & ",C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM" _
   & ",FR_DEPT.DEPT_NM,FR_DEPT.DEPT_RNM" _
   & ",TO_DEPT.DEPT_NM,TO_DEPT.DEPT_RNM" _
   & ",C_WARD.WARD_NM,C_WARD.WARD_RNM" _
   & ",C_STAFF.STAFF_NM" _
   & ",c.ZIP_CD AS CH_ZIP_CD" _
   & ",C_AREA.AREA_NM,C_AREA.AREA_RNM" _
   & ",c.ADDRESS_NM,c.TELNUMBER, RTRIM(CONVERT(char, c.START_DT , 111)) " _
   & " AS START_DT" _
   & ",c.START_TIME,c.START_AGE" _
   & ",c.START_MONTH_AGE,c.START_DAY_AGE" _
   & ",C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM" _
   & ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
   & ",CASE c.TIME_OUT_FLG  WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" _
   & ",CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" _
   & ",MTM_HSP_AIM.HSP_AIM_NM,MTM_HSP_AIM.HSP_AIM_RNM, RTRIM(CONVERT(char, c.END_DT , 111)) " _
   & " AS END_DT" _
   & ",c.END_TIME,c.END_AGE,c.END_MONTH_AGE" _
   & ",c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM" _
   & ",C_O_CNL.OUT_HSP_CNL_RNM,C_OUTCOME.OUT_HSP_OUTCOME_NM" _
   & ",C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS" _
   & ",MTM_HSP_FORM.HSP_FORM_NM,MTM_HSP_FORM.HSP_FORM_RNM" _
   & ",c.STATURE,c.WEIGHT" _
   & ",CASE c.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM" _
   & ",MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV," _
   & " RTRIM(CONVERT(char, c.LAST_OUT_HSP_DT , 111)) " _
   & " AS LAST_OUT_HSP_DT" _
   & ",CASE c.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM," _
   & " RTRIM(CONVERT(char, c.SAME_DISEASE_LAST_HSP_DT , 111)) " _
   & " AS SAME_DISEASE_LAST_HSP_DT" _
   & ",c.TOTAL_MED_COST" _
   & ",CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM" _
   & ",CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM" _
   & ",CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" _
   & ",CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" _
   & ",CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM," _
   & " RTRIM(CONVERT(char, c.FIRST_DIAGNOSIS_DT , 111)) " _
   & " AS FIRST_DIAGNOSIS_DT" _
   & ",CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM" _
   & ",c.INTRODUCED_NM,c.INTRODUCED_DOCTOR_NM" _
   & ",c.REFERENCE_NM,c.REFERENCE_DOCTOR_NM" _
   & ",MTM_INFECTION_FLG1.INFECTION_FLG_NM AS INFECTION_FLG_NM1" _
   & ",MTM_INFECTION_FLG2.INFECTION_FLG_NM AS INFECTION_FLG_NM2" _
   & ",MTM_INFECTION_FLG3.INFECTION_FLG_NM AS INFECTION_FLG_NM3" _
   & ",MTM_INFECTION_FLG4.INFECTION_FLG_NM AS INFECTION_FLG_NM4" _
   & ",MTM_INFECTION_FLG5.INFECTION_FLG_NM AS INFECTION_FLG_NM5" _
   & ",MTM_INFECTION_FLG6.INFECTION_FLG_NM AS INFECTION_FLG_NM6" _
   & ",c.OTHER_INFECTION" _
   & ",MTM_ALLERGY1.ALLERGY_NM AS ALLERGY_NM1" _
   & ",MTM_ALLERGY2.ALLERGY_NM AS ALLERGY_NM2" _
   & ",MTM_ALLERGY3.ALLERGY_NM AS ALLERGY_NM3" _
   & ",MTM_ALLERGY4.ALLERGY_NM AS ALLERGY_NM4" _
   & ",MTM_ALLERGY5.ALLERGY_NM AS ALLERGY_NM5" _
   & ",MTM_ALLERGY6.ALLERGY_NM AS ALLERGY_NM6" _
   & ",c.OTHER_ALLERGY" _
   & ",MTM_JOBC.JOB_NM AS JOB_NM_CUR,MTM_JOBC.JOB_RNM AS JOB_RNM_CUR" _
   & ",MTM_JOBP.JOB_NM AS JOB_NM_PAST,MTM_JOBP.JOB_RNM AS JOB_RNM_PAST" _
   & ",c.DPC_CD" _
   & ",c.REMARKS" _
   & ",MTM_INSURANCE1.INSURANCE_NM AS INSURANCE_NM1,MTM_INSURANCE1.INSURANCE_RNM AS INSURANCE_RNM1" _
   & ",MTM_INSURANCE2.INSURANCE_NM AS INSURANCE_NM2,MTM_INSURANCE2.INSURANCE_RNM AS INSURANCE_RNM2" _
   & ",MTM_INSURANCE3.INSURANCE_NM AS INSURANCE_NM3,MTM_INSURANCE3.INSURANCE_RNM AS INSURANCE_RNM3" _
   & ",c.HOUSEHOLDER_NM" _
   & ",MTM_RELATION.RELATION_NM,MTM_RELATION.RELATION_RNM" _
   & ",MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_NM" _
   & ",c.COMMENT" _
   & ",c.CNR_REG_COUNT" _
   & ",c.CNR_REG_EXPECTED_COUNT" _
   & ",MTM_REG_STATUS.REG_STATUS_NM,MTM_REG_STATUS.REG_STATUS_RNM, RTRIM(CONVERT(char, c.REG_FINISHED_DT , 111)) " _
   & " AS REG_FINISHED_DT" _
   & ",C_STAFF_R.STAFF_NM" _
   & ",CASE c.EXCLUDE_STATISTICS_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS EXCLUDE_STATISTICS_FLG_NM" _
   & ",c.DISEASE_COUNT" _
   & ",c.OPE_COUNT" _
   & ",c.CARE_COUNT" _
   & ",c.TEST_COUNT" _
   & ",c.ASST_ITM1_COUNT" _
   & ",c.ASST_ITM2_COUNT" _
   & ",c.CB_COUNT" _
   & ",c.EMERGENCY_COUNT" _
   & ",c.OTHER_DEPT_COUNT" _
   & ",c.MED_COST_COUNT" _
   & ",c.PATH_COUNT" _
   & ",da.ICD10_CD" _
   & ",da.DISEASE" _
   & " FROM MTW_SEARCH_WORK AS w" _
   & " INNER JOIN LORRIRIA_CH               AS c" _
   & "                  ON w.PATIENT_NO               = c.PATIENT_NO" _
   & "                                                       AND w.HSP_HISTORY_NO           = c.HSP_HISTORY_NO" _
   & "                                                      AND w.CH_NO                    = c.CH_NO" _
   & "  LEFT JOIN (" _
   & " SELECT dc.PATIENT_NO,dc.HSP_HISTORY_NO,dc.CH_NO,di.ICD10_CD,di.DISEASE" _
   & "   FROM MTW_SEARCH_WORK AS dc" _
   & "        INNER JOIN LORRIRIA_DISEASE AS di" _
   & "                ON dc.PATIENT_NO         = di.PATIENT_NO" _
   & "               AND dc.HSP_HISTORY_NO     = di.HSP_HISTORY_NO" _
   & "               AND dc.CH_NO              = di.CH_NO" _
   & "        INNER JOIN MTM_DISEASE_DIV AS dm" _
   & "                ON di.DISEASE_DIV        = dm.DISEASE_DIV_CD" _
   & "               AND @FIXED_CD= dm.FIXED_CD" _
   & " WHERE dc.HOST_NM = @HOST_NM" _
   & ")   AS da" _
   & "                 ON w.PATIENT_NO               = da.PATIENT_NO" _
   & "                                                      AND w.HSP_HISTORY_NO           = da.HSP_HISTORY_NO" _
   & "                                                      AND w.CH_NO                    = da.CH_NO" _
   & "  LEFT JOIN MTM_DEPT             AS C_DEPT             ON c.DEPT_CD                  = C_DEPT.DEPT_CD" _
   & "  LEFT JOIN MTM_WARD             AS C_WARD             ON c.WARD_CD			        = C_WARD.WARD_CD" _
   & "  LEFT JOIN XTM_STAFF            AS C_STAFF            ON c.DOCTOR_CD			    = C_STAFF.STAFF_CD" _
   & "  LEFT JOIN XTM_STAFF            AS C_STAFF_R          ON c.REG_PERSON_CD			= C_STAFF_R.STAFF_CD" _
   & "  LEFT JOIN MTM_HSP_CNL          AS C_CNL              ON c.START_CNL_CD             = C_CNL.HSP_CNL_CD" _
   & "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL            ON c.END_CNL_CD               = C_O_CNL.OUT_HSP_CNL_CD" _
   & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME          ON c.END_OUTCOME_CD           = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
   & "  LEFT JOIN MTM_AREA             AS C_AREA             ON c.AREA_CD                  = C_AREA.AREA_CD" _
   & "  LEFT JOIN MTM_RELATION                               ON c.RELATION_CD              = MTM_RELATION.RELATION_CD" _
   & "  LEFT JOIN MTM_HSP_AIM                                ON c.HSP_AIM_CD               = MTM_HSP_AIM.HSP_AIM_CD" _
   & "  LEFT JOIN MTM_PLAN_EMERGENCY                         ON c.PLAN_EMERGENCY_CD        = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
   & "  LEFT JOIN MTM_JOB              AS MTM_JOBP           ON c.PAST_JOB_CD              = MTM_JOBP.JOB_CD" _
   & "  LEFT JOIN MTM_JOB              AS MTM_JOBC           ON c.CURRENT_JOB_CD           = MTM_JOBC.JOB_CD" _
   & "  LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE1     ON c.INSURANCE_CD1            = MTM_INSURANCE1.INSURANCE_CD" _
   & "  LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE2     ON c.INSURANCE_CD2            = MTM_INSURANCE2.INSURANCE_CD" _
   & "  LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE3     ON c.INSURANCE_CD3            = MTM_INSURANCE3.INSURANCE_CD" _
   & "  LEFT JOIN MTM_SELF_OTHER_HSP_DIV                     ON c.LAST_SELF_OTHER_HSP_DIV  = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" _
   & "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY1       ON c.ALLERGY1                 = MTM_ALLERGY1.ALLERGY_CD" _
   & "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY2       ON c.ALLERGY2                 = MTM_ALLERGY2.ALLERGY_CD" _
   & "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY3       ON c.ALLERGY3                 = MTM_ALLERGY3.ALLERGY_CD" _
   & "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY4       ON c.ALLERGY4                 = MTM_ALLERGY4.ALLERGY_CD" _
   & "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY5       ON c.ALLERGY5                 = MTM_ALLERGY5.ALLERGY_CD" _
   & "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY6       ON c.ALLERGY6                 = MTM_ALLERGY6.ALLERGY_CD" _
   & "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG1 ON c.INFECTION1               = MTM_INFECTION_FLG1.INFECTION_FLG_CD" _
   & "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG2 ON c.INFECTION2               = MTM_INFECTION_FLG2.INFECTION_FLG_CD" _
   & "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG3 ON c.INFECTION3               = MTM_INFECTION_FLG3.INFECTION_FLG_CD" _
   & "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG4 ON c.INFECTION4               = MTM_INFECTION_FLG4.INFECTION_FLG_CD" _
   & "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG5 ON c.INFECTION5               = MTM_INFECTION_FLG5.INFECTION_FLG_CD" _
   & "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG6 ON c.INFECTION6               = MTM_INFECTION_FLG6.INFECTION_FLG_CD" _
   & "  LEFT JOIN MTM_REG_STATUS                             ON c.REG_STATUS_CD            = MTM_REG_STATUS.REG_STATUS_CD" _
   & "  LEFT JOIN MTM_LIVE_TOGETHER_STATE                    ON c.LIVE_TOGETHER_STATE_CD   = MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_CD" _
   & "  LEFT JOIN MTM_HSP_FORM			                      ON c.HSP_FORM_CD		        = MTM_HSP_FORM.HSP_FORM_CD" _
   & "  LEFT JOIN LORRIRIA_CH AS FDC                              ON w.PATIENT_NO				= FDC.PATIENT_NO	" _
   & "                                                     AND w.HSP_HISTORY_NO           = FDC.HSP_HISTORY_NO	" _
   & "                                                     AND (SELECT MAX(A.CH_NO)			" _
   & "                                                    FROM LORRIRIA_CH AS A			" _
   & "                                                         INNER JOIN MTM_OUT_HSP_CNL AS A_CNL																								" _
   & " ON A.END_CNL_CD = A_CNL.OUT_HSP_CNL_CD			" _
   & "                                                   WHERE A.PATIENT_NO       = w.PATIENT_NO			" _
   & "                                                     AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO			" _
   & "                                                     AND A.CH_NO			< w.CH_NO			" _
   & "                                                     AND A_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT																					" _
   & "  ) = FDC.CH_NO														" _
   & " AND C_CNL.FIXED_CD				= @FIXED_DEPT_CHANGE_HSP" _
   & "  LEFT JOIN MTM_DEPT AS FR_DEPT                      ON FDC.DEPT_CD                  = FR_DEPT.DEPT_CD" _
   & "  LEFT JOIN LORRIRIA_CH AS TDC                              ON w.PATIENT_NO               = TDC.PATIENT_NO	" _
   & "                                                     AND w.HSP_HISTORY_NO           = TDC.HSP_HISTORY_NO	" _
   & "                                                     AND (SELECT MIN(A.CH_NO)			" _
   & "                                                    FROM LORRIRIA_CH AS A			" _
   & "                                                         INNER JOIN MTM_HSP_CNL AS A_CNL																								" _
   & " ON A.START_CNL_CD = A_CNL.HSP_CNL_CD			" _
   & "                                                   WHERE A.PATIENT_NO       = w.PATIENT_NO			" _
   & "                                                     AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO			" _
   & "                                                     AND A.CH_NO			> w.CH_NO			" _
   & "                                                     AND A_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_HSP																					" _
   & "  ) = TDC.CH_NO														" _
   & " AND C_O_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_OUT" _
   & "  LEFT JOIN MTM_DEPT AS TO_DEPT                        ON TDC.DEPT_CD                = TO_DEPT.DEPT_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER" _
   & ""
   Private Const sqlSubDI As String = "" _
   & " SELECT dc.PATIENT_NO,dc.HSP_HISTORY_NO,dc.CH_NO,di.ICD10_CD,di.DISEASE" _
   & "   FROM MTW_SEARCH_WORK AS dc" _
   & "        INNER JOIN LORRIRIA_DISEASE AS di" _
   & "                ON dc.PATIENT_NO         = di.PATIENT_NO" _
   & "               AND dc.HSP_HISTORY_NO     = di.HSP_HISTORY_NO" _
   & "               AND dc.CH_NO              = di.CH_NO" _
   & "        INNER JOIN MTM_DISEASE_DIV AS dm" _
   & "                ON di.DISEASE_DIV        = dm.DISEASE_DIV_CD" _
   & "               AND @FIXED_CD= dm.FIXED_CD" _
   & " WHERE dc.HOST_NM = @HOST_NM" _
   & ""

#Region "WARDヘッダー"
   ''' <summary>
   ''' Titles for sqlWARD, one per selected column in the same order.
   ''' </summary>
   Public Const excel_HeaderW As String = _
   "患者番号	,入退院歴番号,科歴番号,病棟連番,主病棟フラグ,病棟名,病棟名(略称),病棟開始日,病棟終了日,病棟日数"
#End Region
   ''' <summary>
   ''' Only department histories that have LORRIRIA_WARD rows appear, because of the INNER JOIN.
   ''' Sorting by OUT_ORDER and then WARD_SERIAL_NO keeps the wards of one history together in
   ''' serial order. A ward code missing from MTM_WARD leaves both name cells empty.
   ''' </summary>
   Public Const sqlWARD As String = "" _
   & " SELECT " _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.WARD_SERIAL_NO" _
   & ",CASE i.MAIN_WARD_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_WARD_FLG_NM" _
   & ",MTM_WARD.WARD_NM,MTM_WARD.WARD_RNM, RTRIM(CONVERT(char, i.WARD_START_DT , 111)) " _
   & " AS WARD_START_DT, RTRIM(CONVERT(char, i.WARD_END_DT , 111)) " _
   & " AS WARD_END_DT" _
   & ",i.WARD_DAYS" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "      INNER JOIN LORRIRIA_WARD AS i    ON w.PATIENT_NO            =  i.PATIENT_NO" _
   & "                                 AND w.HSP_HISTORY_NO        =  i.HSP_HISTORY_NO" _
   & "                                 AND w.CH_NO                 =  i.CH_NO" _
   & "       LEFT JOIN MTM_WARD         ON i.WARD_CD               =  MTM_WARD.WARD_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.WARD_SERIAL_NO" _
   & ""

#Region "DOCTORヘッダー"
   ''' <summary>
   ''' Titles for sqlDOCTOR in select-list order.
   ''' </summary>
   Public Const excel_HeaderDoc As String = _
   "患者番号,入退院歴番号,科歴番号,医師連番,代表医師フラグ,医師区分,医師区分(略称),医師名," & _
   "担当開始日,担当終了日"
#End Region
   Public Const sqlDOCTOR As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.DOCTOR_SERIAL_NO" _
   & ",CASE i.MAIN_DOCTOR_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DOCTOR_FLG_NM" _
   & ",MTM_DOCTOR_DIV.DOCTOR_DIV_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_RNM,XTM_STAFF.STAFF_NM" _
   & ", RTRIM(CONVERT(char, i.ATTEND_START_DT , 111)) " _
   & " AS ATTEND_START_DT" _
   & ", RTRIM(CONVERT(char, i.ATTEND_END_DT , 111)) " _
   & " AS ATTEND_END_DT" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "       INNER JOIN LORRIRIA_DOCTOR AS i" _
   & "                        ON w.PATIENT_NO                = i.PATIENT_NO" _
   & "                                                        AND w.HSP_HISTORY_NO            = i.HSP_HISTORY_NO" _
   & "                                                        AND w.CH_NO                     = i.CH_NO" _
   & "        LEFT JOIN MTM_DOCTOR_DIV                         ON i.DOCTOR_DIV                = MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
   & "        LEFT JOIN XTM_STAFF                              ON i.DOCTOR_CD                 = XTM_STAFF.STAFF_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.DOCTOR_SERIAL_NO" _
   & ""

#Region "Medヘッダー"
   ''' <summary>
   ''' {0} must add one comma-prefixed title per cost column that is placed into sqlMEDCOST's {0},
   ''' in the same order.
   ''' </summary>
   Public Const excel_HeaderMed As String = _
   "患者番号,入退院歴番号,科歴番号{0}"
#End Region
   ''' <summary>
   ''' {0} is filled with repeated sqlFld_MED_COST fragments. Each history with a LORRIRIA_MED_COST
   ''' row gives one row, ordered by OUT_ORDER.
   ''' </summary>
   Public Const sqlMEDCOST As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO {0} " _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "       INNER JOIN LORRIRIA_MED_COST AS i                      ON w.PATIENT_NO                = i.PATIENT_NO" _
   & "                                                        AND w.HSP_HISTORY_NO            = i.HSP_HISTORY_NO" _
   & "                                                        AND w.CH_NO                     = i.CH_NO" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER" _
   & ""
   ''' <summary>
   ''' One cost column per use; {0} is the column suffix. For example, 3 gives ",i.MED_COST3". The
   ''' leading comma lets several fragments be joined directly after i.CH_NO.
   ''' </summary>
   Public Const sqlFld_MED_COST As String = ",i.MED_COST{0}"

#Region "補足科ヘッダー"
   ''' <summary>
   ''' {0} must supply one comma-prefixed title per OTHER_DEPT column placed into sqlOTHERDEPT, in
   ''' the same order.
   ''' </summary>
   Public Const excel_HeaderDept As String = _
   "患者番号,入退院歴番号,科歴番号{0}"
#End Region
   ''' <summary>
   ''' {0} is filled with repeated sqlFld_OTHER_DEPT fragments. Only histories with a
   ''' LORRIRIA_OTHER_DEPT row appear, ordered by OUT_ORDER.
   ''' </summary>
   Public Const sqlOTHERDEPT As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO {0} " _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "       INNER JOIN LORRIRIA_OTHER_DEPT AS i                    ON w.PATIENT_NO                = i.PATIENT_NO" _
   & "                                                        AND w.HSP_HISTORY_NO            = i.HSP_HISTORY_NO" _
   & "                                                        AND w.CH_NO                     = i.CH_NO" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER" _
   & ""
   Public Const sqlFld_OTHER_DEPT As String = ",CASE i.OTHER_DEPT{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OTHER_DEPT{0}_NM"

#Region "DPC病名ヘッダー"
   ''' <summary>
   ''' Titles for sqlDISEASE. They match its select list one for one, from the four key columns
   ''' through the seven flags to the extraction date.
   ''' </summary>
   Public Const excel_HeaderDI As String = _
   "患者番号,入退院歴番号,科歴番号,病名連番,入院契機病名フラグ,医療資源投入１病名フラグ,医療資源投入２病名フラグ,入院時併存フラグ," & _
   "入院後発症フラグ,現死因病名フラグ,直接死因病名フラグ,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,診断日,発症日,終了日," & _
   "病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,備考１,備考２,外因分類コード,外因分類,外因４桁目コード," & _
   "外因４桁細分類,死因外因フラグ,標本番号,ＩＣＤＯ形態コード,ＩＣＤＯ形態名,ＩＣＤＯ形態６桁目コード,ＩＣＤＯ形態６桁目分類," & _
   "がん登録状況,がん登録状況(略称),がん登録抽出日"
#End Region
   Public Const sqlDISEASE As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.DISEASE_SERIAL_NO" _
   & ",CASE i.HSP_CHANCE_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_CHANCE_DISEASE_FLG" _
   & ",CASE i.DISEASE_MED_RES_FLG1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG1" _
   & ",CASE i.DISEASE_MED_RES_FLG2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG2" _
   & ",CASE i.HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_DISEASE_FLG" _
   & ",CASE i.AFTER_HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS AFTER_HSP_DISEASE_FLG" _
   & ",CASE i.DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_DISEASE_FLG" _
   & ",CASE i.DIRECT_DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DIRECT_DEATH_DISEASE_FLG" _
   & ",MTM_DISEASE_DIV.DISEASE_DIV_NM,MTM_DISEASE_DIV.DISEASE_DIV_RNM,i.ICD10_CD,i.DISEASE," _
   & " RTRIM(CONVERT(char, i.DIAGNOSIS_DT , 111)) " _
   & " AS DIAGNOSIS_DT," _
   & " RTRIM(CONVERT(char, i.ONSET_DT , 111)) " _
   & " AS ONSET_DT," _
   & " RTRIM(CONVERT(char, i.END_DT , 111)) " _
   & " AS END_DT" _
   & ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM,MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM" _
   & ",i.PLURAL_GRP_CD,i.ICD9_CD,i.REMARKS1,i.REMARKS2,i.CAUSE_GRP_CD,i.CAUSE_GRP_NM,i.CAUSE_4DIGS_CD" _
   & ",i.CAUSE_4GRP_NM,CASE i.DEATH_CAUSE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_CAUSE_FLG" _
   & ",i.SPECIMEN_NO,i.ICDO_FORM_CD,i.ICDO_FORM_NM,i.ICDO_FORM_6DIGS_CD,MTM_DISEASE_FORM_6DIG_CD.FORM6_NM" _
   & ",MTM_CNR_REG_STATUS.REG_STATUS_NM,MTM_CNR_REG_STATUS.REG_STATUS_RNM," _
   & " RTRIM(CONVERT(char, i.CNR_REG_EXTRACT_DT , 111)) " _
   & " AS CNR_REG_EXTRACT_DT" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_DISEASE AS i" _
   & "         ON w.PATIENT_NO          = i.PATIENT_NO" _
   & "									   AND w.HSP_HISTORY_NO      = i.HSP_HISTORY_NO" _
   & "									   AND w.CH_NO               = i.CH_NO" _
   & "  LEFT JOIN MTM_DISEASE_DIV          ON i.DISEASE_DIV         = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
   & "  LEFT JOIN MTM_DISEASE_OUTCOME      ON i.DISEASE_OUTCOME_CD  = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" _
   & "  LEFT JOIN MTM_DISEASE_FORM_6DIG_CD ON i.ICDO_FORM_6DIGS_CD  = MTM_DISEASE_FORM_6DIG_CD.FORM6_CD" _
   & "  LEFT JOIN MTM_CNR_REG_STATUS  	    ON i.CNR_REG_STATUS_CD   = MTM_CNR_REG_STATUS.REG_STATUS_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.DISEASE_SERIAL_NO" _
   & ""

#Region "CNRヘッダー"
   ''' <summary>
   ''' Titles for sqlOPE in select-list order. Its two anaesthesia and two assistance divisions each
   ''' take a name and a short-name cell.
   ''' </summary>
   Public Const excel_HeaderOPE As String = _
   "患者番号," & _
    "入退院歴番号," & _
    "科歴番号," & _
    "手術連番," & _
    "手術区分," & _
    "手術区分(略称)," & _
    "ＩＣＤ９ＣＭコード," & _
    "点数表コード," & _
    "手術名," & _
    "手術開始日," & _
    "手術開始時刻," & _
    "手術終了日," & _
    "手術終了時刻," & _
    "手術所要時間," & _
    "手術時年齢," & _
    "手術時月齢," & _
    "手術時日齢," & _
    "手術予定緊急," & _
    "手術時間外フラグ," & _
    "ASA-PS," & _
    "ASA-PS(略称),麻酔区分１,麻酔区分１(略称),麻酔区分２,麻酔区分２(略称),麻酔時間," & _
    "出血量," & _
    "輸血量," & _
    "術後合併症有無," & _
    "術前日数," & _
    "術後日数," & _
    "補助区分１," & _
    "補助区分１(略称)," & _
    "補助区分２," & _
    "補助区分２(略称)," & _
    "手術回数," & _
    "手術側数," & _
    "備考１," & _
   "備考２," & _
   "対応病名ICDコード," & _
   "対応病名"
#End Region

   ''' <summary>
   ''' Lists operations of each searched department history, ordered by OUT_ORDER and then
   ''' OPE_SERIAL_NO. The second assistance division reads MTM_OPE_ASST_DIV2, a separate master from
   ''' the first. The second anaesthesia division reuses MTM_ANESTHESIA under another alias. The
   ''' complication check uses the CHK CASE, so unknown codes give an empty cell.
   ''' </summary>
   Public Const sqlOPE As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO" _
   & ",MTM_OPE_DIV.OPE_DIV_NM,MTM_OPE_DIV.OPE_DIV_RNM" _
   & ",i.ICD9CM_CD,i.SCORE_CD,i.OPE_NM," _
   & " RTRIM(CONVERT(char, i.OPE_DT , 111)) " _
   & " AS OPE_DT," _
   & "i.OPE_TIME," _
   & " RTRIM(CONVERT(char, i.END_DT , 111)) " _
   & " AS END_DT," _
   & "i.END_TIME" _
   & ",i.OPE_REQUIRED_TIME,i.OPE_AGE,i.OPE_MONTH_AGE,i.OPE_DAY_AGE" _
   & ",MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
   & ",CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" _
   & ",MTM_ASA_PS_GRP.ASA_PS_GRP_NM,MTM_ASA_PS_GRP.ASA_PS_GRP_RNM" _
   & ",MTM_ANESTHESIA.ANESTHESIA_NM,MTM_ANESTHESIA.ANESTHESIA_RNM" _
   & ",MTM_ANESTHESIA2.ANESTHESIA_NM,MTM_ANESTHESIA2.ANESTHESIA_RNM" _
   & ",i.ANESTHESIA_TIME,i.BLEEDING_VOLUME,i.BLOOD_TRAN_VOLUME" _
   & ",CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM" _
   & ",i.PRE_OPE_DAYS,i.AFTER_OPE_DAYS,MTM_OPE_ASST_DIV.OPE_ASST_DIV_NM" _
   & ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM,MTM_OPE_ASST_DIV2.OPE_ASST_DIV_NM" _
   & ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM,MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART" _
   & ",i.REMARKS1,i.REMARKS2,i.SPT_DISEASE_ICD10_CD,i.SPT_DISEASE_NM" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_OPE     AS i" _
   & "                   ON w.PATIENT_NO         = i.PATIENT_NO" _
   & "                                              AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
   & "                                              AND w.CH_NO              = i.CH_NO" _
   & "  LEFT JOIN MTM_OPE_DIV                        ON i.OPE_DIV            = MTM_OPE_DIV.OPE_DIV_CD" _
   & "  LEFT JOIN MTM_OPE_PLAN_EMERGENCY             ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
   & "  LEFT JOIN MTM_ASA_PS_GRP					  ON i.ASA_PS_GRP_CD	  = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
   & "  LEFT JOIN MTM_ANESTHESIA  	                  ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD" _
   & "  LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD" _
   & "  LEFT JOIN MTM_OPE_ASST_DIV  	              ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD" _
   & "  LEFT JOIN MTM_OPE_ASST_DIV2  	              ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD" _
   & "  LEFT JOIN MTM_OPE_CNT                        ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD" _
   & "  LEFT JOIN MTM_OPE_PART_CNT                   ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.OPE_SERIAL_NO" _
   & ""
#Region "OPEDOCヘッダー"
   ''' <summary>
   ''' Titles for sqlOPEDOC. Unlike the other queries, it has a column for the raw division code and
   ''' one for the raw doctor code.
   ''' </summary>
   Public Const excel_HeaderOPEDOC As String = _
   "患者番号,入退院歴番号,科歴番号,手術連番,手術医師連番,手術医師区分コード,手術医師区分,手術医師区分(略称),医師コード,医師名"
#End Region
   ''' <summary>
   ''' Lists the doctors of each operation. The three-key ORDER BY keeps the doctors of one
   ''' operation together, following the operation order of sqlOPE. The raw OPE_DOCTOR_DIV and
   ''' DOCTOR_CD are output next to their looked-up names, so a code missing from the master is
   ''' still visible.
   ''' </summary>
   Public Const sqlOPEDOC As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO,i.OPE_DOCTOR_SERIAL_NO" _
   & ",i.OPE_DOCTOR_DIV,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM" _
   & ",i.DOCTOR_CD,XTM_STAFF.STAFF_NM" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "       INNER JOIN LORRIRIA_OPE_DOCTOR AS i" _
   & "                    ON w.PATIENT_NO                      = i.PATIENT_NO" _
   & "                                                         AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" _
   & "                                                        AND w.CH_NO                           = i.CH_NO" _
   & "        LEFT JOIN MTM_OPE_DOCTOR_DIV                     ON i.OPE_DOCTOR_DIV                  = MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD" _
   & "        LEFT JOIN XTM_STAFF                              ON i.DOCTOR_CD                       = XTM_STAFF.STAFF_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.OPE_SERIAL_NO,i.OPE_DOCTOR_SERIAL_NO" _
   & ""

#Region "CAREヘッダー"
   ''' <summary>
   ''' Titles for sqlCARE in select-list order.
   ''' </summary>
   Public Const excel_HeaderCARE As String = _
   "患者番号,入退院歴番号,科歴番号,治療処置連番,治療処置区分,治療処置区分(略称),ＩＣＤ９ＣＭコード," & _
   "点数表コード,治療処置名,実施日,補助区分,補助区分(略称),備考１,備考２"
#End Region
   ''' <summary>
   ''' Lists treatments of each searched department history, ordered by OUT_ORDER and then
   ''' CARE_SERIAL_NO. CARE_DT is formatted yyyy/mm/dd. Division and assistance names come through
   ''' LEFT JOINs.
   ''' </summary>
   Public Const sqlCARE As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CARE_SERIAL_NO" _
   & ",MTM_CARE_DIV.CARE_DIV_NM,MTM_CARE_DIV.CARE_DIV_RNM" _
   & ",i.ICD9CM_CD,i.SCORE_CD,i.CARE_NM," _
   & " RTRIM(CONVERT(char, i.CARE_DT , 111)) " _
   & " AS CARE_DT" _
   & ",MTM_CARE_ASST_DIV.CARE_ASST_DIV_NM,MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM" _
   & ",i.REMARKS1,i.REMARKS2" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_CARE AS i" _
   & "           ON w.PATIENT_NO         = i.PATIENT_NO" _
   & "                                   AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
   & "                                   AND w.CH_NO              = i.CH_NO" _
   & " LEFT JOIN MTM_CARE_DIV             ON i.CARE_DIV           = MTM_CARE_DIV.CARE_DIV_CD" _
   & " LEFT JOIN MTM_CARE_ASST_DIV        ON i.ASST_DIV           = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.CARE_SERIAL_NO" _
   & ""

#Region "TESTヘッダー"
   ''' <summary>
   ''' Titles for sqlTEST in select-list order.
   ''' </summary>
   Public Const excel_HeaderTEST As String = _
   " 患者番号,入退院歴番号,科歴番号,検査連番,検査区分,検査区分(略称),ＩＣＤ９ＣＭコード," & _
   "点数表コード,検査名,実施日,補助区分,補助区分(略称),備考１,備考２"
#End Region
   ''' <summary>
   ''' Same shape as sqlCARE but over LORRIRIA_TEST and its own two masters, ordered by OUT_ORDER
   ''' and then TEST_SERIAL_NO.
   ''' </summary>
   Public Const sqlTEST As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.TEST_SERIAL_NO" _
   & ",MTM_TEST_DIV.TEST_DIV_NM,MTM_TEST_DIV.TEST_DIV_RNM" _
   & ",i.ICD9CM_CD,i.SCORE_CD,i.TEST_NM," _
   & " RTRIM(CONVERT(char, i.TEST_DT , 111)) " _
   & " AS TEST_DT" _
   & ",MTM_TEST_ASST_DIV.TEST_ASST_DIV_NM,MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM" _
   & ",i.REMARKS1,i.REMARKS2" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_TEST AS i" _
   & "           ON w.PATIENT_NO         = i.PATIENT_NO" _
   & "                                   AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
   & "                                   AND w.CH_NO              = i.CH_NO" _
   & " LEFT JOIN MTM_TEST_DIV             ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD" _
   & " LEFT JOIN MTM_TEST_ASST_DIV        ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.TEST_SERIAL_NO" _
   & ""

#Region "ASST1ヘッダー"
   ''' <summary>
   ''' {0} must supply one comma-prefixed title per ASST_ITM column placed into sqlASST1.
   ''' </summary>
   Public Const excel_HeaderASST1 As String = _
   "患者番号,入退院歴番号,科歴番号{0}"
#End Region
   ''' <summary>
   ''' {0} follows i.CH_NO with no space or comma, so each fragment must start with a comma, as
   ''' sqlColAST1 does. Only histories with a LORRIRIA_ASST1 row appear.
   ''' </summary>
   Public Const sqlASST1 As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO{0}" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "       INNER JOIN LORRIRIA_ASST1 AS i" _
   & "                           ON w.PATIENT_NO                      = i.PATIENT_NO" _
   & "                                                          AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" _
   & "                                                          AND w.CH_NO                           = i.CH_NO" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER" _
   & ""
   Public Const sqlColAST1 As String = _
   ",CASE i.ASST_ITM{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM{0}_NM"

#Region "ASST2ヘッダー"
   ''' <summary>
   ''' {0} must supply titles in the same order and count as the fragments placed into sqlASST2's
   ''' {0}. A code item takes two titles, because sqlColAST2_2 yields two cells.
   ''' </summary>
   Public Const excel_HeaderASST2 As String = _
   "患者番号,入退院歴番号,科歴番号{0}"
#End Region
   ''' <summary>
   ''' {0} takes the column fragments built from sqlColAST2_1, _2 and _3. {1} takes one
   ''' sqlSel_Asst2_Join per code item, placed after the LORRIRIA_ASST2 join so that the alias i
   ''' already exists. Both must be built from the same item list, or a column refers to a missing
   ''' alias.
   ''' </summary>
   Public Const sqlASST2 As String = "" _
   & " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO {0}" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "       INNER JOIN LORRIRIA_ASST2 AS i" _
   & "                           ON w.PATIENT_NO                      = i.PATIENT_NO" _
   & "                                                          AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" _
   & "                                                          AND w.CH_NO                           = i.CH_NO" _
   & " {1}" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER" _
   & ""
   ''' <summary>
   ''' Adds a raw LORRIRIA_ASST2 column. {0} is a column name, not a value.
   ''' </summary>
   Public Const sqlColAST2_1 = ",i.{0}"
   ''' <summary>
   ''' {0} is the item code that names the alias. For example, 003 gives
   ''' ",At2_CNT003.CNT_NM,At2_CNT003.CNT_RNM". When no MTM_ASST2_CNT row matches, both cells are
   ''' empty.
   ''' </summary>
   Public Const sqlColAST2_2 = ",At2_CNT{0}.CNT_NM,At2_CNT{0}.CNT_RNM"
   ''' <summary>
   ''' Adds a date column of LORRIRIA_ASST2 in yyyy/mm/dd form. {0} is the column name.
   ''' </summary>
   Public Const sqlColAST2_3 = ", RTRIM(CONVERT(char, i.{0} , 111)) "
   ''' <summary>
   ''' {0} is the LORRIRIA_ASST2 column, and {1} is the item code. {1} is used both as a quoted literal
   ''' and as a suffix of the alias At2_CNT{1}, so it must be valid inside an identifier. For
   ''' example, with code 003 the alias is At2_CNT003 and it matches ITEM_CD '003'. sqlColAST2_2
   ''' must be given the same code, or its alias will not exist.
   ''' </summary>
   Public Const sqlSel_Asst2_Join = "" _
   & "       LEFT JOIN MTM_ASST2_CNT AS At2_CNT{1}" _
   & "    ON '{1}'                    = At2_CNT{1}.ITEM_CD" _
   & "                                                AND i.{0}                   = At2_CNT{1}.CNT_CD" _
   & ""

#Region "CBヘッダー"
   ''' <summary>
   ''' {1} follows the child count and must yield the eight titles for the c1, c2, c7 and c8
   ''' name/short-name pairs. {0} follows the miscarriage flag and must yield the three CB_CHK
   ''' titles. Each must begin with a comma.
   ''' </summary>
   Public Const excel_HeaderCB As String = _
   "患者番号,入退院歴番号,科歴番号,分娩日,分娩時年齢,分娩時月齢,在胎週数,在胎日数,児数{1}," & _
   "出血量,帝王切開区分,早産フラグ,流産フラグ{0},備考"
#End Region
   ''' <summary>
   ''' Returns one row per delivery record of each searched department history. The four division
   ''' columns look up MTM_CB_DIV_CNT with fixed ITEM_CD values: CB_DIV1 uses '1', CB_DIV2 uses '2',
   ''' CB_DIV3 uses '7' and CB_DIV4 uses '8'. The aliases c1, c2, c7 and c8 follow those item codes,
   ''' not the column numbers.
   ''' </summary>
   Public Const sqlCB As String = _
   " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO," _
   & " RTRIM(CONVERT(char, i.CB_DT , 111)) " _
   & " AS CB_DT" _
   & ",i.CB_AGE,i.CB_MONTH_AGE,i.GESTATIONAL_WEEK_COUNT," _
   & "i.GESTATIONAL_DAY_COUNT,i.CHD_COUNT," _
   & "c1.CNT_NM, c1.CNT_RNM,c2.CNT_NM, c2.CNT_RNM" _
   & ",c7.CNT_NM, c7.CNT_RNM,c8.CNT_NM, c8.CNT_RNM" _
   & ",i.BLEEDING_VOLUME,MTM_CAESAREAN_OPERATION.CHK_NM" _
   & ",CASE i.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" _
   & ",CASE i.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" _
   & ",CASE i.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM" _
   & ",CASE i.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM" _
   & ",CASE i.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM" _
   & ",i.REMARKS" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_CB AS i             ON w.PATIENT_NO				= i.PATIENT_NO" _
   & "                                   AND w.HSP_HISTORY_NO			= i.HSP_HISTORY_NO" _
   & "                                   AND w.CH_NO					= i.CH_NO" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c1     ON i.CB_DIV1					= c1.CNT_CD" _
   & "                                   AND c1.ITEM_CD				= '1'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c2     ON i.CB_DIV2					= c2.CNT_CD" _
   & "                                   AND c2.ITEM_CD				= '2'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c7     ON i.CB_DIV3					= c7.CNT_CD" _
   & "                                   AND c7.ITEM_CD				= '7'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c8     ON i.CB_DIV4					= c8.CNT_CD" _
   & "                                   AND c8.ITEM_CD				= '8'" _
   & " LEFT JOIN MTM_CAESAREAN_OPERATION  ON i.CAESAREAN_OPE_CD		= MTM_CAESAREAN_OPERATION.CHK_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER" _
   & ""

#Region "CBCHヘッダー"
   ''' <summary>
   ''' {0} follows the stillbirth flag and must give the five CHD_CB_CHK titles. {1} must give the
   ''' eight titles of the c3 to c6 name/short-name pairs. The filled order must match the select
   ''' list, where the checks come before the pairs.
   ''' </summary>
   Public Const excel_HeaderCBCH As String = _
   "患者番号,入退院歴番号,科歴番号,分娩児連番,子性別,分娩日,分娩時刻,血液型,Ｒｈ,新生児番号,患者番号,新生児身長," & _
   "新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産{0}{1},備考,死産番号,死産日,死産時刻,週数," & _
   "死産場所,死産場所(略称),剖検有無,剖検番号,人工中絶有無,母体合併症有無,コメント"
#End Region
   ''' <summary>
   ''' Returns one row per child of each delivery, ordered by OUT_ORDER and then CB_SERIAL_NO. The
   ''' stillbirth record is joined on all four keys, including CB_SERIAL_NO, so it lines up with its
   ''' own child. Without such a record, the stillbirth cells are empty. Child patterns CB_PTN1 to
   ''' CB_PTN4 use ITEM_CD '3' to '6', so they never collide with the mother's items in sqlCB.
   ''' </summary>
   Public Const sqlCBCH As String = _
   " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CB_SERIAL_NO" _
   & ",MTM_CB_GENDER.GENDER_NM," _
   & " RTRIM(CONVERT(char, i.CHD_CB_DT , 111)) " _
   & " AS CHD_CB_DT," _
   & "i.CHD_CB_TIME" _
   & ",MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,i.NEWBORN_NO,i.CHD_PATIENT_NO" _
   & ",i.NEWBORN_STATURE,i.NEWBORN_WEIGHT,a1.APGARSCORE AS APGARSCORE1,a5.APGARSCORE AS APGARSCORE5" _
   & ",CASE i.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM" _
   & ",CASE i.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM" _
   & ",CASE i.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM" _
   & ",CASE i.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM" _
   & ",CASE i.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM" _
   & ",CASE i.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM" _
   & ",CASE i.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM" _
   & ",CASE i.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM" _
   & ",c3.CNT_NM, c3.CNT_RNM,c4.CNT_NM, c4.CNT_RNM" _
   & ",c5.CNT_NM, c5.CNT_RNM,c6.CNT_NM, c6.CNT_RNM" _
   & ",i.CHD_REMARKS,sb.SB_NO," _
   & " RTRIM(CONVERT(char, sb.SB_DT , 111)) " _
   & " AS SB_DT," _
   & "sb.SB_TIME" _
   & ",sb.WEEK_COUNT,MTM_CB_SB_LCT.SB_LCT_NM,MTM_CB_SB_LCT.SB_LCT_RNM" _
   & ",CASE sb.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_AUTOPSY_CHK" _
   & ",sb.AUTOPSY_NO" _
   & ",CASE sb.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_INDUCED_ABORTION_CHK" _
   & ",CASE sb.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_MOTHER_CMPC_CHK" _
   & ",sb.REMARKS" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_CB_CHILD AS i" _
   & "       ON w.PATIENT_NO			  = i.PATIENT_NO" _
   & "                                   AND w.HSP_HISTORY_NO		  = i.HSP_HISTORY_NO" _
   & "                                   AND w.CH_NO				  = i.CH_NO" _
   & " LEFT JOIN LORRIRIA_CB_SB AS sb		   ON i.PATIENT_NO			  = sb.PATIENT_NO" _
   & "                                   AND i.HSP_HISTORY_NO		  = sb.HSP_HISTORY_NO" _
   & "                                   AND i.CH_NO				  = sb.CH_NO" _
   & "                                   AND i.CB_SERIAL_NO		  = sb.CB_SERIAL_NO" _
   & " LEFT JOIN MTM_CB_GENDER            ON i.GENDER_CD		      = MTM_CB_GENDER.GENDER_CD" _
   & " LEFT JOIN MTM_BLOODTYPE			   ON i.CHD_BLOODTYPE_CD      = MTM_BLOODTYPE.BLOODTYPE_CD" _
   & " LEFT JOIN MTM_RH				   ON i.CHD_RH_CD			  = MTM_RH.RH_CD" _
   & " LEFT JOIN MTM_CB_APGARSCORE AS a1  ON i.APGARSCORE_1MIN       = a1.APGARSCORE_CD" _
   & " LEFT JOIN MTM_CB_APGARSCORE AS a5  ON i.APGARSCORE_5MIN       = a5.APGARSCORE_CD" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c3     ON i.CB_PTN1			      = c3.CNT_CD" _
   & "                                   AND c3.ITEM_CD			  = '3'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c4     ON i.CB_PTN2				  = c4.CNT_CD" _
   & "                                   AND c4.ITEM_CD			  = '4'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c5     ON i.CB_PTN3				  = c5.CNT_CD" _
   & "                                   AND c5.ITEM_CD			  = '5'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c6     ON i.CB_PTN4				  = c6.CNT_CD" _
   & "                                   AND c6.ITEM_CD			  = '6'" _
   & " LEFT JOIN MTM_CB_SB_LCT            ON sb.SB_LCT				  = MTM_CB_SB_LCT.SB_LCT_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.CB_SERIAL_NO" _
   & ""

#Region "救命ヘッダー"
   ''' <summary>
   ''' Titles for sqlEMERGENCY in select-list order. The severity takes a single cell because only
   ''' its name is selected.
   ''' </summary>
   Public Const excel_HeaderE As String = _
   " 患者番号,入退院歴番号,科歴番号,救命救急連番,入法,入法(略称),入室日,入室時刻,入室時年齢,入室時月齢,入室時日齢,出法," & _
   "出法(略称),退室日,退室時刻,退室時年齢,退室時月齢,退室時日齢,重症区分,在室日数,救命所要時間"
#End Region
   ''' <summary>
   ''' Lists emergency-care stays of each searched department history, ordered by OUT_ORDER and then
   ''' EMERGENCY_SERIAL_NO. Entry and leaving dates are formatted yyyy/mm/dd. Method and severity
   ''' names come through LEFT JOINs.
   ''' </summary>
   Public Const sqlEMERGENCY As String = _
   " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.EMERGENCY_SERIAL_NO" _
   & ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_NM,MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM," _
   & " RTRIM(CONVERT(char, i.ENTERING_DT , 111)) " _
   & " AS ENTERING_DT," _
   & "i.ENTERING_TIME,i.ENTERING_AGE,i.ENTERING_MONTH_AGE,i.ENTERING_DAY_AGE" _
   & ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_NM,MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM," _
   & " RTRIM(CONVERT(char, i.LEAVING_DT , 111)) " _
   & " AS LEAVING_DT," _
   & "i.LEAVING_TIME,i.LEAVING_AGE,i.LEAVING_MONTH_AGE,i.LEAVING_DAY_AGE" _
   & ",MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM,i.IN_ROOM_DAYS,i.MED_REQUIRED_TIME" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_EMERGENCY AS i" _
   & "      ON w.PATIENT_NO      = i.PATIENT_NO" _
   & "                                   AND w.HSP_HISTORY_NO  = i.HSP_HISTORY_NO" _
   & "                                   AND w.CH_NO           = i.CH_NO" _
   & " LEFT JOIN MTM_EMERGENCY_IN_METHOD  ON i.IN_METHOD_CD	= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" _
   & " LEFT JOIN MTM_EMERGENCY_OUT_METHOD ON i.OUT_METHOD_CD	= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" _
   & " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV ON i.SEVERE_CD		= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.EMERGENCY_SERIAL_NO" _
   & ""

#Region "パスヘッダー"
   ''' <summary>
   ''' Titles for sqlPATH in select-list order.
   ''' </summary>
   Public Const excel_HeaderP As String = _
   "患者番号,入退院歴番号,科歴番号,パス連番,パスコード,パス名,適用開始日,適用終了日,指示医師名,バリアンス日," & _
   "バリアンス有無,バリアンス種類,理由１,理由２,理由３,理由４,コメント"
#End Region
   ''' <summary>
   ''' Lists the care paths of each searched department history, ordered by OUT_ORDER and then
   ''' PATH_SERIAL_NO. VARIANCE_DAY is formatted as a yyyy/mm/dd date like the start and end dates.
   ''' The four reasons reuse MTM_VARIANCE_REASON under the aliases v1 to v4. Any code without a
   ''' master row leaves its cell empty.
   ''' </summary>
   Public Const sqlPATH As String = _
   " SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.PATH_SERIAL_NO,i.PATH_CD,p.PATH_NM," _
   & " RTRIM(CONVERT(char, i.START_DT , 111)) " _
   & " AS START_DT," _
   & " RTRIM(CONVERT(char, i.END_DT , 111)) " _
   & " AS END_DT," _
   & "x.STAFF_NM," _
   & " RTRIM(CONVERT(char, i.VARIANCE_DAY , 111)) " _
   & " AS VARIANCE_DAY," _
   & "vc.VARIANCE_CHK_NM,vt.VARIANCE_TYPE_NM" _
   & ",v1.REASON_NM,v2.REASON_NM,v3.REASON_NM,v4.REASON_NM" _
   & ",i.REMARKS" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & " INNER JOIN LORRIRIA_PATH			  AS i	ON w.PATIENT_NO		= i.PATIENT_NO" _
   & "                                    AND w.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
   & "                                    AND w.CH_NO			= i.CH_NO" _
   & " LEFT JOIN MTM_PATH			  AS p	ON i.PATH_CD		= p.PATH_CD" _
   & " LEFT JOIN XTM_STAFF			  AS x	ON i.DOCTOR_CD		= x.STAFF_CD" _
   & " LEFT JOIN MTM_VARIANCE_CHK	  AS vc ON i.CHK_CD			= vc.VARIANCE_CHK_CD" _
   & " LEFT JOIN MTM_VARIANCE_TYPE	  AS vt ON i.TYPE_CD		= vt.VARIANCE_TYPE_CD" _
   & " LEFT JOIN MTM_VARIANCE_REASON AS v1	ON i.REASON1_CD		= v1.REASON_CD" _
   & " LEFT JOIN MTM_VARIANCE_REASON AS v2	ON i.REASON2_CD		= v2.REASON_CD" _
   & " LEFT JOIN MTM_VARIANCE_REASON AS v3	ON i.REASON3_CD		= v3.REASON_CD" _
   & " LEFT JOIN MTM_VARIANCE_REASON AS v4	ON i.REASON4_CD		= v4.REASON_CD" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER,i.PATH_SERIAL_NO" _
   & ""

#Region "監査ヘッダー"
   ''' <summary>
   ''' {0} must give four comma-prefixed titles per inspection code in the same order as the
   ''' sqlFld_INSPECT fragments: three checks and then the doctor name.
   ''' </summary>
   Public Const excel_HeaderINS As String = _
   "患者番号,入退院歴番号,科歴番号,監査日１,監査日２,監査日３,監査完了フラグ,監査完了日,監査人名{0}"
#End Region
   ''' <summary>
   ''' {0} takes one sqlFld_INSPECT fragment per inspection code, and {1} takes the matching
   ''' sqlSel_Inspect_Join fragments. {1} sits after the LORRIRIA_INSPECT join, so that the alias i
   ''' exists. The three dates and the finishing date are formatted yyyy/mm/dd, and the auditor name
   ''' comes from XTM_STAFF.
   ''' </summary>
   Public Const sqlINSPECT As String = "" _
   & "SELECT" _
   & " i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO," _
   & " RTRIM(CONVERT(char, i.INSPECT1_DT , 111)) " _
   & " AS INSPECT1_DT," _
   & " RTRIM(CONVERT(char, i.INSPECT2_DT , 111)) " _
   & " AS INSPECT2_DT," _
   & " RTRIM(CONVERT(char, i.INSPECT3_DT , 111)) " _
   & " AS INSPECT3_DT" _
   & ",CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS FINISHING_FLG_NM" _
   & "," _
   & " RTRIM(CONVERT(char, i.INSPECT_FINISHING_DT , 111)) " _
   & " AS INSPECT_FINISHING_DT" _
   & ",XTM_STAFF.STAFF_NM {0}" _
   & " FROM" _
   & " MTW_SEARCH_WORK   AS w" _
   & "       INNER JOIN LORRIRIA_INSPECT AS i" _
   & "                         ON w.PATIENT_NO                      = i.PATIENT_NO" _
   & "                                                          AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" _
   & "                                                          AND w.CH_NO                           = i.CH_NO" _
   & "        LEFT JOIN XTM_STAFF                                ON i.AUDITOR_CD                      = XTM_STAFF.STAFF_CD" _
   & " {1}" _
   & " WHERE w.HOST_NM = @HOST_NM" _
   & " ORDER BY w.OUT_ORDER" _
   & ""
   ''' <summary>
   ''' {0} is an inspection code and also the suffix of the columns and the staff alias. For
   ''' example, 2 gives INSPECT2_1 to INSPECT2_3 as CHK labels and s2.STAFF_NM. The alias s2 exists
   ''' only if sqlSel_Inspect_Join was placed into {1} with the same code.
   ''' </summary>
   Public Const sqlFld_INSPECT As String = _
   ",CASE i.INSPECT{0}_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT{0}_1_NM," & _
   "CASE i.INSPECT{0}_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT{0}_2_NM," & _
   "CASE i.INSPECT{0}_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT{0}_3_NM," & _
   "s{0}.STAFF_NM"
   ''' <summary>
   ''' Defines the staff alias that sqlFld_INSPECT reads. For example, 2 joins i.DOCTOR2_CD to
   ''' XTM_STAFF as s2. LEFT JOIN keeps the row when no doctor is set.
   ''' </summary>
   Public Const sqlSel_Inspect_Join = "" _
   & "       LEFT JOIN XTM_STAFF AS s{0}" _
   & "               ON i.DOCTOR{0}_CD          = s{0}.STAFF_CD" _
   & ""
#End Region

#Region "フォーマット定義"
   '項目値＋","
   Public Const excel_FreeFormat As String = ",{0},{1}"
   ''' <summary>
   ''' Two empty cells with their separators, matching the cell count of excel_FreeFormat when there
   ''' is no value pair.
   ''' </summary>
   Public Const excel_FreeFormatEmpty As String = ",,"
   ''' <summary>
   ''' A single cell, for items that output one value, such as a check column.
   ''' </summary>
   Public Const excel_FreeFormatChk As String = ",{0}"
   ''' <summary>
   ''' The single empty cell counterpart of excel_FreeFormatChk.
   ''' </summary>
   Public Const excel_FreeFormatEmptyChk As String = ","
#End Region

#Region "SELECT文フォーマット定義"

   ''' <summary>
   ''' Reads one infection name. {0} is placed inside quotes, so the code is compared as text.
   ''' </summary>
   Public Const sqlHeader_INFECTION As String = "SELECT" & " INFECTION_NM" _
& " FROM MTM_INFECTION" _
& " WHERE INFECTION_CD='{0}'" _
& ""

   ''' <summary>
   ''' Reads the admission free items that have a non-empty name. There is no ORDER BY, so row order
   ''' is not fixed. sqlHSP looks up the values of items '001' to '006' in MTM_HSP_ITM_CNT by these
   ''' ITEM_CD values.
   ''' </summary>
   Public Const sqlSel_Header_Hsp As String = "" _
& "SELECT" & " ITEM_CD,ITEM_RNM,ITEM_NM " _
& " FROM MTM_HSP_ITM" _
& " WHERE ITEM_NM <> ''" _
& ""

   ''' <summary>
   ''' Reads one medical-cost item name. {0} is inserted without quotes, so it must be a numeric
   ''' literal.
   ''' </summary>
   Public Const sqlSel_Header_Med As String = "" _
   & "SELECT" & " MED_COST_NM" _
   & " FROM MTM_MED_COST_ITM" _
   & " WHERE MED_COST_CD={0}" _
   & ""
   ''' <summary>
   ''' Reads one department name by code. {0} is quoted here, unlike sqlSel_Header_Med.
   ''' </summary>
   Public Const sqlSel_Header_DEPT As String = "" _
   & "SELECT" & " OTHER_DEPT_NM" _
   & " FROM MTM_OTHER_DEPT" _
   & " WHERE OTHER_DEPT_CD='{0}'" _
   & ""
   'CBマスタ用
   Public Const sqlSel_Header_CbDiv As String = "" _
   & "SELECT" _
   & " ITEM_CD,ITEM_NM,ITEM_RNM" _
   & " FROM MTM_CB_DIV_ITM" _
   & ""
   ''' <summary>
   ''' Reads all delivery check items, without filter or order.
   ''' </summary>
   Public Const sqlSel_Header_CbChk As String = "" _
   & "SELECT" & " ITEM_CD,ITEM_NM,ITEM_RNM" _
   & " FROM MTM_CB_CHK_ITM" _
   & ""
   ''' <summary>
   ''' Reads the supplementary items with a non-empty name, ordered by ITEM_CD.
   ''' </summary>
   Public Const sqlSel_Header_Asst1 As String = "" _
   & " SELECT" _
   & " ITEM_CD,ITEM_NM,ITEM_NM ASITEM_RNM " _
   & " FROM MTM_ASST1_ITM WHERE ITEM_NM<> '' ORDER BY ITEM_CD" _
   & ""
   ''' <summary>
   ''' Reads every supplementary-2 item, including its type and field name, ordered by OUT_DSPORDER
   ''' and then ITEM_CD. That order sets the column order of the sqlASST2 export.
   ''' </summary>
   Public Const sqlSel_Header_Asst2 As String = "" _
   & " SELECT" _
   & " ITEM_CD,ITEM_NM,ITEM_NM AS ITEM_RNM,ITEM_TYPE,SPT_FIELD_NM " _
   & " FROM MTM_ASST2_ITM ORDER BY OUT_DSPORDER,ITEM_CD" _
   & ""
   ''' <summary>
   ''' Reads every code value of every supplementary-2 item, without filter or order.
   ''' </summary>
   Public Const sqlSel_Asst2_Cnt As String = "" _
   & " SELECT" _
   & " ITEM_CD,CNT_CD,CNT_NM,CNT_RNM " _
   & " FROM MTM_ASST2_CNT" _
   & ""
   ''' <summary>
   ''' Reads the inspection items with a non-empty name, ordered by DSPORDER and then INSPECT_CD.
   ''' Each INSPECT_CD read here is a candidate {0} for sqlFld_INSPECT.
   ''' </summary>
   Public Const sqlSel_InspectMst As String = "" _
   & " SELECT" _
   & " INSPECT_CD,GRP_NM,ITEM_NM,DOCTOR_NM,CHKCOUNT " _
   & " FROM MTM_INSPECT WHERE MTM_INSPECT.ITEM_NM<> '' ORDER BY DSPORDER,INSPECT_CD" _
   & ""
   ''' <summary>
   ''' A select-list fragment that adds a column that is always NULL, which produces an empty cell
   ''' in that position.
   ''' </summary>
   Public Const sqlColNull As String = ",Null"
#End Region

End Class
