' Builds parameterized SQL for three admission-related tables and supplies two date-span helpers
' for one partial piece of clsRALMEVO_BT4. setSqlParam_LORRIRIA_CH only declares and fills
' parameters on the pDb it is given; the statement text and its execution are left to the caller.
' The doctor and death methods set the SQL text, declare and fill parameters, and run execNonQuery
' within one call. Each SQL method writes the last-update user from the login and the last-update
' time from the clock. The date helpers parse strings and return zeros when either string does not
' parse. Every method rethrows any exception unchanged.
Option Strict On
Option Explicit On

Imports XCM.clsCnfg
Imports TELREMEX.clsSysMst
Imports XCM.clsFileSt
Imports TELREMEX.clsDB
Imports XCM.clsValChk

Imports System.IO.File


Partial Public Class clsRALMEVO_BT4
    Implements IDisposable

#Region "内部処理"

#Region "入退院情報Update,Insert"
    ''' <summary>
    ''' Declares all parameters of an admission record on pDb and then fills them. It never calls
    ''' setSQL or execNonQuery, so the caller must supply statement text that uses these names and
    ''' must run it. Values are copied field by field from cliCh, with four exceptions: NEW_REG_DT,
    ''' DATA_CAPTURE_DT, LASTUPDUSER_CD and LASTUPD_DT. bCaptureDateUpd decides only which value
    ''' DATA_CAPTURE_DT receives.
    ''' </summary>
    Private Sub setSqlParam_LORRIRIA_CH(ByVal pDb As TELREMEX.clsDB, ByVal cliCh As clsRALMEVO_LORRIRIA_CH, ByVal bCaptureDateUpd As Boolean)

        ' The debug start message is written before the Try, and no matching end message is logged
        ' on either path.
        Call TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[入退院情報] Start")

        ' The Try does no cleanup; it only rethrows. A failure partway through leaves pDb holding
        ' whichever parameters were already declared or filled.
        Try

            '■パラメータ設定
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '*患者番号 
            ' PATIENT_NO is text, while HSP_HISTORY_NO and CH_NO are integers. The same three
            ' names form the WHERE key of the doctor delete further down.
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt) '*入院履歴番号 
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt) '*入退院番号 
            pDb.setParam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '*病歴番号 
            pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '*診療科コード 
            pDb.setParam("@WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '*病棟コード 
            pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '*医師コード 
            pDb.setParam("@HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt) '*入院フラグ 
            pDb.setParam("@OUT_HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt) '*退院フラグ 
            pDb.setParam("@MAIN_DPM_FLG", TELREMEX.clsDB.Enum_dbType.dbInt) '*主診療科フラグ 
            pDb.setParam("@ZIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '郵便番号 
            pDb.setParam("@AREA_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '地域コード 
            pDb.setParam("@ADDRESS_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '住所名 
            pDb.setParam("@TELNUMBER", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '自宅TEL 
            pDb.setParam("@READMISSION_FLG", TELREMEX.clsDB.Enum_dbType.dbInt) '*再入院有り 
            pDb.setParam("@HSP_AIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '入院目的 
            pDb.setParam("@HSP_FORM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '入院経路 
            pDb.setParam("@INTRODUCED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介者コード 
            pDb.setParam("@INTRODUCED_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介元医療機関 
            pDb.setParam("@INTRODUCED_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介者医師 
            pDb.setParam("@INTRODUCED_REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介備考 
            pDb.setParam("@REFERENCE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介先コード 
            pDb.setParam("@REFERENCE_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介先医療機関 
            pDb.setParam("@REFERENCE_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介先医師 
            pDb.setParam("@REFERENCE_REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介先備考 
            pDb.setParam("@START_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '*開始区分コード 
            ' Dates travel as dbDateTime, but the matching START_TIME and END_TIME travel
            ' separately as NVarChar text.
            pDb.setParam("@START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '開始年月日 
            pDb.setParam("@START_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '開始時間 
            ' Age is split into years, months and days. This is the same three-part shape that
            ' getDiffYearMonth returns through its ByRef arguments.
            pDb.setParam("@START_AGE", TELREMEX.clsDB.Enum_dbType.dbInt) '開始年齢（年） 
            pDb.setParam("@START_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt) '開始月齢 
            pDb.setParam("@START_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt) '開始日齢 
            pDb.setParam("@END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '終了年月日 
            pDb.setParam("@END_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '終了時間 
            pDb.setParam("@END_AGE", TELREMEX.clsDB.Enum_dbType.dbInt) '終了年齢（年） 
            pDb.setParam("@END_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt) '終了月齢 
            pDb.setParam("@END_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt) '終了日齢 
            ' getDiffDay returns 0 for any day count outside the Integer range, so a value taken
            ' from it always fits this dbInt parameter.
            pDb.setParam("@HSP_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt) '入院日数 
            pDb.setParam("@END_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '終了区分ｺｰﾄﾞ 
            pDb.setParam("@END_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '退院時転帰 
            ' Height and weight are declared dbNumeric, so they can carry fractions. The count
            ' fields further down are all dbInt.
            pDb.setParam("@STATURE", TELREMEX.clsDB.Enum_dbType.dbNumeric) '身長 
            pDb.setParam("@WEIGHT", TELREMEX.clsDB.Enum_dbType.dbNumeric) '体重 
            pDb.setParam("@INSURANCE_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '保険コード1 
            pDb.setParam("@INSURANCE_CD2", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '保険コード2 
            pDb.setParam("@INSURANCE_CD3", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '保険コード3 
            pDb.setParam("@CURRENT_JOB_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '現職コード 
            pDb.setParam("@FIRST_DIAGNOSIS_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '初診日 
            pDb.setParam("@OTHER_DEPT_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '他科受診有 
            pDb.setParam("@BLOOD_TRAN_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '輸血有 
            pDb.setParam("@OPE_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '手術有 
            pDb.setParam("@DPC_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'DPCコード 
            pDb.setParam("@TOTAL_MED_COST", TELREMEX.clsDB.Enum_dbType.dbInt) '総医療費 
            pDb.setParam("@INFECTION1", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '感染症種別1 
            pDb.setParam("@INFECTION2", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '感染症種別2 
            pDb.setParam("@INFECTION3", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '感染症種別3 
            pDb.setParam("@INFECTION4", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '感染症種別4 
            pDb.setParam("@INFECTION5", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '感染症種別5 
            pDb.setParam("@INFECTION6", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '感染症種別6 
            pDb.setParam("@OTHER_INFECTION", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'その他の感染症 
            pDb.setParam("@ALLERGY1", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'アレルギー1 
            pDb.setParam("@ALLERGY2", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'アレルギー2 
            pDb.setParam("@ALLERGY3", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'アレルギー3 
            pDb.setParam("@ALLERGY4", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'アレルギー4 
            pDb.setParam("@ALLERGY5", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'アレルギー5 
            pDb.setParam("@ALLERGY6", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'アレルギー6 
            pDb.setParam("@OTHER_ALLERGY", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '他のアレルギー 
            pDb.setParam("@LAST_OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '前回退院日 
            pDb.setParam("@LAST_SELF_OTHER_HSP_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '前回入院時独歩又他科入院区分コード 
            pDb.setParam("@COMMENT", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'コメント 
            pDb.setParam("@EXCLUDE_STATISTICS_FLG", TELREMEX.clsDB.Enum_dbType.dbInt) '集計除外 
            pDb.setParam("@REG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '登録状況 
            pDb.setParam("@REG_FINISHED_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '登録完了日 
            pDb.setParam("@REG_PERSON_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '登録者コード 
            ' This block of counts is passed straight through from cliCh; no total or cross-check
            ' is computed here.
            pDb.setParam("@DISEASE_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) '傷病数 
            pDb.setParam("@OPE_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) '手術数 
            pDb.setParam("@CARE_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'ケア数 
            pDb.setParam("@TEST_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'テスト数 
            pDb.setParam("@ASST_ITM1_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'アセスメント項目1数 
            pDb.setParam("@ASST_ITM2_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'アセスメント項目2数 
            pDb.setParam("@CB_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'ＣＢ数 
            pDb.setParam("@EMERGENCY_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) '緊急診療数 
            pDb.setParam("@OTHER_DEPT_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) '他科診療数 
            pDb.setParam("@MED_COST_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) '医療費区分数 
            pDb.setParam("@HOUSEHOLDER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '世帯主名 
            pDb.setParam("@RELATION_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '関係コード 
            pDb.setParam("@TAKE_AMBULANCE_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '救急車 
            pDb.setParam("@PLAN_EMERGENCY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '予定・救急 
            pDb.setParam("@CLINICAL_TRIAL_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '治験 
            pDb.setParam("@CNR_REG_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'がん登録項目数 
            pDb.setParam("@CNR_REG_EXPECTED_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'がん登録想定項目数 
            pDb.setParam("@SAME_DISEASE_LAST_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '最終入院日（同一傷病） 
            pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '備考 
            pDb.setParam("@HSP_INFECTION_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '院内感染 
            pDb.setParam("@DISEASE_READMISSION_FLG", TELREMEX.clsDB.Enum_dbType.dbInt) '傷病に対する再入院 
            pDb.setParam("@PATH_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt) 'パス数 
            pDb.setParam("@PAST_JOB_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '過去の職歴コード 
            pDb.setParam("@LIVE_TOGETHER_STATE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '同居状況区分コード 
            pDb.setParam("@INTRODUCTION_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '紹介有無 
            pDb.setParam("@TIME_OUT_FLG", TELREMEX.clsDB.Enum_dbType.dbInt) 'タイムアウトフラグ 
            ' The last four parameters are declared like the rest, but their values come from the
            ' clock, the login and bCaptureDateUpd, not from cliCh.
            pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '新規登録日 
            pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) 'データ取り込み日 
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '*最終更新ﾕｰｻﾞｰｺｰﾄﾞ 
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '*最終更新日時 

            '■値設定
            pDb.setVal("@PATIENT_NO", cliCh.PATIENT_NO) '*患者番号 
            ' Every name set in this value block was declared in the block above. When a column is
            ' added or removed, both lists must change together, name for name.
            pDb.setVal("@HSP_HISTORY_NO", cliCh.HSP_HISTORY_NO) '*入院履歴番号 
            pDb.setVal("@CH_NO", cliCh.CH_NO) '*入退院番号 
            pDb.setVal("@BYOREKI_NO", cliCh.BYOREKI_NO) '*病歴番号 
            pDb.setVal("@DEPT_CD", cliCh.DEPT_CD) '*診療科コード 
            pDb.setVal("@WARD_CD", cliCh.WARD_CD) '*病棟コード 
            pDb.setVal("@DOCTOR_CD", cliCh.DOCTOR_CD) '*医師コード 
            pDb.setVal("@HSP_FLG", cliCh.HSP_FLG) '*入院フラグ 
            pDb.setVal("@OUT_HSP_FLG", cliCh.OUT_HSP_FLG) '*退院フラグ 
            pDb.setVal("@MAIN_DPM_FLG", cliCh.MAIN_DPM_FLG) '*主診療科フラグ 
            pDb.setVal("@ZIP_CD", cliCh.ZIP_CD) '郵便番号 
            pDb.setVal("@AREA_CD", cliCh.AREA_CD) '地域コード 
            pDb.setVal("@ADDRESS_NM", cliCh.ADDRESS_NM) '住所名 
            pDb.setVal("@TELNUMBER", cliCh.TELNUMBER) '自宅TEL 
            pDb.setVal("@READMISSION_FLG", cliCh.READMISSION_FLG) '*再入院有り 
            pDb.setVal("@HSP_AIM_CD", cliCh.HSP_AIM_CD) '入院目的 
            pDb.setVal("@HSP_FORM_CD", cliCh.HSP_FORM_CD) '入院経路 
            pDb.setVal("@INTRODUCED_CD", cliCh.INTRODUCED_CD) '紹介者コード 
            pDb.setVal("@INTRODUCED_NM", cliCh.INTRODUCED_NM) '紹介元医療機関 
            pDb.setVal("@INTRODUCED_DOCTOR_NM", cliCh.INTRODUCED_DOCTOR_NM) '紹介者医師 
            pDb.setVal("@INTRODUCED_REMARKS", cliCh.INTRODUCED_REMARKS) '紹介備考 
            pDb.setVal("@REFERENCE_CD", cliCh.REFERENCE_CD) '紹介先コード 
            pDb.setVal("@REFERENCE_NM", cliCh.REFERENCE_NM) '紹介先医療機関 
            pDb.setVal("@REFERENCE_DOCTOR_NM", cliCh.REFERENCE_DOCTOR_NM) '紹介先医師 
            pDb.setVal("@REFERENCE_REMARKS", cliCh.REFERENCE_REMARKS) '紹介先備考 
            pDb.setVal("@START_CNL_CD", cliCh.START_CNL_CD) '*開始区分コード 
            pDb.setVal("@START_DT", cliCh.START_DT) '開始年月日 
            pDb.setVal("@START_TIME", cliCh.START_TIME) '開始時間 
            pDb.setVal("@START_AGE", cliCh.START_AGE) '開始年齢（年） 
            pDb.setVal("@START_MONTH_AGE", cliCh.START_MONTH_AGE) '開始月齢 
            pDb.setVal("@START_DAY_AGE", cliCh.START_DAY_AGE) '開始日齢 
            pDb.setVal("@END_DT", cliCh.END_DT) '終了年月日 
            pDb.setVal("@END_TIME", cliCh.END_TIME) '終了時間 
            pDb.setVal("@END_AGE", cliCh.END_AGE) '終了年齢（年） 
            pDb.setVal("@END_MONTH_AGE", cliCh.END_MONTH_AGE) '終了月齢 
            pDb.setVal("@END_DAY_AGE", cliCh.END_DAY_AGE) '終了日齢 
            pDb.setVal("@HSP_DAYS", cliCh.HSP_DAYS) '入院日数 
            pDb.setVal("@END_CNL_CD", cliCh.END_CNL_CD) '終了区分ｺｰﾄﾞ 
            pDb.setVal("@END_OUTCOME_CD", cliCh.END_OUTCOME_CD) '退院時転帰 
            pDb.setVal("@STATURE", cliCh.STATURE) '身長 
            pDb.setVal("@WEIGHT", cliCh.WEIGHT) '体重 
            pDb.setVal("@INSURANCE_CD1", cliCh.INSURANCE_CD1) '保険コード1 
            pDb.setVal("@INSURANCE_CD2", cliCh.INSURANCE_CD2) '保険コード2 
            pDb.setVal("@INSURANCE_CD3", cliCh.INSURANCE_CD3) '保険コード3 
            pDb.setVal("@CURRENT_JOB_CD", cliCh.CURRENT_JOB_CD) '現職コード 
            pDb.setVal("@FIRST_DIAGNOSIS_DT", cliCh.FIRST_DIAGNOSIS_DT) '初診日 
            pDb.setVal("@OTHER_DEPT_CHK", cliCh.OTHER_DEPT_CHK) '他科受診有 
            pDb.setVal("@BLOOD_TRAN_CHK", cliCh.BLOOD_TRAN_CHK) '輸血有 
            pDb.setVal("@OPE_CHK", cliCh.OPE_CHK) '手術有 
            pDb.setVal("@DPC_CD", cliCh.DPC_CD) 'DPCコード 
            pDb.setVal("@TOTAL_MED_COST", cliCh.TOTAL_MED_COST) '総医療費 
            pDb.setVal("@INFECTION1", cliCh.INFECTION1) '感染症種別1 
            pDb.setVal("@INFECTION2", cliCh.INFECTION2) '感染症種別2 
            pDb.setVal("@INFECTION3", cliCh.INFECTION3) '感染症種別3 
            pDb.setVal("@INFECTION4", cliCh.INFECTION4) '感染症種別4 
            pDb.setVal("@INFECTION5", cliCh.INFECTION5) '感染症種別5 
            pDb.setVal("@INFECTION6", cliCh.INFECTION6) '感染症種別6 
            pDb.setVal("@OTHER_INFECTION", cliCh.OTHER_INFECTION) 'その他の感染症 
            pDb.setVal("@ALLERGY1", cliCh.ALLERGY1) 'アレルギー1 
            pDb.setVal("@ALLERGY2", cliCh.ALLERGY2) 'アレルギー2 
            pDb.setVal("@ALLERGY3", cliCh.ALLERGY3) 'アレルギー3 
            pDb.setVal("@ALLERGY4", cliCh.ALLERGY4) 'アレルギー4 
            pDb.setVal("@ALLERGY5", cliCh.ALLERGY5) 'アレルギー5 
            pDb.setVal("@ALLERGY6", cliCh.ALLERGY6) 'アレルギー6 
            pDb.setVal("@OTHER_ALLERGY", cliCh.OTHER_ALLERGY) '他のアレルギー 
            pDb.setVal("@LAST_OUT_HSP_DT", cliCh.LAST_OUT_HSP_DT) '前回退院日 
            pDb.setVal("@LAST_SELF_OTHER_HSP_DIV", cliCh.LAST_SELF_OTHER_HSP_DIV) '前回入院時独歩又他科入院区分コード 
            pDb.setVal("@COMMENT", cliCh.COMMENT) 'コメント 
            pDb.setVal("@EXCLUDE_STATISTICS_FLG", cliCh.EXCLUDE_STATISTICS_FLG) '集計除外 
            pDb.setVal("@REG_STATUS_CD", cliCh.REG_STATUS_CD) '登録状況 
            pDb.setVal("@REG_FINISHED_DT", cliCh.REG_FINISHED_DT) '登録完了日 
            pDb.setVal("@REG_PERSON_CD", cliCh.REG_PERSON_CD) '登録者コード 
            pDb.setVal("@DISEASE_COUNT", cliCh.DISEASE_COUNT) '傷病数 
            pDb.setVal("@OPE_COUNT", cliCh.OPE_COUNT) '手術数 
            pDb.setVal("@CARE_COUNT", cliCh.CARE_COUNT) 'ケア数 
            pDb.setVal("@TEST_COUNT", cliCh.TEST_COUNT) 'テスト数 
            pDb.setVal("@ASST_ITM1_COUNT", cliCh.ASST_ITM1_COUNT) 'アセスメント項目1数 
            pDb.setVal("@ASST_ITM2_COUNT", cliCh.ASST_ITM2_COUNT) 'アセスメント項目2数 
            pDb.setVal("@CB_COUNT", cliCh.CB_COUNT) 'ＣＢ数 
            pDb.setVal("@EMERGENCY_COUNT", cliCh.EMERGENCY_COUNT) '緊急診療数 
            pDb.setVal("@OTHER_DEPT_COUNT", cliCh.OTHER_DEPT_COUNT) '他科診療数 
            pDb.setVal("@MED_COST_COUNT", cliCh.MED_COST_COUNT) '医療費区分数 
            pDb.setVal("@HOUSEHOLDER_NM", cliCh.HOUSEHOLDER_NM) '世帯主名 
            pDb.setVal("@RELATION_CD", cliCh.RELATION_CD) '関係コード 
            pDb.setVal("@TAKE_AMBULANCE_CHK", cliCh.TAKE_AMBULANCE_CHK) '救急車 
            pDb.setVal("@PLAN_EMERGENCY_CD", cliCh.PLAN_EMERGENCY_CD) '予定・救急 
            pDb.setVal("@CLINICAL_TRIAL_CHK", cliCh.CLINICAL_TRIAL_CHK) '治験 
            pDb.setVal("@CNR_REG_COUNT", cliCh.CNR_REG_COUNT) 'がん登録項目数 
            pDb.setVal("@CNR_REG_EXPECTED_COUNT", cliCh.CNR_REG_EXPECTED_COUNT) 'がん登録想定項目数 
            pDb.setVal("@SAME_DISEASE_LAST_HSP_DT", cliCh.SAME_DISEASE_LAST_HSP_DT) '最終入院日（同一傷病） 
            pDb.setVal("@REMARKS", cliCh.REMARKS) '備考 
            pDb.setVal("@HSP_INFECTION_CHK", cliCh.HSP_INFECTION_CHK) '院内感染 
            pDb.setVal("@DISEASE_READMISSION_FLG", cliCh.DISEASE_READMISSION_FLG) '傷病に対する再入院 
            pDb.setVal("@PATH_COUNT", cliCh.PATH_COUNT) 'パス数 
            pDb.setVal("@PAST_JOB_CD", cliCh.PAST_JOB_CD) '過去の職歴コード 
            pDb.setVal("@LIVE_TOGETHER_STATE_CD", cliCh.LIVE_TOGETHER_STATE_CD) '同居状況区分コード 
            pDb.setVal("@INTRODUCTION_CHK", cliCh.INTRODUCTION_CHK) '紹介有無 
            pDb.setVal("@TIME_OUT_FLG", cliCh.TIME_OUT_FLG) 'タイムアウトフラグ 
            ' Taken from the clock on every call, whatever cliCh holds. The value is therefore the
            ' moment the parameters were filled.
            pDb.setVal("@NEW_REG_DT", Date.Now) '新規登録日 
            ' True stamps the current time. False passes Date.MinValue, the earliest DateTime
            ' value, to setVal unchanged, and the caller's statement decides how that value is
            ' used.
            If bCaptureDateUpd Then
                pDb.setVal("@DATA_CAPTURE_DT", Date.Now) 'データ取り込み日 
            Else
                pDb.setVal("@DATA_CAPTURE_DT", Date.MinValue) 'データ取り込み日 
            End If
            ' The unqualified getLoginId resolves through Imports TELREMEX.clsSysMst. It is the
            ' same call that the other methods write out in full.
            pDb.setVal("@LASTUPDUSER_CD", getLoginId) '*最終更新ﾕｰｻﾞｰｺｰﾄﾞ 
            ' NEW_REG_DT, DATA_CAPTURE_DT and LASTUPD_DT each read Date.Now separately, so within
            ' one call they can differ by a few ticks.
            pDb.setVal("@LASTUPD_DT", Date.Now) '*最終更新日時 

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace. The caller sees the exception from
            ' setParam or setVal exactly as it was raised.
            Throw

        End Try

    End Sub
#End Region

#Region "医師情報Update,Insert"
    ''' <summary>
    ''' Builds, fills and runs one statement against LORRIRIA_DOCTOR in the same call. tran is passed
    ''' unchanged to execNonQuery.
    ''' </summary>
    Protected Sub setSqlParam_LORRIRIA_DOCTOR(ByVal pDb As TELREMEX.clsDB, ByVal tran As Boolean, ByVal sqlIdx As Enum_SqlIdx, ByVal cliLORRIRIA_DOCTOR As clsRALMEVO_LORRIRIA_DOCTOR)

        ' Logged before the Try; the message does not record which sqlIdx was requested.
        Call TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[医師情報] Start")

        ' The Try spans SQL text, parameters and execution. If building fails, the exception is
        ' rethrown before execNonQuery runs, so no statement reaches the database.
        Try
            '■ＳＱＬ文
            Select Case sqlIdx
                ' Each call inserts one doctor row. The column list and the VALUES list are in the
                ' same order, and a new column needs an entry in both lists plus a setParam and a
                ' setVal.
                Case Enum_SqlIdx.eIns
                    pDb.setSQL(" INSERT INTO LORRIRIA_DOCTOR(" & _
                                 " PATIENT_NO," & _
                                 "HSP_HISTORY_NO," & _
                                 "CH_NO," & _
                                 "DOCTOR_SERIAL_NO," & _
                                 "MAIN_DOCTOR_FLG," & _
                                 "DOCTOR_DIV," & _
                                 "DOCTOR_CD," & _
                                 "ATTEND_START_DT," & _
                                 "ATTEND_END_DT," & _
                                 "LASTUPDUSER_CD," & _
                                 "LASTUPD_DT)" & _
                             " VALUES(" & _
                                 " @PATIENT_NO," & _
                             "@HSP_HISTORY_NO," & _
                             "@CH_NO," & _
                             "@DOCTOR_SERIAL_NO," & _
                             "@MAIN_DOCTOR_FLG," & _
                             "@DOCTOR_DIV," & _
                             "@DOCTOR_CD," & _
                             "@ATTEND_START_DT," & _
                             "@ATTEND_END_DT," & _
                             "@LASTUPDUSER_CD," & _
                             "@LASTUPD_DT)", False)
                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    ' DOCTOR_SERIAL_NO separates doctor rows that share one patient, history and
                    ' CH_NO key. The delete branch below does not look at it.
                    pDb.setParam("@DOCTOR_SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@MAIN_DOCTOR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@DOCTOR_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' Attendance start and end are full dbDateTime values taken directly from
                    ' cliLORRIRIA_DOCTOR; no time-of-day text is split out here, unlike the
                    ' admission record.
                    pDb.setParam("@ATTEND_START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@ATTEND_END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    ' Values come from cliLORRIRIA_DOCTOR, except the last-update user and time, which
                    ' come from the login and the clock.
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_DOCTOR.PATIENT_NO)
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_DOCTOR.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_DOCTOR.CH_NO)
                    pDb.setVal("@DOCTOR_SERIAL_NO", cliLORRIRIA_DOCTOR.DOCTOR_SERIAL_NO)
                    pDb.setVal("@MAIN_DOCTOR_FLG", cliLORRIRIA_DOCTOR.MAIN_DOCTOR_FLG)
                    pDb.setVal("@DOCTOR_DIV", cliLORRIRIA_DOCTOR.DOCTOR_DIV)
                    pDb.setVal("@DOCTOR_CD", cliLORRIRIA_DOCTOR.DOCTOR_CD)
                    pDb.setVal("@ATTEND_START_DT", cliLORRIRIA_DOCTOR.ATTEND_START_DT)
                    pDb.setVal("@ATTEND_END_DT", cliLORRIRIA_DOCTOR.ATTEND_END_DT)
                    pDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                    pDb.setVal("@LASTUPD_DT", Date.Now)

                ' DOCTOR_SERIAL_NO is not part of the WHERE clause, so one delete clears every
                ' doctor row of that admission key at once. A single doctor row cannot be removed
                ' through this branch. Only the three key fields of cliLORRIRIA_DOCTOR are read.
                Case Enum_SqlIdx.eDel
                    pDb.setSQL(" DELETE FROM LORRIRIA_DOCTOR " & _
                                " WHERE " & _
                                     "     PATIENT_NO      = @PATIENT_NO AND" & _
                                     " HSP_HISTORY_NO  = @HSP_HISTORY_NO AND" & _
                                     " CH_NO           = @CH_NO", False)
                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_DOCTOR.PATIENT_NO)
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_DOCTOR.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_DOCTOR.CH_NO)

            End Select

            '■ＳＱＬ発行
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' Rethrown unchanged. Whether a failed execNonQuery under tran rolls anything back is
            ' decided inside clsDB, not here.
            Throw
        End Try

    End Sub
#End Region

#Region "死亡情報Update,Insert"
    ''' <summary>
    ''' Builds, fills and runs one statement against LORRIRIA_DEATH, keyed on PATIENT_NO alone. Update
    ''' and delete therefore reach every row with that PATIENT_NO. tran is passed unchanged to
    ''' execNonQuery.
    ''' </summary>
    Protected Sub setSqlParam_LORRIRIA_DEATH(ByVal pDb As TELREMEX.clsDB, ByVal tran As Boolean, ByVal sqlIdx As Enum_SqlIdx, ByVal cliLORRIRIA_DEATH As clsRALMEVO_LORRIRIA_DEATH)

        ' Logged before the Try, like the other methods, with the target table named in the
        ' message.
        Call TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[死亡情報] Start")

        Try
            '■ＳＱＬ文
            Select Case sqlIdx
                ' Insert and update share this branch. Only the SQL text differs, and the same 19
                ' parameters are declared and filled for both.
                Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd
                    ' The SQL text is chosen first. The parameter declarations after End If then
                    ' serve whichever statement was set.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        ' Insert writes every column exactly as given. A parameter that reaches
                        ' the server as NULL stores NULL here, unlike in the update below.
                        pDb.setSQL(" INSERT INTO LORRIRIA_DEATH( " & _
                                     "PATIENT_NO," & _
                                     "DEATH_DT," & _
                                     "DEATH_TIME," & _
                                     "DEATH_AGE," & _
                                     "DEATH_MONTH_AGE," & _
                                     "DEATH_DAY_AGE," & _
                                     "AUTOPSY_CHK," & _
                                     "AUTOPSY_NO," & _
                                     "DEATH_DIV," & _
                                     "AFTER_OPE_DEATH_DIV," & _
                                     "DEATH_LCT_CD," & _
                                     "DEATH_LCT," & _
                                     "DEATH_DISEASE1_CD," & _
                                     "DEATH_DISEASE1," & _
                                     "DEATH_DISEASE2_CD," & _
                                     "DEATH_DISEASE2," & _
                                     "DEATH_REMARKS," & _
                                     "LASTUPDUSER_CD," & _
                                     "LASTUPD_DT)" & _
                                 " VALUES( @PATIENT_NO," & _
                                     "@DEATH_DT," & _
                                     "@DEATH_TIME," & _
                                     "@DEATH_AGE," & _
                                     "@DEATH_MONTH_AGE," & _
                                     "@DEATH_DAY_AGE," & _
                                     "@AUTOPSY_CHK," & _
                                     "@AUTOPSY_NO," & _
                                     "@DEATH_DIV," & _
                                     "@AFTER_OPE_DEATH_DIV," & _
                                     "@DEATH_LCT_CD," & _
                                     "@DEATH_LCT," & _
                                     "@DEATH_DISEASE1_CD," & _
                                     "@DEATH_DISEASE1," & _
                                     "@DEATH_DISEASE2_CD," & _
                                     "@DEATH_DISEASE2," & _
                                     "@DEATH_REMARKS," & _
                                     "@LASTUPDUSER_CD," & _
                                     "@LASTUPD_DT)", False)
                    Else
                        ' In each CASE, a parameter that arrives as NULL keeps the stored column,
                        ' and any other value overwrites it. For example, if only @DEATH_DT is
                        ' non-NULL, that column changes, the other 15 death columns stay as they
                        ' are, and LASTUPDUSER_CD and LASTUPD_DT are always overwritten. As a
                        ' result, this update can never clear a column back to NULL. The WHERE
                        ' clause matches on PATIENT_NO only.
                        pDb.setSQL(" UPDATE LORRIRIA_DEATH SET " & _
                                     " DEATH_DT             = CASE WHEN @DEATH_DT              IS NULL THEN DEATH_DT               ELSE @DEATH_DT             END ," & _
                                     "DEATH_TIME           = CASE WHEN @DEATH_TIME            IS NULL THEN DEATH_TIME             ELSE @DEATH_TIME           END ," & _
                                     "DEATH_AGE            = CASE WHEN @DEATH_AGE             IS NULL THEN DEATH_AGE              ELSE @DEATH_AGE            END ," & _
                                     "DEATH_MONTH_AGE      = CASE WHEN @DEATH_MONTH_AGE       IS NULL THEN DEATH_MONTH_AGE        ELSE @DEATH_MONTH_AGE      END ," & _
                                     "DEATH_DAY_AGE        = CASE WHEN @DEATH_DAY_AGE         IS NULL THEN DEATH_DAY_AGE          ELSE @DEATH_DAY_AGE        END ," & _
                                     "AUTOPSY_CHK          = CASE WHEN @AUTOPSY_CHK           IS NULL THEN AUTOPSY_CHK            ELSE @AUTOPSY_CHK          END ," & _
                                     "AUTOPSY_NO           = CASE WHEN @AUTOPSY_NO            IS NULL THEN AUTOPSY_NO             ELSE @AUTOPSY_NO           END ," & _
                                     "DEATH_DIV            = CASE WHEN @DEATH_DIV             IS NULL THEN DEATH_DIV              ELSE @DEATH_DIV            END ," & _
                                     "AFTER_OPE_DEATH_DIV  = CASE WHEN @AFTER_OPE_DEATH_DIV   IS NULL THEN AFTER_OPE_DEATH_DIV    ELSE @AFTER_OPE_DEATH_DIV  END ," & _
                                     "DEATH_LCT_CD         = CASE WHEN @DEATH_LCT_CD          IS NULL THEN DEATH_LCT_CD           ELSE @DEATH_LCT_CD         END ," & _
                                     "DEATH_LCT            = CASE WHEN @DEATH_LCT             IS NULL THEN DEATH_LCT              ELSE @DEATH_LCT            END ," & _
                                     "DEATH_DISEASE1_CD    = CASE WHEN @DEATH_DISEASE1_CD     IS NULL THEN DEATH_DISEASE1_CD      ELSE @DEATH_DISEASE1_CD    END ," & _
                                     "DEATH_DISEASE1       = CASE WHEN @DEATH_DISEASE1        IS NULL THEN DEATH_DISEASE1         ELSE @DEATH_DISEASE1       END ," & _
                                     "DEATH_DISEASE2_CD    = CASE WHEN @DEATH_DISEASE2_CD     IS NULL THEN DEATH_DISEASE2_CD      ELSE @DEATH_DISEASE2_CD    END ," & _
                                     "DEATH_DISEASE2       = CASE WHEN @DEATH_DISEASE2        IS NULL THEN DEATH_DISEASE2         ELSE @DEATH_DISEASE2       END ," & _
                                     "DEATH_REMARKS        = CASE WHEN @DEATH_REMARKS         IS NULL THEN DEATH_REMARKS          ELSE @DEATH_REMARKS        END ," & _
                                     "LASTUPDUSER_CD       = @LASTUPDUSER_CD," & _
                                     "LASTUPD_DT           = @LASTUPD_DT" & _
                                    " WHERE " & _
                                         "     PATIENT_NO      = @PATIENT_NO", False)
                    End If

                    ' All 19 names are used by both statements: the update needs @PATIENT_NO in
                    ' its WHERE clause, and the insert needs it as a column value.
                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@DEATH_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@DEATH_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@DEATH_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@AUTOPSY_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@AUTOPSY_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@AFTER_OPE_DEATH_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_LCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_LCT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_DISEASE1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_DISEASE1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_DISEASE2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_DISEASE2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    ' The 17 data values are copied straight from cliLORRIRIA_DEATH without
                    ' checks. Whether an empty field becomes NULL, and so leaves a column
                    ' untouched in the update, depends on setVal.
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_DEATH.PATIENT_NO)
                    pDb.setVal("@DEATH_DT", cliLORRIRIA_DEATH.DEATH_DT)
                    pDb.setVal("@DEATH_TIME", cliLORRIRIA_DEATH.DEATH_TIME)
                    pDb.setVal("@DEATH_AGE", cliLORRIRIA_DEATH.DEATH_AGE)
                    pDb.setVal("@DEATH_MONTH_AGE", cliLORRIRIA_DEATH.DEATH_MONTH_AGE)
                    pDb.setVal("@DEATH_DAY_AGE", cliLORRIRIA_DEATH.DEATH_DAY_AGE)
                    pDb.setVal("@AUTOPSY_CHK", cliLORRIRIA_DEATH.AUTOPSY_CHK)
                    pDb.setVal("@AUTOPSY_NO", cliLORRIRIA_DEATH.AUTOPSY_NO)
                    pDb.setVal("@DEATH_DIV", cliLORRIRIA_DEATH.DEATH_DIV)
                    pDb.setVal("@AFTER_OPE_DEATH_DIV", cliLORRIRIA_DEATH.AFTER_OPE_DEATH_DIV)
                    pDb.setVal("@DEATH_LCT_CD", cliLORRIRIA_DEATH.DEATH_LCT_CD)
                    pDb.setVal("@DEATH_LCT", cliLORRIRIA_DEATH.DEATH_LCT)
                    pDb.setVal("@DEATH_DISEASE1_CD", cliLORRIRIA_DEATH.DEATH_DISEASE1_CD)
                    pDb.setVal("@DEATH_DISEASE1", cliLORRIRIA_DEATH.DEATH_DISEASE1)
                    pDb.setVal("@DEATH_DISEASE2_CD", cliLORRIRIA_DEATH.DEATH_DISEASE2_CD)
                    pDb.setVal("@DEATH_DISEASE2", cliLORRIRIA_DEATH.DEATH_DISEASE2)
                    pDb.setVal("@DEATH_REMARKS", cliLORRIRIA_DEATH.DEATH_REMARKS)
                    ' As in the other methods, the updater and the update time come from the login
                    ' and the clock, never from cliLORRIRIA_DEATH.
                    pDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                    pDb.setVal("@LASTUPD_DT", Date.Now)

                ' The delete is keyed on PATIENT_NO alone and reads only that field from
                ' cliLORRIRIA_DEATH. Every death row for that patient is removed in one statement.
                Case Enum_SqlIdx.eDel
                    pDb.setSQL("DELETE LORRIRIA_DEATH WHERE PATIENT_NO = @PATIENT_NO", False)
                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_DEATH.PATIENT_NO)

            End Select

            '■ＳＱＬ発行
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, as in the other methods.
            Throw
        End Try

    End Sub
