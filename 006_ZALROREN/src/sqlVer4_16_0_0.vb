Option Strict Off
Option Explicit On

''' <summary>
''' Every statement is a shared read-only string, built once when the class is first used.
''' CST_ADMIN_USER is embedded at that moment. The version row's LASTUPD_DT is Now at that first
''' use, formatted as culture-invariant ISO 8601 text, not the time the statement runs. The numbered statements
''' depend on their order: each temp copy precedes the drop of its table, each copy back precedes
''' the drop of the temp, and sql044 precedes the grid inserts.
''' </summary>
Public Class sqlVer4_16_0_0

    '----------------------------------------------------------------------
    'XTM_VERSION
    '----------------------------------------------------------------------
    Public Shared ReadOnly sqlInsVersion As String = _
    "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & vbCrLf & _
    "" & vbCrLf & _
    "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) " & _
    "VALUES('1',4,16,0,0,NULL,'" & TELREMEX.clsConst.CST_ADMIN_USER & "','" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

    '2009/08/05 時限暫定 ↓
    '----------------------------------------------------------------------
    'LTM_MNGITEM_DEFINITION
    '----------------------------------------------------------------------
    Public Shared ReadOnly sql001 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEM_DEFINITION]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEM_DEFINITION]"

    ''' <summary>
    ''' Creates the definition table empty, because sql001 drops any earlier table without copying
    ''' it. MNGITEM_CD is the only key column and is nvarchar(3), one character wider than
    ''' MNGITEM_CD in the status and keep-location tables below, so a code like 'ABC' fits here but
    ''' not there. Each optional item has a _FLG column beside its value column. Only MNGITEM_CD,
    ''' LASTUPDUSER_CD and LASTUPD_DT are NOT NULL, and sql003 and sql004 give the last two
    ''' defaults.
    ''' </summary>
    Public Shared ReadOnly sql002 As String = _
"CREATE TABLE [dbo].[LTM_MNGITEM_DEFINITION](" & _
" 	[MNGITEM_CD] [nvarchar](3) NOT NULL," & _
" 	[PRE_CD] [nvarchar](1) NULL," & _
" 	[UNIT_CD] [nvarchar](1) NULL," & _
" 	[DATATYPE_CD] [nvarchar](1) NULL," & _
" 	[COPYSTOP_FLG] [int] NULL," & _
" 	[IMPSTOP_FLG] [int] NULL," & _
" 	[BYOREKI_FLG] [nvarchar](1) NULL," & _
" 	[BYOREKI_NO] [nvarchar](10) NULL," & _
" 	[DIV1_FLG] [nvarchar](1) NULL," & _
" 	[DIV1_CD] [nvarchar](10) NULL," & _
" 	[DIV2_FLG] [nvarchar](1) NULL," & _
" 	[DIV2_CD] [nvarchar](10) NULL," & _
" 	[FIRSTRECEIVING_FLG] [nvarchar](1) NULL," & _
" 	[FIRSTRECEIVING_DT] [nvarchar](10) NULL," & _
" 	[RECIPIENT_FLG] [nvarchar](1) NULL," & _
" 	[RECIPIENT_CD] [nvarchar](8) NULL," & _
" 	[KEEPLCT_CD] [nvarchar](3) NULL," & _
" 	[MNGSTATUS_CD] [nvarchar](2) NULL," & _
" 	[REMARKS_FLG] [nvarchar](1) NULL," & _
" 	[REMARKS] [nvarchar](100) NULL," & _
" 	[DATE1_FLG] [nvarchar](1) NULL," & _
" 	[DATE1] [nvarchar](10) NULL," & _
" 	[DATE2_FLG] [nvarchar](1) NULL," & _
" 	[DATE2] [nvarchar](10) NULL," & _
" 	[DOCTOR_FLG] [nvarchar](1) NULL," & _
" 	[DOCTOR_CD] [nvarchar](8) NULL," & _
" 	[MNGITEMCMB1_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMCMB1] [nvarchar](5) NULL," & _
" 	[MNGITEMCMB2_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMCMB2] [nvarchar](5) NULL," & _
" 	[MNGITEMTEXT1_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMTEXT1] [nvarchar](10) NULL," & _
" 	[MNGITEMTEXT2_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMTEXT2] [nvarchar](10) NULL," & _
" 	[MNGITEMCHK1_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMCHK1] [int] NULL," & _
" 	[MNGITEMCHK2_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMCHK2] [int] NULL," & _
" 	[MNGITEMCHK3_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMCHK3] [int] NULL," & _
" 	[MNGITEMCHK4_FLG] [nvarchar](1) NULL," & _
" 	[MNGITEMCHK4] [int] NULL," & _
" 	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
" 	[LASTUPD_DT] [datetime] NOT NULL," & _
" CONSTRAINT [PK_LTM_MNGITEM_DEFINITION] PRIMARY KEY CLUSTERED " & _
" (" & _
" 	[MNGITEM_CD] ASC" & _
" )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
" ) ON [PRIMARY]"

    ''' <summary>
    ''' This default has no name, so SQL Server generates one. The user code sits between single
    ''' quotes in the text, so it must not contain a quote, which would end the literal early. An
    ''' insert that leaves out LASTUPDUSER_CD gets this value and does not break the NOT NULL rule.
    ''' </summary>
    Public Shared ReadOnly sql003 As String = _
