Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports BRIVIVEL.clsCom
Imports XCM.clsMessage
Imports TELREMEX.clsConst
Imports BRIVIVEL.clsUpdate
Imports BRIVIVEL.clsIns
Imports BRIVIVEL.clsView
Imports BRIVIVEL.clsSel
Imports BRIVIVEL.clsCnst
Imports BRIVIVEL.clsDb
Imports BRIVIVEL.clsSeq
Imports BRIVIVEL.clsdbCommon

''' <summary>
''' Holds the T-SQL, as shared read-only strings, that moves a SQL Server database to version
''' 4.13.0.0. It replaces the version row, adds one environment setting if absent, and for each
''' reporting view drops it, recreates it WITH SCHEMABINDING with Japanese aliases, and gives it a
''' unique clustered index. Each view's three strings must run in drop, create, index order, and the
''' drop and create must go in separate batches, since CREATE VIEW must open its batch. All strings
''' are built once, when the shared fields are first initialized, and nothing in this class runs
''' them.
''' </summary>
Public Class sqlVer4_13_0_0

    ''' <summary>
    ''' Leaves exactly one version row, with ID '1' and parts 4, 13, 0, 0. Any existing rows are
    ''' deleted first, and the EXISTS test makes the DELETE a no-op on an empty table. The timestamp
    ''' comes from Now when the shared fields are initialized, not when the SQL executes, so a long
    ''' gap between first touching this class and running the upgrade shows in LASTUPD_DT.
    ''' InvariantCulture and the literal 'T' give an ISO 8601 form such as a time part of 09:05:07,
    ''' which SQL Server reads the same whatever the session's language or DATEFORMAT.
    ''' </summary>
    Public Shared ReadOnly sqlInsVersion As String = "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & vbNewLine &
    vbNewLine &
    "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES('1',4,13,0,0,NULL,'" & TELREMEX.clsConst.CST_ADMIN_USER & "','" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

    ''' <summary>
    ''' The guard lets the upgrade run again without adding a second '00102' row, and it leaves
    ''' any value an operator already set unchanged. A new row starts with SET_VAL '0', which is
    ''' the 0 choice listed in EXPLANATION, so the lending-preparation feature begins switched
    ''' off.
    ''' </summary>
    Public Shared ReadOnly sql001 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00102') " & _
                                              "INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) " & _
                                              "VALUES ('00102',1,1,'受領／貸出','貸出準備機能を使用','0:しない 1:する','0',0,'',100,'M1100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Only sys.views is checked. If a table or other non-view object already had this name,
    ''' the drop would be skipped and the CREATE VIEW that follows would fail.
    ''' </summary>
    Public Shared ReadOnly sql002 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_基本情報]'))DROP VIEW [dbo].[TI_基本情報]"


    ''' <summary>
    ''' SCHEMABINDING is required before a view can be indexed, and it demands the two-part name
    ''' dbo.QUAVOTEC_BASICINFO. While the view exists, the base-table columns it lists cannot be
    ''' altered or dropped. Any later change to those columns has to drop this view first and
    ''' recreate it afterwards. CREATE VIEW and CREATE INDEX for indexed views also need
    ''' ANSI_NULLS, QUOTED_IDENTIFIER and the other required SET options turned ON for the
    ''' connection.
    ''' </summary>
    Public Shared ReadOnly sql003 As String = "CREATE VIEW [dbo].[TI_基本情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, PATIENT_NM AS 氏名, PATIENT_KNM AS 氏名カナ, PREVIOUS1_NM AS 旧姓１, " & _
                                              "PREVIOUS1_KNM AS 旧姓１カナ, PREVIOUS2_NM AS 旧姓２, PREVIOUS2_KNM AS 旧姓２カナ, GENDER_CD AS 性別コード, BIRTH_DT AS 生年月日, BLOODTYPE_CD AS 血液型コード, RH_CD AS Ｒｈコード, " & _
                                              "BLOOD_TRAN_CHK AS 輸血歴有無コード, RELATION_PATIENT_NO AS 関連患者番号, SMOKING_CHK AS 喫煙歴有無コード, SMOKING_START_AGE AS 喫煙開始年齢, SMOKING_END_AGE AS 喫煙終了年齢, " & _
                                              "SMOKING_COUNT AS 喫煙本数, SMOKING_AGE AS 喫煙年数, DRINKING_CHK AS 飲酒有無コード, PREGNANCY_CHK AS 妊娠歴有無コード, PREGNANCY_COUNT AS 妊娠回数, " & _
                                              "CB_CHK AS 出産歴有無コード, CB_COUNT AS 出産回数, MENARCHE_AGE AS 初潮年齢, MENOPAUSE_AGE AS 閉経年齢, REMARKS AS コメント, FIRSTHSPVST_DT AS 初回来院日, " & _
                                              "LASTHSPVST_DT AS 最終来院日, LASTDEPT_CD AS 最終受診科コード, LASTLEFTHSP_DT AS 最終退院日, NATIONALITY_CD AS 国籍, DOMICILE_ADDRESS_CD AS 出生地コード, " & _
                                              "DOMICILE_ADDRESS AS 本籍住所, CONTACT_PATIENT_NM AS 連絡先氏名, CONTACT_RELATION AS 連絡先続柄コード, CONTACT_ZIP_CD AS 連絡先郵便番号, CONTACT_TELNUMBER AS 連絡先電話番号, " & _
                                              "CONTACT_ADDRESS AS 連絡先住所, NEW_REG_DT AS 新規登録日, DATA_CAPTURE_DT AS データ取込日, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " & _
                                              "FROM dbo.QUAVOTEC_BASICINFO"

    ''' <summary>
    ''' Run this only after sql003 has created the view. Dropping the view in sql002 also drops
    ''' this index, which is why DROP_EXISTING stays OFF. The first index on a view must be
    ''' unique and clustered, and it is what stores the view's rows. The key names the Japanese
    ''' alias columns, not the base-table names. With IGNORE_DUP_KEY OFF, a duplicate PATIENT_NO
    ''' in QUAVOTEC_BASICINFO fails the whole statement instead of skipping the row, and the view is
    ''' left unindexed. ONLINE = OFF keeps the base table locked against changes while the index
    ''' is built.
    ''' </summary>
    Public Shared ReadOnly sql004 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_基本情報] ON [dbo].[TI_基本情報] ([患者番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' OBJECT_ID gives NULL when the view is absent, so on a first install EXISTS is false and
    ''' nothing is dropped. When the view is present, dropping it also removes its clustered index
    ''' IV_TI_死亡情報, and sql007 then rebuilds that index from scratch.
    ''' </summary>
    Public Shared ReadOnly sql005 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_死亡情報]'))DROP VIEW [dbo].[TI_死亡情報]"

    ''' <summary>
    ''' The CASE turns NULL, empty and all-space times into NULL, so readers of the view see
    ''' only one form for a missing time. An indexed view accepts only deterministic
    ''' expressions, and CONVERT with style 108 is deterministic. For a date/time source, style
    ''' 108 gives hh:mi:ss, so 14:05:09 becomes '14:05:09'. VARCHAR with no length is
    ''' VARCHAR(30) here.
    ''' </summary>
    Public Shared ReadOnly sql006 As String = "CREATE VIEW [dbo].[TI_死亡情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, DEATH_DT AS 死亡日, " & _
                                              "CASE WHEN RTrim(ISNULL(DEATH_TIME, '')) <> '' THEN CONVERT(VARCHAR, DEATH_TIME, 108) ELSE NULL END AS 死亡時刻, " & _
                                              "DEATH_AGE AS 死亡時年齢, DEATH_MONTH_AGE AS 死亡時月齢, DEATH_DAY_AGE AS 死亡時日齢, " & _
                                              "AUTOPSY_CHK AS 剖検有無区分コード, AUTOPSY_NO AS 剖検番号, DEATH_DIV AS 死亡区分コード, " & _
                                              "AFTER_OPE_DEATH_DIV AS 術後死亡区分コード, DEATH_LCT_CD AS 死亡場所コード, DEATH_LCT AS 死亡場所, " & _
                                              "DEATH_DISEASE1_CD AS 死亡病名１コード, DEATH_DISEASE1 AS 死亡病名１, DEATH_DISEASE2_CD AS 死亡病名２コード, " & _
                                              "DEATH_DISEASE2 AS 死亡病名２, DEATH_REMARKS AS コメント, LASTUPDUSER_CD AS 更新者コード, " & _
                                              "LASTUPD_DT AS 最終更新日 " & _
                                              "FROM dbo.LORRIRIA_DEATH"

    ''' <summary>
    ''' Keyed on 患者番号 alone, so LORRIRIA_DEATH may hold at most one death row per patient. A second
    ''' row for the same patient fails the index build. This string has to run after sql006, because
    ''' the index targets the view by name.
    ''' </summary>
    Public Shared ReadOnly sql007 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_死亡情報] ON [dbo].[TI_死亡情報] ([患者番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Must run before sql009. CREATE VIEW fails while an object named TI_入退院情報 still exists, and
    ''' dropping the view discards its old index along with it.
    ''' </summary>
    Public Shared ReadOnly sql008 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_入退院情報]'))DROP VIEW [dbo].[TI_入退院情報]"

    ''' <summary>
    ''' Both admission and discharge times go through the same blank-to-NULL CASE and style-108
    ''' conversion as the death view. HSP_FREEITEM1 and 2 get descriptive aliases, while 3 to 6 get
    ''' numbered generic ones, so a report reading them must use those exact alias names. Every
    ''' listed LORRIRIA_HSP column becomes schema-bound, so ALTER TABLE on any of them is blocked
    ''' until this view is dropped.
    ''' </summary>
    Public Shared ReadOnly sql009 As String = "CREATE VIEW [dbo].[TI_入退院情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, " & _
                                              "HSP_HISTORY_NO AS 入退院歴番号, BYOREKI_NO AS 病歴番号, DEPT_CD AS 診療科コード, WARD_CD AS 病棟コード, " & _
                                              "DOCTOR_CD AS 医師コード, HSP_CNL_CD AS 入院経路コード, READMISSION_FLG AS 再入院フラグ, HSP_AIM_CD AS 入院目的コード, " & _
                                              "HSP_FORM_CD AS 入院形態コード, HSP_DT AS 入院日, " & _
                                              "CASE WHEN RTrim(ISNULL(HSP_TIME, '')) <> '' THEN CONVERT(VARCHAR, HSP_TIME, 108) ELSE NULL END AS 入院時刻, " & _
                                              "HSP_AGE AS 入院時年齢, HSP_MONTH_AGE AS 入院時月齢, HSP_DAY_AGE AS 入院時日齢, OUT_HSP_DT AS 退院日, " & _
                                              "CASE WHEN RTrim(ISNULL(OUT_HSP_TIME, '')) <> '' THEN CONVERT(VARCHAR, OUT_HSP_TIME, 108) ELSE NULL END AS 退院時刻, " & _
                                              "OUT_HSP_AGE AS 退院時年齢, OUT_HSP_MONTH_AGE AS 退院時月齢, OUT_HSP_DAY_AGE AS 退院時日齢, OUT_HSP_CNL_CD AS 退院経路コード, OUT_HSP_OUTCOME_CD AS 退院転帰コード, " & _
                                              "HSP_DAYS AS 在院日数, CHANGE_DEPT_CHK AS 転科有無コード, HOLD_DEPT_CHK AS 兼科有無コード, " & _
                                              "TAKE_AMBULANCE_CHK AS 救急車搬送有無コード, PLAN_EMERGENCY_CD AS 予定緊急コード, CLINICAL_TRIAL_CHK AS 治験実施有無コード, LAST_SELF_OTHER_HSP_DIV AS 前回自他院区分, " & _
                                              "LAST_OUT_HSP_DT AS 前回退院日, DPC_NO AS ＤＰＣ番号, TOTAL_MED_COST AS 医療費合計, MED_COST_COUNT AS 医療費数, " & _
                                              "EXCLUDE_STATISTICS_FLG AS 統計対象外フラグ, SAME_DISEASE_LAST_HSP_DT AS 同一疾病前回退院日, REMARKS AS 備考, HSP_INFECTION_CHK AS 院内感染症有無コード, " & _
                                              "HSP_FREEITEM1 AS 一般病棟以外からの移動有無コード, HSP_FREEITEM2 AS 一般病棟以外への移動有無コード, " & _
                                              "HSP_FREEITEM3 AS 入退院有無コード3, HSP_FREEITEM4 AS 入退院有無コード4, HSP_FREEITEM5 AS 入退院有無コード5, HSP_FREEITEM6 AS 入退院有無コード6, " & _
                                              "DISEASE_READMISSION_FLG AS 疾病再入院フラグ, STATURE AS 身長, WEIGHT AS 体重, " & _
                                              "TIME_OUT_FLG AS 時間外フラグ, DATA_CAPTURE_DT AS データ取込日, NEW_REG_DT AS 新規登録日, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " & _
                                              "FROM dbo.LORRIRIA_HSP"

    ''' <summary>
    ''' A patient may have many admissions, but each 患者番号 and 入退院歴番号 pair must be unique in
    ''' LORRIRIA_HSP, or the index build fails.
    ''' </summary>
    Public Shared ReadOnly sql010 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_入退院情報] ON [dbo].[TI_入退院情報] ([患者番号] ASC,[入退院歴番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the department-history view before sql012 recreates it. The guard makes this step
    ''' harmless to repeat when the upgrade is run more than once.
    ''' </summary>
    Public Shared ReadOnly sql011 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_科歴情報]'))DROP VIEW [dbo].[TI_科歴情報]"

    ''' <summary>
    ''' The widest view here. Only START_TIME and END_TIME go through the blank-to-NULL CASE, and
    ''' every other column passes through unchanged under its alias. The index in sql013 refers to
    ''' the aliases 患者番号, 入退院歴番号 and 科歴番号, so renaming any of them here means changing that key as
    ''' well.
    ''' </summary>
    Public Shared ReadOnly sql012 As String = "CREATE VIEW [dbo].[TI_科歴情報] WITH SCHEMABINDING AS " & _
                                              "SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, " & _
                                              "BYOREKI_NO AS 病歴番号, DEPT_CD AS 診療科コード, WARD_CD AS 病棟コード, DOCTOR_CD AS 医師コード, " & _
                                              "HSP_FLG AS 入院フラグ, OUT_HSP_FLG AS 退院フラグ, MAIN_DPM_FLG AS 主科フラグ, ZIP_CD AS 郵便番号, " & _
                                              "AREA_CD AS 診療圏コード, ADDRESS_NM AS 住所, TELNUMBER AS 電話番号, READMISSION_FLG AS 再入院フラグ, " & _
                                              "HSP_AIM_CD AS 入院目的コード, HSP_FORM_CD AS 入院形態コード, INTRODUCED_CD AS 紹介元コード, " & _
                                              "INTRODUCED_NM AS 紹介元名, INTRODUCED_DOCTOR_NM AS 紹介元医師名, INTRODUCED_REMARKS AS 紹介元備考, " & _
                                              "REFERENCE_CD AS 紹介先コード, REFERENCE_NM AS 紹介先名, REFERENCE_DOCTOR_NM AS 紹介先医師名, " & _
                                              "REFERENCE_REMARKS AS 紹介先備考, START_CNL_CD AS 開始経路コード, START_DT AS 開始日, " & _
                                              "CASE WHEN RTrim(ISNULL(START_TIME, '')) <> '' THEN CONVERT(VARCHAR, START_TIME, 108) ELSE NULL END AS 開始時刻, " & _
                                              "START_AGE AS 開始時年齢, START_MONTH_AGE AS 開始時月齢, START_DAY_AGE AS 開始時日齢, " & _
                                              "END_DT AS 終了日, " & _
                                              "CASE WHEN RTrim(ISNULL(END_TIME, '')) <> '' THEN CONVERT(VARCHAR, END_TIME, 108) ELSE NULL END AS 終了時刻, " & _
                                              "END_AGE AS 終了時年齢, END_MONTH_AGE AS 終了時月齢, END_DAY_AGE AS 終了時日齢, HSP_DAYS AS 在院日数, " & _
                                              "END_CNL_CD AS 終了経路コード, END_OUTCOME_CD AS 終了転帰コード, " & _
                                              "STATURE AS 身長, WEIGHT AS 体重, INSURANCE_CD1 AS 保険コード１, INSURANCE_CD2 AS 保険コード２, " & _
                                              "INSURANCE_CD3 AS 保険コード３, CURRENT_JOB_CD AS 職業コード, FIRST_DIAGNOSIS_DT AS 初診日, OTHER_DEPT_CHK AS 対診有無コード, " & _
                                              "BLOOD_TRAN_CHK AS 輸血有無コード, OPE_CHK AS 手術有無コード, DPC_CD AS ＤＰＣコード, TOTAL_MED_COST AS 医療費合計, " & _
                                              "INFECTION1 AS 感染症１, INFECTION2 AS 感染症２, INFECTION3 AS 感染症３, INFECTION4 AS 感染症４, " & _
                                              "INFECTION5 AS 感染症５, INFECTION6 AS 感染症６, OTHER_INFECTION AS 感染症その他, " & _
                                              "ALLERGY1 AS アレルギー１, ALLERGY2 AS アレルギー２, ALLERGY3 AS アレルギー３, ALLERGY4 AS アレルギー４, " & _
                                              "ALLERGY5 AS アレルギー５, ALLERGY6 AS アレルギー６, OTHER_ALLERGY AS アレルギーその他, " & _
                                              "LAST_OUT_HSP_DT AS 前回退院日, LAST_SELF_OTHER_HSP_DIV AS 前回自他院区分, " & _
                                              "COMMENT AS コメント, EXCLUDE_STATISTICS_FLG AS 統計対象外フラグ, " & _
                                              "REG_STATUS_CD AS 登録状況コード, REG_FINISHED_DT AS 登録完了日, REG_PERSON_CD AS 登録者コード, " & _
                                              "DISEASE_COUNT AS 病名数, OPE_COUNT AS 手術数, CARE_COUNT AS 治療処置数, TEST_COUNT AS 検査数, " & _
                                              "ASST_ITM1_COUNT AS 補足項目１数, ASST_ITM2_COUNT AS 補足項目２数, CB_COUNT AS 分娩数, " & _
                                              "EMERGENCY_COUNT AS 救命救急数, OTHER_DEPT_COUNT AS 対診科数, MED_COST_COUNT AS 医療費数, HOUSEHOLDER_NM AS 世帯主名, " & _
                                              "RELATION_CD AS 続柄コード, TAKE_AMBULANCE_CHK AS 救急車搬送有無コード, PLAN_EMERGENCY_CD AS 予定緊急コード, " & _
                                              "CLINICAL_TRIAL_CHK AS 治験実施有無コード, CNR_REG_COUNT AS がん登録数, CNR_REG_EXPECTED_COUNT AS がん登録予定数, " & _
                                              "SAME_DISEASE_LAST_HSP_DT AS 同一疾病前回退院日, REMARKS AS 備考, HSP_INFECTION_CHK AS 院内感染症有無コード, " & _
                                              "DISEASE_READMISSION_FLG AS 疾病再入院フラグ, PATH_COUNT AS パス数, PAST_JOB_CD AS 既職コード, " & _
                                              "LIVE_TOGETHER_STATE_CD AS 同居状況コード, INTRODUCTION_CHK AS 紹介状有無コード, " & _
                                              "TIME_OUT_FLG AS 時間外フラグ, DATA_CAPTURE_DT AS データ取込日, NEW_REG_DT AS 新規登録日, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " & _
                                              "FROM dbo.LORRIRIA_CH"

    ''' <summary>
    ''' One row per department-history entry within an admission; a repeated three-part key in
    ''' LORRIRIA_CH fails the index.
    ''' </summary>
    Public Shared ReadOnly sql013 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_科歴情報] ON [dbo].[TI_科歴情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the ward view. Its clustered index goes with it, which lets sql016 create that index
    ''' again without DROP_EXISTING.
    ''' </summary>
    Public Shared ReadOnly sql014 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_病棟情報]'))DROP VIEW [dbo].[TI_病棟情報]"

    ''' <summary>
    ''' A straight rename of LORRIRIA_WARD columns with no computed expressions. 病棟開始日 and 病棟終了日
    ''' keep the source types of their base columns.
    ''' </summary>
    Public Shared ReadOnly sql015 As String = "CREATE VIEW [dbo].[TI_病棟情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, " & _
                                              "WARD_SERIAL_NO AS 病棟連番, MAIN_WARD_FLG AS 主病棟フラグ, WARD_CD AS 病棟コード, WARD_START_DT AS 病棟開始日, WARD_END_DT AS 病棟終了日, " & _
                                              "WARD_DAYS AS 病棟日数, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 FROM dbo.LORRIRIA_WARD"

    ''' <summary>
    ''' Ward stays are told apart by 病棟連番 under the same department-history entry.
    ''' </summary>
    Public Shared ReadOnly sql016 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_病棟情報] ON [dbo].[TI_病棟情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC,[病棟連番] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the operation view before sql018. Because the view is schema-bound, LORRIRIA_OPE
    ''' columns can only be altered in the window after this drop and before the view is recreated.
    ''' </summary>
    Public Shared ReadOnly sql017 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_手術情報]'))DROP VIEW [dbo].[TI_手術情報]"

    ''' <summary>
    ''' 実施時刻 and 終了時刻 use the same blank-to-NULL CASE as the death and admission views.
    ''' </summary>
    Public Shared ReadOnly sql018 As String = "CREATE VIEW [dbo].[TI_手術情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, " & _
                                              "OPE_SERIAL_NO AS 手術連番, OPE_DIV AS 手術区分コード, OPE_NM AS 手術名, OPE_DT AS 実施日, " & _
                                              "CASE WHEN RTrim(ISNULL(OPE_TIME, '')) <> '' THEN CONVERT(VARCHAR, OPE_TIME, 108) ELSE NULL END AS 実施時刻, " & _
                                              "OPE_REQUIRED_TIME AS 手術所要時間, OPE_AGE AS 手術時年齢, OPE_MONTH_AGE AS 手術時月齢, OPE_DAY_AGE AS 手術時日齢, " & _
                                              "ANESTHESIA_DIV1 AS 麻酔区分コード１, ANESTHESIA_TIME AS 全身麻酔時間, ANESTHESIA_DIV2 AS 麻酔区分コード２, " & _
                                              "ASST_DIV1 AS 補助区分コード１, ASST_DIV2 AS 補助区分コード２, REMARKS1 AS 備考１, REMARKS2 AS 備考２, SPT_DISEASE_SERIAL_NO AS 対応病名連番, " & _
                                              "ICD9CM_CD AS ＩＣＤ９ＣＭコード, L_GRP_CD AS 大分類コード, M_GRP_CD AS 中分類コード, DIGS3_GRP_CD AS [３桁分類コード], MNG_DIV AS 管理記号, MNG_NO AS 管理番号, OPE_COUNT_CD AS 手術回数コード, OPE_PART_CD AS 手術側数コード, " & _
                                              "END_DT AS 終了日, " & _
                                              "CASE WHEN RTrim(ISNULL(END_TIME, '')) <> '' THEN CONVERT(VARCHAR, END_TIME, 108) ELSE NULL END AS 終了時刻, " & _
                                              "SPT_DISEASE_NM AS 病名, SPT_DISEASE_ICD10_CD AS ＩＣＤ１０コード, SPT_DISEASE_OUTCOME_CD AS 病名転帰コード, SPT_DISEASE_MNG_DIV1 AS 病名管理記号, SPT_DISEASE_MNG_NO AS 病名管理番号, SCORE_CD AS 点数表コード, AFTER_OPE_DAYS AS 術後日数, " & _
                                              "AFTER_OPE_CMPC_CHK AS 術後合併症有無コード, HSP_OPE_CD AS 院内手術コード, PRE_OPE_DAYS AS 術前日数, PLAN_EMERGENCY_CD AS 緊急区分コード, ASA_PS_GRP_CD AS ＡＳＡ＿ＰＳコード, " & _
                                              "TIME_OUT_FLG AS 時間外フラグ, BLEEDING_VOLUME AS 出血量, BLOOD_TRAN_VOLUME AS 輸血量, " & _
                                              "DATA_CAPTURE_DT AS データ取込日, NEW_REG_DT AS 新規登録日, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " & _
                                              "FROM dbo.LORRIRIA_OPE"

    ''' <summary>
    ''' Operations are told apart by 手術連番 under the same department-history entry.
    ''' </summary>
    Public Shared ReadOnly sql019 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_手術情報] ON [dbo].[TI_手術情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC,[手術連番] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the birth view so that sql021 can recreate it and sql022 can index it again.
    ''' </summary>
    Public Shared ReadOnly sql020 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_分娩情報]'))DROP VIEW [dbo].[TI_分娩情報]"

    ''' <summary>
    ''' Maps LORRIRIA_CB one-to-one with no time conversion, because only the date CB_DT is exposed.
    ''' Gestation is split into 在胎週数 and 在胎日数 exactly as those two columns are stored.
    ''' </summary>
    Public Shared ReadOnly sql021 As String = "CREATE VIEW [dbo].[TI_分娩情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, " & _
                                              "CB_DT AS 分娩日, CB_AGE AS 分娩時年齢, CB_MONTH_AGE AS 分娩時月齢, GESTATIONAL_WEEK_COUNT AS 在胎週数, GESTATIONAL_DAY_COUNT AS 在胎日数, CHD_COUNT AS 児数, " & _
                                              "CB_DIV1 AS 分娩区分コード１, CB_DIV2 AS 分娩区分コード２, CB_DIV3 AS 分娩区分コード３, CB_DIV4 AS 分娩区分コード４, " & _
                                              "PREMATURE_BIRTH AS 早産, MISCARRIAGE AS 流産, BLEEDING_VOLUME AS 出血量, CAESAREAN_OPE_CD AS 帝王切開有無コード, " & _
                                              "CB_CHK1 AS 分娩チェック項目１, CB_CHK2 AS 分娩チェック項目２, CB_CHK3 AS 分娩チェック項目３, REMARKS AS 備考, " & _
                                              "DATA_CAPTURE_DT AS データ取込日, NEW_REG_DT AS 新規登録日, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " & _
                                              "FROM dbo.LORRIRIA_CB"

    ''' <summary>
    ''' The birth view has no serial in its key, so LORRIRIA_CB may hold at most one row per
    ''' department-history entry.
    ''' </summary>
    Public Shared ReadOnly sql022 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_分娩情報] ON [dbo].[TI_分娩情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the birth-child view before sql024 and sql025 rebuild it and its index.
    ''' </summary>
    Public Shared ReadOnly sql023 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_分娩子情報]'))DROP VIEW [dbo].[TI_分娩子情報]"

    ''' <summary>
    ''' Only CHD_CB_TIME is converted, with the blank-to-NULL CASE and style 108 used in the other
    ''' views. CHD_PATIENT_NO is exposed as 子患者番号, a separate column from the mother's 患者番号, which
    ''' stays the first key column in sql025.
    ''' </summary>
    Public Shared ReadOnly sql024 As String = "CREATE VIEW [dbo].[TI_分娩子情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, " & _
                                              "CB_SERIAL_NO AS 分娩子連番, GENDER_CD AS 性別コード, NEWBORN_STATURE AS 新生児身長, NEWBORN_WEIGHT AS 新生児体重, " & _
                                              "APGARSCORE_1MIN AS アプガー指数１分, APGARSCORE_5MIN AS アプガー指数５分, " & _
                                              "IMMATURE AS 未熟, DEFORMITY AS 奇形, STILLBIRTH AS 流死産, " & _
                                              "CB_PTN1 AS 分娩様式コード１, CB_PTN2 AS 分娩様式コード２, CB_PTN3 AS 分娩様式コード３, CB_PTN4 AS 分娩様式コード４, NEWBORN_NO AS 新生児番号, " & _
                                              "CHD_CB_DT AS 子分娩日, " & _
                                              "CASE WHEN RTrim(ISNULL(CHD_CB_TIME, '')) <> '' THEN CONVERT(VARCHAR, CHD_CB_TIME, 108) ELSE NULL END AS 子分娩時刻, " & _
                                              "CHD_BLOODTYPE_CD AS 子血液型コード, " & _
                                              "CHD_RH_CD AS 子Ｒｈコード, CHD_PATIENT_NO AS 子患者番号, CHD_REMARKS AS 子備考, " & _
                                              "CHD_CB_CHK1 AS 子分娩チェック項目１, CHD_CB_CHK2 AS 子分娩チェック項目２, CHD_CB_CHK3 AS 子分娩チェック項目３, CHD_CB_CHK4 AS 子分娩チェック項目４, CHD_CB_CHK5 AS 子分娩チェック項目５, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " & _
                                              "FROM dbo.LORRIRIA_CB_CHILD"

    ''' <summary>
    ''' Children of one birth share its three-part key and are told apart by 分娩子連番.
    ''' </summary>
    Public Shared ReadOnly sql025 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_分娩子情報] ON [dbo].[TI_分娩子情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC,[分娩子連番] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the lending view before sql027 recreates it. The guard checks sys.views only, as in
    ''' the earlier drops.
    ''' </summary>
    Public Shared ReadOnly sql026 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TK_貸出情報]'))DROP VIEW [dbo].[TK_貸出情報]"
    ''' <summary>
    ''' The six columns built from '' are always empty strings; LORRIRIA_LEND has no source for them
    ''' in this view. Every other column maps one-to-one to LORRIRIA_LEND.
    ''' </summary>
    Public Shared ReadOnly sql027 As String = "CREATE VIEW [dbo].[TK_貸出情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, " & _
                                              "HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, LENDITEM_CD AS 貸出物コード, LENDSERIAL_NO AS 貸出連番, SLIP_CD AS 伝票コード, " & _
                                              "LENDAIM_CD AS 貸出目的コード, LCT_CD AS 所在場所コード, ISSUE_DT AS 貸出日, EXPECTBACK_DT AS 返却予定日, URGEDBACK_DT AS 返却督促日, BACK_DT AS 返却日, " & _
                                              "BORROWER_DIV AS 借用者部門コード, BORROWER_CD AS 借用者コード, BORROWER_NM AS 借用者名, TAKER_DIV AS 帯出者部門コード, TAKER_CD AS 帯出者コード, TAKER_NM AS 帯出者名, LENDCLERK_CD AS 貸出取扱者コード, BACKCLERK_CD AS 返却取扱者コード, REMARKS AS 備考, " & _
                                              "IN_OUT_HSP_DIV AS 院内院外区分コード, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日, " & _
                                              "'' AS 病歴番号, " & _
                                              "'' AS 病棟コード, " & _
                                              "'' AS 医師コード, " & _
                                              "'' AS 開始日, " & _
                                              "'' AS 終了日, " & _
                                              "'' AS 予定フラグ " & _
                                              "FROM dbo.LORRIRIA_LEND"

    ''' <summary>
    ''' Uniqueness covers patient, admission history, department history, lend item and lend
    ''' serial together. Two loans of the same item under the same history must therefore differ
    ''' in 貸出連番.
    ''' </summary>
    Public Shared ReadOnly sql028 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TK_貸出情報] ON [dbo].[TK_貸出情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC,[貸出物コード] ASC,[貸出連番] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the lend-item view before sql030 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql029 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TK_貸出物情報]'))DROP VIEW [dbo].[TK_貸出物情報]"
    ''' <summary>
    ''' Each department-history entry gets one row carrying counts, receipt dates, storage locations
    ''' and status codes for the record, the summary and three other items. The last piece starts
    ''' with a space because the one before ends with 最終更新日 and no space. Without it the alias and
    ''' FROM would fuse into one token and the CREATE would fail.
    ''' </summary>
    Public Shared ReadOnly sql030 As String = "CREATE VIEW [dbo].[TK_貸出物情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, " & _
                                              "HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, RECORD_COUNT AS カルテ数, RECORD_RECEIPT_DT AS カルテ受領日, RECORD_RECIPIENT_CD AS カルテ受領者コード, RECORD_KEEPLCT_CD AS カルテ保管場所コード, RECORD_ARG_STATUS_CD AS カルテ整理状況コード, RECORD_MNGSTATUS_CD AS カルテ管理状況コード, SUMMARY_COUNT AS サマリ数, SUMMARY_RECEIPT_DT AS サマリ受領日, SUMMARY_KEEPLCT_CD AS サマリ保管場所コード, SUMMARY_MAKER_CD AS サマリ作成者コード, SUMMARY_MNGSTATUS_CD AS サマリ管理状況コード, " & _
                                              "OTHER1_COUNT AS 他１数, OTHER1_RECEIPT_DT AS 他１受領日, OTHER1_KEEPLCT_CD AS 他１保管場所コード, OTHER1_MNGSTATUS_CD AS 他１管理状況コード, OTHER2_COUNT AS 他２数, " & _
                                              "OTHER2_RECEIPT_DT AS 他２受領日, OTHER2_KEEPLCT_CD AS 他２保管場所コード, OTHER2_MNGSTATUS_CD AS 他２管理状況コード, OTHER3_COUNT AS 他３数, OTHER3_RECEIPT_DT AS 他３受領日, OTHER3_KEEPLCT_CD AS 他３保管場所コード, OTHER3_MNGSTATUS_CD AS 他３管理状況コード, SUMMARY_APPROVAL_DT AS サマリ承認日, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                              " FROM dbo.LORRIRIA_LENDITM"

    ''' <summary>
    ''' LORRIRIA_LENDITM may hold only one row per department-history entry. Record, summary and the
    ''' three other item groups are columns on that single row, not separate rows.
    ''' </summary>
    Public Shared ReadOnly sql031 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TK_貸出物情報] ON [dbo].[TK_貸出物情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the death-classification master view before sql033 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql032 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_死亡区分マスタ]'))DROP VIEW [dbo].[TM_死亡区分マスタ]"
    ''' <summary>
    ''' Exposes only code, name, short name and FIXED_CD, with no display-order or hidden-flag
    ''' columns, unlike the channel masters. The leading space before FROM keeps it apart from the
    ''' alias 最終更新日.
    ''' </summary>
    Public Shared ReadOnly sql033 As String = "CREATE VIEW [dbo].[TM_死亡区分マスタ] WITH SCHEMABINDING AS SELECT " & _
                                              "DEATH_DIV_CD AS 死亡区分コード, DEATH_DIV_NM AS 死亡区分名, DEATH_DIV_RNM AS 死亡区分略称名, " & _
                                              "FIXED_CD AS 固定コード, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                              " FROM dbo.MTM_DEATH_DIV"

    ''' <summary>
    ''' Each master view is keyed on its code alone, so a code may appear only once in its
    ''' master table. This holds for every TM_ view below.
    ''' </summary>
    Public Shared ReadOnly sql034 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_死亡区分マスタ] ON [dbo].[TM_死亡区分マスタ] ([死亡区分コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the admission-channel master view before sql036 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql035 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_入院経路マスタ]'))DROP VIEW [dbo].[TM_入院経路マスタ]"
    ''' <summary>
    ''' Carries FIXED_CD, FIXED_CD2 and FIXED_CD3 together with display order and the hidden flag.
    ''' All of these columns in MTM_HSP_CNL become schema-bound once the view exists.
    ''' </summary>
    Public Shared ReadOnly sql036 As String = "CREATE VIEW [dbo].[TM_入院経路マスタ] WITH SCHEMABINDING AS SELECT " & _
                                              "HSP_CNL_CD AS 入院経路コード, HSP_CNL_NM AS 入院経路, HSP_CNL_RNM AS 入院経路略称名, " & _
                                              "FIXED_CD AS 固定コード, FIXED_CD2 AS 固定コード２, FIXED_CD3 AS 固定コード３, " & _
                                              "DSPORDER AS 表示順, NONDSP_FLG AS 非表示フラグ, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                              " FROM dbo.MTM_HSP_CNL"

    ''' <summary>
    ''' Keyed on 入院経路コード, so each HSP_CNL_CD may appear once in MTM_HSP_CNL. This must run after
    ''' sql036.
    ''' </summary>
    Public Shared ReadOnly sql037 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_入院経路マスタ] ON [dbo].[TM_入院経路マスタ] ([入院経路コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the discharge-channel master view before sql039 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql038 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_退院経路マスタ]'))DROP VIEW [dbo].[TM_退院経路マスタ]"
    ''' <summary>
    ''' Selects FIXED_CD and FIXED_CD3 but not FIXED_CD2. Only these two fixed-code columns are
    ''' bound by the view, unlike the three bound in sql036.
    ''' </summary>
    Public Shared ReadOnly sql039 As String = "CREATE VIEW [dbo].[TM_退院経路マスタ] WITH SCHEMABINDING AS SELECT " & _
                                              "OUT_HSP_CNL_CD AS 退院経路コード, OUT_HSP_CNL_NM AS 退院経路, OUT_HSP_CNL_RNM AS 退院経路略称名, " & _
                                              "FIXED_CD AS 固定コード, FIXED_CD3 AS 固定コード３, " & _
                                              "DSPORDER AS 表示順, NONDSP_FLG AS 非表示フラグ, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                              " FROM dbo.MTM_OUT_HSP_CNL"

    ''' <summary>
    ''' Keyed on 退院経路コード. A repeated OUT_HSP_CNL_CD in MTM_OUT_HSP_CNL stops this index from being
    ''' built.
    ''' </summary>
    Public Shared ReadOnly sql040 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_退院経路マスタ] ON [dbo].[TM_退院経路マスタ] ([退院経路コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the discharge-outcome master view before sql042 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql041 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_退院転帰マスタ]'))DROP VIEW [dbo].[TM_退院転帰マスタ]"
    ''' <summary>
    ''' Exposes display order but no hidden flag, so a reader cannot filter hidden outcomes through
    ''' this view.
    ''' </summary>
    Public Shared ReadOnly sql042 As String = "CREATE VIEW [dbo].[TM_退院転帰マスタ] WITH SCHEMABINDING AS SELECT " & _
                                       "OUT_HSP_OUTCOME_CD AS 退院転帰コード, OUT_HSP_OUTCOME_NM AS 退院転帰, OUT_HSP_OUTCOME_RNM AS 退院転帰略称名, " & _
                                       "FIXED_CD AS 固定コード, " & _
                                       "DSPORDER AS 表示順, " & _
                                       "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                       " FROM dbo.MTM_OUT_HSP_OUTCOME"

    ''' <summary>
    ''' Keyed on 退院転帰コード, with one row per OUT_HSP_OUTCOME_CD.
    ''' </summary>
    Public Shared ReadOnly sql043 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_退院転帰マスタ] ON [dbo].[TM_退院転帰マスタ] ([退院転帰コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the ward master view before sql045 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql044 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_病棟マスタ]'))DROP VIEW [dbo].[TM_病棟マスタ]"
    ''' <summary>
    ''' Includes bed count, ward group, severity code and responsible person besides the usual name,
    ''' short name, display and hidden columns, all taken straight from MTM_WARD.
    ''' </summary>
    Public Shared ReadOnly sql045 As String = "CREATE VIEW [dbo].[TM_病棟マスタ] WITH SCHEMABINDING AS SELECT WARD_CD AS 病棟コード, WARD_NM AS 病棟名, WARD_RNM AS 病棟略称名, WARD_RESPONSIBLE_PERSON AS 病棟責任者名, WARD_GRP_CD AS 病棟グループコード, BEDCOUNT AS 病床数, NONDSP_FLG AS 非表示フラグ, SEVERE_DIV AS 重症区分コード, DSPORDER AS 表示順, " & _
                                              "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                              " FROM dbo.MTM_WARD"

    ''' <summary>
    ''' Keyed on 病棟コード. The ward history view joins nothing, so this index only enforces uniqueness
    ''' within MTM_WARD.
    ''' </summary>
    Public Shared ReadOnly sql046 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_病棟マスタ] ON [dbo].[TM_病棟マスタ] ([病棟コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the post-operative death classification master view before sql048 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql047 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_術後死亡区分マスタ]'))DROP VIEW [dbo].[TM_術後死亡区分マスタ]"
    ''' <summary>
    ''' Has the same column shape as the death-classification master in sql033: code, name, short
    ''' name, FIXED_CD and update fields.
    ''' </summary>
    Public Shared ReadOnly sql048 As String = "CREATE VIEW [dbo].[TM_術後死亡区分マスタ] WITH SCHEMABINDING AS SELECT " & _
                                               "AFTER_OPE_DEATH_DIV_CD AS 術後死亡区分コード, AFTER_OPE_DEATH_DIV_NM AS 術後死亡区分名, AFTER_OPE_DEATH_DIV_RNM AS 術後死亡区分略称名, " & _
                                               "FIXED_CD AS 固定コード, " & _
                                               "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                               " FROM dbo.MTM_AFTER_OPE_DEATH_DIV"

    ''' <summary>
    ''' Keyed on 術後死亡区分コード, with one row per AFTER_OPE_DEATH_DIV_CD.
    ''' </summary>
    Public Shared ReadOnly sql049 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_術後死亡区分マスタ] ON [dbo].[TM_術後死亡区分マスタ] ([術後死亡区分コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the caesarean master view before sql051 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql050 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_帝王切開マスタ]'))DROP VIEW [dbo].[TM_帝王切開マスタ]"
    ''' <summary>
    ''' Aliases the generic CHK_CD and CHK_NM as 有無コード and 有無, the yes/no code that 帝王切開有無コード in the
    ''' birth view refers to by value.
    ''' </summary>
    Public Shared ReadOnly sql051 As String = "CREATE VIEW [dbo].[TM_帝王切開マスタ] WITH SCHEMABINDING AS SELECT " & _
                                               "CHK_CD AS 有無コード, CHK_NM AS 有無, " & _
                                               "FIXED_CD AS 固定コード, " & _
                                               "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                               " FROM dbo.MTM_CAESAREAN_OPERATION"

    ''' <summary>
    ''' Keyed on 有無コード, so each CHK_CD may appear once in MTM_CAESAREAN_OPERATION.
    ''' </summary>
    Public Shared ReadOnly sql052 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_帝王切開マスタ] ON [dbo].[TM_帝王切開マスタ] ([有無コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the staff master view before sql054 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql053 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_職員マスタ]'))DROP VIEW [dbo].[TM_職員マスタ]"
    ''' <summary>
    ''' Reads from XTM_STAFF, not an MTM_ table. LASTUPD_DT is aliased 更新日 here, where every other
    ''' view uses 最終更新日, so shared reporting code must not assume one name for that column.
    ''' </summary>
    Public Shared ReadOnly sql054 As String = "CREATE VIEW [dbo].[TM_職員マスタ] WITH SCHEMABINDING AS SELECT STAFF_CD AS 職員コード, STAFF_NM AS 職員名, STAFF_KNM AS 職員名カナ, STAFFDIV_CD AS 職員部門コード, STAFFOPK_CD AS 職員職種コード, NONDSP_FLG AS 非表示フラグ, NONPRINT_FLG AS 非印刷フラグ, DSPORDER AS 表示順, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 更新日 FROM dbo.XTM_STAFF"

    ''' <summary>
    ''' Keyed on 職員コード, so STAFF_CD must be unique in XTM_STAFF for the build to succeed.
    ''' </summary>
    Public Shared ReadOnly sql055 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_職員マスタ] ON [dbo].[TM_職員マスタ] ([職員コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the registration-status master view before sql057 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql056 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_登録状況マスタ]'))DROP VIEW [dbo].[TM_登録状況マスタ]"
    ''' <summary>
    ''' Uses FIXED_CD1 and FIXED_CD2, numbered from 1, unlike the FIXED_CD, FIXED_CD2 naming of the
    ''' channel masters.
    ''' </summary>
    Public Shared ReadOnly sql057 As String = "CREATE VIEW [dbo].[TM_登録状況マスタ] WITH SCHEMABINDING AS SELECT " & _
                                               "REG_STATUS_CD AS 登録状況コード, REG_STATUS_NM AS 登録状況, REG_STATUS_RNM AS 登録状況略称名, " & _
                                               "FIXED_CD1 AS 固定コード１, FIXED_CD2 AS 固定コード２, DSPORDER AS 表示順, " & _
                                               "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                               " FROM dbo.MTM_REG_STATUS"

    ''' <summary>
    ''' Keyed on 登録状況コード, with one row per REG_STATUS_CD.
    ''' </summary>
    Public Shared ReadOnly sql058 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_登録状況マスタ] ON [dbo].[TM_登録状況マスタ] ([登録状況コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


    ''' <summary>
    ''' Drops the lend-purpose master view before sql060 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql059 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_貸出目的マスタ]'))DROP VIEW [dbo].[TM_貸出目的マスタ]"
    ''' <summary>
    ''' Adds LENDDAYS as 貸出日数 alongside code, names, FIXED_CD and display order.
    ''' </summary>
    Public Shared ReadOnly sql060 As String = "CREATE VIEW [dbo].[TM_貸出目的マスタ] WITH SCHEMABINDING AS SELECT " & _
                                               "LENDAIM_CD AS 貸出目的コード, LENDAIM_NM AS 貸出目的, LENDAIM_RNM AS 貸出目的略称名, LENDDAYS AS 貸出日数, " & _
                                               "FIXED_CD AS 固定コード, DSPORDER AS 表示順, " & _
                                               "LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日" & _
                                               " FROM dbo.MTM_LENDAIM"

    ''' <summary>
    ''' Keyed on 貸出目的コード, with one row per LENDAIM_CD in MTM_LENDAIM.
    ''' </summary>
    Public Shared ReadOnly sql061 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_貸出目的マスタ] ON [dbo].[TM_貸出目的マスタ] ([貸出目的コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' Drops the filtered management-status view before sql063 recreates it. Unlike the TI_, TK_
    ''' and TM_ views, its name starts with QM_.
    ''' </summary>
    Public Shared ReadOnly sql062 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[QM_貸出物管理状況マスタカルテ]'))DROP VIEW [dbo].[QM_貸出物管理状況マスタカルテ]"
    ''' <summary>
    ''' Only rows with LENDITEM_CD '1' appear in this view. Because 貸出物コード is then the same on
    ''' every row, the two-column key in sql064 in effect requires 管理状況コード to be unique among
    ''' those rows. For example, codes '01' and '02' index fine, but a second '01' makes the
    ''' index build fail. Rows for other LENDITEM_CD values are unaffected.
    ''' </summary>
    Public Shared ReadOnly sql063 As String = "CREATE VIEW [dbo].[QM_貸出物管理状況マスタカルテ] WITH SCHEMABINDING AS SELECT " & _
                                               "LENDITEM_CD AS 貸出物コード, MNGSTATUS_CD AS 管理状況コード, " & _
                                               "MNGSTATUS_NM AS 管理状況, " & _
                                               "MNGSTATUS1_RNM AS 略称名１, MNGSTATUS2_RNM AS 略称名２, " & _
                                               "FIXED_CD1 AS 固定コード１, FIXED_CD2 AS 固定コード２, " & _
                                               "DSPORDER AS 表示順" & _
                                               " FROM dbo.MTM_LENDITEM_MNGSTATUS" & _
                                               " WHERE LENDITEM_CD = '1'"

    ''' <summary>
    ''' 貸出物コード stays in the key even though the view's WHERE clause fixes it to '1'.
    ''' </summary>
    Public Shared ReadOnly sql064 As String = "CREATE UNIQUE CLUSTERED INDEX [IV_QM_貸出物管理状況マスタカルテ] ON [dbo].[QM_貸出物管理状況マスタカルテ]" & _
                                              " ([貸出物コード] ASC,[管理状況コード] ASC)WITH " & _
                                              "(PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, " & _
                                              "DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


End Class