#End Region

#Region "年月日算出"
    ''' <summary>
    ''' Parses both strings with Date.TryParse and returns the span only through the three ByRef
    ''' arguments. If either string fails to parse, all three are set to 0 and cliCom is never
    ''' called. Otherwise the parsed dates and the same three ByRef variables go to
    ''' cliCom.setCalcNenGetuNiti.
    ''' </summary>
    Protected Sub getDiffYearMonth(ByVal sDate As String, ByVal eDate As String, ByRef retAge As Integer, ByRef retMonth As Integer, ByRef retDayAge As Integer)

        Dim sd As Date, ed As Date

        ' Logged before the Try, but inside the method, after the local dates are declared.
        Call TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "指定期間の年月日を取得 Start")

        Try

            ' OrElse stops at the first failure, so eDate is not parsed when sDate fails. Nothing
            ' here checks that the end date falls after the start date; the parsed pair is passed
            ' on in the order given.
            If Date.TryParse(sDate, sd) = False OrElse Date.TryParse(eDate, ed) = False Then
                '開始・終了日付のどちらかが日付に変換できない
                retAge = 0
                retMonth = 0
                retDayAge = 0
                Exit Sub
            End If

            ' No value is computed in this method on the success path. Whatever setCalcNenGetuNiti
            ' writes into retAge, retMonth and retDayAge is what the caller receives.
            Call cliCom.setCalcNenGetuNiti(sd, ed, retAge, retMonth, retDayAge)

        Catch ex As Exception
            ' A bare Throw passes any exception from setCalcNenGetuNiti to the caller unchanged,
            ' after the Finally block runs.
            Throw
        Finally
            sd = Nothing
            ed = Nothing

        End Try

    End Sub