"ALTER TABLE [dbo].[LTM_MNGITEM_DEFINITION] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' The constraint has a fixed name, so this must run once per freshly created table, after
    ''' sql002; adding a second constraint with the same name fails. The server evaluates getdate()
    ''' on each insert, unlike the Now captured in sqlInsVersion.
    ''' </summary>
    Public Shared ReadOnly sql004 As String = _
"ALTER TABLE [dbo].[LTM_MNGITEM_DEFINITION] ADD  CONSTRAINT [DF_LTM_MNGITEM_DEFINITION_LASTUPD_DT]  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '----------------------------------------------------------------------
    'LTT_IMP_LOG_BASIC_HSP
    '----------------------------------------------------------------------
    Public Shared ReadOnly sql005 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTT_IMP_LOG_BASIC_HSP]') AND type in (N'U')) DROP TABLE [dbo].[LTT_IMP_LOG_BASIC_HSP]"

    ''' <summary>
    ''' In this import log every imported field is nvarchar(255), so values such as BIRTH_DT and
    ''' HSP_DT are stored as text and no date conversion happens on insert. REG_DT is datetime and,
    ''' together with MNGITEM_CD and SERIAL_NO, forms the clustered key.
    ''' </summary>
    Public Shared ReadOnly sql006 As String = _
