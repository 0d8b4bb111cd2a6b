Public NotInheritable Class sqlMSR000C010

#Region "項目"
    ' 患者検索
    Public Const itmB_PATIENT_NO As String = "QUAVOTEC_BASICINFO.PATIENT_NO"  '患者番号
    '↓20120516
    Public Const itmB_PATIENT_NM As String = "QUAVOTEC_BASICINFO.PATIENT_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_NM"  '患者氏名
    ''' <summary>
    ''' Like itmB_PATIENT_NM above, the text names three columns, PATIENT_KNM, PREVIOUS1_KNM and
    ''' PREVIOUS2_KNM, joined by the literal marker /SEPARATOR/. Taken whole it is not a valid
    ''' column reference, so it has to be split on that marker before any part is placed in SQL.
    ''' </summary>
    Public Const itmB_PATIENT_KNM As String = "QUAVOTEC_BASICINFO.PATIENT_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_KNM"  '患者氏名カナ
    '↑20120516
    Public Const itmB_GENDER_CD As String = "QUAVOTEC_BASICINFO.GENDER_CD"  '性別
    ''' <summary>
    ''' QUAVOTEC_BASICINFO is the root of the FROM clause in selSEARCH_SELECT, so its columns are in
    ''' scope in every statement built on that template. Conditions on these items need no join
    ''' fragment. Unlike LORRIRIA_HSP and LORRIRIA_CH columns, they are never NULL just because an
    ''' outer join found no row.
    ''' </summary>
    Public Const itmB_BIRTH_DT As String = "QUAVOTEC_BASICINFO.BIRTH_DT"  '生年月日
    ''' <summary>
    ''' An expression, not a column. In SQL Server, CONVERT with style 111 renders a date as the ten
    ''' characters yyyy/mm/dd. SUBSTRING from position 6 for 5 characters returns characters 6 to
    ''' 10, which are the mm/dd part. The result is text, so any comparison with it is textual and
    ''' needs the same zero-padded mm/dd form on the other side. A NULL birth date gives NULL, which
    ''' satisfies no comparison.
    ''' </summary>
    Public Const itmB_BIRTH_MD As String = "substring(convert(varchar,QUAVOTEC_BASICINFO.BIRTH_DT,111),6,5)"  '生年月日（月日）
    Public Const itmB_BLOODTYPE_CD As String = "QUAVOTEC_BASICINFO.BLOODTYPE_CD"  '血液型
    Public Const itmB_RH_CD As String = "QUAVOTEC_BASICINFO.RH_CD"  'Rh
    Public Const itmB_BLOOD_TRAN_CHK As String = "QUAVOTEC_BASICINFO.BLOOD_TRAN_CHK"  '輸血
    Public Const itmB_RELATION_PATIENT_NO As String = "QUAVOTEC_BASICINFO.RELATION_PATIENT_NO"  '新旧ID
    Public Const itmB_NATIONALITY_CD As String = "QUAVOTEC_BASICINFO.NATIONALITY_CD"  '国籍
    Public Const itmB_DOMICILE_ADDRESS_CD As String = "QUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD"  '本籍地コード
    Public Const itmB_DOMICILE_ADDRESS As String = "QUAVOTEC_BASICINFO.DOMICILE_ADDRESS"  '本籍地
    Public Const itmB_SMOKING_CHK As String = "QUAVOTEC_BASICINFO.SMOKING_CHK"  '喫煙
    Public Const itmB_DRINKING_CHK As String = "QUAVOTEC_BASICINFO.DRINKING_CHK"  '飲酒
    Public Const itmB_PREGNANCY_CHK As String = "QUAVOTEC_BASICINFO.PREGNANCY_CHK"  '妊娠
    Public Const itmB_CB_CHK As String = "QUAVOTEC_BASICINFO.CB_CHK"  '分娩
    Public Const itmB_REMARKS As String = "QUAVOTEC_BASICINFO.REMARKS"  '備考
    Public Const itmB_FIRSTHSPVST_DT As String = "QUAVOTEC_BASICINFO.FIRSTHSPVST_DT"  '初回入院年月日
    Public Const itmB_LASTHSPVST_DT As String = "QUAVOTEC_BASICINFO.LASTHSPVST_DT"  '最終入院年月日
    Public Const itmB_LASTDEPT_CD As String = "QUAVOTEC_BASICINFO.LASTDEPT_CD"  '最終退院科
    Public Const itmB_LASTLEFTHSP_DT As String = "QUAVOTEC_BASICINFO.LASTLEFTHSP_DT"  '最終退院年月日
    Public Const itmB_LASTUPD_DT As String = "QUAVOTEC_BASICINFO.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmB_DATA_CAPTURE_DT As String = "QUAVOTEC_BASICINFO.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmB_NEW_REG_DT As String = "QUAVOTEC_BASICINFO.NEW_REG_DT"  '新規登録日時(X)
    ' 入院履歴検索
    Public Const itmH_BYOREKI_NO As String = "LORRIRIA_HSP.BYOREKI_NO"  '病歴番号
    ''' <summary>
    ''' Columns of LORRIRIA_HSP. In selSEARCH_SELECT this table is left-joined to QUAVOTEC_BASICINFO
    ''' on the patient number, so for a patient with no admission these columns read NULL. A plain
    ''' comparison on them then drops that patient; only an IS NULL test keeps it.
    ''' </summary>
    Public Const itmH_DEPT_CD As String = "LORRIRIA_HSP.DEPT_CD"  '科コード
    Public Const itmH_WARD_CD As String = "LORRIRIA_HSP.WARD_CD"  '病棟コード
    Public Const itmH_DOCTOR_CD As String = "LORRIRIA_HSP.DOCTOR_CD"  '担当医
    Public Const itmH_HSP_CNL_CD As String = "LORRIRIA_HSP.HSP_CNL_CD"  '申込経路
    Public Const itmH_HSP_DT As String = "LORRIRIA_HSP.HSP_DT"  '入院年月日
    Public Const itmH_OUT_HSP_DT As String = "LORRIRIA_HSP.OUT_HSP_DT"  '退院年月日
    ''' <summary>
    ''' Pairs the age-in-years column with its MONTH_AGE column through /SEPARATOR/, so it is not
    ''' one column reference and has to be split before use. The other *_AGE items whose text holds
    ''' a MONTH_AGE column have the same two-column form.
    ''' </summary>
    Public Const itmH_OUT_HSP_AGE As String = "LORRIRIA_HSP.OUT_HSP_AGE/SEPARATOR/LORRIRIA_HSP.OUT_HSP_MONTH_AGE"  '退院時年齢
    Public Const itmH_OUT_HSP_CNL_CD As String = "LORRIRIA_HSP.OUT_HSP_CNL_CD"  '移送先
    Public Const itmH_OUT_HSP_OUTCOME_CD As String = "LORRIRIA_HSP.OUT_HSP_OUTCOME_CD"  '経過コード
    Public Const itmH_HSP_DAYS As String = "LORRIRIA_HSP.HSP_DAYS"  '在院日数
    Public Const itmH_CHANGE_DEPT_CHK As String = "LORRIRIA_HSP.CHANGE_DEPT_CHK"  '他科入院
    Public Const itmH_HOLD_DEPT_CHK As String = "LORRIRIA_HSP.HOLD_DEPT_CHK"  '棟持ち
    Public Const itmH_TOTAL_MED_COST As String = "LORRIRIA_HSP.TOTAL_MED_COST"  '総医療費
    Public Const itmH_DPC_NO As String = "LORRIRIA_HSP.DPC_NO"  'DPCコード番号
    ''' <summary>
    ''' Admission part of the search key. selSEARCH_SELECT outputs ISNULL of this column, so in
    ''' MTT_SEARCH_RESULT the value 0 appears for a patient with no admission. A condition written
    ''' on this raw column still sees NULL for such a patient, not 0.
    ''' </summary>
    Public Const itmH_HSP_HISTORY_NO As String = "LORRIRIA_HSP.HSP_HISTORY_NO"  '入院履歴番号
    Public Const itmH_PLAN_EMERGENCY_CD As String = "LORRIRIA_HSP.PLAN_EMERGENCY_CD"  '緊急度
    Public Const itmH_TIME_OUT_FLG As String = "LORRIRIA_HSP.TIME_OUT_FLG"  'タイムアウト実施
    Public Const itmH_TAKE_AMBULANCE_CHK As String = "LORRIRIA_HSP.TAKE_AMBULANCE_CHK"  '搬送
    Public Const itmH_HSP_AIM_CD As String = "LORRIRIA_HSP.HSP_AIM_CD"  '入院目的コード
    Public Const itmH_HSP_FORM_CD As String = "LORRIRIA_HSP.HSP_FORM_CD"  '入院形態コード
    Public Const itmH_HSP_TIME As String = "LORRIRIA_HSP.HSP_TIME"  '入院時刻
    Public Const itmH_HSP_AGE As String = "LORRIRIA_HSP.HSP_AGE/SEPARATOR/LORRIRIA_HSP.HSP_MONTH_AGE"  '入院時年齢
    Public Const itmH_OUT_HSP_TIME As String = "LORRIRIA_HSP.OUT_HSP_TIME"  '退院時刻
    Public Const itmH_OUT_HSP_DAY_AGE As String = "LORRIRIA_HSP.OUT_HSP_DAY_AGE"  '退院時日齢
    Public Const itmH_READMISSION_FLG As String = "LORRIRIA_HSP.READMISSION_FLG"  '同一疾患再入院（退院後30日以内）
    Public Const itmH_LAST_SELF_OTHER_HSP_DIV As String = "LORRIRIA_HSP.LAST_SELF_OTHER_HSP_DIV"  '直近入院自院他院
    Public Const itmH_LAST_OUT_HSP_DT As String = "LORRIRIA_HSP.LAST_OUT_HSP_DT"  '直近退院年月日
    Public Const itmH_DISEASE_READMISSION_FLG As String = "LORRIRIA_HSP.DISEASE_READMISSION_FLG"  '同一疾患再入院（退院後1年以内）
    Public Const itmH_SAME_DISEASE_LAST_HSP_DT As String = "LORRIRIA_HSP.SAME_DISEASE_LAST_HSP_DT"  '直近同一疾患入院年月日
    Public Const itmH_CLINICAL_TRIAL_CHK As String = "LORRIRIA_HSP.CLINICAL_TRIAL_CHK"  '被験者
    Public Const itmH_HSP_INFECTION_CHK As String = "LORRIRIA_HSP.HSP_INFECTION_CHK"  '院内感染
    Public Const itmH_REMARKS As String = "LORRIRIA_HSP.REMARKS"  '備考
    ''' <summary>
    ''' {0} must be filled with the item number before use, since the string is not a valid column
    ''' name on its own. For example, 3 gives LORRIRIA_HSP.HSP_FREEITEM3.
    ''' </summary>
    Public Const itmH_HSP_FREEITEM As String = "LORRIRIA_HSP.HSP_FREEITEM{0}"  '任意記入項目
    Public Const itmH_EXCLUDE_STATISTICS_FLG As String = "LORRIRIA_HSP.EXCLUDE_STATISTICS_FLG"  '集計対象外
    Public Const itmH_LASTUPD_DT As String = "LORRIRIA_HSP.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmH_DATA_CAPTURE_DT As String = "LORRIRIA_HSP.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmH_NEW_REG_DT As String = "LORRIRIA_HSP.NEW_REG_DT"  '新規登録日時(X)
    '↓20120906
    Public Const itmH_INTRODUCED_CD As String = "LORRIRIA_HSP.INTRODUCED_CD"
    ''' <summary>
    ''' These LORRIRIA_HSP introduction and reference columns have twins on LORRIRIA_CH under the
    ''' itmC_ prefix. To test the HSP codes against a group in MTM_MED_AGENCY, use
    ''' selH_INTRODUCED_CD or selH_REFERENCE_CD; the selC_ forms test the LORRIRIA_CH columns
    ''' instead. The two can therefore give different results when an admission and its case hold
    ''' different codes.
    ''' </summary>
    Public Const itmH_INTRODUCED_NM As String = "LORRIRIA_HSP.INTRODUCED_NM"
    Public Const itmH_INTRODUCED_DOCTOR_NM As String = "LORRIRIA_HSP.INTRODUCED_DOCTOR_NM"
    Public Const itmH_REFERENCE_CD As String = "LORRIRIA_HSP.REFERENCE_CD"
    Public Const itmH_REFERENCE_NM As String = "LORRIRIA_HSP.REFERENCE_NM"
    Public Const itmH_REFERENCE_DOCTOR_NM As String = "LORRIRIA_HSP.REFERENCE_DOCTOR_NM"
    '↑20120906

    ' CH検索
    Public Const itmC_HSP_FLG As String = "LORRIRIA_CH.HSP_FLG"  '入院フラグ
    ''' <summary>
    ''' Columns of LORRIRIA_CH. It is left-joined to LORRIRIA_HSP on both patient number and
    ''' admission number. An admission with no case row gives one joined row with these columns
    ''' NULL, and an admission with several cases gives one row per case. A condition here is
    ''' therefore tested once per case row.
    ''' </summary>
    Public Const itmC_MAIN_DPM_FLG As String = "LORRIRIA_CH.MAIN_DPM_FLG"  '主科
    Public Const itmC_OUT_HSP_FLG As String = "LORRIRIA_CH.OUT_HSP_FLG"  '退院フラグ
    Public Const itmC_BYOREKI_NO As String = "LORRIRIA_CH.BYOREKI_NO"  '病歴番号
    Public Const itmC_DEPT_CD As String = "LORRIRIA_CH.DEPT_CD"  '科コード
    Public Const itmC_WARD_CD As String = "LORRIRIA_CH.WARD_CD"  '病棟コード
    Public Const itmC_DOCTOR_CD As String = "LORRIRIA_CH.DOCTOR_CD"  '主治医コード
    Public Const itmC_ZIP_CD As String = "LORRIRIA_CH.ZIP_CD"  '郵便コード
    Public Const itmC_AREA_CD As String = "LORRIRIA_CH.AREA_CD"  '地域コード
    Public Const itmC_CNR_REG_COUNT As String = "LORRIRIA_CH.CNR_REG_COUNT"  '積極的がん登録
    Public Const itmC_START_CNL_CD As String = "LORRIRIA_CH.START_CNL_CD"  '申込経路
    Public Const itmC_START_DT As String = "LORRIRIA_CH.START_DT"  '入院年月日
    Public Const itmC_END_DT As String = "LORRIRIA_CH.END_DT"  '退院年月日
    Public Const itmC_END_AGE As String = "LORRIRIA_CH.END_AGE/SEPARATOR/LORRIRIA_CH.END_MONTH_AGE"  '退院時年齢
    Public Const itmC_END_CNL_CD As String = "LORRIRIA_CH.END_CNL_CD"  '移送先
    Public Const itmC_END_OUTCOME_CD As String = "LORRIRIA_CH.END_OUTCOME_CD"  '経過コード
    ''' <summary>
    ''' A complete condition, not a column. It holds when the case's END_OUTCOME_CD is one of the
    ''' MTM_OUT_HSP_OUTCOME codes whose FIXED_CD is '3'. It goes into a WHERE clause as it stands,
    ''' with no operator or value after it. A NULL END_OUTCOME_CD, including the NULL row of an
    ''' admission without a case, never satisfies IN. Wrapping the condition in NOT does not bring
    ''' those rows back, because NOT of an unknown result is still unknown.
    ''' </summary>
    Public Const itmC_DEATH_DIV_IN As String = "LORRIRIA_CH.END_OUTCOME_CD IN (SELECT OUT_HSP_OUTCOME_CD FROM MTM_OUT_HSP_OUTCOME WHERE FIXED_CD = '3')"  '退院時経過死亡
    Public Const itmC_HSP_DAYS As String = "LORRIRIA_CH.HSP_DAYS"  '在院日数
    Public Const itmC_TOTAL_MED_COST As String = "LORRIRIA_CH.TOTAL_MED_COST"  '総医療費
    Public Const itmC_REG_STATUS_CD As String = "LORRIRIA_CH.REG_STATUS_CD"  '登録状況
    Public Const itmC_REG_FINISHED_DT As String = "LORRIRIA_CH.REG_FINISHED_DT"  '該当年月日
    Public Const itmC_REG_PERSON_CD As String = "LORRIRIA_CH.REG_PERSON_CD"  '該当者
    Public Const itmC_LASTUPD_DT As String = "LORRIRIA_CH.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmC_DATA_CAPTURE_DT As String = "LORRIRIA_CH.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    ''' <summary>
    ''' Case part of the search key. selSEARCH_SELECT writes ISNULL(LORRIRIA_CH.CH_NO,0), so a
    ''' stored key with case number 0 comes from an admission or patient with no case row. The LEND
    ''' and LENDITM templates split their own rows the same way, using 0 against greater-than-0
    ''' numbers to tell patient, admission and case records apart.
    ''' </summary>
    Public Const itmC_CH_NO As String = "LORRIRIA_CH.CH_NO"  'CH番号
    Public Const itmC_START_TIME As String = "LORRIRIA_CH.START_TIME"  '入院時刻
    Public Const itmC_START_AGE As String = "LORRIRIA_CH.START_AGE/SEPARATOR/LORRIRIA_CH.START_MONTH_AGE"  '入院時年齢
    Public Const itmC_START_DAY_AGE As String = "LORRIRIA_CH.START_DAY_AGE"  '入院時日齢
    Public Const itmC_END_TIME As String = "LORRIRIA_CH.END_TIME"  '退院時刻
    Public Const itmC_END_DAY_AGE As String = "LORRIRIA_CH.END_DAY_AGE"  '退院時日齢
    Public Const itmC_COMMENT As String = "LORRIRIA_CH.COMMENT"  'CHコメント
    Public Const itmC_PLAN_EMERGENCY_CD As String = "LORRIRIA_CH.PLAN_EMERGENCY_CD"  '緊急度
    Public Const itmC_TIME_OUT_FLG As String = "LORRIRIA_CH.TIME_OUT_FLG"  'タイムアウト実施
    Public Const itmC_TAKE_AMBULANCE_CHK As String = "LORRIRIA_CH.TAKE_AMBULANCE_CHK"  '搬送
    Public Const itmC_HSP_AIM_CD As String = "LORRIRIA_CH.HSP_AIM_CD"   '入院目的コード
    Public Const itmC_HSP_FORM_CD As String = "LORRIRIA_CH.HSP_FORM_CD"   '入院形態コード
    Public Const itmC_READMISSION_FLG As String = "LORRIRIA_CH.READMISSION_FLG"   '同一疾患再入院（退院後30日以内）
    Public Const itmC_LAST_SELF_OTHER_HSP_DIV As String = "LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV"   '直近入院自院他院
    Public Const itmC_LAST_OUT_HSP_DT As String = "LORRIRIA_CH.LAST_OUT_HSP_DT"   '直近退院年月日
    Public Const itmC_DISEASE_READMISSION_FLG As String = "LORRIRIA_CH.DISEASE_READMISSION_FLG"   '同一疾患再入院（退院後1年以内）
    Public Const itmC_SAME_DISEASE_LAST_HSP_DT As String = "LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT"   '直近同一疾患入院年月日
    Public Const itmC_BLOOD_TRAN_CHK As String = "LORRIRIA_CH.BLOOD_TRAN_CHK"   '輸血
    Public Const itmC_OPE_CHK As String = "LORRIRIA_CH.OPE_CHK"   '手術
    Public Const itmC_CLINICAL_TRIAL_CHK As String = "LORRIRIA_CH.CLINICAL_TRIAL_CHK"   '被験者
    Public Const itmC_HSP_INFECTION_CHK As String = "LORRIRIA_CH.HSP_INFECTION_CHK"   '院内感染
    Public Const itmC_OTHER_DEPT_CHK As String = "LORRIRIA_CH.OTHER_DEPT_CHK"   '他診療科受診
    Public Const itmC_FIRST_DIAGNOSIS_DT As String = "LORRIRIA_CH.FIRST_DIAGNOSIS_DT"   '初回診断日
    Public Const itmC_ADDRESS_NM As String = "LORRIRIA_CH.ADDRESS_NM"   '住所
    Public Const itmC_TELNUMBER As String = "LORRIRIA_CH.TELNUMBER"   '電話番号
    Public Const itmC_INTRODUCTION_CHK As String = "LORRIRIA_CH.INTRODUCTION_CHK"   '紹介状
    '↓20120906
    Public Const itmC_INTRODUCED_CD As String = "LORRIRIA_CH.INTRODUCED_CD"  '紹介元コード
    Public Const itmC_INTRODUCED_NM As String = "LORRIRIA_CH.INTRODUCED_NM"  '紹介元施設名
    Public Const itmC_INTRODUCED_DOCTOR_NM As String = "LORRIRIA_CH.INTRODUCED_DOCTOR_NM"  '紹介元医師名
    Public Const itmC_REFERENCE_CD As String = "LORRIRIA_CH.REFERENCE_CD"  '紹介先
    Public Const itmC_REFERENCE_NM As String = "LORRIRIA_CH.REFERENCE_NM"  '紹介先施設名
    Public Const itmC_REFERENCE_DOCTOR_NM As String = "LORRIRIA_CH.REFERENCE_DOCTOR_NM"  '紹介先医師名
    '↑20120906
    Public Const itmC_INSURANCE_CD As String = "LORRIRIA_CH.INSURANCE_CD1/SEPARATOR/LORRIRIA_CH.INSURANCE_CD2/SEPARATOR/LORRIRIA_CH.INSURANCE_CD3"   '保険1コード
    ''' <summary>
    ''' Each site column has its own constant here, whereas itmC_ALLERGY below gathers its six
    ''' columns into a single /SEPARATOR/ string.
    ''' </summary>
    Public Const itmC_INFECTION1 As String = "LORRIRIA_CH.INFECTION1"  '部位１
    Public Const itmC_INFECTION2 As String = "LORRIRIA_CH.INFECTION2"  '部位２
    Public Const itmC_INFECTION3 As String = "LORRIRIA_CH.INFECTION3"  '部位３
    Public Const itmC_INFECTION4 As String = "LORRIRIA_CH.INFECTION4"  '部位４
    Public Const itmC_INFECTION5 As String = "LORRIRIA_CH.INFECTION5"  '部位５
    Public Const itmC_INFECTION6 As String = "LORRIRIA_CH.INFECTION6"  '部位６
    Public Const itmC_OTHER_INFECTION As String = "LORRIRIA_CH.OTHER_INFECTION"  '部位その他
    '↓20120803
    Public Const itmC_ALLERGY As String = "LORRIRIA_CH.ALLERGY1/SEPARATOR/LORRIRIA_CH.ALLERGY2/SEPARATOR/LORRIRIA_CH.ALLERGY3/SEPARATOR/LORRIRIA_CH.ALLERGY4/SEPARATOR/LORRIRIA_CH.ALLERGY5/SEPARATOR/LORRIRIA_CH.ALLERGY6"  'アレルギー
    '↑20120803
    Public Const itmC_OTHER_ALLERGY As String = "LORRIRIA_CH.OTHER_ALLERGY"  'アレルギーその他
    Public Const itmC_CURRENT_JOB_CD As String = "LORRIRIA_CH.CURRENT_JOB_CD"  '現職
    Public Const itmC_PAST_JOB_CD As String = "LORRIRIA_CH.PAST_JOB_CD"  '過去職業
    Public Const itmC_REMARKS As String = "LORRIRIA_CH.REMARKS"   '備考
    ''' <summary>
    ''' These count columns sit on the LORRIRIA_CH row itself, so a condition on them works in the
    ''' main statement without a join fragment. A condition on the detail rows themselves goes
    ''' through the matching selSEARCH_LORRIRIA_ template, such as the DISEASE or OPE one.
    ''' </summary>
    Public Const itmC_DISEASE_COUNT As String = "LORRIRIA_CH.DISEASE_COUNT"  '診断数(X)
    Public Const itmC_OPE_COUNT As String = "LORRIRIA_CH.OPE_COUNT"  '手術数(X)
    Public Const itmC_CARE_COUNT As String = "LORRIRIA_CH.CARE_COUNT"  '処置数(X)
    Public Const itmC_TEST_COUNT As String = "LORRIRIA_CH.TEST_COUNT"  '検査数(X)
    Public Const itmC_ASST_ITM1_COUNT As String = "LORRIRIA_CH.ASST_ITM1_COUNT"  '任意項目（拡張）数(X)
    Public Const itmC_ASST_ITM2_COUNT As String = "LORRIRIA_CH.ASST_ITM2_COUNT"  '任意項目（K-Support)数(X)
    Public Const itmC_CB_COUNT As String = "LORRIRIA_CH.CB_COUNT"  '分娩数(X)
    Public Const itmC_EMERGENCY_COUNT As String = "LORRIRIA_CH.EMERGENCY_COUNT"  '救命救急数(X)
    Public Const itmC_MED_COST_COUNT As String = "LORRIRIA_CH.MED_COST_COUNT"  '医療費数(X)
    Public Const itmC_PATH_COUNT As String = "LORRIRIA_CH.PATH_COUNT"  '入院診療計画数(X)
    Public Const itmC_CNR_REG_EXPECTED_COUNT As String = "LORRIRIA_CH.CNR_REG_EXPECTED_COUNT"  '積極的がん登録登録予定数(X)
    Public Const itmC_EXCLUDE_STATISTICS_FLG As String = "LORRIRIA_CH.EXCLUDE_STATISTICS_FLG"  '集計対象外
    Public Const itmC_NEW_REG_DT As String = "LORRIRIA_CH.NEW_REG_DT"  '新規登録日時(X)

    ' 死亡
    Public Const itmD_DEATH_LCT_CD As String = "LORRIRIA_DEATH.DEATH_LCT_CD"  '死亡場所区分コード
    ''' <summary>
    ''' Conditions on LORRIRIA_DEATH columns fit only in the {0} of selSEARCH_LORRIRIA_DEATH, the
    ''' one subquery that has this table in its FROM. That template joins on the patient number
    ''' alone, so a death condition selects whole patients rather than particular admissions or
    ''' cases.
    ''' </summary>
    Public Const itmD_DEATH_DT As String = "LORRIRIA_DEATH.DEATH_DT"  '死亡年月日
    Public Const itmD_DEATH_DIV As String = "LORRIRIA_DEATH.DEATH_DIV"  '院外・院内死亡
    Public Const itmD_AFTER_OPE_DEATH_DIV As String = "LORRIRIA_DEATH.AFTER_OPE_DEATH_DIV"  '術後院外死亡
    Public Const itmD_DEATH_AGE As String = "LORRIRIA_DEATH.DEATH_AGE/SEPARATOR/LORRIRIA_DEATH.DEATH_MONTH_AGE"  '死亡時年齢
    Public Const itmD_AUTOPSY_CHK As String = "LORRIRIA_DEATH.AUTOPSY_CHK"  '解剖有無
    Public Const itmD_AUTOPSY_NO As String = "LORRIRIA_DEATH.AUTOPSY_NO"  '解剖番号
    ''' <summary>
    ''' Despite the 1 in its name, the text lists both DEATH_DISEASE1_CD and DEATH_DISEASE2_CD
    ''' joined by /SEPARATOR/. The next constant does the same for the two cause-name columns.
    ''' </summary>
    Public Const itmD_DEATH_DISEASE1_CD As String = "LORRIRIA_DEATH.DEATH_DISEASE1_CD/SEPARATOR/LORRIRIA_DEATH.DEATH_DISEASE2_CD"  '死因コード
    Public Const itmD_DEATH_DISEASE1 As String = "LORRIRIA_DEATH.DEATH_DISEASE1/SEPARATOR/LORRIRIA_DEATH.DEATH_DISEASE2"  '死因名
    Public Const itmD_DEATH_REMARKS As String = "LORRIRIA_DEATH.DEATH_REMARKS"  '死因備考

    ' 診断
    '↓20110317 新規
    Public Const itmD_DISEASE_DIV As String = "LORRIRIA_DISEASE.DISEASE_DIV"  '区分
    ''' <summary>
    ''' The itmD_ prefix is shared by constants for LORRIRIA_DEATH, LORRIRIA_DISEASE,
    ''' LORRIRIA_DOCTOR and the department master, so the table comes from the text, not from the
    ''' prefix. These LORRIRIA_DISEASE columns resolve only inside the {0} of
    ''' selSEARCH_LORRIRIA_DISEASE.
    ''' </summary>
    Public Const itmD_ICD10_CD As String = "LORRIRIA_DISEASE.ICD10_CD"  'ICD10コード
    Public Const itmD_ICD9_CD As String = "LORRIRIA_DISEASE.ICD9_CD"  'ICD9コード
    Public Const itmD_DISEASE As String = "LORRIRIA_DISEASE.DISEASE"  '疾患名
    Public Const itmD_DISEASE_OUTCOME_CD As String = "LORRIRIA_DISEASE.DISEASE_OUTCOME_CD"  '経過コード
    Public Const itmD_L_GRP_CD As String = "LORRIRIA_DISEASE.L_GRP_CD"  '大分類
    Public Const itmD_PLURAL_GRP_CD As String = "LORRIRIA_DISEASE.PLURAL_GRP_CD"  '複数区分
    Public Const itmD_CAUSE_GRP_CD As String = "LORRIRIA_DISEASE.CAUSE_GRP_CD"  '単独／合併区分
    Public Const itmD_ICDO_FORM_CD As String = "LORRIRIA_DISEASE.ICDO_FORM_CD"  'ICDO形態
    Public Const itmD_HSP_CHANCE_DISEASE_FLG As String = "LORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLG"  '入院契機としての疾患
    '↓20111013
    Public Const itmD_DISEASE_MED_RES_FLG1 As String = "LORRIRIA_DISEASE.DISEASE_MED_RES_FLG1"  '主要活動
    Public Const itmD_DISEASE_MED_RES_FLG2 As String = "LORRIRIA_DISEASE.DISEASE_MED_RES_FLG2"  '副次活動
    '↑20111013
    Public Const itmD_DEATH_DISEASE_FLG As String = "LORRIRIA_DISEASE.DEATH_DISEASE_FLG"  '死亡者数計数対象疾患
    Public Const itmD_DEATH_CAUSE_FLG As String = "LORRIRIA_DISEASE.DEATH_CAUSE_FLG"  '死亡状態計数対象疾患
    Public Const itmD_DIRECT_DEATH_DISEASE_FLG As String = "LORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLG"  '直接死因計数対象疾患
    Public Const itmD_CNR_REG_STATUS_CD As String = "LORRIRIA_DISEASE.CNR_REG_STATUS_CD"  'がん登録状況
    Public Const itmD_CNR_REG_EXTRACT_DT As String = "LORRIRIA_DISEASE.CNR_REG_EXTRACT_DT"  'がん登録該当年月日
    Public Const itmD_DISEASE_MNG_NO As String = "LORRIRIA_DISEASE.DISEASE_MNG_NO"  '自動採番(X)
    Public Const itmD_M_GRP_CD As String = "LORRIRIA_DISEASE.M_GRP_CD"  '中分類(X)
    Public Const itmD_GRP300_CD As String = "LORRIRIA_DISEASE.GRP300_CD"  'ICD10章(X)
    Public Const itmD_A_GRP_CD As String = "LORRIRIA_DISEASE.A_GRP_CD"  '大分類名(X)
    Public Const itmD_B_GRP_CD As String = "LORRIRIA_DISEASE.B_GRP_CD"  '中分類名(X)
    Public Const itmD_C_GRP_CD As String = "LORRIRIA_DISEASE.C_GRP_CD"  '小分類名(X)
    Public Const itmD_ICDO_FORM_NM As String = "LORRIRIA_DISEASE.ICDO_FORM_NM"  'ICD形態名(X)
    ' 入院のみ
    Public Const itmD_HSP_DISEASE_FLG As String = "LORRIRIA_DISEASE.HSP_DISEASE_FLG"  '入院時診断有：1、無：0、名称空値:0(X)
    Public Const itmD_AFTER_HSP_DISEASE_FLG As String = "LORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLG"  '入院後診断有：1、無：0、名称空値:0(X)
    ' 備考
    Public Const itmD_REMARKS1 As String = "LORRIRIA_DISEASE.REMARKS1"  '備考１
    Public Const itmD_REMARKS2 As String = "LORRIRIA_DISEASE.REMARKS2"  '備考２
    '  日付
    Public Const itmD_DIAGNOSIS_DT As String = "LORRIRIA_DISEASE.DIAGNOSIS_DT"  '診断年月日
    Public Const itmD_ONSET_DT As String = "LORRIRIA_DISEASE.ONSET_DT"  '発病年月日
    Public Const itmD_END_DT As String = "LORRIRIA_DISEASE.END_DT"  '終了年月日
    Public Const itmD_LASTUPD_DT As String = "LORRIRIA_DISEASE.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmD_DATA_CAPTURE_DT As String = "LORRIRIA_DISEASE.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmD_NEW_REG_DT As String = "LORRIRIA_DISEASE.NEW_REG_DT"  '新規登録日時(X)

    ' 手術
    Public Const itmO_OPE_DIV As String = "LORRIRIA_OPE.OPE_DIV"  '区分
    ''' <summary>
    ''' LORRIRIA_OPE columns. They are valid in the {0} of selSEARCH_LORRIRIA_OPE but not in the
    ''' main statement, because LORRIRIA_OPE is not in the FROM of selSEARCH_SELECT.
    ''' </summary>
    Public Const itmO_ICD9CM_CD As String = "LORRIRIA_OPE.ICD9CM_CD"  'ICD9CMコード
    Public Const itmO_SCORE_CD As String = "LORRIRIA_OPE.SCORE_CD"  '計数コード
    Public Const itmO_OPE_NM As String = "LORRIRIA_OPE.OPE_NM"  '手術名
    Public Const itmO_L_GRP_CD As String = "LORRIRIA_OPE.L_GRP_CD"  '大分類
    Public Const itmO_OPE_DT As String = "LORRIRIA_OPE.OPE_DT"  '実施年月日
    ''' <summary>
    ''' Same text as itmO_ANESTHESIA_DIV1 further down. Both list ANESTHESIA_DIV1 and
    ''' ANESTHESIA_DIV2 joined by /SEPARATOR/, so a condition built from either constant reaches the
    ''' same two columns.
    ''' </summary>
    Public Const itmO_ANESTHESIA_DIV_CD As String = "LORRIRIA_OPE.ANESTHESIA_DIV1/SEPARATOR/LORRIRIA_OPE.ANESTHESIA_DIV2"  '麻酔区分
    Public Const itmO_PRE_OPE_DAYS As String = "LORRIRIA_OPE.PRE_OPE_DAYS"  '術前待機日数
    Public Const itmO_AFTER_OPE_DAYS As String = "LORRIRIA_OPE.AFTER_OPE_DAYS"  '術後在院日数
    Public Const itmO_SPT_DISEASE_ICD10_CD As String = "LORRIRIA_OPE.SPT_DISEASE_ICD10_CD"  '術後病名ICD10コード
    Public Const itmO_SPT_DISEASE_NM As String = "LORRIRIA_OPE.SPT_DISEASE_NM"  '術後病名
    Public Const itmO_PLAN_EMERGENCY_CD As String = "LORRIRIA_OPE.PLAN_EMERGENCY_CD"  '緊急度
    Public Const itmO_TIME_OUT_FLG As String = "LORRIRIA_OPE.TIME_OUT_FLG"  'タイムアウト実施
    Public Const itmO_MNG_DIV As String = "LORRIRIA_OPE.MNG_DIV"  '管理区分
    Public Const itmO_MNG_NO As String = "LORRIRIA_OPE.MNG_NO"  '管理番号
    Public Const itmO_M_GRP_CD As String = "LORRIRIA_OPE.M_GRP_CD"  '中分類コード
    Public Const itmO_HSP_OPE_CD As String = "LORRIRIA_OPE.HSP_OPE_CD"  '入院期間中手術コード
    Public Const itmO_OPE_AGE As String = "LORRIRIA_OPE.OPE_AGE/SEPARATOR/LORRIRIA_OPE.OPE_MONTH_AGE"  '実施時年齢
    Public Const itmO_ASST_DIV1 As String = "LORRIRIA_OPE.ASST_DIV1"  '任意項目（汎用）（拡張）
    Public Const itmO_ASST_DIV2 As String = "LORRIRIA_OPE.ASST_DIV2"  '任意項目（汎用）（K-Support）
    Public Const itmO_OPE_COUNT_CD As String = "LORRIRIA_OPE.OPE_COUNT_CD"  '術数
    Public Const itmO_OPE_PART_CD As String = "LORRIRIA_OPE.OPE_PART_CD"  '部位
    Public Const itmO_OPE_DAY_AGE As String = "LORRIRIA_OPE.OPE_DAY_AGE"  '実施時日齢
    Public Const itmO_ASA_PS_GRP_CD As String = "LORRIRIA_OPE.ASA_PS_GRP_CD"  'ASA/PS/MR/AS
    Public Const itmO_ANESTHESIA_DIV1 As String = "LORRIRIA_OPE.ANESTHESIA_DIV1/SEPARATOR/LORRIRIA_OPE.ANESTHESIA_DIV2"  '麻酔別に計数するもの（汎用）（拡張）
    Public Const itmO_AFTER_OPE_CMPC_CHK As String = "LORRIRIA_OPE.AFTER_OPE_CMPC_CHK"  '術後合併症
    Public Const itmO_REMARKS1 As String = "LORRIRIA_OPE.REMARKS1"  '備考1
    Public Const itmO_REMARKS2 As String = "LORRIRIA_OPE.REMARKS2"  '備考2
    Public Const itmO_LASTUPD_DT As String = "LORRIRIA_OPE.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmO_DATA_CAPTURE_DT As String = "LORRIRIA_OPE.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmO_NEW_REG_DT As String = "LORRIRIA_OPE.NEW_REG_DT"  '新規登録日時(X)
    ''' <summary>
    ''' These are columns of LORRIRIA_OPE_DOCTOR, not LORRIRIA_OPE, so a condition on them works only inside
    ''' selSEARCH_LORRIRIA_OPE_DOCTOR.
    ''' </summary>
    Public Const itmO_OPE_DOCTOR_DIV As String = "LORRIRIA_OPE_DOCTOR.OPE_DOCTOR_DIV"  '医師区分(X)
    Public Const itmO_DOCTOR_CD As String = "LORRIRIA_OPE_DOCTOR.DOCTOR_CD"  '職員コード(X)

    ' 医師
    Public Const itmD_MAIN_DOCTOR_FLG As String = "LORRIRIA_DOCTOR.MAIN_DOCTOR_FLG"  '主
    ''' <summary>
    ''' LORRIRIA_DOCTOR columns, for the {0} of selSEARCH_LORRIRIA_DOCTOR. They are not the same as
    ''' itmH_DOCTOR_CD, itmC_DOCTOR_CD and itmO_DOCTOR_CD, which name the DOCTOR_CD column of
    ''' LORRIRIA_HSP, LORRIRIA_CH and LORRIRIA_OPE_DOCTOR.
    ''' </summary>
    Public Const itmD_DOCTOR_CD As String = "LORRIRIA_DOCTOR.DOCTOR_CD"  '職員コード
    Public Const itmD_DOCTOR_DIV As String = "LORRIRIA_DOCTOR.DOCTOR_DIV"  '区分

    ' 病棟
    Public Const itmW_MAIN_WARD_FLG As String = "LORRIRIA_WARD.MAIN_WARD_FLG"  '主
    ''' <summary>
    ''' LORRIRIA_WARD.WARD_CD fits the {0} of selSEARCH_LORRIRIA_WARD, as does selC_WARD_CD.
    ''' itmH_WARD_CD and itmC_WARD_CD instead read the single ward code stored on the admission and
    ''' case rows, and those need no join fragment.
    ''' </summary>
    Public Const itmW_WARD_CD As String = "LORRIRIA_WARD.WARD_CD"  '病棟コード

    ' 処置
    Public Const itmC_CARE_DIV As String = "LORRIRIA_CARE.CARE_DIV"  '区分
    ''' <summary>
    ''' The itmC_ prefix also covers LORRIRIA_CH, LORRIRIA_CB and LORRIRIA_CB_CHILD items, so these
    ''' LORRIRIA_CARE columns are told apart only by their text. They resolve inside the {0} of
    ''' selSEARCH_LORRIRIA_CARE.
    ''' </summary>
    Public Const itmC_ICD9CM_CD As String = "LORRIRIA_CARE.ICD9CM_CD"  'ICD9CMコード
    Public Const itmC_SCORE_CD As String = "LORRIRIA_CARE.SCORE_CD"  '計数コード
    Public Const itmC_CARE_NM As String = "LORRIRIA_CARE.CARE_NM"  '処置名
    Public Const itmC_CARE_DT As String = "LORRIRIA_CARE.CARE_DT"  '実施年月日
    Public Const itmC_MNG_DIV As String = "LORRIRIA_CARE.MNG_DIV"  '管理区分
    Public Const itmC_MNG_NO As String = "LORRIRIA_CARE.MNG_NO"  '管理番号
    Public Const itmC_L_GRP_CD As String = "LORRIRIA_CARE.L_GRP_CD"  '大分類(X)
    Public Const itmC_M_GRP_CD As String = "LORRIRIA_CARE.M_GRP_CD"  '中分類(X)
    Public Const itmC_HSP_OPE_CD As String = "LORRIRIA_CARE.HSP_OPE_CD"  '入院期間中手術コード(X)
    Public Const itmC_ASST_DIV As String = "LORRIRIA_CARE.ASST_DIV"  '任意項目（汎用）（拡張）
    Public Const itmC_REMARKS1 As String = "LORRIRIA_CARE.REMARKS1"  '備考1
    Public Const itmC_REMARKS2 As String = "LORRIRIA_CARE.REMARKS2"  '備考2
    ''' <summary>
    ''' Prefixed CARE_ because itmC_LASTUPD_DT and the other plain itmC_ date names already refer to
    ''' LORRIRIA_CH. VB names ignore case and must be unique within the class.
    ''' </summary>
    Public Const itmC_CARE_LASTUPD_DT As String = "LORRIRIA_CARE.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmC_CARE_DATA_CAPTURE_DT As String = "LORRIRIA_CARE.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmC_CARE_NEW_REG_DT As String = "LORRIRIA_CARE.NEW_REG_DT"  '新規登録日時(X)

    ' 検査
    Public Const itmT_TEST_DIV As String = "LORRIRIA_TEST.TEST_DIV"  '区分
    ''' <summary>
    ''' LORRIRIA_TEST columns for the {0} of selSEARCH_LORRIRIA_TEST. This group has its own itmT_
    ''' prefix, so its date items need no extra table prefix in their names, unlike the
    ''' LORRIRIA_CARE date items.
    ''' </summary>
    Public Const itmT_ICD9CM_CD As String = "LORRIRIA_TEST.ICD9CM_CD"  'ICD9CMコード
    Public Const itmT_SCORE_CD As String = "LORRIRIA_TEST.SCORE_CD"  '計数コード
    Public Const itmT_TEST_NM As String = "LORRIRIA_TEST.TEST_NM"  '検査・処置名称
    Public Const itmT_TEST_DT As String = "LORRIRIA_TEST.TEST_DT"  '実施年月日
    Public Const itmT_MNG_DIV As String = "LORRIRIA_TEST.MNG_DIV"  '管理区分
    Public Const itmT_MNG_NO As String = "LORRIRIA_TEST.MNG_NO"  '管理番号
    Public Const itmT_L_GRP_CD As String = "LORRIRIA_TEST.L_GRP_CD"  '大分類(X)
    Public Const itmT_M_GRP_CD As String = "LORRIRIA_TEST.M_GRP_CD"  '中分類(X)
    Public Const itmT_HSP_OPE_CD As String = "LORRIRIA_TEST.HSP_OPE_CD"  '入院期間中手術コード(X)
    Public Const itmT_ASST_DIV As String = "LORRIRIA_TEST.ASST_DIV"  '任意項目（汎用）（拡張）
    Public Const itmT_REMARKS1 As String = "LORRIRIA_TEST.REMARKS1"  '備考1
    Public Const itmT_REMARKS2 As String = "LORRIRIA_TEST.REMARKS2"  '備考2
    Public Const itmT_LASTUPD_DT As String = "LORRIRIA_TEST.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmT_DATA_CAPTURE_DT As String = "LORRIRIA_TEST.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmT_NEW_REG_DT As String = "LORRIRIA_TEST.NEW_REG_DT"  '新規登録日時(X)

    ' 分娩
    Public Const itmC_CB_DT As String = "LORRIRIA_CB.CB_DT"  '分娩年月日
    Public Const itmC_CB_AGE As String = "LORRIRIA_CB.CB_AGE/SEPARATOR/LORRIRIA_CB.CB_MONTH_AGE"  '分娩年齢
    ''' <summary>
    ''' Gestation is stored as a week column and a day column. Like the age pairs, both are listed
    ''' in one string with /SEPARATOR/.
    ''' </summary>
    Public Const itmC_GESTATIONAL_WEEK_COUNT As String = "LORRIRIA_CB.GESTATIONAL_WEEK_COUNT/SEPARATOR/LORRIRIA_CB.GESTATIONAL_DAY_COUNT"  '妊娠週・日数
    Public Const itmC_CHD_COUNT As String = "LORRIRIA_CB.CHD_COUNT"  '子供数
    Public Const itmC_CAESAREAN_OPE_CD As String = "LORRIRIA_CB.CAESAREAN_OPE_CD"  '帝王切開術コード
    Public Const itmC_PREMATURE_BIRTH As String = "LORRIRIA_CB.PREMATURE_BIRTH"  '早産
    Public Const itmC_MISCARRIAGE As String = "LORRIRIA_CB.MISCARRIAGE"  '流産
    ''' <summary>
    ''' Named CB_REMARKS because itmC_REMARKS already names LORRIRIA_CH.REMARKS. The LORRIRIA_CB
    ''' columns in this group fit the {0} of selSEARCH_LORRIRIA_CB.
    ''' </summary>
    Public Const itmC_CB_REMARKS As String = "LORRIRIA_CB.REMARKS"  '備考
    Public Const itmC_CB_DIV1 As String = "LORRIRIA_CB.CB_DIV1"  '任意項目
    Public Const itmC_CB_DIV2 As String = "LORRIRIA_CB.CB_DIV2"  '任意項目
    Public Const itmC_CB_DIV3 As String = "LORRIRIA_CB.CB_DIV3"  '任意項目
    Public Const itmC_CB_DIV4 As String = "LORRIRIA_CB.CB_DIV4"  '任意項目
    Public Const itmC_CB_CHK1 As String = "LORRIRIA_CB.CB_CHK1"  '双胎
    Public Const itmC_CB_CHK2 As String = "LORRIRIA_CB.CB_CHK2"  '産科処置
    Public Const itmC_CB_CHK3 As String = "LORRIRIA_CB.CB_CHK3"  '産科合併症
    Public Const itmC_CB_LASTUPD_DT As String = "LORRIRIA_CB.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmC_CB_DATA_CAPTURE_DT As String = "LORRIRIA_CB.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmC_CB_NEW_REG_DT As String = "LORRIRIA_CB.NEW_REG_DT"  '新規登録日時(X)

    ' 子供
    Public Const itmC_GENDER_CD As String = "LORRIRIA_CB_CHILD.GENDER_CD"  '性別
    ''' <summary>
    ''' LORRIRIA_CB_CHILD columns resolve only in the {0} of selSEARCH_LORRIRIA_CB_CHILD, not in
    ''' that of selSEARCH_LORRIRIA_CB, whose subquery reads LORRIRIA_CB alone. itmC_GENDER_CD on the
    ''' line above also belongs to the child table, while the patient's own gender is
    ''' itmB_GENDER_CD.
    ''' </summary>
    Public Const itmC_NEWBORN_WEIGHT As String = "LORRIRIA_CB_CHILD.NEWBORN_WEIGHT"  '出生体重
    Public Const itmC_IMMATURE As String = "LORRIRIA_CB_CHILD.IMMATURE"  '未熟児
    Public Const itmC_DEFORMITY As String = "LORRIRIA_CB_CHILD.DEFORMITY"  '先天異常
    Public Const itmC_STILLBIRTH As String = "LORRIRIA_CB_CHILD.STILLBIRTH"  '死産
    Public Const itmC_CHD_CB_DT As String = "LORRIRIA_CB_CHILD.CHD_CB_DT"  '子供分娩年月日
    Public Const itmC_CHD_BLOODTYPE_CD As String = "LORRIRIA_CB_CHILD.CHD_BLOODTYPE_CD"  '血液型
    Public Const itmC_CHD_RH_CD As String = "LORRIRIA_CB_CHILD.CHD_RH_CD"  'Rh
    Public Const itmC_NEWBORN_NO As String = "LORRIRIA_CB_CHILD.NEWBORN_NO"  '新生児番号
    Public Const itmC_CHD_PATIENT_NO As String = "LORRIRIA_CB_CHILD.CHD_PATIENT_NO"  '子供患者番号(数値)
    Public Const itmC_NEWBORN_STATURE As String = "LORRIRIA_CB_CHILD.NEWBORN_STATURE"  '出生身長
    Public Const itmC_APGARSCORE_1MIN As String = "LORRIRIA_CB_CHILD.APGARSCORE_1MIN"  'アプガースコア１
    Public Const itmC_APGARSCORE_5MIN As String = "LORRIRIA_CB_CHILD.APGARSCORE_5MIN"  'アプガースコア５
    Public Const itmC_CHD_CB_CHK1 As String = "LORRIRIA_CB_CHILD.CHD_CB_CHK1"  '分娩場所
    '↓20110317
    Public Const itmC_CHD_CB_CHK2 As String = "LORRIRIA_CB_CHILD.CHD_CB_CHK2"  '分娩方法
    Public Const itmC_CHD_CB_CHK3 As String = "LORRIRIA_CB_CHILD.CHD_CB_CHK3"  '退院時経過

    Public Const itmC_CHD_CB_CHK4 As String = "LORRIRIA_CB_CHILD.CHD_CB_CHK4"
    Public Const itmC_CHD_CB_CHK5 As String = "LORRIRIA_CB_CHILD.CHD_CB_CHK5"
    Public Const itmC_CB_PTN1 As String = "LORRIRIA_CB_CHILD.CB_PTN1"  '分娩様式
    Public Const itmC_CB_PTN2 As String = "LORRIRIA_CB_CHILD.CB_PTN2"  '陣痛発来
    Public Const itmC_CB_PTN3 As String = "LORRIRIA_CB_CHILD.CB_PTN3"  '分娩誘発
    Public Const itmC_CB_PTN4 As String = "LORRIRIA_CB_CHILD.CB_PTN4"  '分娩遷延
    Public Const itmC_CHD_REMARKS As String = "LORRIRIA_CB_CHILD.CHD_REMARKS"  '備考
    Public Const itmC_CB_CHILD_LASTUPD_DT As String = "LORRIRIA_CB_CHILD.LASTUPD_DT"  '最終更新日時(X)

    ' 救命救急
    Public Const itmE_IN_METHOD_CD As String = "LORRIRIA_EMERGENCY.IN_METHOD_CD"  '入室経路
    ''' <summary>
    ''' LORRIRIA_EMERGENCY columns for the {0} of selSEARCH_LORRIRIA_EMERGENCY.
    ''' </summary>
    Public Const itmE_ENTERING_DT As String = "LORRIRIA_EMERGENCY.ENTERING_DT"  '入室年月日
    Public Const itmE_OUT_METHOD_CD As String = "LORRIRIA_EMERGENCY.OUT_METHOD_CD"  '退室経路
    Public Const itmE_LEAVING_DT As String = "LORRIRIA_EMERGENCY.LEAVING_DT"  '退室年月日
    Public Const itmE_SEVERE_CD As String = "LORRIRIA_EMERGENCY.SEVERE_CD"  '重傷度
    Public Const itmE_IN_ROOM_DAYS As String = "LORRIRIA_EMERGENCY.IN_ROOM_DAYS"  '滞室日数
    Public Const itmE_ENTERING_AGE As String = "LORRIRIA_EMERGENCY.ENTERING_AGE/SEPARATOR/LORRIRIA_EMERGENCY.ENTERING_MONTH_AGE"  '入室年齢
    Public Const itmE_ENTERING_DAY_AGE As String = "LORRIRIA_EMERGENCY.ENTERING_DAY_AGE"  '入室日齢
    ''' <summary>
    ''' The EMERGENCY_ in the constant name does not appear in the column names, which are
    ''' LEAVING_AGE and LEAVING_MONTH_AGE joined by /SEPARATOR/.
    ''' </summary>
    Public Const itmE_EMERGENCY_LEAVING_AGE As String = "LORRIRIA_EMERGENCY.LEAVING_AGE/SEPARATOR/LORRIRIA_EMERGENCY.LEAVING_MONTH_AGE"  '退室年齢
    Public Const itmE_LEAVING_DAY_AGE As String = "LORRIRIA_EMERGENCY.LEAVING_DAY_AGE"  '退室日齢
    Public Const itmE_LASTUPD_DT As String = "LORRIRIA_EMERGENCY.LASTUPD_DT"  '最終更新日時(X)

    ''' <summary>
    ''' A condition template, not a column. {0} is inserted as SQL text, so it has to be a literal
    ''' or a parameter name such as the prm constants declared further down. The text names
    ''' LORRIRIA_LEND, so it resolves inside the subqueries of the selSEARCH_LORRIRIA_LEND
    ''' templates. It does not resolve inside the LENDITM ones, whose subqueries read
    ''' LORRIRIA_LENDITM.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LENDITM_PLUS As String = "LORRIRIA_LEND.LENDITEM_CD = {0}"

    ' 診療録貸出－診療録
    Public Const itmL_RECORD_RECEIPT_DT As String = "LORRIRIA_LENDITM.RECORD_RECEIPT_DT"  '受入年月日
    ''' <summary>
    ''' The LORRIRIA_LENDITM row has separate column families for the record, the summary and three
    ''' other items. Each family has its own receipt date, count, status and location columns. All
    ''' of them resolve in the {0} of the selSEARCH_LORRIRIA_LENDITM templates.
    ''' </summary>
    Public Const itmL_RECORD_MNGSTATUS_CD As String = "LORRIRIA_LENDITM.RECORD_MNGSTATUS_CD"  '管理状況
    Public Const itmL_RECORD_KEEPLCT_CD As String = "LORRIRIA_LENDITM.RECORD_KEEPLCT_CD"  '保管場所
    Public Const itmL_RECORD_ARG_STATUS_CD As String = "LORRIRIA_LENDITM.RECORD_ARG_STATUS_CD"  'アカウンタビリティー状況
    Public Const itmL_RECORD_RECIPIENT_CD As String = "LORRIRIA_LENDITM.RECORD_RECIPIENT_CD"  '受入者コード
    Public Const itmL_RECORD_COUNT As String = "LORRIRIA_LENDITM.RECORD_COUNT"  '個数
    ' 診療録貸出－サマリー
    Public Const itmL_SUMMARY_RECEIPT_DT As String = "LORRIRIA_LENDITM.SUMMARY_RECEIPT_DT"  '受入年月日
    Public Const itmL_SUMMARY_MNGSTATUS_CD As String = "LORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD"  '管理状況
    Public Const itmL_SUMMARY_KEEPLCT_CD As String = "LORRIRIA_LENDITM.SUMMARY_KEEPLCT_CD"  '保管場所
    Public Const itmL_SUMMARY_MAKER_CD As String = "LORRIRIA_LENDITM.SUMMARY_MAKER_CD"  '作成者コード
    Public Const itmL_SUMMARY_APPROVAL_DT As String = "LORRIRIA_LENDITM.SUMMARY_APPROVAL_DT"  '承認年月日／作成月日
    Public Const itmL_SUMMARY_COUNT As String = "LORRIRIA_LENDITM.SUMMARY_COUNT"  '個数
    ' 診療録貸出－その他１
    Public Const itmL_OTHER1_RECEIPT_DT As String = "LORRIRIA_LENDITM.OTHER1_RECEIPT_DT"  '受入年月日
    Public Const itmL_OTHER1_COUNT As String = "LORRIRIA_LENDITM.OTHER1_COUNT"  '個数
    Public Const itmL_OTHER1_MNGSTATUS_CD As String = "LORRIRIA_LENDITM.OTHER1_MNGSTATUS_CD"  '管理状況
    Public Const itmL_OTHER1_KEEPLCT_CD As String = "LORRIRIA_LENDITM.OTHER1_KEEPLCT_CD"  '保管場所
    ' 診療録貸出－その他２
    Public Const itmL_OTHER2_RECEIPT_DT As String = "LORRIRIA_LENDITM.OTHER2_RECEIPT_DT"  '受入年月日
    Public Const itmL_OTHER2_COUNT As String = "LORRIRIA_LENDITM.OTHER2_COUNT"  '個数
    Public Const itmL_OTHER2_MNGSTATUS_CD As String = "LORRIRIA_LENDITM.OTHER2_MNGSTATUS_CD"  '管理状況
    Public Const itmL_OTHER2_KEEPLCT_CD As String = "LORRIRIA_LENDITM.OTHER2_KEEPLCT_CD"  '保管場所
    ' 診療録貸出－その他３
    Public Const itmL_OTHER3_RECEIPT_DT As String = "LORRIRIA_LENDITM.OTHER3_RECEIPT_DT"  '受入年月日
    Public Const itmL_OTHER3_COUNT As String = "LORRIRIA_LENDITM.OTHER3_COUNT"  '個数
    Public Const itmL_OTHER3_MNGSTATUS_CD As String = "LORRIRIA_LENDITM.OTHER3_MNGSTATUS_CD"  '管理状況
    Public Const itmL_OTHER3_KEEPLCT_CD As String = "LORRIRIA_LENDITM.OTHER3_KEEPLCT_CD"  '保管場所

    ' 診療録貸出
    Public Const itmL_LENDAIM_CD As String = "LORRIRIA_LEND.LENDAIM_CD"  '貸出目的
    ''' <summary>
    ''' LORRIRIA_LEND columns, for the {0} of selSEARCH_LORRIRIA_LEND and its _B, _H and _C
    ''' variants. The variant chosen decides whether a matching lend row selects a patient, an
    ''' admission or a case.
    ''' </summary>
    Public Const itmL_LCT_CD As String = "LORRIRIA_LEND.LCT_CD"  '場所
    Public Const itmL_ISSUE_DT As String = "LORRIRIA_LEND.ISSUE_DT"  '発行年月日
    Public Const itmL_EXPECTBACK_DT As String = "LORRIRIA_LEND.EXPECTBACK_DT"  '返却予定日
    Public Const itmL_BACK_DT As String = "LORRIRIA_LEND.BACK_DT"  '返却年月日
    Public Const itmL_BORROWER_DIV As String = "LORRIRIA_LEND.BORROWER_DIV"  '貸出先区分
    Public Const itmL_BORROWER_CD As String = "LORRIRIA_LEND.BORROWER_CD"  '貸出先コード
    Public Const itmL_BORROWER_NM As String = "LORRIRIA_LEND.BORROWER_NM"  '貸出先名称
    Public Const itmL_SLIP_CD As String = "LORRIRIA_LEND.SLIP_CD"  '伝票区分
    Public Const itmL_URGEDBACK_DT As String = "LORRIRIA_LEND.URGEDBACK_DT"  '催促年月日
    Public Const itmL_TAKER_DIV As String = "LORRIRIA_LEND.TAKER_DIV"  '借受人区分
    Public Const itmL_TAKER_CD As String = "LORRIRIA_LEND.TAKER_CD"  '借受人コード
    Public Const itmL_TAKER_NM As String = "LORRIRIA_LEND.TAKER_NM"  '借受人名称
    Public Const itmL_LENDCLERK_CD As String = "LORRIRIA_LEND.LENDCLERK_CD"  '貸出係コード
    Public Const itmL_BACKCLERK_CD As String = "LORRIRIA_LEND.BACKCLERK_CD"  '返却係コード
    Public Const itmL_REMARKS As String = "LORRIRIA_LEND.REMARKS"  '備考
    Public Const itmL_LASTUPD_DT As String = "LORRIRIA_LEND.LASTUPD_DT"  '最終更新日時(X)
