Option Strict Off
Option Explicit On

Imports TELREMEX.clsConst

''' <summary>
''' The class carries no instance state and is only read through its shared fields; the numbered
''' fields form two table rebuilds of seven statements each, plus two settings inserts.
''' </summary>
Public Class sqlVer4_20_0_0

    ''' <summary>
    ''' Replaces the whole content of XTM_VERSION with a single row whose ID is '1' and whose four
    ''' version columns are 4, 20, 0, 0.
    ''' </summary>
    Public Shared ReadOnly sqlInsVersion As String

    ''' <summary>
    ''' sql001 to sql007 rebuild LTM_MNGITEM; sql006 reads the table that sql001 creates and sql007
    ''' removes it, so running them out of order either fails or loses the rows.
    ''' </summary>
    Public Shared ReadOnly sql001 As String
    Public Shared ReadOnly sql002 As String
    Public Shared ReadOnly sql003 As String
    Public Shared ReadOnly sql004 As String
    Public Shared ReadOnly sql005 As String
    Public Shared ReadOnly sql006 As String
    Public Shared ReadOnly sql007 As String

    ''' <summary>
    ''' sql008 to sql014 repeat the same seven steps for LTM_MNGITEM_DEFINITION, using
    ''' LTM_MNGITEM_DEFINITION_TEMP as the copy.
    ''' </summary>
    Public Shared ReadOnly sql008 As String
    Public Shared ReadOnly sql009 As String
    Public Shared ReadOnly sql010 As String
    Public Shared ReadOnly sql011 As String
    Public Shared ReadOnly sql012 As String
    Public Shared ReadOnly sql013 As String
    Public Shared ReadOnly sql014 As String

    ''' <summary>
    ''' Each adds one XTM_ENV row only when its OPERATING_SET_CD is absent, so running them again
    ''' still leaves a single row per code.
    ''' </summary>
    Public Shared ReadOnly sql881 As String
    Public Shared ReadOnly sql882 As String