"CREATE TABLE [dbo].[LTT_IMP_LOG_BASIC_HSP](" & _
" 	[REG_DT] [datetime] NOT NULL," & _
" 	[SERIAL_NO] [int] NOT NULL," & _
" 	[ERR_FLG] [int] NULL," & _
" 	[DATA_TYPE] [nvarchar](255) NULL," & _
" 	[MNGITEM_CD] [nvarchar](255) NOT NULL," & _
" 	[PATIENT_NO] [nvarchar](255) NULL," & _
" 	[PATIENT_NM] [nvarchar](255) NULL," & _
" 	[PATIENT_KNM] [nvarchar](255) NULL," & _
" 	[GENDER_CD] [nvarchar](255) NULL," & _
" 	[BIRTH_DT] [nvarchar](255) NULL," & _
" 	[BLOODTYPE_CD] [nvarchar](255) NULL," & _
" 	[RH_CD] [nvarchar](255) NULL," & _
" 	[BYOREKI_NO] [nvarchar](255) NULL," & _
" 	[DEPT_CD] [nvarchar](255) NULL," & _
" 	[MAIN_DPM_FLG] [nvarchar](255) NULL," & _
" 	[HSP_CNL_CD] [nvarchar](255) NULL," & _
" 	[HSP_DT] [nvarchar](255) NULL," & _
" 	[HSP_FLG] [nvarchar](255) NULL," & _
" 	[HSP_TIME] [nvarchar](255) NULL," & _
" 	[OUT_HSP_DT] [nvarchar](255) NULL," & _
" 	[OUT_HSP_FLG] [nvarchar](255) NULL," & _
" 	[OUT_HSP_TIME] [nvarchar](255) NULL," & _
" 	[OUT_HSP_CNL_CD] [nvarchar](255) NULL," & _
" 	[OUT_HSP_OUTCOME_CD] [nvarchar](255) NULL," & _
" 	[WARD_CD] [nvarchar](255) NULL," & _
" 	[MAIN_WARD_FLG] [nvarchar](255) NULL," & _
" 	[DOCTOR_DIV] [nvarchar](255) NULL," & _
" 	[DOCTOR_CD] [nvarchar](255) NULL," & _
" 	[ATTEND_START_DT] [nvarchar](255) NULL," & _
" 	[ATTEND_END_DT] [nvarchar](255) NULL," & _
" 	[TAKE_AMBULANCE_CHK] [nvarchar](255) NULL," & _
" 	[INTRODUCTION_CHK] [nvarchar](255) NULL," & _
" 	[ZIP_CD] [nvarchar](255) NULL," & _
" 	[AREA_CD] [nvarchar](255) NULL," & _
" 	[ADDRESS_NM] [nvarchar](255) NULL," & _
" 	[TELNUMBER] [nvarchar](255) NULL," & _
" 	[NATIONALITY_CD] [nvarchar](255) NULL," & _
" 	[DOMICILE_ADDRESS_CD] [nvarchar](255) NULL," & _
" 	[DOMICILE_ADDRESS] [nvarchar](255) NULL," & _
" 	[INSURANCE_CD1] [nvarchar](255) NULL," & _
" 	[INSURANCE_CD2] [nvarchar](255) NULL," & _
" 	[INSURANCE_CD3] [nvarchar](255) NULL," & _
" 	[FIRST_DIAGNOSIS_DT] [nvarchar](255) NULL," & _
" 	[RELATION_PATIENT_NO] [nvarchar](255) NULL," & _
" 	[HOUSEHOLDER_NM] [nvarchar](255) NULL," & _
" 	[RELATION_CD] [nvarchar](255) NULL," & _
" 	[TO_DEPT_DOCTOR_DIV] [nvarchar](255) NULL," & _
" 	[TO_DEPT_DOCTOR_CD] [nvarchar](255) NULL," & _
" 	[TO_DEPT_BYOREKI_NO] [nvarchar](255) NULL," & _
" 	[DPC_HSP] [nvarchar](255) NULL," & _
" 	[SPARE01] [nvarchar](255) NULL," & _
" 	[SPARE02] [nvarchar](255) NULL," & _
" 	[SPARE03] [nvarchar](255) NULL," & _
" 	[SPARE04] [nvarchar](255) NULL," & _
" 	[MODULE_CD] [nvarchar](10) NULL," & _
" 	[ERR_CD] [nvarchar](5) NULL," & _
" 	[MESSAGE] [nvarchar](255) NULL," & _
" 	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
" 	[LASTUPD_DT] [datetime] NOT NULL," & _
" CONSTRAINT [PK_LTT_IMP_LOG_BASIC_HSP] PRIMARY KEY CLUSTERED " & _
" (" & _
" 	[REG_DT] ASC," & _
" 	[MNGITEM_CD] ASC," & _
" 	[SERIAL_NO] ASC" & _
" )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
" ) ON [PRIMARY]"

    ''' <summary>
    ''' Same user default as sql003, here applied to the basic-HSP import log.
    ''' </summary>
    Public Shared ReadOnly sql007 As String = _
"ALTER TABLE [dbo].[LTT_IMP_LOG_BASIC_HSP] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' The named default follows the sql004 pattern, so the same rule applies: run it only once per
    ''' newly created table.
    ''' </summary>
    Public Shared ReadOnly sql008 As String = _
"ALTER TABLE [dbo].[LTT_IMP_LOG_BASIC_HSP] ADD  CONSTRAINT [DF_LTT_IMP_LOG_BASIC_HSP_LASTUPD_DT]  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '----------------------------------------------------------------------
    'LTT_IMP_LOG_MNGITEMINFO
    '----------------------------------------------------------------------
    Public Shared ReadOnly sql009 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTT_IMP_LOG_MNGITEMINFO]') AND type in (N'U')) DROP TABLE [dbo].[LTT_IMP_LOG_MNGITEMINFO]"

    ''' <summary>
    ''' Unlike LTT_IMP_LOG_BASIC_HSP, the key here is only REG_DT and SERIAL_NO, and MNGITEM_CD is
    ''' nullable. For example, take two rows with the same REG_DT and SERIAL_NO 1 but MNGITEM_CD
    ''' '01' and '02'. The basic-HSP log accepts both, but this table rejects the second as a
    ''' duplicate key.
    ''' </summary>
    Public Shared ReadOnly sql010 As String = _
"CREATE TABLE [dbo].[LTT_IMP_LOG_MNGITEMINFO](" & _
" 	[REG_DT] [datetime] NOT NULL," & _
" 	[SERIAL_NO] [int] NOT NULL," & _
" 	[ERR_FLG] [int] NULL," & _
" 	[DATA_TYPE] [nvarchar](255) NULL," & _
" 	[PATIENT_NO] [nvarchar](255) NULL," & _
" 	[MNGITEM_CD] [nvarchar](255) NULL," & _
" 	[DIV1_CD] [nvarchar](255) NULL," & _
" 	[DIV2_CD] [nvarchar](255) NULL," & _
" 	[VOLUME_SERIAL_NO] [nvarchar](255) NULL," & _
" 	[FIRSTRECEIVING_DT] [nvarchar](255) NULL," & _
" 	[LASTRECEIVING_DT] [nvarchar](255) NULL," & _
" 	[RECIPIENT_CD] [nvarchar](255) NULL," & _
" 	[KEEPLCT_CD] [nvarchar](255) NULL," & _
" 	[MNGSTATUS_CD] [nvarchar](255) NULL," & _
" 	[PERM_PRESERV_FLG] [nvarchar](255) NULL," & _
" 	[BYOREKI_NO] [nvarchar](255) NULL," & _
" 	[DATE1] [nvarchar](255) NULL," & _
" 	[DATE2] [nvarchar](255) NULL," & _
" 	[DOCTOR_CD] [nvarchar](255) NULL," & _
" 	[MNGITEMCMB1] [nvarchar](255) NULL," & _
" 	[MNGITEMCMB2] [nvarchar](255) NULL," & _
" 	[MNGITEMTEXT1] [nvarchar](255) NULL," & _
" 	[MNGITEMTEXT2] [nvarchar](255) NULL," & _
" 	[MNGITEMTEXT3] [nvarchar](255) NULL," & _
" 	[MNGITEMCHK1] [nvarchar](255) NULL," & _
" 	[MNGITEMCHK2] [nvarchar](255) NULL," & _
" 	[MNGITEMCHK3] [nvarchar](255) NULL," & _
" 	[MNGITEMCHK4] [nvarchar](255) NULL," & _
" 	[SPARE01] [nvarchar](255) NULL," & _
" 	[SPARE02] [nvarchar](255) NULL," & _
" 	[SPARE03] [nvarchar](255) NULL," & _
" 	[SPARE04] [nvarchar](255) NULL," & _
" 	[SPARE05] [nvarchar](255) NULL," & _
" 	[MODULE_CD] [nvarchar](10) NULL," & _
" 	[ERR_CD] [nvarchar](5) NULL," & _
" 	[MESSAGE] [nvarchar](255) NULL," & _
" 	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
" 	[LASTUPD_DT] [datetime] NOT NULL," & _
" CONSTRAINT [PK_LTT_IMP_LOG_MNGITEMINFO] PRIMARY KEY CLUSTERED " & _
" (" & _
" 	[REG_DT] ASC," & _
" 	[SERIAL_NO] ASC" & _
" )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
" ) ON [PRIMARY]"

    ''' <summary>
    ''' User default for the item-info import log, in the same form as sql003.
    ''' </summary>
    Public Shared ReadOnly sql011 As String = _