#End Region

#Region "マスタ項目"
    ' 科マスタ
    Public Const itmD_DEPT_GRP_CD As String = "DEPT_GRP_CD"  '科グループコード
    ''' <summary>
    ''' Keeps a case when its LORRIRIA_CH.DEPT_CD is among the MTM_DEPT codes matching {0}, for
    ''' example a condition on itmD_DEPT_GRP_CD. That name is unqualified because the subquery reads
    ''' MTM_DEPT alone. LORRIRIA_CH is in the FROM of selSEARCH_SELECT, so this condition can go
    ''' straight into that statement. A NULL department, including that of an admission with no
    ''' case, never matches IN.
    ''' </summary>
    Public Const selC_DEPD_CD As String = "LORRIRIA_CH.DEPT_CD IN (SELECT DEPT_CD FROM MTM_DEPT WHERE {0})"  '科コード
    ' 病棟マスタ
    Public Const itmW_WARD_GRP_CD As String = "WARD_GRP_CD"  '病棟グループ
    ''' <summary>
    ''' {0} is a condition on MTM_WARD columns, for example on itmW_WARD_GRP_CD. The test is on
    ''' LORRIRIA_WARD.WARD_CD, so it fits only where LORRIRIA_WARD is in scope, such as the {0} of
    ''' selSEARCH_LORRIRIA_WARD.
    ''' </summary>
    Public Const selC_WARD_CD As String = "LORRIRIA_WARD.WARD_CD IN (SELECT WARD_CD FROM MTM_WARD WHERE {0})"  '病棟コード
    ' 職員マスタ
    Public Const itmS_STAFFDIV_CD As String = "STAFFDIV_CD"  '職員区分コード
    ''' <summary>
    ''' {0} is a condition on XTM_STAFF, for example on itmS_STAFFDIV_CD. The test is on
    ''' LORRIRIA_DOCTOR.DOCTOR_CD, so it fits only where LORRIRIA_DOCTOR is in scope, such as the {0} of
    ''' selSEARCH_LORRIRIA_DOCTOR.
    ''' </summary>
    Public Const selC_DOCTOR_CD As String = "LORRIRIA_DOCTOR.DOCTOR_CD IN (SELECT STAFF_CD FROM XTM_STAFF WHERE {0})"  '職員コード
    ' 地域
    Public Const itmA_AREA_GRP_CD As String = "AREA_GRP_CD"  '地域グループコード
    ''' <summary>
    ''' Same pattern as selC_DEPD_CD, applied to the case's AREA_CD and the MTM_AREA master. {0} is
    ''' a condition on MTM_AREA columns, for example on itmA_AREA_GRP_CD.
    ''' </summary>
    Public Const selC_AREA_CD As String = "LORRIRIA_CH.AREA_CD IN (SELECT AREA_CD FROM MTM_AREA WHERE {0})"
    ' 紹介元
    Public Const itmM_MED_AGENCY_GRP_CD As String = "MED_AGENCY_GRP_CD"  '紹介元・移送先・受診元グループコード
    ''' <summary>
    ''' This test and the other three below all use the MTM_MED_AGENCY master, with a {0} such as a
    ''' condition on itmM_MED_AGENCY_GRP_CD. This one and the next read LORRIRIA_CH columns, and the
    ''' two selH_ forms read the LORRIRIA_HSP columns. The form chosen fixes which row level is
    ''' tested.
    ''' </summary>
    Public Const selC_INTRODUCED_CD As String = "LORRIRIA_CH.INTRODUCED_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})"  '紹介元コード
    Public Const selC_REFERENCE_CD As String = "LORRIRIA_CH.REFERENCE_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})"  '紹介先
    Public Const selH_INTRODUCED_CD As String = "LORRIRIA_HSP.INTRODUCED_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})"
    Public Const selH_REFERENCE_CD As String = "LORRIRIA_HSP.REFERENCE_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})"

#End Region

#Region "マルチ項目"
    ' 入院診療計画
    Public Const itmP_PATH_CD As String = "LORRIRIA_PATH.PATH_CD"  '入院診療計画標準予定
    ''' <summary>
    ''' LORRIRIA_PATH columns, for the {0} of selSEARCH_LORRIRIA_PATH.
    ''' </summary>
    Public Const itmP_START_DT As String = "LORRIRIA_PATH.START_DT"  '適用開始日
    Public Const itmP_END_DT As String = "LORRIRIA_PATH.END_DT"  '適用終了日
    Public Const itmP_DOCTOR_CD As String = "LORRIRIA_PATH.DOCTOR_CD"  '職員コード
    Public Const itmP_VARIANCE_DAY As String = "LORRIRIA_PATH.VARIANCE_DAY"  'パス適用差
    Public Const itmP_CHK_CD As String = "LORRIRIA_PATH.CHK_CD"  'チェック項目
    Public Const itmP_TYPE_CD As String = "LORRIRIA_PATH.TYPE_CD"  'パス適用区分
    Public Const itmP_REASON1_CD As String = "LORRIRIA_PATH.REASON1_CD"  'パス不適用理由
    Public Const itmP_REMARKS As String = "LORRIRIA_PATH.REMARKS"  '備考
    Public Const itmP_LASTUPD_DT As String = "LORRIRIA_PATH.LASTUPD_DT"  '最終更新日時(X)

    ' 医療費  入院 一般、修正 (マルチを意識しての命名)
    Public Const itmM_MED_COST As String = "LORRIRIA_MED_COST.MED_COST{0}"  '医療費
    Public Const itmM_LASTUPD_DT As String = "LORRIRIA_MED_COST.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmM_DATA_CAPTURE_DT As String = "LORRIRIA_MED_COST.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmM_NEW_REG_DT As String = "LORRIRIA_MED_COST.NEW_REG_DT"  '新規登録日時(X)

    ' CH 一般、修正
    Public Const itmM_MED_CH_COST As String = "LORRIRIA_MED_COST.MED_COST{0}"  '医療費
    ''' <summary>
    ''' Same column text as the itmM_ items above; both groups name LORRIRIA_MED_COST. The template,
    ''' not the constant, decides the level. selSEARCH_LORRIRIA_MED_COST_H keeps only cost rows with
    ''' CH_NO = 0 and matches them to the admission. selSEARCH_LORRIRIA_MED_COST and its _C form
    ''' match a cost row to the case with the same CH_NO. itmM_MED_CH_COST needs its {0} filled: 1
    ''' gives LORRIRIA_MED_COST.MED_COST1.
    ''' </summary>
    Public Const itmM_CH_LASTUPD_DT As String = "LORRIRIA_MED_COST.LASTUPD_DT"  '最終更新日時(X)
    Public Const itmM_CH_DATA_CAPTURE_DT As String = "LORRIRIA_MED_COST.DATA_CAPTURE_DT"  'データキャプチャ日時(X)
    Public Const itmM_CH_NEW_REG_DT As String = "LORRIRIA_MED_COST.NEW_REG_DT"  '新規登録日時(X)

    ' 任意項目（拡張）
    Public Const itmA_ASST_ITM As String = "LORRIRIA_ASST1.ASST_ITM{0}"  '項目値
    ''' <summary>
    ''' LORRIRIA_ASST1 columns, including ASST_ITM{0} once its number is filled, resolve in the {0}
    ''' of selSEARCH_LORRIRIA_ASST1.
    ''' </summary>
    Public Const itmA_LASTUPD_DT As String = "LORRIRIA_ASST1.LASTUPD_DT"  '最終更新日時(X)

    ' K-Support
    Public Const itmA_ITEM As String = "LORRIRIA_ASST2.{0}"  '体温/血圧-上/心拍数など
    ''' <summary>
    ''' Prefixed ASST2_ because itmA_LASTUPD_DT already names the LORRIRIA_ASST1 column. In
    ''' itmA_ITEM above, the whole column name is the {0}, so whatever fills it goes into SQL as it
    ''' stands and must be an existing LORRIRIA_ASST2 column. Both items resolve in the {0} of
    ''' selSEARCH_LORRIRIA_ASST2.
    ''' </summary>
    Public Const itmA_ASST2_LASTUPD_DT As String = "LORRIRIA_ASST2.LASTUPD_DT"  '最終更新日時(X)

    ' FORMULA検索 (LORRIRIA_INSPECT:審査テーブル) 一般、修正
    ' [11/05/06]Formula検索項目追加
    Public Const itmI_FINISHING_FLG As String = "LORRIRIA_INSPECT.FINISHING_FLG"  '完了済フラグ

    ''' <summary>
    ''' LORRIRIA_INSPECT columns for the {0} of selSEARCH_LORRIRIA_INSPECT.
    ''' selSEARCH_LORRIRIA_INSPECT_SP takes no {0}, so these items apply only through
    ''' selSEARCH_LORRIRIA_INSPECT.
    ''' </summary>
    Public Const itmI_INSPECT1_DT As String = "LORRIRIA_INSPECT.INSPECT1_DT"  '委員審査
    Public Const itmI_INSPECT2_DT As String = "LORRIRIA_INSPECT.INSPECT2_DT"  '完審査
    Public Const itmI_INSPECT3_DT As String = "LORRIRIA_INSPECT.INSPECT3_DT"  '再審査

    Public Const itmI_AUDITOR_CD As String = "LORRIRIA_INSPECT.AUDITOR_CD"  '管理者

    ''' <summary>
    ''' {0} goes before the fixed suffix: 2 gives LORRIRIA_INSPECT.INSPECT2_1. The same shape applies to
    ''' the _2 and _3 constants below.
    ''' </summary>
    Public Const itmI_INSPECT_1 As String = "LORRIRIA_INSPECT.INSPECT{0}_1"  '委員審査{委員コード}
    Public Const itmI_INSPECT_2 As String = "LORRIRIA_INSPECT.INSPECT{0}_2"  '完審査{完審査コード}
    Public Const itmI_INSPECT_3 As String = "LORRIRIA_INSPECT.INSPECT{0}_3"  '再審査{再審査コード}

    ''' <summary>
    ''' {0} goes inside the name: 3 gives LORRIRIA_INSPECT.DOCTOR3_CD.
    ''' </summary>
    Public Const itmI_DOCTOR_CD As String = "LORRIRIA_INSPECT.DOCTOR{0}_CD"  '医師コード{再審査コード}


#End Region

    ' @LENDITEM_CD_MR カルテのCM_CODEとしての値
    Public Const prmLENDITEM_CD_MR As String = "@LENDITEM_CD_MR"
    Public Const prmLENDITEM_CD_SU As String = "@LENDITEM_CD_SU"
    Public Const prmLENDITEM_CD_I3 As String = "@LENDITEM_CD_I3"
    Public Const prmLENDITEM_CD_I4 As String = "@LENDITEM_CD_I4"
    Public Const prmLENDITEM_CD_I5 As String = "@LENDITEM_CD_I5"

    '  項目単独で該当データがあれば、抽出結果に追加します。
    Public Const sqlSEARCH_NORMAL As String = "INSERT INTO MTT_SEARCH_RESULT(" _
                                            & " USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT) " _
                                            & "{0}"
    '  抽出結果と重ならないときは、検索結果として該当レコードを削除
    '20101208 左Joinの結果(IS NULL)は、
    '         DISTINCT結果と重ならないデータの存在を示す。
    '20101116 追加
    Public Const sqlSEARCH_AND As String = "DELETE FROM MTT_SEARCH_RESULT " _
                                         & " FROM MTT_SEARCH_RESULT " _
                                         & " LEFT JOIN ({0}) AS SEARCH " _
                                         & "   ON MTT_SEARCH_RESULT.PATIENT_NO     = SEARCH.PATIENT_NO" _
                                         & "   AND MTT_SEARCH_RESULT.HSP_HISTORY_NO = SEARCH.HSP_HISTORY_NO " _
                                         & "  AND MTT_SEARCH_RESULT.CH_NO          = SEARCH.CH_NO" _
                                         & " WHERE MTT_SEARCH_RESULT.USER_CD       = @USER_CD" _
                                         & "   AND MTT_SEARCH_RESULT.SEARCH_NO     = @SEARCH_NO" _
                                         & "   AND SEARCH.PATIENT_NO IS NULL"

    ' 検索主キーを基に検索用テーブル検索を行い、重複排除する。
    ' 左Joinの結果検索結果として該当レコードは存在しないことから追加
    '20120306 USER_CD等を検索結果からSELECTする方向に変更。
    Public Const sqlSEARCH_OR As String = "INSERT INTO MTT_SEARCH_RESULT(" _
                                   & " USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT) " _
                                   & "SELECT SEARCH.USER_CD" _
                                   & ",SEARCH.SEARCH_NO" _
                                   & ",SEARCH.PATIENT_NO" _
                                   & ",SEARCH.HSP_HISTORY_NO" _
                                   & ",SEARCH.CH_NO" _
                                   & ",SEARCH.LASTUPDUSER_CD" _
                                   & ",@LASTUPD_DT " _
                                   & " FROM ({0}) AS SEARCH " _
                                   & " LEFT JOIN MTT_SEARCH_RESULT " _
                                   & "   ON SEARCH.USER_CD        = MTT_SEARCH_RESULT.USER_CD" _
                                   & "   AND SEARCH.SEARCH_NO      = MTT_SEARCH_RESULT.SEARCH_NO " _
                                   & "  AND SEARCH.PATIENT_NO     = MTT_SEARCH_RESULT.PATIENT_NO " _
                                   & "  AND SEARCH.HSP_HISTORY_NO = MTT_SEARCH_RESULT.HSP_HISTORY_NO " _
                                   & "  AND SEARCH.CH_NO          = MTT_SEARCH_RESULT.CH_NO" _
                                   & " WHERE MTT_SEARCH_RESULT.PATIENT_NO IS NULL"

    ' 検索の基本SELECT文
    Public Const selSEARCH_SELECT As String = " SELECT @USER_CD    AS USER_CD" _
                                            & ",@SEARCH_NO  AS SEARCH_NO" _
                                            & ",QUAVOTEC_BASICINFO.PATIENT_NO" _
                                            & ",ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)   AS HSP_HISTORY_NO" _
                                            & ",ISNULL(LORRIRIA_CH.CH_NO,0)             AS CH_NO" _
                                            & ",@USER_CD    AS LASTUPDUSER_CD" _
                                            & ",@LASTUPD_DT AS LASTUPD_DT" _
                                            & " FROM QUAVOTEC_BASICINFO" _
                                            & "      LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO" _
                                            & "      LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO" _
                                            & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO" _
                                            & "{0}{1}"

    ' それぞれの検索SEARCH SELECT文WHERE
    '20101208 必須項目(INDEX用SQL末尾に付加)
    Public Const sqlSEARCH_LORRIRIA_HSP_PK_WHERE As String = " AND LORRIRIA_HSP.PATIENT_NO IS NOT NULL"
    '20120305
    Public Const sqlSEARCH_LORRIRIA_CH_PK_WHERE As String = " AND LORRIRIA_CH.PATIENT_NO IS NOT NULL"

    ''' <summary>
    ''' Joined on the patient number only, so a match keeps every admission and case row of that
    ''' patient, and patients with no admission still pass. There is no DISTINCT, so more than one
    ''' matching LORRIRIA_DEATH row per patient repeats that patient's rows.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_DEATH As String = " INNER JOIN (SELECT PATIENT_NO " _
                                               & " FROM LORRIRIA_DEATH WHERE {0})" _
                                               & " AS DEATH" _
                                               & "	 ON QUAVOTEC_BASICINFO.PATIENT_NO     = DEATH.PATIENT_NO"
    ''' <summary>
    ''' The fragment refers to QUAVOTEC_BASICINFO, LORRIRIA_HSP and LORRIRIA_CH, which exist only in the FROM
    ''' clause of selSEARCH_SELECT, so it is valid only when appended after that clause. LORRIRIA_CH is
    ''' left-joined there, so this inner join on LORRIRIA_CH columns also drops patients and admissions
    ''' that have no case row. DISTINCT reduces several ward rows of one case to one key, so a case
    ''' is not repeated once per ward.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_WARD As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                              & " FROM LORRIRIA_WARD WHERE {0})" _
                                              & " AS WARD" _
                                              & "	 ON LORRIRIA_CH.PATIENT_NO     = WARD.PATIENT_NO" _
                                              & "	AND LORRIRIA_CH.HSP_HISTORY_NO = WARD.HSP_HISTORY_NO" _
                                              & "	AND LORRIRIA_CH.CH_NO          = WARD.CH_NO"
    ''' <summary>
    ''' {0} is a condition on LORRIRIA_DOCTOR rows, for example one built from itmD_DOCTOR_CD,
    ''' itmD_MAIN_DOCTOR_FLG or selC_DOCTOR_CD. All of it must hold on a single doctor row. DISTINCT
    ''' turns several matching doctor rows of one case into one key. Operation staff are held in
    ''' LORRIRIA_OPE_DOCTOR and are searched through selSEARCH_LORRIRIA_OPE_DOCTOR instead.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_DOCTOR As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                              & "  FROM LORRIRIA_DOCTOR WHERE {0})" _
                                              & " AS DOCTOR" _
                                              & "	 ON LORRIRIA_CH.PATIENT_NO     = DOCTOR.PATIENT_NO" _
                                              & "	AND LORRIRIA_CH.HSP_HISTORY_NO = DOCTOR.HSP_HISTORY_NO" _
                                              & "	AND LORRIRIA_CH.CH_NO          = DOCTOR.CH_NO"

    ''' <summary>
    ''' No DISTINCT here, so a case with two cost rows meeting {0} comes out of the SELECT twice.
    ''' Each cost row is matched to the case with the same CH_NO. Rows with CH_NO = 0 are tied to an
    ''' admission by selSEARCH_LORRIRIA_MED_COST_H.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_MED_COST As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                  & "  FROM LORRIRIA_MED_COST WHERE {0})" _
                                                  & " AS MED_COST" _
                                                  & "	 ON LORRIRIA_CH.PATIENT_NO     = MED_COST.PATIENT_NO" _
                                                  & "	AND LORRIRIA_CH.HSP_HISTORY_NO = MED_COST.HSP_HISTORY_NO" _
                                                  & "	AND LORRIRIA_CH.CH_NO          = MED_COST.CH_NO"
    ''' <summary>
    ''' Reads only cost rows with CH_NO = 0 and matches them on the admission key of LORRIRIA_HSP,
    ''' so every joined row of that admission passes. For example, an admission with case rows 1 and
    ''' 2 and one matching cost row keeps both key rows, case 1 and case 2. An admission with no
    ''' case row keeps its single row with case number 0. There is no DISTINCT, so two matching cost
    ''' rows double each of those rows.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_MED_COST_H As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO" _
                                                    & "  FROM LORRIRIA_MED_COST WHERE {0}" _
                                                    & "   AND CH_NO = 0)" _
                                                    & " AS MED_COST_H" _
                                                    & "	 ON LORRIRIA_HSP.PATIENT_NO     = MED_COST_H.PATIENT_NO" _
                                                    & "	AND LORRIRIA_HSP.HSP_HISTORY_NO = MED_COST_H.HSP_HISTORY_NO"
    ''' <summary>
    ''' Same text as selSEARCH_LORRIRIA_MED_COST except the alias MED_COST_C. The separate alias lets it
    ''' be joined in one statement with that template or with MED_COST_H without a name clash. It
    ''' has no CH_NO condition, so a cost row matches only when its CH_NO equals the LORRIRIA_CH CH_NO.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_MED_COST_C As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                    & "  FROM LORRIRIA_MED_COST WHERE {0})" _
                                                    & " AS MED_COST_C" _
                                                    & "	 ON LORRIRIA_CH.PATIENT_NO     = MED_COST_C.PATIENT_NO" _
                                                    & "	AND LORRIRIA_CH.HSP_HISTORY_NO = MED_COST_C.HSP_HISTORY_NO" _
                                                    & "	AND LORRIRIA_CH.CH_NO          = MED_COST_C.CH_NO"
    ''' <summary>
    ''' Reads LORRIRIA_OTHER_DEPT, so {0} must name that table's columns. There is no DISTINCT, so
    ''' several matching rows for one case repeat that case in the output.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_OTHER_DEPT As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                    & "  FROM LORRIRIA_OTHER_DEPT WHERE {0})" _
                                                    & " AS OTHER_DEPT" _
                                                    & "	 ON LORRIRIA_CH.PATIENT_NO     = OTHER_DEPT.PATIENT_NO" _
                                                    & "	AND LORRIRIA_CH.HSP_HISTORY_NO = OTHER_DEPT.HSP_HISTORY_NO" _
                                                    & "	AND LORRIRIA_CH.CH_NO          = OTHER_DEPT.CH_NO"
    ''' <summary>
    ''' DISTINCT keeps one key per case however many diagnoses match {0}. Conditions in {0} must
    ''' name LORRIRIA_DISEASE columns, because that is the only table inside the subquery.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_DISEASE As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                      & "  FROM LORRIRIA_DISEASE WHERE {0})" _
                                                      & " AS DISEASE" _
                                                      & "	 ON LORRIRIA_CH.PATIENT_NO     = DISEASE.PATIENT_NO" _
                                                      & "	AND LORRIRIA_CH.HSP_HISTORY_NO = DISEASE.HSP_HISTORY_NO" _
                                                      & "	AND LORRIRIA_CH.CH_NO          = DISEASE.CH_NO"

    ''' <summary>
    ''' The alias OPE is fixed, so this template can be joined at most once per statement. Two
    ''' operation conditions then share one {0}, where both must hold on the same LORRIRIA_OPE row.
    ''' Only the LEND and LENDITM templates take a {1} alias suffix that allows one table to be
    ''' joined several times.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_OPE As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                  & "  FROM LORRIRIA_OPE WHERE {0})" _
                                                  & " AS OPE" _
                                                  & "	 ON LORRIRIA_CH.PATIENT_NO     = OPE.PATIENT_NO" _
                                                  & "	AND LORRIRIA_CH.HSP_HISTORY_NO = OPE.HSP_HISTORY_NO" _
                                                  & "	AND LORRIRIA_CH.CH_NO          = OPE.CH_NO"
    ''' <summary>
    ''' Conditions on itmO_OPE_DOCTOR_DIV and itmO_DOCTOR_CD belong in this {0}. Inside
    ''' selSEARCH_LORRIRIA_OPE the LORRIRIA_OPE_DOCTOR prefix does not resolve.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_OPE_DOCTOR As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                    & "  FROM LORRIRIA_OPE_DOCTOR WHERE {0})" _
                                                    & " AS OPE_DOCTOR" _
                                                    & "	 ON LORRIRIA_CH.PATIENT_NO     = OPE_DOCTOR.PATIENT_NO" _
                                                    & "	AND LORRIRIA_CH.HSP_HISTORY_NO = OPE_DOCTOR.HSP_HISTORY_NO" _
                                                    & "	AND LORRIRIA_CH.CH_NO          = OPE_DOCTOR.CH_NO"
    ''' <summary>
    ''' Reads LORRIRIA_TEST with a {0} built from the itmT_ items. DISTINCT gives one key per case
    ''' however many test rows match.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_TEST As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                              & "  FROM LORRIRIA_TEST WHERE {0})" _
                                              & " AS TEST" _
                                              & "	 ON LORRIRIA_CH.PATIENT_NO     = TEST.PATIENT_NO" _
                                              & "	AND LORRIRIA_CH.HSP_HISTORY_NO = TEST.HSP_HISTORY_NO" _
                                              & "	AND LORRIRIA_CH.CH_NO          = TEST.CH_NO"
    ''' <summary>
    ''' Reads LORRIRIA_CARE with a {0} built from the care items, including the date items prefixed
    ''' CARE_. DISTINCT gives one key per case.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_CARE As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                              & "  FROM LORRIRIA_CARE WHERE {0})" _
                                              & " AS CARE" _
                                              & "	 ON LORRIRIA_CH.PATIENT_NO     = CARE.PATIENT_NO" _
                                              & "	AND LORRIRIA_CH.HSP_HISTORY_NO = CARE.HSP_HISTORY_NO" _
                                              & "	AND LORRIRIA_CH.CH_NO          = CARE.CH_NO"

    ''' <summary>
    ''' No DISTINCT, so a case with several matching LORRIRIA_ASST1 rows comes out once per row. {0}
    ''' uses the ASST1 items of the itmA_ group.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_ASST1 As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                               & "  FROM LORRIRIA_ASST1 WHERE {0})" _
                                               & " AS ASST1" _
                                               & "	 ON LORRIRIA_CH.PATIENT_NO     = ASST1.PATIENT_NO" _
                                               & "	AND LORRIRIA_CH.HSP_HISTORY_NO = ASST1.HSP_HISTORY_NO" _
                                               & "	AND LORRIRIA_CH.CH_NO          = ASST1.CH_NO"
    ''' <summary>
    ''' No DISTINCT, as in selSEARCH_LORRIRIA_ASST1.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_ASST2 As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                               & "  FROM LORRIRIA_ASST2 WHERE {0})" _
                                               & " AS ASST2" _
                                               & "	 ON LORRIRIA_CH.PATIENT_NO     = ASST2.PATIENT_NO" _
                                               & "	AND LORRIRIA_CH.HSP_HISTORY_NO = ASST2.HSP_HISTORY_NO" _
                                               & "	AND LORRIRIA_CH.CH_NO          = ASST2.CH_NO"

    ''' <summary>
    ''' DISTINCT keeps one key per case however many emergency rows match. {0} uses the itmE_ items.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_EMERGENCY As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                   & "  FROM LORRIRIA_EMERGENCY WHERE {0})" _
                                                   & " AS EMERGENCY" _
                                                   & "	 ON LORRIRIA_CH.PATIENT_NO     = EMERGENCY.PATIENT_NO" _
                                                   & "	AND LORRIRIA_CH.HSP_HISTORY_NO = EMERGENCY.HSP_HISTORY_NO" _
                                                   & "	AND LORRIRIA_CH.CH_NO          = EMERGENCY.CH_NO"

    ''' <summary>
    ''' No DISTINCT, unlike selSEARCH_LORRIRIA_CB_CHILD below. Several matching LORRIRIA_CB rows for one case
    ''' repeat that case.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_CB As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                            & "  FROM LORRIRIA_CB WHERE {0})" _
                                            & " AS CB" _
                                            & "	 ON LORRIRIA_CH.PATIENT_NO     = CB.PATIENT_NO" _
                                            & "	AND LORRIRIA_CH.HSP_HISTORY_NO = CB.HSP_HISTORY_NO" _
                                            & "	AND LORRIRIA_CH.CH_NO          = CB.CH_NO"
    ''' <summary>
    ''' DISTINCT keeps one key per case however many LORRIRIA_CB_CHILD rows match.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_CB_CHILD As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                  & "  FROM LORRIRIA_CB_CHILD WHERE {0})" _
                                                  & " AS CB_CHILD" _
                                                  & "	 ON LORRIRIA_CH.PATIENT_NO     = CB_CHILD.PATIENT_NO" _
                                                  & "	AND LORRIRIA_CH.HSP_HISTORY_NO = CB_CHILD.HSP_HISTORY_NO" _
                                                  & "	AND LORRIRIA_CH.CH_NO          = CB_CHILD.CH_NO"

    '20101208
    Public Const selSEARCH_LORRIRIA_CB_SB As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                   & "  FROM LORRIRIA_CB_SB WHERE {0})" _
                                                   & " AS CB_SB" _
                                                   & "	 ON LORRIRIA_CH.PATIENT_NO     = CB_SB.PATIENT_NO" _
                                                   & "	AND LORRIRIA_CH.HSP_HISTORY_NO = CB_SB.HSP_HISTORY_NO" _
                                                   & "	AND LORRIRIA_CH.CH_NO          = CB_SB.CH_NO"

    ' 診療録貸出
    Public Const selSEARCH_LORRIRIA_LEND As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                              & "  FROM LORRIRIA_LEND WHERE {0}" _
                                              & "   AND CH_NO > 0)" _
                                              & " AS LEND_C{1}" _
                                              & "	 ON LORRIRIA_CH.PATIENT_NO     = LEND_C{1}.PATIENT_NO" _
                                              & "	AND LORRIRIA_CH.HSP_HISTORY_NO = LEND_C{1}.HSP_HISTORY_NO" _
                                              & "	AND LORRIRIA_CH.CH_NO          = LEND_C{1}.CH_NO"
    ''' <summary>
    ''' Uses only patient-level lend rows, where both numbers are 0, joined on QUAVOTEC_BASICINFO
    ''' alone. Every admission and case row of a matching patient passes, and so does a patient with
    ''' no admission. The {1} suffix keeps the alias unique: filling it with 1 and 2 gives LEND_B1
    ''' and LEND_B2. Two such joins can then sit in one statement, each met by its own lend row,
    ''' whereas a single {0} would need one row to meet both conditions.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LEND_B As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO" _
                                                & "  FROM LORRIRIA_LEND WHERE {0}" _
                                                & "   AND HSP_HISTORY_NO = 0" _
                                                & "   AND CH_NO = 0)" _
                                                & " AS LEND_B{1}" _
                                                & "	 ON QUAVOTEC_BASICINFO.PATIENT_NO = LEND_B{1}.PATIENT_NO"
    ''' <summary>
    ''' Uses only rows with HSP_HISTORY_NO &gt; 0 and CH_NO = 0, matched on the admission key, so
    ''' every case row of that admission passes. The three level conditions never overlap: both
    ''' zero, admission only, and CH_NO &gt; 0. One LORRIRIA_LEND row can therefore satisfy only one of
    ''' the B, H and C templates.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LEND_H As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO" _
                                                & "  FROM LORRIRIA_LEND WHERE {0}" _
                                                & "   AND HSP_HISTORY_NO > 0" _
                                                & "   AND CH_NO = 0)" _
                                                & " AS LEND_H{1}" _
                                                & "	 ON LORRIRIA_HSP.PATIENT_NO     = LEND_H{1}.PATIENT_NO" _
                                                & "	AND LORRIRIA_HSP.HSP_HISTORY_NO = LEND_H{1}.HSP_HISTORY_NO"
    ''' <summary>
    ''' Only rows with CH_NO &gt; 0, matched on the full case key. It uses the same alias LEND_C{1}
    ''' as selSEARCH_LORRIRIA_LEND, so if both appear in one statement they need different {1} values.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LEND_C As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                & "  FROM LORRIRIA_LEND WHERE {0}" _
                                                & "   AND CH_NO > 0)" _
                                                & " AS LEND_C{1}" _
                                                & "	 ON LORRIRIA_CH.PATIENT_NO     = LEND_C{1}.PATIENT_NO" _
                                                & "	AND LORRIRIA_CH.HSP_HISTORY_NO = LEND_C{1}.HSP_HISTORY_NO" _
                                                & "	AND LORRIRIA_CH.CH_NO          = LEND_C{1}.CH_NO"

    ''' <summary>
    ''' Same text as selSEARCH_LORRIRIA_LENDITM_C, including the LENDITM_C{1} alias. The two cannot share
    ''' a {1} value in one statement.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LENDITM As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                 & "  FROM LORRIRIA_LENDITM WHERE {0}" _
                                                 & "   AND CH_NO > 0)" _
                                                 & " AS LENDITM_C{1}" _
                                                 & "	 ON LORRIRIA_CH.PATIENT_NO     = LENDITM_C{1}.PATIENT_NO" _
                                                 & "	AND LORRIRIA_CH.HSP_HISTORY_NO = LENDITM_C{1}.HSP_HISTORY_NO" _
                                                 & "	AND LORRIRIA_CH.CH_NO          = LENDITM_C{1}.CH_NO"
    ''' <summary>
    ''' Patient-level rows only (both numbers 0), joined on the patient number alone. The {1} alias
    ''' rule of selSEARCH_LORRIRIA_LEND_B applies here too.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LENDITM_B As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO" _
                                        & "  FROM LORRIRIA_LENDITM WHERE {0}" _
                                        & "   AND HSP_HISTORY_NO = 0" _
                                        & "   AND CH_NO = 0)" _
                                        & " AS LENDITM_B{1}" _
                                        & "	 ON QUAVOTEC_BASICINFO.PATIENT_NO = LENDITM_B{1}.PATIENT_NO"
    ''' <summary>
    ''' Uses admission-level item rows, where HSP_HISTORY_NO &gt; 0 and CH_NO = 0, matched on the
    ''' admission key. Each case row of a matching admission passes, and so does the admission's own
    ''' row when it has no case. Fill {1} with a different value for each such join in one
    ''' statement.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LENDITM_H As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO" _
                                        & "  FROM LORRIRIA_LENDITM WHERE {0}" _
                                        & "   AND HSP_HISTORY_NO > 0" _
                                        & "   AND CH_NO = 0)" _
                                        & " AS LENDITM_H{1}" _
                                        & "	 ON LORRIRIA_HSP.PATIENT_NO     = LENDITM_H{1}.PATIENT_NO" _
                                        & "	AND LORRIRIA_HSP.HSP_HISTORY_NO = LENDITM_H{1}.HSP_HISTORY_NO"

    ''' <summary>
    ''' The CH_NO &gt; 0 filter leaves out patient-level and admission-level item rows, which only
    ''' the _B and _H forms reach. Matching on all three key columns means an item row counts only
    ''' for its own case.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LENDITM_C As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                            & "  FROM LORRIRIA_LENDITM WHERE {0}" _
                                            & "   AND CH_NO > 0)" _
                                            & " AS LENDITM_C{1}" _
                                            & "	 ON LORRIRIA_CH.PATIENT_NO     = LENDITM_C{1}.PATIENT_NO" _
                                            & "	AND LORRIRIA_CH.HSP_HISTORY_NO = LENDITM_C{1}.HSP_HISTORY_NO" _
                                            & "	AND LORRIRIA_CH.CH_NO          = LENDITM_C{1}.CH_NO"

    ''' <summary>
    ''' DISTINCT keeps one key per case however many LORRIRIA_PATH rows match. {0} uses the itmP_
    ''' items.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_PATH As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                              & "  FROM LORRIRIA_PATH WHERE {0})" _
                                              & " AS PATH" _
                                              & "	 ON LORRIRIA_CH.PATIENT_NO     = PATH.PATIENT_NO" _
                                              & "	AND LORRIRIA_CH.HSP_HISTORY_NO = PATH.HSP_HISTORY_NO" _
                                              & "	AND LORRIRIA_CH.CH_NO          = PATH.CH_NO"

    ''' <summary>
    ''' No DISTINCT, so several matching LORRIRIA_INSPECT rows repeat the case.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_INSPECT As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                 & "  FROM LORRIRIA_INSPECT WHERE {0})" _
                                                 & " AS INSPECT" _
                                                 & "	 ON LORRIRIA_CH.PATIENT_NO     = INSPECT.PATIENT_NO" _
                                                 & "	AND LORRIRIA_CH.HSP_HISTORY_NO = INSPECT.HSP_HISTORY_NO" _
                                                 & "	AND LORRIRIA_CH.CH_NO          = INSPECT.CH_NO"
    ''' <summary>
    ''' Left join with no filter of its own. Together with selSEARCH_LORRIRIA_INSPECT_SP_WHERE it keeps
    ''' only case rows that have no LORRIRIA_INSPECT row at all. Used without that fragment it filters
    ''' nothing, and a case with several LORRIRIA_INSPECT rows appears once per row.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_INSPECT_SP As String = " LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO" _
                                                    & "  FROM LORRIRIA_INSPECT)" _
                                                    & " AS INSPECT_SP" _
                                                    & "	 ON LORRIRIA_CH.PATIENT_NO     = INSPECT_SP.PATIENT_NO" _
                                                    & "	AND LORRIRIA_CH.HSP_HISTORY_NO = INSPECT_SP.HSP_HISTORY_NO" _
                                                    & "	AND LORRIRIA_CH.CH_NO          = INSPECT_SP.CH_NO"
    ''' <summary>
    ''' Starts with AND, so it must be appended after a WHERE clause that is already present. It
    ''' reads the INSPECT_SP alias, so it is valid only when selSEARCH_LORRIRIA_INSPECT_SP is joined in
    ''' the same statement.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_INSPECT_SP_WHERE As String = " AND INSPECT_SP.PATIENT_NO IS NULL"

    '↓20120604
    Public Const itmCTRL_CD As String = "CTRL_CD"
    ''' <summary>
    ''' Column names returned by sqlSel_SearcCtl. They are unqualified because that query reads
    ''' MTT_SEARCH_CTRL alone.
    ''' </summary>
    Public Const itmCTRL_VAL As String = "CTRL_VAL"

    Public Const sqlSel_SearcCtl As String = "SELECT CTRL_CD,CTRL_VAL " _
                                           & " FROM MTT_SEARCH_CTRL" _
                                           & " WHERE USER_CD = @USER_CD" _
                                           & "   AND SEARCH_NO = @SEARCH_NO" _
                                           & " ORDER BY SERIAL_NO"

End Class
