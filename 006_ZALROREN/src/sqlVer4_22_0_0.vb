Option Strict Off
Option Explicit On
Imports TELREMEX
Public Class sqlVer4_22_0_0

    ''' <summary>
    ''' The DELETE empties XTM_VERSION, so after both statements run it holds one row, ID '1', with
    ''' 4, 22, 0 and 0 in MEG_VER, MIN_VER, BLD_VER and REV_VER. LASTUPD_DT comes from the client
    ''' clock at field initialization. It is formatted with the invariant culture as
    ''' yyyy-MM-ddTHH:mm:ss, an ISO 8601 form that SQL Server reads the same under any language or
    ''' date-format setting. The stored time can therefore be earlier than the moment the statement
    ''' is executed.
    ''' </summary>
    Public Shared ReadOnly sqlInsVersion As String = "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & vbCrLf & vbCrLf _
         & "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES('1',4,22,0,0,NULL,'" & clsConst.CST_ADMIN_USER & "','" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

    ''' <summary>
    ''' Sets NONDSP_FLG to '0' for field 54 of TABLE_CD 3. It is a plain overwrite, so running it
    ''' again gives the same result, and if no row matches it changes nothing and raises no error.
    ''' </summary>
    Public Shared ReadOnly sql001 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [NONDSP_FLG] = '0' WHERE [TABLE_CD] = 3 AND [FIELD_CD] = 54"
    ''' <summary>
    ''' Makes the same change for field 58 of TABLE_CD 3; sql001 and sql002 do not depend on each
    ''' other and can run in either order.
    ''' </summary>
    Public Shared ReadOnly sql002 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [NONDSP_FLG] = '0' WHERE [TABLE_CD] = 3 AND [FIELD_CD] = 58"

    '2012/03/26 LORRIRIA_HSPテーブル更新対応 Start
    Public Shared ReadOnly sql003 As String = "SELECT * INTO [dbo].[LORRIRIA_HSP_TEMP] FROM [dbo].[LORRIRIA_HSP]"
    ''' <summary>
    ''' The view is created WITH SCHEMABINDING, and SQL Server will not drop a table that a
    ''' schema-bound view depends on. So this drop must run before LORRIRIA_HSP is dropped, and
    ''' sql003 must already have copied the rows into LORRIRIA_HSP_TEMP.
    ''' </summary>
    Public Shared ReadOnly sql004 As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_入退院情報]'))DROP VIEW [dbo].[TI_入退院情報]"
    ''' <summary>
    ''' Drops only a user table (type U). Nothing in LORRIRIA_HSP survives this step unless sql003
    ''' ran first.
    ''' </summary>
    Public Shared ReadOnly sql005 As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_HSP]') AND type in (N'U')) DROP TABLE [dbo].[LORRIRIA_HSP]"
    ''' <summary>
    ''' Fails if LORRIRIA_HSP still exists, so sql005 must run first. The clustered primary key on
    ''' (PATIENT_NO, HSP_HISTORY_NO) has IGNORE_DUP_KEY = OFF, so a repeated pair raises an error
    ''' and rolls back the whole INSERT statement rather than skipping that row. For example, two
    ''' TEMP rows with PATIENT_NO '0000000001' and HSP_HISTORY_NO 1 stop sql010 entirely. The table
    ''' is created without defaults; sql007 and sql008 add them.
    ''' </summary>
    Public Shared ReadOnly sql006 As String = _
        "CREATE TABLE [dbo].[LORRIRIA_HSP](" & _
            "	[PATIENT_NO] [nvarchar](10) NOT NULL," & _
            "	[HSP_HISTORY_NO] [int] NOT NULL," & _
            "	[BYOREKI_NO] [nvarchar](10) NULL," & _
            "	[DEPT_CD] [nvarchar](2) NULL," & _
            "	[WARD_CD] [nvarchar](3) NULL," & _
            "	[DOCTOR_CD] [nvarchar](8) NULL," & _
            "	[HSP_CNL_CD] [nvarchar](2) NULL," & _
            "	[READMISSION_FLG] [int] NULL," & _
            "	[HSP_AIM_CD] [nvarchar](2) NULL," & _
            "	[HSP_FORM_CD] [nvarchar](2) NULL," & _
            "	[HSP_DT] [datetime] NULL," & _
            "	[HSP_TIME] [nvarchar](5) NULL," & _
            "	[HSP_AGE] [int] NULL," & _
            "	[HSP_MONTH_AGE] [int] NULL," & _
            "	[HSP_DAY_AGE] [int] NULL," & _
            "	[OUT_HSP_DT] [datetime] NULL," & _
            "	[OUT_HSP_TIME] [nvarchar](5) NULL," & _
            "	[OUT_HSP_AGE] [int] NULL," & _
            "	[OUT_HSP_MONTH_AGE] [int] NULL," & _
            "	[OUT_HSP_DAY_AGE] [int] NULL," & _
            "	[OUT_HSP_CNL_CD] [nvarchar](2) NULL," & _
            "	[OUT_HSP_OUTCOME_CD] [nvarchar](2) NULL," & _
            "	[HSP_DAYS] [int] NULL," & _
            "	[CHANGE_DEPT_CHK] [nvarchar](1) NULL," & _
            "	[HOLD_DEPT_CHK] [nvarchar](1) NULL," & _
            "	[TAKE_AMBULANCE_CHK] [nvarchar](1) NULL," & _
            "	[PLAN_EMERGENCY_CD] [nvarchar](2) NULL," & _
            "	[CLINICAL_TRIAL_CHK] [nvarchar](1) NULL," & _
            "	[LAST_SELF_OTHER_HSP_DIV] [nvarchar](2) NULL," & _
            "	[LAST_OUT_HSP_DT] [datetime] NULL," & _
            "	[DPC_NO] [nvarchar](20) NULL," & _
            "	[TOTAL_MED_COST] [int] NULL," & _
            "	[MED_COST_COUNT] [int] NULL," & _
            "	[EXCLUDE_STATISTICS_FLG] [int] NULL," & _
            "	[SAME_DISEASE_LAST_HSP_DT] [datetime] NULL," & _
            "	[REMARKS] [nvarchar](20) NULL," & _
            "	[HSP_INFECTION_CHK] [nvarchar](1) NULL," & _
            "	[HSP_FREEITEM1] [nvarchar](5) NULL," & _
            "	[HSP_FREEITEM2] [nvarchar](5) NULL," & _
            "	[HSP_FREEITEM3] [nvarchar](5) NULL," & _
            "	[HSP_FREEITEM4] [nvarchar](5) NULL," & _
            "	[HSP_FREEITEM5] [nvarchar](5) NULL," & _
            "	[HSP_FREEITEM6] [nvarchar](5) NULL," & _
            "	[DISEASE_READMISSION_FLG] [int] NULL," & _
            "	[STATURE] [float] NULL," & _
            "	[WEIGHT] [float] NULL," & _
            "	[TIME_OUT_FLG] [int] NULL," & _
            "	[DATA_CAPTURE_DT] [datetime] NULL," & _
            "	[NEW_REG_DT] [datetime] NULL," & _
            "	[INTRODUCED_CD] [nvarchar](9) NULL," & _
            "	[INTRODUCED_NM] [nvarchar](40) NULL," & _
            "	[INTRODUCED_DOCTOR_NM] [nvarchar](20) NULL," & _
            "	[INTRODUCED_REMARKS] [nvarchar](20) NULL," & _
            "	[REFERENCE_CD] [nvarchar](9) NULL," & _
            "	[REFERENCE_NM] [nvarchar](40) NULL," & _
            "	[REFERENCE_DOCTOR_NM] [nvarchar](20) NULL," & _
            "	[REFERENCE_REMARKS] [nvarchar](20) NULL," & _
            "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
            "	[LASTUPD_DT] [datetime] NOT NULL," & _
            " CONSTRAINT [PK_LORRIRIA_HSP_IDX] PRIMARY KEY CLUSTERED " & _
            "(" & _
            "	[PATIENT_NO] ASC," & _
            "	[HSP_HISTORY_NO] ASC" & _
            ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
            ") ON [PRIMARY]"

    ''' <summary>
    ''' Adds an unnamed default, so SQL Server generates the constraint name and any later drop has
    ''' to look it up in sys.default_constraints. The default applies only to inserts that omit
    ''' LASTUPDUSER_CD; sql010 names that column, so copied rows keep their own value.
    ''' </summary>
    Public Shared ReadOnly sql007 As String = "ALTER TABLE [dbo].[LORRIRIA_HSP] ADD DEFAULT ('" & clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"
    ''' <summary>
    ''' Unlike the timestamp in sqlInsVersion, getdate() is evaluated by the server at each insert
    ''' that omits LASTUPD_DT. Running sql007 or sql008 a second time fails, because a column can
    ''' have only one default constraint.
    ''' </summary>
    Public Shared ReadOnly sql008 As String = "ALTER TABLE [dbo].[LORRIRIA_HSP] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Schema binding needs the two-part name dbo.LORRIRIA_HSP and pins the table's columns while
    ''' the view exists. A time that is NULL, empty or only spaces shows as NULL rather than
    ''' blank text; for example, '  ' becomes NULL and '09:30' stays '09:30'. The referral
    ''' columns are not in the select list, so they can be read only from LORRIRIA_HSP.
    ''' </summary>
    Public Shared ReadOnly sql009 As String = _
            "CREATE VIEW [dbo].[TI_入退院情報] WITH SCHEMABINDING AS " & _
            "SELECT " & _
            "PATIENT_NO AS 患者番号, " & _
            "HSP_HISTORY_NO AS 入退院歴番号, " & _
            "BYOREKI_NO AS 病歴番号, " & _
            "DEPT_CD AS 診療科コード, " & _
            "WARD_CD AS 病棟コード, " & _
            "DOCTOR_CD AS 医師コード, " & _
            "HSP_CNL_CD AS 入院経路コード, " & _
            "READMISSION_FLG AS 再入院フラグ, " & _
            "HSP_AIM_CD AS 入院目的コード, " & _
            "HSP_FORM_CD AS 入院形態コード, " & _
            "HSP_DT AS 入院日, " & _
            "CASE WHEN RTrim(ISNULL(HSP_TIME, '')) <> '' THEN CONVERT(VARCHAR, HSP_TIME, 108) ELSE NULL END AS 入院時刻, " & _
            "HSP_AGE AS 入院時年齢, " & _
            "HSP_MONTH_AGE AS 入院時月齢, " & _
            "HSP_DAY_AGE AS 入院時日齢, " & _
            "OUT_HSP_DT AS 退院日, " & _
            "CASE WHEN RTrim(ISNULL(OUT_HSP_TIME, '')) <> '' THEN CONVERT(VARCHAR, OUT_HSP_TIME, 108) ELSE NULL END AS 退院時刻, " & _
            "OUT_HSP_AGE AS 退院時年齢, " & _
            "OUT_HSP_MONTH_AGE AS 退院時月齢, " & _
            "OUT_HSP_DAY_AGE AS 退院時日齢, " & _
            "OUT_HSP_CNL_CD AS 退院経路コード, " & _
            "OUT_HSP_OUTCOME_CD AS 退院転帰コード, " & _
            "HSP_DAYS AS 在院日数, " & _
            "CHANGE_DEPT_CHK AS 転科有無コード, " & _
            "HOLD_DEPT_CHK AS 兼科有無コード, " & _
            "TAKE_AMBULANCE_CHK AS 救急車搬送有無コード, " & _
            "PLAN_EMERGENCY_CD AS 予定緊急コード, " & _
            "CLINICAL_TRIAL_CHK AS 治験実施有無コード, " & _
            "LAST_SELF_OTHER_HSP_DIV AS 前回自他院区分, " & _
            "LAST_OUT_HSP_DT AS 前回退院日, " & _
            "DPC_NO AS ＤＰＣ番号, " & _
            "TOTAL_MED_COST AS 医療費合計, " & _
            "MED_COST_COUNT AS 医療費数, " & _
            "EXCLUDE_STATISTICS_FLG AS 統計対象外フラグ, " & _
            "SAME_DISEASE_LAST_HSP_DT AS 同一疾病前回退院日, " & _
            "REMARKS AS 備考, " & _
            "HSP_INFECTION_CHK AS 院内感染症有無コード, " & _
            "HSP_FREEITEM1 AS 一般病棟以外からの移動有無コード, " & _
            "HSP_FREEITEM2 AS 一般病棟以外への移動有無コード, " & _
            "HSP_FREEITEM3 AS 入退院有無コード3, " & _
            "HSP_FREEITEM4 AS 入退院有無コード4, " & _
            "HSP_FREEITEM5 AS 入退院有無コード5, " & _
            "HSP_FREEITEM6 AS 入退院有無コード6, " & _
            "DISEASE_READMISSION_FLG AS 疾病再入院フラグ, " & _
            "STATURE AS 身長, " & _
            "WEIGHT AS 体重, " & _
            "TIME_OUT_FLG AS 時間外フラグ, " & _
            "DATA_CAPTURE_DT AS データ取込日, " & _
            "NEW_REG_DT AS 新規登録日, " & _
            "LASTUPDUSER_CD AS 更新者コード, " & _
            "LASTUPD_DT AS 最終更新日 " & _
            "FROM dbo.LORRIRIA_HSP"

    ''' <summary>
    ''' Both column lists name the same 51 columns in the same order and are matched by position, so
    ''' the column order of LORRIRIA_HSP_TEMP does not matter. The eight INTRODUCED_ and REFERENCE_
    ''' columns are left out, so every copied row has NULL in them. LASTUPDUSER_CD and LASTUPD_DT
    ''' are listed, so the sql007 and sql008 defaults do not apply. A NULL in either of those
    ''' columns in TEMP therefore makes the insert fail against the NOT NULL definitions from
    ''' sql006.
    ''' </summary>
    Public Shared ReadOnly sql010 As String = _
            "INSERT INTO [dbo].[LORRIRIA_HSP] (" & _
            "[PATIENT_NO],[HSP_HISTORY_NO],[BYOREKI_NO],[DEPT_CD]," & _
            "[WARD_CD],[DOCTOR_CD],[HSP_CNL_CD],[READMISSION_FLG]," & _
            "[HSP_AIM_CD],[HSP_FORM_CD],[HSP_DT],[HSP_TIME]," & _
            "[HSP_AGE],[HSP_MONTH_AGE],[HSP_DAY_AGE],[OUT_HSP_DT]," & _
            "[OUT_HSP_TIME],[OUT_HSP_AGE],[OUT_HSP_MONTH_AGE],[OUT_HSP_DAY_AGE]," & _
            "[OUT_HSP_CNL_CD],[OUT_HSP_OUTCOME_CD],[HSP_DAYS],[CHANGE_DEPT_CHK]," & _
            "[HOLD_DEPT_CHK],[TAKE_AMBULANCE_CHK],[PLAN_EMERGENCY_CD],[CLINICAL_TRIAL_CHK]," & _
            "[LAST_SELF_OTHER_HSP_DIV],[LAST_OUT_HSP_DT],[DPC_NO],[TOTAL_MED_COST]," & _
            "[MED_COST_COUNT],[EXCLUDE_STATISTICS_FLG],[SAME_DISEASE_LAST_HSP_DT],[REMARKS]," & _
            "[HSP_INFECTION_CHK],[HSP_FREEITEM1],[HSP_FREEITEM2],[HSP_FREEITEM3]," & _
            "[HSP_FREEITEM4],[HSP_FREEITEM5],[HSP_FREEITEM6],[DISEASE_READMISSION_FLG]," & _
            "[STATURE],[WEIGHT],[TIME_OUT_FLG],[DATA_CAPTURE_DT]," & _
            "[NEW_REG_DT],[LASTUPDUSER_CD],[LASTUPD_DT]) " & _
            "SELECT " & _
            "[PATIENT_NO],[HSP_HISTORY_NO],[BYOREKI_NO],[DEPT_CD]," & _
            "[WARD_CD],[DOCTOR_CD],[HSP_CNL_CD],[READMISSION_FLG]," & _
            "[HSP_AIM_CD],[HSP_FORM_CD],[HSP_DT],[HSP_TIME]," & _
            "[HSP_AGE],[HSP_MONTH_AGE],[HSP_DAY_AGE],[OUT_HSP_DT]," & _
            "[OUT_HSP_TIME],[OUT_HSP_AGE],[OUT_HSP_MONTH_AGE],[OUT_HSP_DAY_AGE]," & _
            "[OUT_HSP_CNL_CD],[OUT_HSP_OUTCOME_CD],[HSP_DAYS],[CHANGE_DEPT_CHK]," & _
            "[HOLD_DEPT_CHK],[TAKE_AMBULANCE_CHK],[PLAN_EMERGENCY_CD],[CLINICAL_TRIAL_CHK]," & _
            "[LAST_SELF_OTHER_HSP_DIV],[LAST_OUT_HSP_DT],[DPC_NO],[TOTAL_MED_COST]," & _
            "[MED_COST_COUNT],[EXCLUDE_STATISTICS_FLG],[SAME_DISEASE_LAST_HSP_DT],[REMARKS]," & _
            "[HSP_INFECTION_CHK],[HSP_FREEITEM1],[HSP_FREEITEM2],[HSP_FREEITEM3]," & _
            "[HSP_FREEITEM4],[HSP_FREEITEM5],[HSP_FREEITEM6],[DISEASE_READMISSION_FLG]," & _
            "[STATURE],[WEIGHT],[TIME_OUT_FLG],[DATA_CAPTURE_DT]," & _
            "[NEW_REG_DT],[LASTUPDUSER_CD],[LASTUPD_DT]" & _
            " FROM [dbo].[LORRIRIA_HSP_TEMP] ORDER BY [PATIENT_NO]"

    ''' <summary>
    ''' Must run only after sql010 has copied the rows back, because run earlier it discards the
    ''' only copy of the data. While LORRIRIA_HSP_TEMP still exists, sql003 fails on a rerun, because
    ''' SELECT INTO must create a new table.
    ''' </summary>
    Public Shared ReadOnly sql011 As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_HSP_TEMP]') AND type in (N'U')) DROP TABLE [dbo].[LORRIRIA_HSP_TEMP]"
    '2012/03/26 LORRIRIA_HSPテーブル更新対応 End

    '2012/05/22 MTM_SEARCH_CSV_FIELD制約ドキュメント出力対応 Start
    Public Shared ReadOnly sql012 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,100,'INTRODUCED_CD','紹介元コード',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Registers the eight new LORRIRIA_HSP columns under TABLE_CD 2 as FIELD_CD 100 to 107, one
    ''' statement each. FIELD_NM matches the column name given in sql006. Nothing here checks
    ''' for an existing row, so a second run relies on the table's own key.
    ''' </summary>
    Public Shared ReadOnly sql013 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,101,'INTRODUCED_NM','紹介元名',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' FIELD_CD 102 is INTRODUCED_DOCTOR_NM. Like its neighbours, it sets HSP_SPT and NONDSP_FLG to
    ''' 0 and leaves every column from FIELD2_NM to UPD_SQL NULL. NONDSP_FLG is given as the number
    ''' 0 here and as the text '0' in sql001; SQL Server converts either one to the column's type.
    ''' </summary>
    Public Shared ReadOnly sql014 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,102,'INTRODUCED_DOCTOR_NM','紹介元医師名',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' FIELD_CD 103, INTRODUCED_REMARKS, is the last of the four INTRODUCED_ fields. The next four
    ''' use the REFERENCE_ columns in the same order: code, name, doctor name and remarks.
    ''' </summary>
    Public Shared ReadOnly sql015 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,103,'INTRODUCED_REMARKS','紹介元備考',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Starts the REFERENCE_ group at FIELD_CD 104, four past INTRODUCED_CD at 100, so each
    ''' REFERENCE_ field's code is its INTRODUCED_ counterpart's code plus 4.
    ''' </summary>
    Public Shared ReadOnly sql016 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,104,'REFERENCE_CD','紹介先コード',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' FIELD_CD 105, for REFERENCE_NM. Each of these inserts is its own statement, so if one fails
    ''' on a duplicate key the others still insert, unless the caller wraps them in a transaction.
    ''' </summary>
    Public Shared ReadOnly sql017 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,105,'REFERENCE_NM','紹介先名',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' FIELD_CD 106, for REFERENCE_DOCTOR_NM; its DSP_FIELD_NM is the same text that sql026 writes
    ''' as DSP_NM into XTM_ITEMLIST.
    ''' </summary>
    Public Shared ReadOnly sql018 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,106,'REFERENCE_DOCTOR_NM','紹介先医師名',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' FIELD_CD 107 closes the range, so another field for TABLE_CD 2 needs a code outside 100 to
    ''' 107.
    ''' </summary>
    Public Shared ReadOnly sql019 As String = "INSERT INTO [dbo].[MTM_SEARCH_CSV_FIELD]([TABLE_CD],[FIELD_CD],[FIELD_NM],[DSP_FIELD_NM],[HSP_SPT],[NONDSP_FLG],[FIELD2_NM],[DSP_FIELD2_NM],[MASTER_NM],[MASTERFIELD_NM],[MASTERFIELD_RNM],[KEY_COUNT],[COMBINATION],[CONVERTING],[UPD_SQL],[LASTUPDUSER_CD])VALUES(2,107,'REFERENCE_REMARKS','紹介先備考',0,0,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'" & clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Adds one grid entry per new field for screen MSR040F010, grid dgv001MSR040F010, in the same
    ''' order as sql012 to sql019. KEY_NO and DSPORDER both go up by one per row. Counting from k =
    ''' 0, the k-th entry has KEY_NO c(49+k)001MSR040F010 and DSPORDER 45+k, so this one is c49001
    ''' at 45 and sql027 is c56001 at 52.
    ''' </summary>
    Public Shared ReadOnly sql020 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c49001MSR040F010','紹介元コード',0,45,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Entry k = 1 is KEY_NO c50001MSR040F010 at DSPORDER 46, with the label that sql013 gives
    ''' INTRODUCED_NM.
    ''' </summary>
    Public Shared ReadOnly sql021 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c50001MSR040F010','紹介元名',0,46,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' CHKSTATE is 0 here, as on every row in this group; besides the key and the label, these
    ''' inserts set only CHKSTATE and DSPORDER.
    ''' </summary>
    Public Shared ReadOnly sql022 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c51001MSR040F010','紹介元医師名',0,47,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Entry k = 3 carries the INTRODUCED_REMARKS label: 49 + 3 gives KEY_NO c52001MSR040F010 and
    ''' 45 + 3 gives DSPORDER 48.
    ''' </summary>
    Public Shared ReadOnly sql023 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c52001MSR040F010','紹介元備考',0,48,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The first REFERENCE_ entry, k = 4, is c53001MSR040F010 at DSPORDER 49, paired with FIELD_CD
    ''' 104 in sql016.
    ''' </summary>
    Public Shared ReadOnly sql024 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c53001MSR040F010','紹介先コード',0,49,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Entry k = 5 is c54001MSR040F010 at DSPORDER 50, paired with FIELD_CD 105 in sql017.
    ''' </summary>
    Public Shared ReadOnly sql025 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c54001MSR040F010','紹介先名',0,50,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Entry k = 6 is c55001MSR040F010 at DSPORDER 51; its DSP_NM repeats the DSP_FIELD_NM of
    ''' FIELD_CD 106 in sql018.
    ''' </summary>
    Public Shared ReadOnly sql026 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c55001MSR040F010','紹介先医師名',0,51,'" & clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The last entry, k = 7, is c56001MSR040F010 at DSPORDER 52. Like the MTM_SEARCH_CSV_FIELD
    ''' inserts, none of these checks for an existing row before inserting.
    ''' </summary>
    Public Shared ReadOnly sql027 As String = "INSERT INTO [dbo].[XTM_ITEMLIST]([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])VALUES('MSR040F010','dgv001MSR040F010','c56001MSR040F010','紹介先備考',0,52,'" & clsConst.CST_ADMIN_USER & "')"
    '2012/05/22 MTM_SEARCH_CSV_FIELD制約ドキュメント出力対応 End

End Class