"ALTER TABLE [dbo].[LTT_IMP_LOG_MNGITEMINFO] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' Named date default. The table was just recreated by sql009 and sql010, so the name is free.
    ''' </summary>
    Public Shared ReadOnly sql012 As String = _
"ALTER TABLE [dbo].[LTT_IMP_LOG_MNGITEMINFO] ADD  CONSTRAINT [DF_LTT_IMP_LOG_MNGITEMINFO_LASTUPD_DT]  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '----------------------------------------------------------------------
    'LTM_MNGITEMMNGSTATUS
    '----------------------------------------------------------------------
    Public Shared ReadOnly sql013 As String = _
"SELECT * INTO [dbo].[LTM_MNGITEMMNGSTATUS_TEMP] FROM [dbo].[LTM_MNGITEMMNGSTATUS]"

    ''' <summary>
    ''' Drops the live status table only after sql013 has copied it into LTM_MNGITEMMNGSTATUS_TEMP.
    ''' From this point until sql018 completes, the rows exist only in the temp table. If the table
    ''' were missing, sql013 would already have failed, even though this IF EXISTS guard would let
    ''' the drop pass.
    ''' </summary>
    Public Shared ReadOnly sql014 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEMMNGSTATUS]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEMMNGSTATUS]"

    ''' <summary>
    ''' Recreated with FIXED_CD3 added after FIXED_CD2; the other columns match the ones sql018
    ''' reads from the temp copy. Both key columns are nvarchar(2), so copied rows must be unique on
    ''' (MNGITEM_CD, MNGSTATUS_CD) and no longer than two characters, or the copy back fails.
    ''' </summary>
    Public Shared ReadOnly sql015 As String = _
"CREATE TABLE [dbo].[LTM_MNGITEMMNGSTATUS](" & _
" 	[MNGITEM_CD] [nvarchar](2) NOT NULL," & _
" 	[MNGSTATUS_CD] [nvarchar](2) NOT NULL," & _
" 	[MNGSTATUS_NM] [nvarchar](10) NOT NULL," & _
" 	[MNGSTATUS_RNM] [nvarchar](3) NOT NULL," & _
" 	[COLOR_CD_R] [int] NULL," & _
" 	[COLOR_CD_G] [int] NULL," & _
" 	[COLOR_CD_B] [int] NULL," & _
" 	[DSPORDER] [int] NULL," & _
" 	[FIXED_CD1] [nvarchar](1) NULL," & _
" 	[FIXED_CD2] [nvarchar](1) NULL," & _
" 	[FIXED_CD3] [nvarchar](1) NULL," & _
" 	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
" 	[LASTUPD_DT] [datetime] NOT NULL," & _
" CONSTRAINT [PK_LTM_MNGITEMMNGSTATUS_IDX] PRIMARY KEY CLUSTERED " & _
" (" & _
" 	[MNGITEM_CD] ASC," & _
" 	[MNGSTATUS_CD] ASC" & _
" )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
" ) ON [PRIMARY]"

    ''' <summary>
    ''' User default for the rebuilt status table. sql018 supplies LASTUPDUSER_CD explicitly, so
    ''' copied rows keep their old value.
    ''' </summary>
    Public Shared ReadOnly sql016 As String = _
"ALTER TABLE [dbo].[LTM_MNGITEMMNGSTATUS] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' This default has no name and applies only to later inserts that leave out LASTUPD_DT. Rows
    ''' copied by sql018 keep their original timestamps because that insert names the column.
    ''' </summary>
    Public Shared ReadOnly sql017 As String = _
"ALTER TABLE [dbo].[LTM_MNGITEMMNGSTATUS] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Copies the rows back with an explicit column list and writes NULL into the new FIXED_CD3 for
    ''' every row. LASTUPDUSER_CD and LASTUPD_DT come from the temp copy, so the rebuild does not
    ''' mark rows as updated. The ORDER BY sets only the insert order; the clustered key decides how
    ''' rows are stored. If any listed column is missing from the temp table, the statement fails
    ''' without inserting anything.
    ''' </summary>
    Public Shared ReadOnly sql018 As String = _
"INSERT INTO [dbo].[LTM_MNGITEMMNGSTATUS] " & _
"([MNGITEM_CD],[MNGSTATUS_CD],[MNGSTATUS_NM],[MNGSTATUS_RNM],[COLOR_CD_R],[COLOR_CD_G],[COLOR_CD_B],[DSPORDER],[FIXED_CD1],[FIXED_CD2],[FIXED_CD3],[LASTUPDUSER_CD],[LASTUPD_DT]) " & _
"SELECT [MNGITEM_CD],[MNGSTATUS_CD],[MNGSTATUS_NM],[MNGSTATUS_RNM],[COLOR_CD_R],[COLOR_CD_G],[COLOR_CD_B],[DSPORDER],[FIXED_CD1],[FIXED_CD2],NULL,[LASTUPDUSER_CD],[LASTUPD_DT] " & _
"FROM [dbo].[LTM_MNGITEMMNGSTATUS_TEMP] ORDER BY [MNGITEM_CD],[MNGSTATUS_CD]"

    ''' <summary>
    ''' Comes after sql018 so the temp table still exists while the copy back reads it. Dropping it
    ''' also lets a later SELECT INTO with the same name succeed, because SELECT INTO fails when its
    ''' target table already exists.
    ''' </summary>
    Public Shared ReadOnly sql019 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEMMNGSTATUS_TEMP]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEMMNGSTATUS_TEMP]"

    '----------------------------------------------------------------------
    'LTM_MNGITEMKEEPLCT
    '----------------------------------------------------------------------
    Public Shared ReadOnly sql020 As String = _
