' Builds the work-table rows behind a printed per-stay clinical record report, and every label
' line in that report comes from the String.Format templates declared below. When pMakeWork is
' True, getDelSql supplies deletes for the heading and details tables, scoped by host name.
' setWorkData then inserts one heading row per selected stay and fills those rows from the patient
' and stay tables with a joined UPDATE. It then calls the section builders in a fixed order. Two
' helpers serve those builders: setDetailData writes one numbered details row per text line, and
' getMstData loads the master lists they need. All of these methods share the single db command
' object, so each one sets its SQL and parameters before it executes.
Option Explicit On
Imports BRIVIVEL.BrivivelCommon

Partial Public Class MRP050R110
    Inherits MRP050R000

#Region "定数定義"
    ''' <summary>
    ''' Full-width space, kept apart from the half-width one on the next line so that either can be
    ''' chosen when joining text.
    ''' </summary>
    Private Const CST_SPACE_CHAR As String = "　"
    Private Const CST_SPACE_CHAR_HALF As String = " "
    ''' <summary>
    ''' Declared without an As clause. Formatted with String.Format, it gives one decimal place, so
    ''' 5 becomes "5.0".
    ''' </summary>
    Private Const CST_FORMAT_DECIMAL = "{0:0.0}"

    '基本情報
    Private Const CST_TITLE_BASIC As String = "●基本情報"
    ''' <summary>
    ''' Takes two values, separated by a half-width space inside one pair of brackets.
    ''' </summary>
    Private Const CST_BLOODTYPE As String = "血液型[{0} {1}]"
    Private Const CST_RELATION_PATIENT As String = "関連患者[{0}]"
    Private Const CST_BLOOD_TRAN As String = "輸血歴[{0}]"
    Private Const CST_NATIONALITY As String = "国籍[{0}]"
    Private Const CST_DOMICILE_ADDRESS As String = "出生地[{0} {1}]"
    ''' <summary>
    ''' Single-value form of the birthplace line, with no second value in the brackets.
    ''' </summary>
    Private Const CST_DOMICILE_ADDRESS_PRIVACY As String = "出生地[{0}]"
    Private Const CST_REMARKS As String = "コメント[{0}]"
    Private Const CST_CONTACT_PATIENT_NM As String = "連絡先氏名[{0}]"
    Private Const CST_CONTACT_RELATION As String = "連絡先続柄[{0}]"
    Private Const CST_CONTACT_ZIP_CD As String = "連絡先郵便番号[{0}]"
    Private Const CST_CONTACT_TELNUMBER As String = "連絡先電話番号[{0}]"
    Private Const CST_CONTACT_ADDRESS As String = "連絡先住所[{0}]"

    '喫煙情報
    Private Const CST_SMOKING_CHK As String = "喫煙[{0}]"
    ''' <summary>
    ''' The age, count and year templates from here to CST_SMOKING_AGE put their unit after the
    ''' closing bracket, so the value passed in must be the bare number.
    ''' </summary>
    Private Const CST_SMOKING_START_AGE As String = "吸い始め年齢[{0}]才"
    Private Const CST_SMOKING_END_AGE As String = "やめた年齢[{0}]才"
    Private Const CST_SMOKING_COUNT As String = "喫煙本数[{0}]本／日"
    Private Const CST_SMOKING_AGE As String = "喫煙年数[{0}]年"
    Private Const CST_DRINKING_CHK As String = "飲酒[{0}]"

    '妊娠・分娩歴情報
    Private Const CST_PREGNANCY_CHK As String = "妊娠歴[{0}]"
    Private Const CST_PREGNANCY_COUNT As String = "妊娠回数[{0}]回"
    Private Const CST_CB_CHK As String = "出産歴[{0}]"
    Private Const CST_CB_COUNT As String = "出産回数[{0}]回"
    Private Const CST_MENARCHE_AGE As String = "初潮年齢[{0}]才"
    Private Const CST_MENOPAUSE_AGE As String = "閉経年齢[{0}]才"

    '登録状況情報
    Private Const CST_FIRSTHSPVST_DT As String = "初回来院日[{0}]"
    Private Const CST_LASTHSPVST_DT As String = "最終来院日[{0}]"
    Private Const CST_LASTDEPT_CD As String = "最終診療科[{0}]"
    Private Const CST_LASTLEFTHSP_DT As String = "最終退院日[{0}]"

    '科歴情報
    Private Const CST_TITLE_CH As String = "●科歴情報"

    '登録状況情報
    Private Const CST_TITLE_ALL As String = "●登録状況"

    '入院情報
    Private Const CST_ZIP_CD As String = "郵便番号[{0}]"
    Private Const CST_TELNUMBER As String = "電話番号[{0}]"
    Private Const CST_AREA_NM As String = "診療圏[{0}]"
    Private Const CST_HOUSEHOLDER_NM As String = "世帯主[{0}]"
    Private Const CST_RELATION_NM As String = "続柄[{0}]"
    Private Const CST_ADDRESS_NM As String = "住所[{0}]"
    Private Const CST_WARD_RNM As String = "病棟[{0}]"
    Private Const CST_HSP_AIM_RNM As String = "入院目的[{0}]"
    Private Const CST_PLAN_EMERGENCY_NM As String = "予定／緊急[{0}]"
    Private Const CST_TAKE_AMBULANCE_CHK As String = "救急車[{0}]"
    Private Const CST_TIME_OUT_FLG As String = "時間外[{0}]"
    Private Const CST_INTRODUCTION_CHK As String = "紹介状[{0}]"
    Private Const CST_INTRODUCED As String = "紹介元[{0}]"
    Private Const CST_REFERENCE As String = "紹介先[{0}]"
    ''' <summary>
    ''' Has no label, so it yields only the bracketed value.
    ''' </summary>
    Private Const CST_CH As String = "[{0}]"

    '身長・体重情報
    Private Const CST_STATURE As String = "身長[{0}]cm"
    Private Const CST_WEIGHT As String = "体重[{0}]Kg"

    ' 初診日
    Private Const CST_FIRST_DIAGNOSIS_DT As String = "初診日[{0}]"
    Private Const CST_PAST_JOB As String = "既職[{0}]"
    Private Const CST_CURRENT_JOB As String = "現職[{0}]"
    Private Const CST_BLOOD_TRAN_CHK As String = "輸血[{0}]"
    Private Const CST_OPE_CHK As String = "手術[{0}]"
    Private Const CST_OTHER_DEPT_CHK As String = "対診[{0}]"
    Private Const CST_CLINICAL_TRIAL_CHK As String = "治験[{0}]"
    Private Const CST_HSP_INFECTION_CHK As String = "院内感染[{0}]"

    '保険情報
    Private Const CST_INSURANCE As String = "保険{0}"
    ''' <summary>
    ''' The label is followed by {0} with no brackets. Any brackets must come in the argument, and
    ''' CST_INSURANCE_ITM produces one bracketed item.
    ''' </summary>
    Private Const CST_INSURANCE_ITM As String = "[{0}]"

    '再入院区分
    Private Const CST_READMISSION_FLG As String = "再入院[○]"
    ''' <summary>
    ''' The readmission and same-disease readmission markers are fixed text with no placeholder, so
    ''' their presence alone carries the meaning.
    ''' </summary>
    Private Const CST_LAST_OUT_HSP_DT As String = "前回退院日[{0}]"
    Private Const CST_SELF_OTHER_HSP_DIV As String = "前回自他区分[{0}]"
    Private Const CST_DISEASE_READMISSION_FLG As String = "同一疾病自院再入院[○]"
    Private Const CST_SAME_DISEASE_LAST_HSP_DT As String = "同一疾病自院前回退院日[{0}]"


    ''感染症
    Private Const CST_INFECTION As String = "感染症{0}"
    ''' <summary>
    ''' One infection item holds two values separated by a space. CST_INFECTION_OTHER is the
    ''' one-value bracket form.
    ''' </summary>
    Private Const CST_INFECTION_ITM As String = "[{0} {1}]"
    Private Const CST_INFECTION_OTHER As String = "[{0}]"

    ''アレルギー
    Private Const CST_ALLERGY As String = "アレルギー{0}"
    ''' <summary>
    ''' One bracketed allergy item, for the unbracketed slot in CST_ALLERGY.
    ''' </summary>
    Private Const CST_ALLERGY_ITM As String = "[{0}]"

    ''医療費情報
    Private Const CST_TOTAL_MED_COST As String = "医療費[{0}]"

    ''DPC情報
    Private Const CST_DPC_CD As String = "ＤＰＣ[{0}]"
    ''' <summary>
    ''' The remarks, comment and registration templates from here to CST_REG_NM each take one value
    ''' inside brackets after a label.
    ''' </summary>
    Private Const CST_REMARKS_CH As String = "備考[{0}]"
    Private Const CST_COMMENT As String = "コメント[{0}]"
    Private Const CST_REG_STATUS As String = "登録状況[{0}]"
    Private Const CST_REG_DT As String = "登録完了日[{0}]"
    Private Const CST_REG_NM As String = "登録者[{0}]"

    ''死亡情報
    Private Const CST_TITLE_DEATH As String = "●死亡情報"
    ''' <summary>
    ''' Both placeholders sit outside brackets and are joined by a space. CST_DEATH_LCT_ITM supplies
    ''' the bracketed form of one value.
    ''' </summary>
    Private Const CST_DEATH_LCT As String = "死亡場所{0} {1}"
    Private Const CST_DEATH_LCT_ITM As String = "[{0}]"
    ''' <summary>
    ''' Takes two values, separated by a space inside one pair of brackets.
    ''' </summary>
    Private Const CST_DEATH_DT As String = "死亡日時[{0} {1}]"
    Private Const CST_DEATH_DIV As String = "死亡区分[{0}]"
    Private Const CST_AFTER_OPE_DEATH_DIV As String = "術後死亡区分[{0}]"
    Private Const CST_AUTOPSY_CHK_NM As String = "剖検[{0}]"
    Private Const CST_AUTOPSY_NO As String = "剖検番号[{0}]"
    Private Const CST_DEATH_DISEASE As String = "院外死亡病名{0}"
    ''' <summary>
    ''' One bracketed item for the unbracketed slot in CST_DEATH_DISEASE.
    ''' </summary>
    Private Const CST_DEATH_DISEASE_ITM As String = "[{0}]"

    ''病棟情報
    Private Const CST_TITLE_WARD As String = "●病棟情報"
    ''' <summary>
    ''' Takes four values, with the first two joined directly and the last two forming a range.
    ''' String.Format(CST_WARD, "A", "B", "x", "y") gives "[AB x～y]".
    ''' </summary>
    Private Const CST_WARD As String = "[{0}{1} {2}～{3}]"

    ''医師情報
    Private Const CST_TITLE_DOCTOR As String = "●医師情報"
    ''' <summary>
    ''' The first two values are joined directly and the third follows after a space, all inside one
    ''' pair of brackets.
    ''' </summary>
    Private Const CST_DOCTOR As String = "[{0}{1} {2}]"

    ''パス情報
    Private Const CST_TITLE_PATH As String = "●パス情報"
    ''' <summary>
    ''' Two values, each in its own brackets.
    ''' </summary>
    Private Const CST_PATH_NM As String = "[{0}][{1}]"
    ''' <summary>
    ''' Two values shown as a range with "～" inside one pair of brackets.
    ''' </summary>
    Private Const CST_PATH_DT As String = "通用期間[{0}～{1}]"
    Private Const CST_PATH_DOCTOR As String = "指示医[{0}]"

    Private Const CST_VARIANCE_DAY As String = "バリアンス日[{0}]"
    Private Const CST_VARIANCE As String = "バリアンス{0}"
    Private Const CST_VARIANCE_ITM As String = "[{0}]"
    ''' <summary>
    ''' The label is followed by {0} with no brackets, so the argument carries its own brackets.
    ''' </summary>
    Private Const CST_VARIANCE_REASON As String = "理由{0}"

    ''対診科情報
    Private Const CST_TITLE_OTHER_DEPT As String = "●対診科情報"
    ''' <summary>
    ''' The first value is bracketed and the second is appended right after the closing bracket.
    ''' </summary>
    Private Const CST_OTHER_DEPT As String = "[{0}]{1}"

    ''医療費情報
    Private Const CST_TITLE_MED_COST As String = "●医療費情報"
    ''' <summary>
    ''' Takes two values, separated by a space inside one pair of brackets.
    ''' </summary>
    Private Const CST_MED_COST As String = "[{0} {1}]"

    ''病名情報
    Private Const CST_TITLE_DISEASE As String = "●病名情報"
    Private Const CST_DISEASE As String = "[{0}]"
    ''' <summary>
    ''' The markers from here to CST_DIRECT_DEATH_DISE are fixed bracketed text with no placeholder.
    ''' </summary>
    Private Const CST_HSP_CHANCE_DISEASE As String = "[入]"
    Private Const CST_DISEASE_MED_RES1 As String = "[１]"
    Private Const CST_DISEASE_MED_RES2 As String = "[２]"
    Private Const CST_HSP_DISEASE As String = "[併]"
    Private Const CST_AFTER_HSP_DISEASE As String = "[続]"
    Private Const CST_DEATH_DISE As String = "[死因]"
    Private Const CST_DIRECT_DEATH_DISE As String = "[直接死因]"
    Private Const CST_PLURAL_GRP_CD As String = "複数分類[{0}]"
    Private Const CST_ONSET_DT As String = "発症日[{0}]"
    Private Const CST_DIAGNOSIS_DT As String = "診断日[{0}]"
    Private Const CST_END_DT As String = "終了日[{0}]"
    ''' <summary>
    ''' The same text as CST_DEATH_DISE, under a separate name.
    ''' </summary>
    Private Const CST_DEATH_CAUSE As String = "[死因]"
    Private Const CST_REMARKS1 As String = "備考１[{0}]"
    Private Const CST_REMARKS2 As String = "備考２[{0}]"
    Private Const CST_SPECIMEN_NO As String = "標本番号[{0}]"
    Private Const CST_REG_STATUS_NM As String = "がん登録状況[{0}]"
    Private Const CST_CNR_REG_EXTRACT_DT As String = "がん登録抽出日[{0}]"

    '手術情報
    Private Const CST_TITLE_OPE As String = "●手術情報"
    Private Const CST_OPE As String = "[{0}]"
    ''' <summary>
    ''' Two bracketed date and time pairs joined as a range, so four values in total.
    ''' </summary>
    Private Const CST_OPE_DT As String = "実施日時[{0} {1}]～[{2} {3}]"
    Private Const CST_OPE_REQUIRED_TIME As String = "所要時間[{0}]"
    ''' <summary>
    ''' A days-only age, with CST_OPE_AGE as the years-and-months form that takes two values.
    ''' </summary>
    Private Const CST_OPE_DAY_AGE As String = "年齢[{0}日]"
    Private Const CST_OPE_AGE As String = "年齢[{0}歳{1}ヶ月]"
    Private Const CST_OPE_PLAN_EMERGENCY As String = "予定緊急[{0}]"
    ''' <summary>
    ''' Fixed marker with no placeholder.
    ''' </summary>
    Private Const CST_OPE_TIME_OUT As String = "時間外[○]"
    Private Const CST_OPE_COUNT As String = "手術回数[{0}]"
    Private Const CST_OPE_PART As String = "手術側数[{0}]"
    Private Const CST_ASA_PS_GRP_RNM As String = "ASA-PS[{0}]"
    ''' <summary>
    ''' Three values, each in its own brackets.
    ''' </summary>
    Private Const CST_ANESTHESIA As String = "麻酔[{0}][{1}][{2}]"
    ''' <summary>
    ''' String.Format turns "{{0}}" into a literal "{0}". String.Format(CST_BLEEDING_VOLUME, "ml")
    ''' therefore gives "出血量[{0}]ml", which still has a slot that a second String.Format can fill.
    ''' </summary>
    Private Const CST_BLEEDING_VOLUME As String = "出血量[{{0}}]{0}"
    ''' <summary>
    ''' Uses the same escaped "{{0}}" pattern as CST_BLEEDING_VOLUME: the first format fills the
    ''' trailing {0} and leaves a literal {0} inside the brackets.
    ''' </summary>
    Private Const CST_BLOOD_TRAN_VOLUME As String = "輸血量[{{0}}]{0}"
    Private Const CST_PRE_OPE_DAYS As String = "術前日数[{0}]"
    Private Const CST_AFTER_OPE_DAYS As String = "術後日数[{0}]"
    Private Const CST_AFTER_OPE_CMPC_CHK As String = "術後合併症[{0}]"
    Private Const CST_OPE_ASST_DIV_RNM1 As String = "補助区分１[{0}]"
    Private Const CST_OPE_ASST_DIV_RNM2 As String = "補助区分２[{0}]"
    ''' <summary>
    ''' The label is followed by {0} with no brackets, so the argument carries its own brackets.
    ''' </summary>
    Private Const CST_SPT_DISEASE As String = "対応病名{0}"
    ''' <summary>
    ''' Takes two values, separated by a space inside one pair of brackets.
    ''' </summary>
    Private Const CST_OPE_DOCTOR As String = "[{0} {1}]"

    '治療処置情報
    Private Const CST_TITLE_CARE As String = "●治療処置情報"
    Private Const CST_CARE As String = "[{0}]"
    Private Const CST_CARE_DT As String = "実施日[{0}]"
    Private Const CST_CARE_ASST_DIV As String = "補助区分[{0}]"

    '検査情報
    Private Const CST_TITLE_TEST As String = "●検査情報"
    Private Const CST_TEST As String = "[{0}]"
    Private Const CST_TEST_DT As String = "実施日[{0}]"
    Private Const CST_TEST_ASST_DIV As String = "補助区分[{0}]"

    '分娩情報
    Private Const CST_TITLE_CB As String = "●分娩情報"
    Private Const CST_CB_DT As String = "分娩日[{0}]"
    ''' <summary>
    ''' Takes two values, the years and then the months.
    ''' </summary>
    Private Const CST_CB_AGE As String = "分娩時年齢[{0}歳{1}ヶ月]"
    ''' <summary>
    ''' Takes two values, the weeks and then the days.
    ''' </summary>
    Private Const CST_GESTATIONAL As String = "在胎日数[{0}週{1}日]"
    Private Const CST_CHD_COUNT As String = "児数[{0}人]"
    ''' <summary>
    ''' Uses the same escaped "{{0}}" pattern as CST_BLEEDING_VOLUME, so one format call still
    ''' leaves a literal {0} inside the brackets.
    ''' </summary>
    Private Const CST_CB_BL_VOLUME As String = "出血量[{{0}}]{0}"
    Private Const CST_PREMATURE_BIRTH As String = "早産[{0}]"
    Private Const CST_MISCARRIAGE As String = "流産[{0}]"
    Private Const CST_CAESAREAN_OPE As String = "帝王切開[{0}]"
    ''' <summary>
    ''' A caller-supplied label goes in {0} and the value is bracketed after it. CST_CHD_CB on the
    ''' child side has the same shape.
    ''' </summary>
    Private Const CST_CB As String = "{0}[{1}]"
    Private Const CST_TITLE_CHD_CB As String = "●分娩（児）"
    ''' <summary>
    ''' Passes the value through with no added text.
    ''' </summary>
    Private Const CST_CHD_CNT As String = "{0}"
    Private Const CST_CHD_CB_DT As String = "分娩日時[{0} {1}]"
    Private Const CST_GENDER_NM As String = "性別[{0}]"
    Private Const CST_NEWBORN_STATURE As String = "身長[{0}]cm"
    ''' <summary>
    ''' Uses grams, unlike CST_WEIGHT, which uses Kg.
    ''' </summary>
    Private Const CST_NEWBORN_WEIGHT As String = "体重[{0}]g"
    Private Const CST_BLOODTYPE_NM As String = "血液型[{0}]"
    ''' <summary>
    ''' Two values joined by an arrow inside one pair of brackets.
    ''' </summary>
    Private Const CST_APGARSCORE As String = "アプガー[{0}→{1}]"
    Private Const CST_IMMATURE As String = "未熟[{0}]"
    Private Const CST_DEFORMITY As String = "奇形[{0}]"
    Private Const CST_STILLBIRTH As String = "死産[{0}]"
    Private Const CST_NEWBORN_NO As String = "新生児番号[{0}]"
    Private Const CST_CHD_PATIENT_NO As String = "患者番号[{0}]"
    Private Const CST_CHD_CB As String = "{0}[{1}]"
    Private Const CST_CHD_REMARKS As String = "備考[{0}]"

    '死産情報
    Private Const CST_TITLE_SB As String = "☆死産情報☆"
    Private Const CST_SB_DT As String = "死産日時[{0} {1}]"
    Private Const CST_SB_NO As String = "死産番号[{0}]"
    Private Const CST_SB_WEEK_COUNT As String = "死産週数[{0}週]"
    Private Const CST_SB_LCT As String = "死産場所[{0}]"
    Private Const CST_SB_INDUCED_CHK As String = "人工中絶[{0}]"
    Private Const CST_SB_MOTHER_CHK As String = "母体合併症[{0}]"
    Private Const CST_SB_AUTOPSY_NO As String = "剖検番号[{0}]"
    Private Const CST_SB_AUTOPSY_CHK As String = "剖検有無[{0}]"

    '救命救急情報
    Private Const CST_TITLE_EMERGENCY As String = "●救命救急情報"
    ''' <summary>
    ''' Passes the value through with no added text.
    ''' </summary>
    Private Const CST_EMERGENCY_CNT As String = "{0}"
    Private Const CST_IN_METHOD_RNM As String = "入法[{0}]"
    ''' <summary>
    ''' The entry and leaving dates each take two values separated by a space.
    ''' </summary>
    Private Const CST_ENTERING_DT As String = "入室日[{0} {1}]"
    ''' <summary>
    ''' The entry and leaving ages come in two forms: a years-and-months form with two values, and a
    ''' days-only _DAY form with one value.
    ''' </summary>
    Private Const CST_ENTERING_AGE As String = "入室時年齢[{0}歳{1}ヶ月]"
    Private Const CST_ENTERING_AGE_DAY As String = "入室時年齢[{0}日]"
    Private Const CST_SEVERE_DIV_NM As String = "重症区分[{0}]"
    Private Const CST_OUT_METHOD_RNM As String = "出法[{0}]"
    Private Const CST_LEAVING_DT As String = "出室日[{0} {1}]"
    Private Const CST_LEAVING_AGE As String = "出室時年齢[{0}歳{1}ヶ月]"
    Private Const CST_LEAVING_AGE_DAY As String = "出室時年齢[{0}日]"
    Private Const CST_IN_ROOM_DAYS As String = "在室日数[{0}]"
    Private Const CST_MED_REQUIRED_TIME As String = "所要時間[{0}]"

    '補足項目１情報
    Private Const CST_TITLE_ASST1 As String = "●補足項目１情報"
    ''' <summary>
    ''' The placeholders are out of order. String.Format(CST_ASST1, "A", "B", "C") gives "A[ C ]B",
    ''' because the third argument goes inside the spaced brackets and the second goes after them.
    ''' </summary>
    Private Const CST_ASST1 As String = "{0}[ {2} ]{1}"

    '補足項目２情報
    Private Const CST_TITLE_ASST2 As String = "●補足項目２情報"
    ''' <summary>
    ''' A caller-supplied label in {0}, followed by the bracketed value.
    ''' </summary>
    Private Const CST_ASST2 As String = "{0}[{1}]"

    '監査情報
    Private Const CST_TITLE_INSPECT As String = "●監査情報"
    ''' <summary>
    ''' Three values, each in its own brackets.
    ''' </summary>
    Private Const CST_INSPECT_DT As String = "監査日[{0}][{1}][{2}]"
    Private Const CST_FINISHING As String = "完了[{0}]"
    Private Const CST_FINISHING_DT As String = "完了日[{0}]"
    Private Const CST_AUDITOR As String = "監査人[{0}]"
    ''' <summary>
    ''' CST_INSPECT1 takes two bracketed values and CST_INSPECT2 takes one.
    ''' </summary>
    Private Const CST_INSPECT1 As String = "[{0}][{1}]"
    Private Const CST_INSPECT2 As String = "[{0}]"

#End Region

    '******************************************************************************
    'Description: コンストラクタ
    '
    'Inparameters:  pForm：呼び出し元デザインオブジェクト
    '               pPrint：印刷許可フラグ
    '               pDgv：呼び出し元データグリッドビュー
    '               pTitle：表示タイトル
    '               pPrivacy：匿名化処理
    '               pMakeWork：ワークデータ作成有無
    'Outparameters: 
    'Returns:       
    'Remarks:       
    '******************************************************************************
    Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)
        ' Passes the grid-based arguments to the base class unchanged. In setWorkData, a
        ' non-Nothing pDgv leads to one heading row per checked grid row.
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
    End Sub

    '******************************************************************************
    'Description: コンストラクタ
    '
    'Inparameters:  pForm：呼び出し元デザインオブジェクト
    '               pPrint：印刷許可フラグ
    '               pTitle：表示タイトル
    '               pPrivacy：匿名化処理
    '               pPatientNo：対象患者番号
    '               pHspNo：対象連番
    '               pChNo：対象CH番号
    'Outparameters: 
    'Returns:       
    'Remarks:       
    '******************************************************************************
    Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pPatientNo As String, ByVal pHspNo As Integer, ByVal pChNo As Integer)
        ' Passes the single-target arguments to the base class unchanged. This overload takes no
        ' grid, and setWorkData uses pPatientNo, pHspNo and pChNo when pDgv is Nothing.
        MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspNo, pChNo)
    End Sub

#Region "共通処理"

    '******************************************************************************
    'Description: ワーク削除SQL取得
    'Inparameters:  なし
    'Outparameters: なし
    'Returns:       SQL文
    'Remarks:       
    '******************************************************************************
    Protected Overrides Function getDelSql() As String()
        ' Logs entry at debug level before the statements are built.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getDelSql" _
                          , "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")

        ' The handler only rethrows, so any exception reaches the caller unchanged.
        Try
            '印刷処理実行時
            If pMakeWork = True Then
                ' Both deletes are filtered by @HOST_NM, so only this machine's work rows are
                ' cleared. This method does not set the parameter value.
                Return New String() _
                { _
                "DELETE FROM MTW_DPC_CH_PRINT_HEADING WHERE HOST_NM=@HOST_NM" _
              , "DELETE FROM MTW_DPC_CH_PRINT_DETAILS WHERE HOST_NM=@HOST_NM" _
                }
            Else
                ' Returns an empty array when no work data is made, so nothing is deleted. This
                ' matches setWorkData, which returns early in that case.
                Return New String() {}
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Function

    '******************************************************************************
    'Description: ワークデータ作成
    'Inparameters:  なし
    'Outparameters: なし
    'Returns:       True(処理成功) / False(処理失敗又は対象データなし)
    'Remarks:       
    '******************************************************************************
    Protected Overrides Function setWorkData(ByVal db As TELREMEX.clsDB) As Boolean
        ' Starts at 0 and rises once per checked row, so the inserted DSPORDER values run 1, 2, 3
        ' in grid order.
        Dim intCount As Integer

        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWorkData" _
                          , "診療情報管理", CST_LOG_CLASS, "ワークデータ作成 START")

        ' Holds the data row behind the current grid row. It is released in Finally.
        Dim row As System.Data.DataRow
        Try
            'ワーク作成処理(ヘッダー)
            '印刷処理実行時
            If pMakeWork = False Then
                ' Returns True without touching the work tables, so the caller treats the run as
                ' successful even though no rows are written.
                Return True
            End If

            '部署別一覧から呼ばれた時の処理
            setHedderSql(db, ENUM_DPC_HEAD_SQL.INS)
            ' The INSERT prepared by setHedderSql just above stays on db. Inside this block only
            ' the per-row values change before each execution.
            With db
                ' A grid means the run covers many stays and rows are filtered by their SELECTED
                ' column. Without a grid, the single stay from the constructor is used.
                If Not pDgv Is Nothing Then
                    ' クエリーの実行
                    For Each dg As DataGridViewRow In pDgv.Rows
                        ' The grid must be bound so that each DataBoundItem is a DataRowView. Its
                        ' Row gives access to the SELECTED and key columns.
                        row = CType(dg.DataBoundItem, DataRowView).Row
                        'チェックされている場合のみ追加
                        If row("SELECTED") = CStr(1) Then
                            ' Counted only for checked rows, so unchecked rows leave no gap.
                            ' Checking rows 2 and 5, for example, gives DSPORDER 1 and 2.
                            intCount += 1

                            ' @HOST_NM, @LASTUPDUSER_CD and @LASTUPD_DT were given their values
                            ' once in setHedderSql. Every heading row inserted in this loop
                            ' therefore shares one timestamp and user.
                            .setVal("@DSPORDER", intCount)
                            .setVal("@PATIENT_NO", row("PATIENT_NO").ToString)
                            .setVal("@HSP_HISTORY_NO", row("HSP_HISTORY_NO").ToString)
                            .setVal("@CH_NO", row("CH_NO").ToString)
                            ' Runs one INSERT per checked row. If no rows are checked, nothing is
                            ' inserted here.
                            .execNonQuery()
                        End If
                    Next
                Else
                    'カルテから呼ばれた時の処理
                    .setVal("@DSPORDER", 1)
                    ' The key values come from the fields used by the single-target path and make
                    ' up one heading row with display order 1.
                    .setVal("@PATIENT_NO", pPatientNo, False)
                    .setVal("@HSP_HISTORY_NO", pHspNo, False)
                    .setVal("@CH_NO", pChNo, False)
                    .execNonQuery()
                End If
            End With

            'ワーク作成処理(診療記録)
            '部署別一覧から呼ばれた時の処理
            setHedderSql(db, ENUM_DPC_HEAD_SQL.UPD)
            ' execNonQuery returns the affected row count. Zero means this host has no heading
            ' rows, for example when no grid rows were checked, so the method returns False and
            ' none of the section builders run.
            If db.execNonQuery = 0 Then
                Return False
            End If

            ' 基本情報の追加
            setDetail_Basic(db)
            ' 科歴情報の追加
            setDetail_Ch(db)
            '死亡情報の追加
            setDetail_Death(db)
            ' 病棟情報の追加
            setDetail_Ward(db)
            ' 医師情報の追加
            setDetail_Doctor(db)
            ' パス情報の追加
            setDetail_Path(db)
            '対診科情報の追加
            setDetail_OtherDept(db)
            '医療費情報の追加
            setDetail_MedCost(db)
            '病名情報の追加
            setDetail_Disease(db)
            '手術情報の追加
            setDetail_Ope(db)
            '治療処置情報の追加
            setDetail_Care(db)
            '検査情報の追加
            setDetail_Test(db)
            '分娩情報の追加
            setDetail_Cb(db)
            '分娩（児）情報の追加
            setDetail_Cb_Child(db)
            '救命救急情報の追加
            setDetail_Emergency(db)
            '補足項目１情報の追加
            setDetail_Asst1(db)
            '補足項目２情報の追加
            setDetail_Asst2(db)
            '監査情報の追加
            setDetail_Inspect(db)

            ' Reached only after every section builder has run in the order above. An exception in
            ' any of them propagates instead.
            Return True

        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        Finally
            ' Clears only the local reference. The grid and its data are untouched.
            row = Nothing
        End Try
    End Function

    '******************************************************************************
    'Description: SQL文/パラメータ設定(ヘッダ)
    'Inparameters:  db：Databaseオブジェクト
    '               type：SQL種別
    'Outparameters: なし
    'Returns:       なし
    'Remarks:       
    '******************************************************************************
    Private Sub setHedderSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_DPC_HEAD_SQL)

        ' Logs entry at debug level before the SQL is chosen.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setHedderSql" _
                              , "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定(ヘッダ) START")

        ' The handler only rethrows, so failures in setting the SQL or parameters reach
        ' setWorkData unchanged.
        Try
            With db
                ' type is passed ByRef but never changed here. It only selects which statement is
                ' loaded onto db.
                Select Case type
                    ' Declares the key parameters but sets no values. setWorkData assigns
                    ' @DSPORDER, @PATIENT_NO, @HSP_HISTORY_NO and @CH_NO per row before each
                    ' execution.
                    Case ENUM_DPC_HEAD_SQL.INS
                        .setSQL("INSERT INTO MTW_DPC_CH_PRINT_HEADING ( HOST_NM,DSPORDER,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ( @HOST_NM,@DSPORDER,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    ' Copies patient fields from QUAVOTEC_BASICINFO and stay fields from
                    ' LORRIRIA_CH into every heading row for this host. It must run after the
                    ' INSERT pass, because it only updates rows that already exist.
                    Case ENUM_DPC_HEAD_SQL.UPD
                        ' The LEFT JOINs keep a heading row even when no matching patient or
                        ' stay row exists; its columns just become NULL. START_* columns of
                        ' LORRIRIA_CH go to the HSP_* columns and END_* go to OUT_HSP_*. The tabs
                        ' and spaces only lay out the SQL text.
                        .setSQL("UPDATE h SET BYOREKI_NO" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.BYOREKI_NO" _
                              & ",PATIENT_NM" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.PATIENT_NM" _
                              & ",PATIENT_KNM" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.PATIENT_KNM" _
                              & ",GENDER_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.GENDER_CD" _
                              & ",BIRTH_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.BIRTH_DT" _
                              & ",DEPT_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.DEPT_CD" _
                              & ",DOCTOR_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.DOCTOR_CD" _
                              & ",HSP_CNL_CD" & vbTab & vbTab & vbTab & vbTab & "    = c.START_CNL_CD" _
                              & ",HSP_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "    = c.START_DT" _
                              & ",HSP_AGE" & vbTab & vbTab & vbTab & vbTab & vbTab & "    = c.START_AGE" _
                              & ",HSP_MONTH_AGE" & vbTab & vbTab & vbTab & vbTab & "= c.START_MONTH_AGE" _
                              & ",HSP_DAY_AGE" & vbTab & vbTab & vbTab & vbTab & "    = c.START_DAY_AGE" _
                              & ",OUT_HSP_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.END_DT" _
                              & ",OUT_HSP_AGE" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.END_AGE" _
                              & ",OUT_HSP_MONTH_AGE" & vbTab & vbTab & vbTab & "= c.END_MONTH_AGE" _
                              & ",OUT_HSP_DAY_AGE" & vbTab & vbTab & vbTab & vbTab & "= c.END_DAY_AGE" _
                              & ",OUT_HSP_CNL_CD" & vbTab & vbTab & vbTab & vbTab & "= c.END_CNL_CD" _
                              & ",OUT_HSP_OUTCOME_CD" & vbTab & vbTab & vbTab & "= c.END_OUTCOME_CD" _
                              & ",HSP_DAYS" & vbTab & vbTab & vbTab & "        = c.HSP_DAYS" _
                              & ",HSP_FLG" & vbTab & vbTab & vbTab & "            = c.HSP_FLG" _
                              & ",OUT_HSP_FLG" & vbTab & vbTab & vbTab & "        = c.OUT_HSP_FLG" _
                              & ",MAIN_DPM_FLG" & vbTab & vbTab & vbTab & "    = c.MAIN_DPM_FLG" _
                              & ",LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD" _
                              & ",LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT FROM MTW_DPC_CH_PRINT_HEADING AS h      LEFT JOIN QUAVOTEC_BASICINFO AS b                 ON h.PATIENT_NO         = b.PATIENT_NO      LEFT JOIN LORRIRIA_CH AS c                 ON h.PATIENT_NO         = c.PATIENT_NO                AND h.HSP_HISTORY_NO     = c.HSP_HISTORY_NO                AND h.CH_NO              = c.CH_NO WHERE h.HOST_NM=@HOST_NM", False)
                End Select
                ' These three parameters follow the Select, so both statement types get them.
                ' Their values are fixed at this point and are not renewed for later executions of
                ' the same command.
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' Date.Now is read once here, so a whole batch of heading inserts carries the same
                ' LASTUPD_DT.
                .setVal("@LASTUPD_DT", Date.Now)
            End With
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Sub

    '******************************************************************************
    'Description: 明細テーブル書き込み
    'Inparameters:  db：Databaseオブジェクト
    'Outparameters: なし
    'Returns:       なし
    'Remarks:       
    '******************************************************************************
    Private Sub setDetailData(ByVal db As TELREMEX.clsDB, ByRef datDetail As datMRP050R110)

        ' Logs entry at debug level before any rows are written.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setDetailData" _
                              , "診療情報管理", CST_LOG_CLASS, "明細テーブル書き込み START")

        Try
            ' A Nothing or empty line list writes nothing and raises no error, so a section with
            ' no content simply leaves no details rows.
            If datDetail.DETAILS Is Nothing OrElse datDetail.DETAILS.Count = 0 Then
                Exit Sub
            End If

            With db
                ' Loads a fresh INSERT, which replaces whatever statement and parameters the last
                ' caller left on db.
                .setSQL("INSERT INTO MTW_DPC_CH_PRINT_DETAILS ( HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,INFO_ITEM_NO,DETAILS_SERIAL_NO,DETAILS,MAIN_DPM_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES ( @HOST_NM,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@INFO_ITEM_NO,@DETAILS_SERIAL_NO,@DETAILS,@MAIN_DPM_FLG,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Date.Now)
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' These key values stay the same for every line of this section. Only the serial
                ' number and text change in the loop below.
                .setVal("@PATIENT_NO", datDetail.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", datDetail.HSP_HISTORY_NO)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", datDetail.CH_NO)
                .setParam("@INFO_ITEM_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' INFO_ITEM_NO tells sections apart within one stay. Together with
                ' DETAILS_SERIAL_NO, it orders the lines inside a section.
                .setVal("@INFO_ITEM_NO", datDetail.INFO_ITEM_NO)
                .setParam("@MAIN_DPM_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@MAIN_DPM_FLG", datDetail.MAIN_DPM_FLG)
                ' Declared once outside the loop and given a new value on each pass.
                .setParam("@DETAILS_SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@DETAILS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Serial numbers are 1-based and follow list order. A section with three lines
                ' writes rows with serials 1, 2 and 3, one INSERT each.
                For i As Integer = 0 To datDetail.DETAILS.Count - 1
                    .setVal("@DETAILS_SERIAL_NO", i + 1)
                    .setVal("@DETAILS", datDetail.DETAILS(i))
                    ' Rows are inserted one at a time, so a failure partway leaves the earlier
                    ' lines of the section already written.
                    .execNonQuery()
                Next
            End With
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Sub

    '******************************************************************************
    'Description: 項目マスタデータ取得
    'Inparameters:  db：Databaseオブジェクト
    '               SqlType：SQL文種別
    '               ItemFlg：項目抽出フラグ
    'Outparameters: なし
    'Returns:       なし
    'Remarks:       
    '******************************************************************************
    Private Function getMstData(ByVal db As TELREMEX.clsDB, ByVal SqlType As ENUM_DPC_DETAIL_SQL, Optional ByVal ItemFlg As Boolean = True) As DataTable

        ' Logs entry at debug level before the query is chosen.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getMstData" _
                              , "診療情報管理", CST_LOG_CLASS, "項目マスタデータ取得 START")

        Dim dt As DataTable
        Try
            ' Each call returns a new table, so callers do not share results between calls.
            dt = New DataTable()
            With db
                Select Case SqlType
                    ' The UPD_CH case loads the infection master, skipping rows whose name is
                    ' empty and sorting by code.
                    Case ENUM_DPC_DETAIL_SQL.UPD_CH
                        '感染症
                        .setSQLDa("SELECT INFECTION_CD,INFECTION_NM  FROM MTM_INFECTION WHERE INFECTION_NM <> '' ORDER BY INFECTION_CD", False)
                    ' Unlike the other masters, the consultation department list has no filter on
                    ' empty names.
                    Case ENUM_DPC_DETAIL_SQL.UPD_OTHER_DEPT
                        '対診科
                        .setSQLDa(" SELECT  MTM_OTHER_DEPT.OTHER_DEPT_CD, MTM_OTHER_DEPT.OTHER_DEPT_NM FROM MTM_OTHER_DEPT ORDER BY MTM_OTHER_DEPT.OTHER_DEPT_CD", False)
                    Case ENUM_DPC_DETAIL_SQL.UPD_MED_COST
                        '医療費情報
                        .setSQLDa(" SELECT MED_COST_CD,MED_COST_NM  FROM MTM_MED_COST_ITM WHERE MED_COST_NM<> '' ORDER BY MED_COST_CD", False)
                    ' Rows are sorted by display order first and item code second, and rows with
                    ' empty names are dropped.
                    Case ENUM_DPC_DETAIL_SQL.UPD_ASST1
                        '補足項目１情報
                        .setSQLDa(" SELECT  MTM_ASST1_ITM.ITEM_CD, MTM_ASST1_ITM.ITEM_NM, MTM_ASST1_ITM.GRP_CD  FROM MTM_ASST1_ITM WHERE MTM_ASST1_ITM.ITEM_NM<> '' ORDER BY  MTM_ASST1_ITM.DSPORDER, MTM_ASST1_ITM.ITEM_CD", False)
                    ' For UPD_ASST2, ItemFlg chooses between two lists: False loads the content
                    ' codes of each item, and True, the default, loads the item definitions with
                    ' their type and field name.
                    Case ENUM_DPC_DETAIL_SQL.UPD_ASST2
                        ' The two branches cover both Boolean values, so one statement is always
                        ' set before the query runs.
                        If ItemFlg = False Then
                            .setSQLDa(" SELECT  MTM_ASST2_CNT.ITEM_CD ,MTM_ASST2_CNT.CNT_CD ,MTM_ASST2_CNT.CNT_NM FROM MTM_ASST2_CNT ORDER BY  MTM_ASST2_CNT.DSPORDER, MTM_ASST2_CNT.ITEM_CD", False)
                        ElseIf ItemFlg = True Then
                            .setSQLDa(" SELECT  MTM_ASST2_ITM.ITEM_CD, MTM_ASST2_ITM.ITEM_NM, MTM_ASST2_ITM.ITEM_TYPE, MTM_ASST2_ITM.SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE MTM_ASST2_ITM.ITEM_NM<> '' ORDER BY  MTM_ASST2_ITM.DSPORDER, MTM_ASST2_ITM.ITEM_CD", False)
                        End If
                    ' For UPD_INSPECT, False loads the whole staff list, unordered and unfiltered.
                    ' True loads the inspection items.
                    Case ENUM_DPC_DETAIL_SQL.UPD_INSPECT
                        If ItemFlg = False Then
                            .setSQLDa(" SELECT  XTM_STAFF.STAFF_CD, XTM_STAFF.STAFF_NM FROM XTM_STAFF", False)
                        ElseIf ItemFlg = True Then
                            .setSQLDa(" SELECT  MTM_INSPECT.INSPECT_CD, MTM_INSPECT.GRP_NM, MTM_INSPECT.ITEM_NM, MTM_INSPECT.DOCTOR_NM, MTM_INSPECT.CHKCOUNT FROM MTM_INSPECT WHERE MTM_INSPECT.ITEM_NM<> '' ORDER BY  MTM_INSPECT.DSPORDER, MTM_INSPECT.INSPECT_CD", False)
                        End If
                    ' Any other SQL type returns the empty table without running a query, so
                    ' callers get zero rows rather than an error.
                    Case Else
                        Return dt
                End Select
                ' Fills dt with the query set above.
                .execQueryDa(dt)
            End With
            ' The table reference is taken as the return value before Finally runs.
            Return dt
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        Finally
            ' Clears only the local variable. The caller still receives the filled table, because
            ' the return value was already taken.
            dt = Nothing
        End Try
    End Function

#End Region

End Class
