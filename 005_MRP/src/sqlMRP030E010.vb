Public NotInheritable Class sqlMRP030E010
    '[c]------------------------------------------------------------------------------------------
    Public Const excel_Header As String = " 患者番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,輸血歴有無,関連患者番号,コメント" & _
                                           ",喫煙有無,吸い始め年齢,やめた年齢,喫煙本数,喫煙年数,飲酒有無,妊娠歴有無,妊娠回数,出産歴有無,出産回数" & _
                                           ",初潮年齢,閉経年齢,初回来院日,最終来院日,最終受診科,最終受診科(略称),最終退院日,国籍,国籍(略称),出生地" & _
                                           ",出生地住所,連絡先氏名,連絡先郵便番号,連絡先住所,連絡先電話番号,連絡先続柄,連絡先続柄(略称),最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所" & _
                                           ",死亡場所,死亡場所(略称),死亡場所コメント,死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号" & _
                                           ",原死因ICD10コード,原死因病名、外因,直接死因ICD10コード,直接死因病名,院外死亡病院１コード,院外死亡病名１,院外死亡病名２コード,院外死亡病名２,コメント" & _
                                           ",{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数" & _
                                           ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" & _
                                           ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" & _
                                           ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" & _
                                           ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" & _
                                           ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

    ''' <summary>
    ''' Headings for sqlColB followed by sqlColD, 63 in all (40 + 23). There is no patient-number
    ''' heading here because sqlColB has no patient-number column. 原死因病名、外因 is a single heading: the
    ''' mark inside it is the ideographic comma, not ",", so splitting on "," leaves it whole.
    ''' Replacing it with "," would add a heading and shift every later heading one place to the
    ''' right.
    ''' </summary>
    Private Const excel_HeaderB As String = ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,輸血歴有無,関連患者番号,コメント" & _
                                           ",喫煙有無,吸い始め年齢,やめた年齢,喫煙本数,喫煙年数,飲酒有無,妊娠歴有無,妊娠回数,出産歴有無,出産回数" & _
                                           ",初潮年齢,閉経年齢,初回来院日,最終来院日,最終受診科,最終受診科(略称),最終退院日,国籍,国籍(略称),出生地" & _
                                           ",出生地住所,連絡先氏名,連絡先郵便番号,連絡先住所,連絡先電話番号,連絡先続柄,連絡先続柄(略称),最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所" & _
                                           ",死亡場所,死亡場所(略称),死亡場所コメント,死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号" & _
                                           ",原死因ICD10コード,原死因病名、外因,直接死因ICD10コード,直接死因病名,院外死亡病院１コード,院外死亡病名１,院外死亡病名２コード,院外死亡病名２,コメント"
    ''' <summary>
    ''' Headings for sqlColH, 21 in all, in the same order as its columns. {0} is a format
    ''' placeholder standing for the heading of h.BYOREKI_NO. It must be filled in before the text
    ''' is written out, or the braces appear literally as that heading.
    ''' </summary>
    Private Const excel_HeaderH As String = ",{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数"
    ''' <summary>
    ''' Headings for sqlColL, 35 in all: 9 for カルテ, 8 for サマリ and 6 each for 他１ to 他３, matching
    ''' sqlColL column for column. The count does not depend on the lending parameters, because
    ''' sqlColL keeps every column even when it is NULL.
    ''' </summary>
    Private Const excel_HeaderL As String = ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" & _
                                           ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" & _
                                           ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" & _
                                           ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" & _
                                           ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

    '[s]------------------------------------------------------------------------------------------
    Public Const sqlSel As String = "SELECT " & _
                                         " b.PATIENT_NO" & _
                                         ",b.PATIENT_NM" & _
                                         ",b.PATIENT_KNM" & _
                                         ",XTM_GENDER.GENDER_NM" & _
                                         ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" & _
                                         ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                                         ",MTM_RH.RH_NM" & _
                                         ",CASE b.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK" & _
                                         ",b.RELATION_PATIENT_NO" & _
                                         ",b.REMARKS" & _
                                         ",MTM_SMOKING_CHK.SMOKING_CHK_NM" & _
                                         ",b.SMOKING_START_AGE" & _
                                         ",b.SMOKING_END_AGE" & _
                                         ",b.SMOKING_COUNT" & _
                                         ",b.SMOKING_AGE" & _
                                         ",CASE b.DRINKING_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS DRINKING_CHK" & _
                                         ",CASE b.PREGNANCY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS PREGNANCY_CHK" & _
                                         ",b.PREGNANCY_COUNT" & _
                                         ",CASE b.CB_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CB_CHK" & _
                                         ",b.CB_COUNT" & _
                                         ",b.MENARCHE_AGE" & _
                                         ",b.MENOPAUSE_AGE" & _
                                         ", RTRIM(CONVERT(char, b.FIRSTHSPVST_DT , 111))  AS FIRSTHSPVST_DT" & _
                                         ", RTRIM(CONVERT(char, b.LASTHSPVST_DT , 111))  AS LASTHSPVST_DT" & _
                                         ",MTM_DEPT.DEPT_NM" & _
                                         ",MTM_DEPT.DEPT_RNM" & _
                                         ", RTRIM(CONVERT(char, b.LASTLEFTHSP_DT , 111))  AS LASTLEFTHSP_DT" & _
                                         ",MTM_NATIONALITY.NATIONALITY_NM" & _
                                         ",MTM_NATIONALITY.NATIONALITY_RNM" & _
                                         ",MTM_PREFECTURE.PREFECTURE_NM" & _
                                         ",b.DOMICILE_ADDRESS" & _
                                         ",b.CONTACT_PATIENT_NM" & _
                                         ",b.CONTACT_ZIP_CD" & _
                                         ",b.CONTACT_ADDRESS" & _
                                         ",b.CONTACT_TELNUMBER" & _
                                         ",MTM_RELATION.RELATION_NM" & _
                                         ",MTM_RELATION.RELATION_RNM" & _
                                         ",bc.ZIP_CD" & _
                                         ",BC_AREA.AREA_NM" & _
                                         ",BC_AREA.AREA_RNM" & _
                                         ",bc.ADDRESS_NM" & _
                                         ",MTM_DEATH_LCT.DEATH_LCT_NM" & _
                                         ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                         ",d.DEATH_LCT" & _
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
                                         ",d1.ICD10_CD" & _
                                         ",d1.DISEASE" & _
                                         ",d2.ICD10_CD" & _
                                         ",d2.DISEASE" & _
                                         ",d.DEATH_DISEASE1_CD" & _
                                         ",d.DEATH_DISEASE1" & _
                                         ",d.DEATH_DISEASE2_CD" & _
                                         ",d.DEATH_DISEASE2" & _
                                         ",d.DEATH_REMARKS" & _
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
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN l.RECORD_COUNT ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN " & _
                                          " RTRIM(CONVERT(char, l.RECORD_RECEIPT_DT , 111)) " & _
                                          " ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_STAFF.STAFF_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_LCT.KEEPLCT_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_APG.ARG_STATUS_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_APG.ARG_STATUS_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN l.SUMMARY_COUNT ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN " & _
                                          " RTRIM(CONVERT(char, l.SUMMARY_RECEIPT_DT , 111)) " & _
                                          " ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_LCT.KEEPLCT_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_STAFF.STAFF_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN " & _
                                          " RTRIM(CONVERT(char, l.SUMMARY_APPROVAL_DT , 111)) " & _
                                          " ELSE NULL END" & _
                                         ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN l.OTHER1_COUNT ELSE NULL END" & _
                                         ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN " & _
                                          " RTRIM(CONVERT(char, l.OTHER1_RECEIPT_DT , 111)) " & _
                                          " ELSE NULL END" & _
                                         ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_LCT.KEEPLCT_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN l.OTHER2_COUNT ELSE NULL END" & _
                                         ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN " & _
                                          " RTRIM(CONVERT(char, l.OTHER2_RECEIPT_DT , 111)) " & _
                                          " ELSE NULL END" & _
                                         ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_LCT.KEEPLCT_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN l.OTHER3_COUNT ELSE NULL END" & _
                                         ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN " & _
                                          " RTRIM(CONVERT(char, l.OTHER3_RECEIPT_DT , 111)) " & _
                                          " ELSE NULL END" & _
                                         ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_LCT.KEEPLCT_NM ELSE NULL END" & _
                                         ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                " FROM" & " " & _
                                    "MTW_SEARCH_WORK AS w" & _
                                    " INNER JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO " & _
                                    " LEFT JOIN LORRIRIA_DEATH     AS d       ON w.PATIENT_NO          = d.PATIENT_NO " & _
                                    " LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO " & _
                                    "                                    AND w.NEW_HSP_NO          = h.HSP_HISTORY_NO " & _
                                    " LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                                    "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                                    "                                    AND w.NEW_CH_NO           = bc.CH_NO " & _
                                    " LEFT JOIN LORRIRIA_DISEASE   AS d1      ON w.PATIENT_NO          = d1.PATIENT_NO" & _
                                    "                                    AND @FLG_ON = d1.DEATH_DISEASE_FLG " & _
                                    " LEFT JOIN LORRIRIA_DISEASE   AS d2      ON w.PATIENT_NO          = d2.PATIENT_NO" & _
                                    "                                    AND @FLG_ON = d2.DIRECT_DEATH_DISEASE_FLG " & _
                                    " LEFT JOIN LORRIRIA_LENDITM   AS l		ON w.PATIENT_NO          = l.PATIENT_NO" & _
                                    "                                    AND 0                     = l.HSP_HISTORY_NO" & _
                                    "                                    AND 0                     = l.CH_NO " & _
                                     " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                     " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                                     " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD " & _
                                     " LEFT JOIN MTM_SMOKING_CHK          ON b.SMOKING_CHK         = MTM_SMOKING_CHK.SMOKING_CHK_CD " & _
                                     " LEFT JOIN MTM_DEPT                 ON b.LASTDEPT_CD         = MTM_DEPT.DEPT_CD " & _
                                     " LEFT JOIN MTM_NATIONALITY          ON b.NATIONALITY_CD		 = MTM_NATIONALITY.NATIONALITY_CD " & _
                                     " LEFT JOIN MTM_PREFECTURE           ON b.DOMICILE_ADDRESS_CD = MTM_PREFECTURE.PREFECTURE_CD " & _
                                     " LEFT JOIN MTM_RELATION             ON b.CONTACT_RELATION    = MTM_RELATION.RELATION_CD " & _
                                     " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
                                     " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                     " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                     " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                     " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
                                     " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " & _
                                     " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " & _
                                     " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
                                     " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
                                     " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                     " LEFT JOIN XTM_STAFF               AS L1_STAFF ON l.RECORD_RECIPIENT_CD  = L1_STAFF.STAFF_CD " & _
                                     " LEFT JOIN XTM_STAFF               AS L2_STAFF ON l.SUMMARY_MAKER_CD     = L2_STAFF.STAFF_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG   ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L1_LCT   ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND l.RECORD_KEEPLCT_CD    = L1_LCT.KEEPLCT_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS L1_APG   ON @LENDITEM_M = L1_APG.LENDITEM_CD AND l.RECORD_ARG_STATUS_CD = L1_APG.ARG_STATUS_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG   ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L2_LCT   ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND l.SUMMARY_KEEPLCT_CD   = L2_LCT.KEEPLCT_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L3_MNG   ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND l.OTHER1_MNGSTATUS_CD  = L3_MNG.MNGSTATUS_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L3_LCT   ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND l.OTHER1_KEEPLCT_CD    = L3_LCT.KEEPLCT_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L4_MNG   ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND l.OTHER2_MNGSTATUS_CD  = L4_MNG.MNGSTATUS_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L4_LCT   ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND l.OTHER2_KEEPLCT_CD    = L4_LCT.KEEPLCT_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L5_MNG   ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND l.OTHER3_MNGSTATUS_CD  = L5_MNG.MNGSTATUS_CD " & _
                                     " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L5_LCT   ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND l.OTHER3_KEEPLCT_CD    = L5_LCT.KEEPLCT_CD" & _
                                " WHERE" & " " & _
                                   "w.HOST_NM = @HOST_NM" & _
                                " ORDER BY" & " " & _
                                    "w.OUT_ORDER"
    Private Const sqlColB As String = _
                                     ",b.PATIENT_NM" & _
                                     ",b.PATIENT_KNM" & _
                                     ",XTM_GENDER.GENDER_NM" & _
                                     ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" & _
                                     ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                                     ",MTM_RH.RH_NM" & _
                                     ",CASE b.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK" & _
                                     ",b.RELATION_PATIENT_NO" & _
                                     ",b.REMARKS" & _
                                     ",MTM_SMOKING_CHK.SMOKING_CHK_NM" & _
                                     ",b.SMOKING_START_AGE" & _
                                     ",b.SMOKING_END_AGE" & _
                                     ",b.SMOKING_COUNT" & _
                                     ",b.SMOKING_AGE" & _
                                     ",CASE b.DRINKING_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS DRINKING_CHK" & _
                                     ",CASE b.PREGNANCY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS PREGNANCY_CHK" & _
                                     ",b.PREGNANCY_COUNT" & _
                                     ",CASE b.CB_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CB_CHK" & _
                                     ",b.CB_COUNT" & _
                                     ",b.MENARCHE_AGE" & _
                                     ",b.MENOPAUSE_AGE" & _
                                     ", RTRIM(CONVERT(char, b.FIRSTHSPVST_DT , 111))  AS FIRSTHSPVST_DT" & _
                                     ", RTRIM(CONVERT(char, b.LASTHSPVST_DT , 111))  AS LASTHSPVST_DT" & _
                                     ",MTM_DEPT.DEPT_NM" & _
                                     ",MTM_DEPT.DEPT_RNM" & _
                                     ", RTRIM(CONVERT(char, b.LASTLEFTHSP_DT , 111))  AS LASTLEFTHSP_DT" & _
                                     ",MTM_NATIONALITY.NATIONALITY_NM" & _
                                     ",MTM_NATIONALITY.NATIONALITY_RNM" & _
                                     ",MTM_PREFECTURE.PREFECTURE_NM" & _
                                     ",b.DOMICILE_ADDRESS" & _
                                     ",b.CONTACT_PATIENT_NM" & _
                                     ",b.CONTACT_ZIP_CD" & _
                                     ",b.CONTACT_ADDRESS" & _
                                     ",b.CONTACT_TELNUMBER" & _
                                     ",MTM_RELATION.RELATION_NM" & _
                                     ",MTM_RELATION.RELATION_RNM" & _
                                     ",bc.ZIP_CD" & _
                                     ",BC_AREA.AREA_NM" & _
                                     ",BC_AREA.AREA_RNM" & _
                                     ",bc.ADDRESS_NM"
    ''' <summary>
    ''' Death columns, 23 in all, from d, d1 and d2. d1 and d2 are the same disease table joined on
    ''' different flags, so both pairs come out named ICD10_CD and DISEASE. A patient with no death
    ''' row still appears in the output, because d is a left join, but every column here is NULL for
    ''' that patient.
    ''' </summary>
    Private Const sqlColD As String = ",MTM_DEATH_LCT.DEATH_LCT_NM" & _
                                      ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                      ",d.DEATH_LCT" & _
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
                                      ",d1.ICD10_CD" & _
                                      ",d1.DISEASE" & _
                                      ",d2.ICD10_CD" & _
                                      ",d2.DISEASE" & _
                                      ",d.DEATH_DISEASE1_CD" & _
                                      ",d.DEATH_DISEASE1" & _
                                      ",d.DEATH_DISEASE2_CD" & _
                                      ",d.DEATH_DISEASE2" & _
                                      ",d.DEATH_REMARKS"
    ''' <summary>
    ''' Columns for the admission picked by w.NEW_HSP_NO, 21 in all. HSP_DAYS is read as stored, not
    ''' computed here. Every column is NULL when no LORRIRIA_HSP row matches.
    ''' </summary>
    Private Const sqlColH As String = ",h.BYOREKI_NO" & _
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
                                      ",h.HSP_DAYS"
    ''' <summary>
    ''' Opening of a lending CASE, one constant per unit parameter. A column is built as opening +
    ''' expression + sqlCASE_UNIT_E. For example, sqlCASE_UNIT_M &amp; "l.RECORD_COUNT" &amp;
    ''' sqlCASE_UNIT_E gives the first column of sqlColL. The leading comma is part of the fragment,
    ''' so the result can be appended straight to a column list.
    ''' </summary>
    Private Const sqlCASE_UNIT_M As String = ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN "
    Private Const sqlCASE_UNIT_S As String = ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN "
    Private Const sqlCASE_UNIT_1 As String = ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN "
    Private Const sqlCASE_UNIT_2 As String = ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN "
    Private Const sqlCASE_UNIT_3 As String = ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN "
    ''' <summary>
    ''' Closing of a lending CASE. It starts with a space because it is appended directly after the
    ''' expression: "l.RECORD_COUNT" &amp; sqlCASE_UNIT_E gives "l.RECORD_COUNT ELSE NULL END".
    ''' Without the space it would read "l.RECORD_COUNTELSE NULL END", and the statement would not
    ''' parse. No AS alias follows, so a column built this way has no name in the result set, like
    ''' every column in sqlColL, and can be told apart only by its position.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END"
    Private Const sqlColL As String = ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN l.RECORD_COUNT ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN " & _
                                                                                        " RTRIM(CONVERT(char, l.RECORD_RECEIPT_DT , 111)) " & _
                                                                                        " ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_STAFF.STAFF_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_LCT.KEEPLCT_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_APG.ARG_STATUS_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN L1_APG.ARG_STATUS_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN l.SUMMARY_COUNT ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN " & _
                                                                                        " RTRIM(CONVERT(char, l.SUMMARY_RECEIPT_DT , 111)) " & _
                                                                                        " ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_LCT.KEEPLCT_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN L2_STAFF.STAFF_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN " & _
                                                                                        " RTRIM(CONVERT(char, l.SUMMARY_APPROVAL_DT , 111)) " & _
                                                                                        " ELSE NULL END" & _
                                           ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN l.OTHER1_COUNT ELSE NULL END" & _
                                           ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN " & _
                                                                                        " RTRIM(CONVERT(char, l.OTHER1_RECEIPT_DT , 111)) " & _
                                                                                        " ELSE NULL END" & _
                                           ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_LCT.KEEPLCT_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN L3_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN l.OTHER2_COUNT ELSE NULL END" & _
                                           ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN " & _
                                                                                        " RTRIM(CONVERT(char, l.OTHER2_RECEIPT_DT , 111)) " & _
                                                                                        " ELSE NULL END" & _
                                           ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_LCT.KEEPLCT_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN L4_LCT.KEEPLCT_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN l.OTHER3_COUNT ELSE NULL END" & _
                                           ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN " & _
                                                                                        " RTRIM(CONVERT(char, l.OTHER3_RECEIPT_DT , 111)) " & _
                                                                                        " ELSE NULL END" & _
                                           ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_MNG.MNGSTATUS_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_MNG.MNGSTATUS1_RNM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_LCT.KEEPLCT_NM ELSE NULL END" & _
                                           ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN L5_LCT.KEEPLCT_RNM ELSE NULL END"

    Private Const sqlTblTarn As String = " INNER JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO " & _
                                         " LEFT JOIN LORRIRIA_DEATH     AS d       ON w.PATIENT_NO          = d.PATIENT_NO " & _
                                         " LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO " & _
                                         "                                    AND w.NEW_HSP_NO          = h.HSP_HISTORY_NO " & _
                                         " LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                                         "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                                         "                                    AND w.NEW_CH_NO           = bc.CH_NO " & _
                                         " LEFT JOIN LORRIRIA_DISEASE   AS d1      ON w.PATIENT_NO          = d1.PATIENT_NO" & _
                                         "                                    AND @FLG_ON = d1.DEATH_DISEASE_FLG " & _
                                         " LEFT JOIN LORRIRIA_DISEASE   AS d2      ON w.PATIENT_NO          = d2.PATIENT_NO" & _
                                         "                                    AND @FLG_ON = d2.DIRECT_DEATH_DISEASE_FLG " & _
                                         " LEFT JOIN LORRIRIA_LENDITM   AS l		ON w.PATIENT_NO          = l.PATIENT_NO" & _
                                         "                                    AND 0                     = l.HSP_HISTORY_NO" & _
                                         "                                    AND 0                     = l.CH_NO"
    ''' <summary>
    ''' Lookup masters for sqlColB. The last join reads bc, so this text must come after sqlTblTarn.
    ''' All joins here are left joins: a code missing from its master yields a NULL name and does
    ''' not drop the row.
    ''' </summary>
    Private Const sqlTblB As String = _
     "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
     " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
     " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD " & _
     " LEFT JOIN MTM_SMOKING_CHK          ON b.SMOKING_CHK         = MTM_SMOKING_CHK.SMOKING_CHK_CD " & _
     " LEFT JOIN MTM_DEPT                 ON b.LASTDEPT_CD         = MTM_DEPT.DEPT_CD " & _
     " LEFT JOIN MTM_NATIONALITY          ON b.NATIONALITY_CD		 = MTM_NATIONALITY.NATIONALITY_CD " & _
     " LEFT JOIN MTM_PREFECTURE           ON b.DOMICILE_ADDRESS_CD = MTM_PREFECTURE.PREFECTURE_CD " & _
     " LEFT JOIN MTM_RELATION             ON b.CONTACT_RELATION    = MTM_RELATION.RELATION_CD " & _
     " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"
    ''' <summary>
    ''' Masters for sqlColD, keyed on d. They rely on the d alias defined in sqlTblTarn.
    ''' </summary>
    Private Const sqlTblD As String = _
           "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
           " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
           " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"
    ''' <summary>
    ''' Masters for sqlColH, keyed on h. XTM_STAFF is joined here as H_STAFF and again as L1_STAFF
    ''' and L2_STAFF in sqlTblL, so each use needs its own alias.
    ''' </summary>
    Public Const sqlTblH As String = _
           "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
           " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " & _
           " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " & _
           " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
           " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
           " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD"

    Private Const sqlTblL As String = _
              "  LEFT JOIN XTM_STAFF               AS L1_STAFF ON l.RECORD_RECIPIENT_CD  = L1_STAFF.STAFF_CD " & _
              " LEFT JOIN XTM_STAFF               AS L2_STAFF ON l.SUMMARY_MAKER_CD     = L2_STAFF.STAFF_CD " & _
              " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG   ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD " & _
              " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L1_LCT   ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND l.RECORD_KEEPLCT_CD    = L1_LCT.KEEPLCT_CD " & _
              " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS L1_APG   ON @LENDITEM_M = L1_APG.LENDITEM_CD AND l.RECORD_ARG_STATUS_CD = L1_APG.ARG_STATUS_CD " & _
              " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG   ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD " & _
              " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L2_LCT   ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND l.SUMMARY_KEEPLCT_CD   = L2_LCT.KEEPLCT_CD " & _
              " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L3_MNG   ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND l.OTHER1_MNGSTATUS_CD  = L3_MNG.MNGSTATUS_CD " & _
              " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L3_LCT   ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND l.OTHER1_KEEPLCT_CD    = L3_LCT.KEEPLCT_CD " & _
              " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L4_MNG   ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND l.OTHER2_MNGSTATUS_CD  = L4_MNG.MNGSTATUS_CD " & _
              " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L4_LCT   ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND l.OTHER2_KEEPLCT_CD    = L4_LCT.KEEPLCT_CD " & _
              " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L5_MNG   ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND l.OTHER3_MNGSTATUS_CD  = L5_MNG.MNGSTATUS_CD " & _
              " LEFT JOIN MTM_LENDITEM_KEEPLCT    AS L5_LCT   ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND l.OTHER3_KEEPLCT_CD    = L5_LCT.KEEPLCT_CD"
    '[e]------------------------------------------------------------------------------------------

End Class