"SELECT * INTO [dbo].[LTM_MNGITEMKEEPLCT_TEMP] FROM [dbo].[LTM_MNGITEMKEEPLCT]"

    ''' <summary>
    ''' Drops the keep-location table only after sql020 has copied it to LTM_MNGITEMKEEPLCT_TEMP;
    ''' its rows now exist only in that copy until sql025 finishes.
    ''' </summary>
    Public Shared ReadOnly sql021 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEMKEEPLCT]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEMKEEPLCT]"

    ''' <summary>
    ''' Same rebuild as the status table, except the added column is FIXED_CD2. The old table must
    ''' therefore already have FIXED_CD1 for sql025 to read it. The key is (MNGITEM_CD, KEEPLCT_CD),
    ''' both nvarchar(2).
    ''' </summary>
    Public Shared ReadOnly sql022 As String = _
"CREATE TABLE [dbo].[LTM_MNGITEMKEEPLCT](" & _
" 	[MNGITEM_CD] [nvarchar](2) NOT NULL," & _
" 	[KEEPLCT_CD] [nvarchar](2) NOT NULL," & _
" 	[KEEPLCT_NM] [nvarchar](10) NOT NULL," & _
" 	[KEEPLCT_RNM] [nvarchar](3) NOT NULL," & _
" 	[DSPORDER] [int] NULL," & _
" 	[FIXED_CD1] [nvarchar](1) NULL," & _
" 	[FIXED_CD2] [nvarchar](1) NULL," & _
" 	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
" 	[LASTUPD_DT] [datetime] NOT NULL," & _
" CONSTRAINT [PK_LTM_MNGITEMKEEPLCT_IDX] PRIMARY KEY CLUSTERED " & _
" (" & _
" 	[MNGITEM_CD] ASC," & _
" 	[KEEPLCT_CD] ASC" & _
" )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
" ) ON [PRIMARY]"

    ''' <summary>
    ''' User default for the rebuilt keep-location table; rows copied back by sql025 keep their own
    ''' user value.
    ''' </summary>
    Public Shared ReadOnly sql023 As String = _
"ALTER TABLE [dbo].[LTM_MNGITEMKEEPLCT] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' This date default applies only to new rows that leave out LASTUPD_DT.
    ''' </summary>
    Public Shared ReadOnly sql024 As String = _
"ALTER TABLE [dbo].[LTM_MNGITEMKEEPLCT] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Writes NULL into FIXED_CD2 and carries every other column over unchanged, including the
    ''' original update user and time.
    ''' </summary>
    Public Shared ReadOnly sql025 As String = _
"INSERT INTO [dbo].[LTM_MNGITEMKEEPLCT] " & _
"([MNGITEM_CD],[KEEPLCT_CD],[KEEPLCT_NM],[KEEPLCT_RNM],[DSPORDER],[FIXED_CD1],[FIXED_CD2],[LASTUPDUSER_CD],[LASTUPD_DT]) " & _
"SELECT [MNGITEM_CD],[KEEPLCT_CD],[KEEPLCT_NM],[KEEPLCT_RNM],[DSPORDER],[FIXED_CD1],NULL,[LASTUPDUSER_CD],[LASTUPD_DT] " & _
"FROM [dbo].[LTM_MNGITEMKEEPLCT_TEMP] ORDER BY [MNGITEM_CD],[KEEPLCT_CD]"

    ''' <summary>
    ''' Removes the keep-location temp copy after sql025 has read it, so a later run's sql020 can
    ''' create it again.
    ''' </summary>
    Public Shared ReadOnly sql026 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEMKEEPLCT_TEMP]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEMKEEPLCT_TEMP]"

    ''' <summary>
    ''' Renames function 85. Each doubled single quote inside the T-SQL literal stores one quote, so
    ''' the stored name holds the text 'CRLF', wrapped in quote characters, between its two label
    ''' parts. This is a plain UPDATE: if no row has FNC_NO 85, nothing changes and no error is
    ''' raised.
    ''' </summary>
    Public Shared ReadOnly sql027 As String = _
"UPDATE XTM_FUNCTION SET FNC_NM='ｼｽﾃﾑ連携''CRLF''診療情報管理' WHERE FNC_NO = 85"

    ''' <summary>
    ''' Adds function 86 only when FNC_NO 86 is absent; an existing row is left as is and not
    ''' updated. Its name uses the same quoted CRLF form as sql027, and its DSPORDER is 85. Its
    ''' FNC_CD, RALMEVO030F010, is the screen code that sql031 to sql033 register print settings
    ''' for.
    ''' </summary>
    Public Shared ReadOnly sql028 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_FUNCTION] WHERE [FNC_NO] = 86) " & _