#Region "ばく露作業届 定期報告対応（L3 4.20.0.0 リリース分）20200311"
    ''' <summary>
    ''' A shared constructor runs once per application domain, before the first use of any field,
    ''' and it is the only place where ReadOnly shared fields can be assigned.
    ''' </summary>
    Shared Sub New()
        ' Now is read when this constructor runs, not when the statement is executed. It is
        ' formatted with a literal T and the invariant culture, so the text keeps the same pattern
        ' whatever the machine culture is. The DELETE before the INSERT is what keeps the table at
        ' one row.
        sqlInsVersion = "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & vbCrLf & _
        vbCrLf & _
        "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES(" & _
        "'1',4,20,0,0,NULL,'" & CST_ADMIN_USER & "','" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

        ' SELECT INTO creates LTM_MNGITEM_TEMP with the current columns and rows but without the
        ' primary key or defaults. It errors if a table of that name already exists, so sql007
        ' from any earlier run must have completed.
        sql001 = "SELECT * INTO [dbo].[LTM_MNGITEM_TEMP] FROM [dbo].[LTM_MNGITEM]"
        ' The check on type U limits the drop to a user table of that name; if the table is
        ' missing, the statement does nothing and the rebuild goes on.
        sql002 = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEM]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEM]"
        ' Recreated with MNGITEM_CD as the clustered primary key. MNGITEM_COM_FLG and
        ' MNGITEM_COPY_CD are declared here, but sql006 lists neither, so copied rows get NULL in
        ' both.
        sql003 = "CREATE TABLE [dbo].[LTM_MNGITEM]( " & _
        "    [MNGITEM_CD] [nvarchar](3) NOT NULL, " & _
        "    [MNGITEM_NM] [nvarchar](10) NOT NULL, " & _
        "    [MNGITEM_RNM] [nvarchar](5) NOT NULL, " & _
        "    [MNGITEM_GRP_CD] [nvarchar](3), " & _
        "    [DIV1TITLE] [nvarchar](5), " & _
        "    [DIV1TITLE_RNM] [nvarchar](3), " & _
        "    [DIV1TEXT_FLG] [nvarchar](1), " & _
        "    [DIV2TITLE] [nvarchar](5), " & _
        "    [DIV2TITLE_RNM] [nvarchar](3), " & _
        "    [DIV2TEXT_FLG] [nvarchar](1), " & _
        "    [DATE1TITLE] [nvarchar](5), " & _
        "    [DATE1TITLE_RNM] [nvarchar](3), " & _
        "    [DATE1NEED_FLG] [int], " & _
        "    [DATE2TITLE] [nvarchar](5), " & _
        "    [DATE2TITLE_RNM] [nvarchar](3), " & _
        "    [DATE2NEED_FLG] [int], " & _
        "    [DOCTORDSP_FLG] [int], " & _
        "    [BYOREKITITLE] [nvarchar](4), " & _
        "    [BYOREKITITLE_RNM] [nvarchar](3), " & _
        "    [BYOREKINONEED_FLG] [int], " & _
        "    [MNGITEMCMB1TITLE] [nvarchar](5), " & _
        "    [MNGITEMCMB1TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMCMB2TITLE] [nvarchar](5), " & _
        "    [MNGITEMCMB2TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMTEXT1TITLE] [nvarchar](5), " & _
        "    [MNGITEMTEXT1TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMTEXT2TITLE] [nvarchar](5), " & _
        "    [MNGITEMTEXT2TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMTEXT3TITLE] [nvarchar](5), " & _
        "    [MNGITEMTEXT3TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMCHK1TITLE] [nvarchar](5), " & _
        "    [MNGITEMCHK1TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMCHK1TITLE1] [nvarchar](1), " & _
        "    [MNGITEMCHK2TITLE] [nvarchar](5), " & _
        "    [MNGITEMCHK2TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMCHK2TITLE1] [nvarchar](1), " & _
        "    [MNGITEMCHK3TITLE] [nvarchar](5), " & _
        "    [MNGITEMCHK3TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMCHK3TITLE1] [nvarchar](1), " & _
        "    [MNGITEMCHK4TITLE] [nvarchar](5), " & _
        "    [MNGITEMCHK4TITLE_RNM] [nvarchar](3), " & _
        "    [MNGITEMCHK4TITLE1] [nvarchar](1), " & _
        "    [COLOR_CD_R] [int], " & _
        "    [COLOR_CD_G] [int], " & _
        "    [COLOR_CD_B] [int], " & _
        "    [DSPORDER] [int], " & _
        "    [FIXED_CD1] [nvarchar](1), " & _
        "    [PATIENT_NO_SET_FLG] [nvarchar](1), " & _
        "    [PATIENT_NO_STA_POS] [int], " & _
        "    [PATIENT_NO_DIGITS] [int], " & _
        "    [DUPLICATION_CHK_FLG] [nvarchar](1), " & _
        "    [MNGITEM_COM_FLG] [int], " & _
        "    [MNGITEM_COPY_CD] [nvarchar](3), " & _
        "    [LASTUPDUSER_CD] [nvarchar](8) NOT NULL, " & _
        "    [LASTUPD_DT] [datetime] NOT NULL, " & _
        "CONSTRAINT [PK_LTM_MNGITEM_IDX] PRIMARY KEY CLUSTERED  ( " & _
        "    [MNGITEM_CD] ASC " & _
        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " & _
        ") ON [PRIMARY]"
        ' The defaults are added after the table exists, as unnamed constraints. They serve later
        ' inserts that leave these columns out; the rows copied by sql006 keep their own
        ' LASTUPDUSER_CD and LASTUPD_DT because those columns are listed.
        sql004 = "ALTER TABLE [dbo].[LTM_MNGITEM] ADD DEFAULT ('" & CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"
        sql005 = "ALTER TABLE [dbo].[LTM_MNGITEM] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"
        ' The column lists are explicit rather than SELECT *, so the copy does not depend on the
        ' column order in TEMP. Every listed column must exist in LTM_MNGITEM_TEMP, or the
        ' statement fails and the rows remain only in TEMP, since the real table was recreated
        ' empty.
        sql006 = "INSERT INTO [dbo].[LTM_MNGITEM] ([MNGITEM_CD],[MNGITEM_NM],[MNGITEM_RNM],[MNGITEM_GRP_CD],[DIV1TITLE],[DIV1TITLE_RNM],[DIV1TEXT_FLG],[DIV2TITLE],[DIV2TITLE_RNM],[DIV2TEXT_FLG],[DATE1TITLE],[DATE1TITLE_RNM],[DATE1NEED_FLG],[DATE2TITLE],[DATE2TITLE_RNM],[DATE2NEED_FLG],[DOCTORDSP_FLG],[BYOREKITITLE],[BYOREKITITLE_RNM],[BYOREKINONEED_FLG],[MNGITEMCMB1TITLE],[MNGITEMCMB1TITLE_RNM],[MNGITEMCMB2TITLE],[MNGITEMCMB2TITLE_RNM],[MNGITEMTEXT1TITLE],[MNGITEMTEXT1TITLE_RNM],[MNGITEMTEXT2TITLE],[MNGITEMTEXT2TITLE_RNM],[MNGITEMTEXT3TITLE],[MNGITEMTEXT3TITLE_RNM],[MNGITEMCHK1TITLE],[MNGITEMCHK1TITLE_RNM],[MNGITEMCHK1TITLE1],[MNGITEMCHK2TITLE],[MNGITEMCHK2TITLE_RNM],[MNGITEMCHK2TITLE1],[MNGITEMCHK3TITLE],[MNGITEMCHK3TITLE_RNM],[MNGITEMCHK3TITLE1],[MNGITEMCHK4TITLE],[MNGITEMCHK4TITLE_RNM],[MNGITEMCHK4TITLE1],[COLOR_CD_R],[COLOR_CD_G],[COLOR_CD_B],[DSPORDER],[FIXED_CD1],[PATIENT_NO_SET_FLG],[PATIENT_NO_STA_POS],[PATIENT_NO_DIGITS],[DUPLICATION_CHK_FLG],[LASTUPDUSER_CD],[LASTUPD_DT]) SELECT [MNGITEM_CD],[MNGITEM_NM],[MNGITEM_RNM],[MNGITEM_GRP_CD],[DIV1TITLE],[DIV1TITLE_RNM],[DIV1TEXT_FLG],[DIV2TITLE],[DIV2TITLE_RNM],[DIV2TEXT_FLG],[DATE1TITLE],[DATE1TITLE_RNM],[DATE1NEED_FLG],[DATE2TITLE],[DATE2TITLE_RNM],[DATE2NEED_FLG],[DOCTORDSP_FLG],[BYOREKITITLE],[BYOREKITITLE_RNM],[BYOREKINONEED_FLG],[MNGITEMCMB1TITLE],[MNGITEMCMB1TITLE_RNM],[MNGITEMCMB2TITLE],[MNGITEMCMB2TITLE_RNM],[MNGITEMTEXT1TITLE],[MNGITEMTEXT1TITLE_RNM],[MNGITEMTEXT2TITLE],[MNGITEMTEXT2TITLE_RNM],[MNGITEMTEXT3TITLE],[MNGITEMTEXT3TITLE_RNM],[MNGITEMCHK1TITLE],[MNGITEMCHK1TITLE_RNM],[MNGITEMCHK1TITLE1],[MNGITEMCHK2TITLE],[MNGITEMCHK2TITLE_RNM],[MNGITEMCHK2TITLE1],[MNGITEMCHK3TITLE],[MNGITEMCHK3TITLE_RNM],[MNGITEMCHK3TITLE1],[MNGITEMCHK4TITLE],[MNGITEMCHK4TITLE_RNM],[MNGITEMCHK4TITLE1],[COLOR_CD_R],[COLOR_CD_G],[COLOR_CD_B],[DSPORDER],[FIXED_CD1],[PATIENT_NO_SET_FLG],[PATIENT_NO_STA_POS],[PATIENT_NO_DIGITS],[DUPLICATION_CHK_FLG],[LASTUPDUSER_CD],[LASTUPD_DT] FROM [dbo].[LTM_MNGITEM_TEMP] ORDER BY [MNGITEM_CD]"
        ' Dropping the copy only after sql006 means the rows survive in TEMP if the copy-back
        ' fails.
        sql007 = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEM_TEMP]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEM_TEMP]"

        ' Same precondition as sql001: LTM_MNGITEM_DEFINITION_TEMP must not already exist, or
        ' SELECT INTO errors.
        sql008 = "SELECT * INTO [dbo].[LTM_MNGITEM_DEFINITION_TEMP] FROM [dbo].[LTM_MNGITEM_DEFINITION]"
        ' Drops only a user table; without a match, the statement is skipped silently.
        sql009 = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEM_DEFINITION]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEM_DEFINITION]"
        ' Every column except MNGITEM_CD and the two update columns allows NULL. DEFAULTDSP_FLG is
        ' declared but not listed in sql013, so copied rows get NULL there.
        sql010 = "CREATE TABLE [dbo].[LTM_MNGITEM_DEFINITION](" & _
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
        " 	[DEFAULTDSP_FLG] [nvarchar](1) NULL," & _
        " 	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
        " 	[LASTUPD_DT] [datetime] NOT NULL," & _
        " CONSTRAINT [PK_LTM_MNGITEM_DEFINITION] PRIMARY KEY CLUSTERED  " & _
        "(" & _
        " 	[MNGITEM_CD] ASC " & _
        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " & _
        ") ON [PRIMARY]"
        ' As with sql004 and sql005, these defaults apply only to later inserts that omit
        ' LASTUPDUSER_CD or LASTUPD_DT.
        sql011 = "ALTER TABLE [dbo].[LTM_MNGITEM_DEFINITION] ADD DEFAULT ('" & CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"
        sql012 = "ALTER TABLE [dbo].[LTM_MNGITEM_DEFINITION] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"
        ' Because LASTUPDUSER_CD and LASTUPD_DT are listed, each row keeps its original update
        ' user and time instead of taking the new defaults; ORDER BY feeds the rows in clustered
        ' key order.
        sql013 = "INSERT INTO [dbo].[LTM_MNGITEM_DEFINITION] ([MNGITEM_CD],[PRE_CD],[UNIT_CD],[DATATYPE_CD],[COPYSTOP_FLG],[IMPSTOP_FLG],[BYOREKI_FLG],[BYOREKI_NO],[DIV1_FLG],[DIV1_CD],[DIV2_FLG],[DIV2_CD],[FIRSTRECEIVING_FLG],[FIRSTRECEIVING_DT],[RECIPIENT_FLG],[RECIPIENT_CD],[KEEPLCT_CD],[MNGSTATUS_CD],[REMARKS_FLG],[REMARKS],[DATE1_FLG],[DATE1],[DATE2_FLG],[DATE2],[DOCTOR_FLG],[DOCTOR_CD],[MNGITEMCMB1_FLG],[MNGITEMCMB1],[MNGITEMCMB2_FLG],[MNGITEMCMB2],[MNGITEMTEXT1_FLG],[MNGITEMTEXT1],[MNGITEMTEXT2_FLG],[MNGITEMTEXT2],[MNGITEMCHK1_FLG],[MNGITEMCHK1],[MNGITEMCHK2_FLG],[MNGITEMCHK2],[MNGITEMCHK3_FLG],[MNGITEMCHK3],[MNGITEMCHK4_FLG],[MNGITEMCHK4],[LASTUPDUSER_CD],[LASTUPD_DT]) SELECT [MNGITEM_CD],[PRE_CD],[UNIT_CD],[DATATYPE_CD],[COPYSTOP_FLG],[IMPSTOP_FLG],[BYOREKI_FLG],[BYOREKI_NO],[DIV1_FLG],[DIV1_CD],[DIV2_FLG],[DIV2_CD],[FIRSTRECEIVING_FLG],[FIRSTRECEIVING_DT],[RECIPIENT_FLG],[RECIPIENT_CD],[KEEPLCT_CD],[MNGSTATUS_CD],[REMARKS_FLG],[REMARKS],[DATE1_FLG],[DATE1],[DATE2_FLG],[DATE2],[DOCTOR_FLG],[DOCTOR_CD],[MNGITEMCMB1_FLG],[MNGITEMCMB1],[MNGITEMCMB2_FLG],[MNGITEMCMB2],[MNGITEMTEXT1_FLG],[MNGITEMTEXT1],[MNGITEMTEXT2_FLG],[MNGITEMTEXT2],[MNGITEMCHK1_FLG],[MNGITEMCHK1],[MNGITEMCHK2_FLG],[MNGITEMCHK2],[MNGITEMCHK3_FLG],[MNGITEMCHK3],[MNGITEMCHK4_FLG],[MNGITEMCHK4],[LASTUPDUSER_CD],[LASTUPD_DT] FROM [dbo].[LTM_MNGITEM_DEFINITION_TEMP] ORDER BY [MNGITEM_CD]"
        ' This is the last step of the second rebuild, and it is skipped without error when the
        ' TEMP table is already gone.
        sql014 = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTM_MNGITEM_DEFINITION_TEMP]') AND type in (N'U')) DROP TABLE [dbo].[LTM_MNGITEM_DEFINITION_TEMP]"

        '環境設定に区分の追加
        sql881 = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00118') INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) VALUES ('00118',3,3,'全般','区分１タイトル（共通）','最大5文字まで入力可能','区分１',1,'',118,'L3118','" & CST_ADMIN_USER & "')"
        ' Mirrors sql881 for code '00119'. Its display order 119 and DSP_CD 'L3119' follow the
        ' same number, just as '00118' gives 118 and 'L3118'. GRP_CD and PRD_CD are both 3,
        ' INPUT_DIV is 1, and PREOPERATING_SET_CD is an empty string in both rows.
        sql882 = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00119') INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) VALUES ('00119',3,3,'全般','区分２タイトル（共通）','最大5文字まで入力可能','区分２',1,'',119,'L3119','" & CST_ADMIN_USER & "')"
    End Sub
#End Region

End Class