#End Region

#Region "指定期間の日数を取得"
    '****************************************************
    '*　指定期間の日数を取得
    '*  sDate：取得開始日
    '*　eDate：取得終了日
    '*　返値：指定期間の日数
    '****************************************************
    Protected Function getDiffDay(ByVal sDate As String, ByVal eDate As String, Optional ByVal plusDay As Integer = 0) As Long

        ' Logged before the locals are declared and outside the Try.
        Call TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "指定期間の日数を取得 Start")

        Dim sd As Date, ed As Date
        ' Declared Long because DateDiff returns Long, which is also the function's return type.
        Dim diffDay As Long = 0   '日数

        Try

            ' A string that does not parse also yields 0. The caller therefore cannot tell it
            ' apart from a real span of zero days.
            If Date.TryParse(sDate, sd) = False OrElse Date.TryParse(eDate, ed) = False Then
                Return 0
            End If

            '指定期間の日数を求める
            diffDay = DateDiff(DateInterval.Day, sd, ed) + plusDay

            ' DateDiff with DateInterval.Day gives whole days from sd to ed, negative when ed is
            ' earlier, and plusDay is added afterwards. For example, dates 9 days apart with
            ' plusDay 1 give 10. With plusDay at Integer.MaxValue and any positive span, the sum
            ' leaves the Integer range and is replaced by 0. The returned Long therefore always
            ' fits an Integer.
            If Not (diffDay >= Integer.MinValue And diffDay <= Integer.MaxValue) Then
                diffDay = 0
            End If

            ' The Finally block still runs after this Return; it only resets the two local dates.
            Return diffDay

        Catch ex As Exception
            ' A bare Throw passes the exception from DateDiff or the parsing unchanged.
            Throw

        Finally
            sd = Nothing
            ed = Nothing

        End Try

    End Function
#End Region

#End Region

End Class