"INSERT INTO [dbo].[XTM_FUNCTION] " & _
"([FNC_NO],[FNC_CD],[FNC_NM],[PRD_NO],[ICON_ID],[DLL_CD],[DSPORDER],[LASTUPDUSER_CD]) " & _
"VALUES (86,'RALMEVO030F010','ｼｽﾃﾑ連携''CRLF''貸出管理',5,49,'RALMEVO',85,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Inserts environment setting 00108 only if it is absent. SET_VAL is an empty literal and
    ''' INPUT_DIV is 3. The backslashes in EXPLANATION are plain characters in both VB and T-SQL
    ''' string literals, so they need no escaping.
    ''' </summary>
    Public Shared ReadOnly sql029 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00108') " & _
"INSERT INTO [dbo].[XTM_ENV] " & _
"([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) " & _
"VALUES ('00108',1,3,'ｼｽﾃﾑ連携','連携初期取込先（管理物明細情報）','最大200文字まで入力可能 (未入力の場合は..\Renkei\BT4LKSDS0.CSVを初期表示する）','',3,'',102,'L1102','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Companion to sql029 for setting 00109. Its DSPORDER 103 and DSP_CD L1103 follow the 102 and
    ''' L1102 used there.
    ''' </summary>
    Public Shared ReadOnly sql030 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00109') " & _
"INSERT INTO [dbo].[XTM_ENV] " & _
"([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) " & _
"VALUES ('00109',1,3,'ｼｽﾃﾑ連携','連携初期取込先（患者入退院歴）','最大200文字まで入力可能 (未入力の場合は..\Renkei\BT4LKJNY1.CSVを初期表示する）','',3,'',103,'L1103','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Each print-setting insert checks SCREEN_CD together with LEDGERSHEET_CD, so running it again
    ''' adds nothing. Here REPORT_NM differs from the ledger code, while sql032 to sql036 use the
    ''' ledger code as the report name.
    ''' </summary>
    Public Shared ReadOnly sql031 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'RALMEVO030F010' AND [LEDGERSHEET_CD] = 'RALMEVO010R090') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('RALMEVO030F010','RALMEVO010R090','BT4mdb.mde','RW_連携ログ氏名',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Second Access report for screen RALMEVO030F010, keyed on the ledger code RALMEVO030R010.
    ''' </summary>
    Public Shared ReadOnly sql032 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'RALMEVO030F010' AND [LEDGERSHEET_CD] = 'RALMEVO030R010') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('RALMEVO030F010','RALMEVO030R010','BT4mdb.mde','RALMEVO030R010',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Third report for the same screen. All three use the same FILE_NM, so they differ only by
    ''' ledger and report name.
    ''' </summary>
    Public Shared ReadOnly sql033 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'RALMEVO030F010' AND [LEDGERSHEET_CD] = 'RALMEVO030R030') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('RALMEVO030F010','RALMEVO030R030','BT4mdb.mde','RALMEVO030R030',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Registers LMS110R010 for screen LMS110F010. sql043 repeats this statement exactly, and
    ''' because of the guard, whichever of the two runs second inserts nothing.
    ''' </summary>
    Public Shared ReadOnly sql034 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'LMS110F010' AND [LEDGERSHEET_CD] = 'LMS110R010') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('LMS110F010','LMS110R010','BT4mdb.mde','LMS110R010',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Screen LMN010F010 gets two Access reports, R060 here and R061 in sql036. They match the
    ''' Excel ledgers E060 and E061 added by sql037 and sql038.
    ''' </summary>
    Public Shared ReadOnly sql035 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'LMN010F010' AND [LEDGERSHEET_CD] = 'LMN010R060') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('LMN010F010','LMN010R060','BT4mdb.mde','LMN010R060',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Same shape as sql035; only the ledger and report code changes from R060 to R061.
    ''' </summary>
    Public Shared ReadOnly sql036 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'LMN010F010' AND [LEDGERSHEET_CD] = 'LMN010R061') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('LMN010F010','LMN010R061','BT4mdb.mde','LMN010R061',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Excel print settings use SHEET_NM where the Access rows use REPORT_NM. FILE_NM is the
    ''' workbook file name.
    ''' </summary>
    Public Shared ReadOnly sql037 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_EXCEL] WHERE [SCREEN_CD] = 'LMN010F010' AND [LEDGERSHEET_CD] = 'LMN010E060') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_EXCEL] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[SHEET_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('LMN010F010','LMN010E060','LMN010E060.xls','受領一覧',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Uses the same sheet name as sql037 but a different workbook, so the two Excel ledgers differ
    ''' only by file.
    ''' </summary>
    Public Shared ReadOnly sql038 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_EXCEL] WHERE [SCREEN_CD] = 'LMN010F010' AND [LEDGERSHEET_CD] = 'LMN010E061') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_EXCEL] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[SHEET_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('LMN010F010','LMN010E061','LMN010E061.xls','受領一覧',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    '----------------------------------------------------------------------
    'LTW_MNGITEM_DEFINITION_WORK
    '----------------------------------------------------------------------
    Public Shared ReadOnly sql039 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTW_MNGITEM_DEFINITION_WORK]') AND type in (N'U')) DROP TABLE [dbo].[LTW_MNGITEM_DEFINITION_WORK]"

    '上段はKEYPOINTによる作成　目視　2017/08/22

    Public Shared ReadOnly sql040 As String = _
"CREATE TABLE [dbo].[LTW_MNGITEM_DEFINITION_WORK](" & _
"[HOST_NM] [nvarchar](64) NOT NULL,[PRT_ID] [nvarchar](10) NOT NULL,[SORTKEY1] [int] NOT NULL,[MNGITEM_NM] [nvarchar](10) NULL,[PRE_NM] [nvarchar](10) NULL,[UNIT_NM] [nvarchar](10) NULL,[DATATYPE_NM] [nvarchar](5) NULL,[COPYSTOP_NM] [nvarchar](1) NULL,[IMPSTOP_NM] [nvarchar](1) NULL," & _
"[BYOREKI_NM] [nvarchar](10) NULL,[DIV1_NM] [nvarchar](15) NULL,[DIV2_NM] [nvarchar](15) NULL,[FIRSTRECEIVING_DT] [nvarchar](15) NULL,[RECIPIENT_NM] [nvarchar](3) NULL,[KEEPLCT_NM] [nvarchar](5) NULL,[MNGSTATUS_NM] [nvarchar](5) NULL,[REMARKS] [nvarchar](100) NULL,[DATE1] [nvarchar](15) NULL,[DATE2] [nvarchar](15) NULL,[DOCTOR_NM] [nvarchar](20) NULL,[MNGITEMCMB1] [nvarchar](10) NULL,[MNGITEMCMB2] [nvarchar](10) NULL,[MNGITEMTEXT1] [nvarchar](10) NULL,[MNGITEMTEXT2] [nvarchar](10) NULL,[MNGITEMCHK1] [nvarchar](1) NULL,[MNGITEMCHK2] [nvarchar](1) NULL,[MNGITEMCHK3] [nvarchar](1) NULL,[MNGITEMCHK4] [nvarchar](1) NULL,[LASTUPDUSER_CD] [nvarchar](8) NULL,[LASTUPD_DT] [datetime] NULL," & _
" CONSTRAINT [PK_LTW_MNGITEM_DEFINITION_IDX] PRIMARY KEY CLUSTERED (" & _
"[HOST_NM] ASC,[PRT_ID] ASC,[SORTKEY1] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]" & _
""

    ''' <summary>
    ''' The default user for this work table is the fixed literal 'ZZZZ', not CST_ADMIN_USER.
    ''' LASTUPDUSER_CD is nullable here, so the default applies only when an insert leaves out the
    ''' column; an explicit NULL is stored as NULL.
    ''' </summary>
    Public Shared ReadOnly sql041 As String = _
"ALTER TABLE [dbo].[LTW_MNGITEM_DEFINITION_WORK] ADD  DEFAULT ('ZZZZ') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' LASTUPD_DT is also nullable in this table, so the same rule applies: the default fills it
    ''' only when an insert leaves it out.
    ''' </summary>
    Public Shared ReadOnly sql042 As String = _
"ALTER TABLE [dbo].[LTW_MNGITEM_DEFINITION_WORK] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' With the NOT EXISTS guard, this inserts a row only if sql034 was not run or its row was
    ''' removed since.
    ''' </summary>
    Public Shared ReadOnly sql043 As String = _
"IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'LMS110F010' AND [LEDGERSHEET_CD] = 'LMS110R010') " & _
"INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] " & _
"([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) " & _
"VALUES ('LMS110F010','LMS110R010','BT4mdb.mde','LMS110R010',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    '----------------------------------------------------------------------
    'XTM_ITEMLIST LMN010F010 grid
    '----------------------------------------------------------------------
    Public Shared ReadOnly sql044 As String = _
    "DELETE FROM [dbo].[XTM_ITEMLIST] WHERE [SCREEN_CD]='LMN010F010' AND [GRID_CD]='dgv420LMN010F010'"
    ''' <summary>
    ''' First grid-column row. These inserts have no existence guard and rely on sql044 having
    ''' cleared every row for this SCREEN_CD and GRID_CD. CHKSTATE is -1 for sql045 through sql052
    ''' and 0 from sql053 onward.
    ''' </summary>
    Public Shared ReadOnly sql045 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c04420LMN010F010','物番号',-1,4,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' DSPORDER 5 follows 4. The KEY_NO values then jump from c05 to c08, so this grid gets no rows
    ''' for c06 or c07.
    ''' </summary>
    Public Shared ReadOnly sql046 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c05420LMN010F010','氏名',-1,5,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql047 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c08420LMN010F010','日付１',-1,6,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' c09 takes DSPORDER 7, keeping the display order consecutive even though the KEY_NO numbers
    ''' skip.
    ''' </summary>
    Public Shared ReadOnly sql048 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c09420LMN010F010','日付２',-1,7,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql049 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c10420LMN010F010','医師',-1,8,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' c11 takes DSPORDER 9; DSPORDER values 4 to 10 go, in order, to c04, c05 and c08 to c12.
    ''' </summary>
    Public Shared ReadOnly sql050 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c11420LMN010F010','状況',-1,9,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Last row whose DSPORDER follows on from the one before; the next row breaks the sequence.
    ''' </summary>
    Public Shared ReadOnly sql051 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c12420LMN010F010','保場',-1,10,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' DSPORDER is 19 here, not 11, so sorting by DSPORDER places this row between c26 (18) and c27
    ''' (20), although it is inserted eighth. KEY_NO then jumps from c13 to c19, leaving c14 to c18
    ''' without rows.
    ''' </summary>
    Public Shared ReadOnly sql052 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c13420LMN010F010','分冊',-1,19,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' From here CHKSTATE is 0, and DSPORDER picks up at 11, running 11 to 18 across c19 to c26.
    ''' </summary>
    Public Shared ReadOnly sql053 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c19420LMN010F010','コンボ１',0,11,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql054 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c20420LMN010F010','コンボ２',0,12,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql055 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c21420LMN010F010','テキスト１',0,13,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql056 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c22420LMN010F010','テキスト２',0,14,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The check-box columns c23 to c26 take DSPORDER 15 to 18.
    ''' </summary>
    Public Shared ReadOnly sql057 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c23420LMN010F010','チェック１',0,15,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql058 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c24420LMN010F010','チェック２',0,16,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql059 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c25420LMN010F010','チェック３',0,17,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql060 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c26420LMN010F010','チェック４',0,18,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' DSPORDER 20 follows the 19 given to c13 in sql052.
    ''' </summary>
    Public Shared ReadOnly sql061 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c27420LMN010F010','テキスト３',0,20,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql062 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c28420LMN010F010','初回受領日',0,21,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql063 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c29420LMN010F010','最終受領日',0,22,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Last of the 20 grid rows. Together their DSPORDER values cover 4 through 23, each exactly
    ''' once.
    ''' </summary>
    Public Shared ReadOnly sql064 As String = _
    "INSERT INTO [dbo].[XTM_ITEMLIST]" & _
    "([SCREEN_CD],[GRID_CD],[KEY_NO],[DSP_NM],[CHKSTATE],[DSPORDER],[LASTUPDUSER_CD])" & _
    "VALUES('LMN010F010','dgv420LMN010F010','c30420LMN010F010','受領者',0,23,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Drops the receive-list work table without copying it, so any rows in it are discarded before
    ''' sql066 recreates it.
    ''' </summary>
    Public Shared ReadOnly sql065 As String = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTW_RCVLIST_WORK]') AND type in (N'U')) DROP TABLE [dbo].[LTW_RCVLIST_WORK]"

    ''' <summary>
    ''' Unlike the definition work table, LASTUPDUSER_CD and LASTUPD_DT are NOT NULL here. Dates
    ''' such as DATE1 and FIRSTRECEIVING_DT are datetime, not text. The key is HOST_NM, PRT_ID and
    ''' SORTKEY1, as in LTW_MNGITEM_DEFINITION_WORK.
    ''' </summary>
    Public Shared ReadOnly sql066 As String = _
"CREATE TABLE [dbo].[LTW_RCVLIST_WORK](" & _
"[HOST_NM] [nvarchar](64) NOT NULL," & _
"[PRT_ID] [nvarchar](10) NOT NULL," & _
"[SORTKEY1] [int] NOT NULL," & _
"[MNGITEM_CD] [nvarchar](3) NULL," & _
"[MNGITEM_NM] [nvarchar](10) NULL," & _
"[MNGITEM_RNM] [nvarchar](5) NULL," & _
"[BYOREKI_NO] [nvarchar](10) NULL," & _
"[PATIENT_NO] [nvarchar](10) NULL," & _
"[PATIENT_NM] [nvarchar](20) NULL," & _
"[PATIENT_KNM] [nvarchar](30) NULL," & _
"[GENDER_NM] [nvarchar](2) NULL," & _
"[DIV1_NM] [nvarchar](10) NULL," & _
"[DIV1_RNM] [nvarchar](10) NULL," & _
"[DIV2_NM] [nvarchar](10) NULL," & _
"[DIV2_RNM] [nvarchar](10) NULL," & _
"[DATE1] [datetime] NULL," & _
"[DATE2] [datetime] NULL," & _
"[DOC_STAFF_NM] [nvarchar](30) NULL," & _
"[FIRSTRECEIVING_DT] [datetime] NULL," & _
"[LASTRECEIVING_DT] [datetime] NULL," & _
"[RECIPIENT_NM] [nvarchar](20) NULL," & _
"[MNGSTATUS_NM] [nvarchar](20) NULL," & _
"[MNGSTATUS_RNM] [nvarchar](3) NULL," & _
"[KEEPLCT_NM] [nvarchar](20) NULL," & _
"[KEEPLCT_RNM] [nvarchar](6) NULL," & _
"[VOLUMEKEY_NM] [nvarchar](1) NULL," & _
"[MNGITEMCMB1_NM] [nvarchar](10) NULL," & _
"[MNGITEMCMB1_RNM] [nvarchar](3) NULL," & _
"[MNGITEMCMB2_NM] [nvarchar](10) NULL," & _
"[MNGITEMCMB2_RNM] [nvarchar](3) NULL," & _
"[MNGITEMTEXT1] [nvarchar](10) NULL," & _
"[MNGITEMTEXT2] [nvarchar](10) NULL," & _
"[MNGITEMCHK1_NM] [nvarchar](1) NULL," & _
"[MNGITEMCHK2_NM] [nvarchar](1) NULL," & _
"[MNGITEMCHK3_NM] [nvarchar](1) NULL," & _
"[MNGITEMCHK4_NM] [nvarchar](1) NULL," & _
"[REMARKS] [nvarchar](100) NULL," & _
"[USER_NM] [nvarchar](30) NULL," & _
"[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
"[LASTUPD_DT] [datetime] NOT NULL," & _
"CONSTRAINT [PK_LTW_RCVLIST_WORK_IDX] PRIMARY KEY CLUSTERED " & _
"(" & _
"[HOST_NM] ASC," & _
"[PRT_ID] ASC," & _
"[SORTKEY1] ASC" & _
")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
") ON [PRIMARY]"


    ''' <summary>
    ''' Only LASTUPD_DT gets a default. No user default is added for this table, so every insert
    ''' must supply LASTUPDUSER_CD or it fails the NOT NULL rule.
    ''' </summary>
    Public Shared ReadOnly sql067 As String = _
"ALTER TABLE [dbo].[LTW_RCVLIST_WORK] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"
    '2009/08/05 時限暫定 ↑


End Class
