Imports TELREMEX.clsConst

''' <summary>
''' Only constants live here, so the statements' run order rests wholly on the caller.
''' </summary>
Public Class sqlVer4_15_0_0

    '----------------------------------------------
    ' システム情報バージョン情報
    '----------------------------------------------
    Public Shared ReadOnly sqlInsVersion As String = _
                "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" _
                & vbNewLine _
                & vbNewLine _
                & "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES('1',4,15,0,0,NULL,'" & CST_ADMIN_USER & "','" & Now().ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

    ''' <summary>
    ''' SELECT INTO creates the copy with the old table's columns. It fails if a TEMP table is left
    ''' over from an earlier run, because sql007 drops it only at the end.
    ''' </summary>
    Public Shared ReadOnly sql001 As String _
            = "SELECT * INTO [dbo].[XTM_LEDGERSHEET_TITLE_TEMP] FROM [dbo].[XTM_LEDGERSHEET_TITLE]"

    ''' <summary>
    ''' The existence check lets this run even if the table is already gone. Run before sql001, it
    ''' would lose every ledger row.
    ''' </summary>
    Public Shared ReadOnly sql002 As String _
        = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[XTM_LEDGERSHEET_TITLE]') AND type in (N'U')) DROP TABLE [dbo].[XTM_LEDGERSHEET_TITLE]"

    ''' <summary>
    ''' Rows copied back by sql006 must be unique on SCREEN_CD plus TITLESERIAL_NO. With
    ''' IGNORE_DUP_KEY OFF, a duplicate pair makes the whole insert fail instead of skipping the
    ''' row.
    ''' </summary>
    Public Shared ReadOnly sql003 As String _
        = "CREATE TABLE [dbo].[XTM_LEDGERSHEET_TITLE](" _
        & "	[SCREEN_CD] [nvarchar](10) NOT NULL," _
        & "	[TITLESERIAL_NO] [int] NOT NULL," _
        & "	[TITLE] [nvarchar](100) NULL," _
        & "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
        & "	[LASTUPD_DT] [datetime] NOT NULL," _
        & " CONSTRAINT [PK_XTM_LEDGERSHEET_TITLE_IDX] PRIMARY KEY CLUSTERED " _
        & "(" _
        & "	[SCREEN_CD] ASC," _
        & "	[TITLESERIAL_NO] ASC" _
        & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" _
        & ") ON [PRIMARY]"

    ''' <summary>
    ''' The default constraint has no name, so SQL Server generates one. The constant is placed
    ''' inside a quoted literal and must fit nvarchar(8) when the default is applied.
    ''' </summary>
    Public Shared ReadOnly sql004 As String _
    = "ALTER TABLE [dbo].[XTM_LEDGERSHEET_TITLE] ADD  DEFAULT ('" _
        & CST_ADMIN_USER _
        & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' Rows inserted without LASTUPD_DT get the server's current time.
    ''' </summary>
    Public Shared ReadOnly sql005 As String _
    = "ALTER TABLE [dbo].[XTM_LEDGERSHEET_TITLE] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Names each column on both sides, so the old table must have had all five. ORDER BY follows
    ''' the clustered key, which may speed the insert but does not fix row order.
    ''' </summary>
    Public Shared ReadOnly sql006 As String _
    = "INSERT INTO [dbo].[XTM_LEDGERSHEET_TITLE] ([SCREEN_CD],[TITLESERIAL_NO],[TITLE],[LASTUPDUSER_CD],[LASTUPD_DT]) " _
    & "SELECT [SCREEN_CD],[TITLESERIAL_NO],[TITLE],[LASTUPDUSER_CD],[LASTUPD_DT] FROM [dbo].[XTM_LEDGERSHEET_TITLE_TEMP] ORDER BY [SCREEN_CD],[TITLESERIAL_NO]"

    ''' <summary>
    ''' Run only after sql006 has succeeded, because this drops the only other copy of the ledger
    ''' rows.
    ''' </summary>
    Public Shared ReadOnly sql007 As String _
    = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[XTM_LEDGERSHEET_TITLE_TEMP]') AND type in (N'U')) DROP TABLE [dbo].[XTM_LEDGERSHEET_TITLE_TEMP]"

    ''' <summary>
    ''' Unlike the ledger table, the work table is dropped without a copy, so its rows are
    ''' discarded.
    ''' </summary>
    Public Shared ReadOnly sql008 As String _
    = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[XTW_HEADER_WORK]') AND type in (N'U')) DROP TABLE [dbo].[XTW_HEADER_WORK]"

    ''' <summary>
    ''' One row per HOST_NM and PRT_ID pair. The fixed STR1 to STR50 columns are all nullable
    ''' nvarchar(200).
    ''' </summary>
    Public Shared ReadOnly sql009 As String _
    = "CREATE TABLE [dbo].[XTW_HEADER_WORK](" _
        & "	[HOST_NM] [nvarchar](64) NOT NULL," _
        & "	[PRT_ID] [nvarchar](10) NOT NULL," _
        & "	[TITLE_NM] [nvarchar](100) NULL," _
        & "	[COMMENT_TOP] [nvarchar](40) NULL," _
        & "	[COMMENT_LEFT] [nvarchar](20) NULL," _
        & "	[COMMENT_RIGHT] [nvarchar](20) NULL," _
        & "	[COMMENT1] [nvarchar](40) NULL," _
        & "	[COMMENT2] [nvarchar](200) NULL," _
        & "	[DPM_NM] [nvarchar](50) NULL," _
        & "	[STR1] [nvarchar](200) NULL," _
        & "	[STR2] [nvarchar](200) NULL," _
        & "	[STR3] [nvarchar](200) NULL," _
        & "	[STR4] [nvarchar](200) NULL," _
        & "	[STR5] [nvarchar](200) NULL," _
        & "	[STR6] [nvarchar](200) NULL," _
        & "	[STR7] [nvarchar](200) NULL," _
        & "	[STR8] [nvarchar](200) NULL," _
        & "	[STR9] [nvarchar](200) NULL," _
        & "	[STR10] [nvarchar](200) NULL," _
        & "	[STR11] [nvarchar](200) NULL," _
        & "	[STR12] [nvarchar](200) NULL," _
        & "	[STR13] [nvarchar](200) NULL," _
        & "	[STR14] [nvarchar](200) NULL," _
        & "	[STR15] [nvarchar](200) NULL," _
        & "	[STR16] [nvarchar](200) NULL," _
        & "	[STR17] [nvarchar](200) NULL," _
        & "	[STR18] [nvarchar](200) NULL," _
        & "	[STR19] [nvarchar](200) NULL," _
        & "	[STR20] [nvarchar](200) NULL," _
        & "	[STR21] [nvarchar](200) NULL," _
        & "	[STR22] [nvarchar](200) NULL," _
        & "	[STR23] [nvarchar](200) NULL," _
        & "	[STR24] [nvarchar](200) NULL," _
        & "	[STR25] [nvarchar](200) NULL," _
        & "	[STR26] [nvarchar](200) NULL," _
        & "	[STR27] [nvarchar](200) NULL," _
        & "	[STR28] [nvarchar](200) NULL," _
        & "	[STR29] [nvarchar](200) NULL," _
        & "	[STR30] [nvarchar](200) NULL," _
        & "	[STR31] [nvarchar](200) NULL," _
        & "	[STR32] [nvarchar](200) NULL," _
        & "	[STR33] [nvarchar](200) NULL," _
        & "	[STR34] [nvarchar](200) NULL," _
        & "	[STR35] [nvarchar](200) NULL," _
        & "	[STR36] [nvarchar](200) NULL," _
        & "	[STR37] [nvarchar](200) NULL," _
        & "	[STR38] [nvarchar](200) NULL," _
        & "	[STR39] [nvarchar](200) NULL," _
        & "	[STR40] [nvarchar](200) NULL," _
        & "	[STR41] [nvarchar](200) NULL," _
        & "	[STR42] [nvarchar](200) NULL," _
        & "	[STR43] [nvarchar](200) NULL," _
        & "	[STR44] [nvarchar](200) NULL," _
        & "	[STR45] [nvarchar](200) NULL," _
        & "	[STR46] [nvarchar](200) NULL," _
        & "	[STR47] [nvarchar](200) NULL," _
        & "	[STR48] [nvarchar](200) NULL," _
        & "	[STR49] [nvarchar](200) NULL," _
        & "	[STR50] [nvarchar](200) NULL," _
        & "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
        & "	[LASTUPD_DT] [datetime] NOT NULL," _
            & " CONSTRAINT [PK_XTW_HEADER_WORK_IDX] PRIMARY KEY CLUSTERED " _
        & "(" _
        & "	[HOST_NM] ASC," _
        & "	[PRT_ID] ASC" _
        & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" _
        & ") ON [PRIMARY]"

    ''' <summary>
    ''' Same unnamed default pattern as sql004, here for the work table.
    ''' </summary>
    Public Shared ReadOnly sql010 As String _
    = "ALTER TABLE [dbo].[XTW_HEADER_WORK] ADD  DEFAULT ('" _
        & CST_ADMIN_USER _
        & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' Same getdate() default as sql005.
    ''' </summary>
    Public Shared ReadOnly sql011 As String _
    = "ALTER TABLE [dbo].[XTW_HEADER_WORK] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' The view must be dropped before sql013 can create it again.
    ''' </summary>
    Public Shared ReadOnly sql012 As String _
    = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_職員部門マスタ]'))DROP VIEW [dbo].[TM_職員部門マスタ]"

    ''' <summary>
    ''' SCHEMABINDING is required for sql014's index. It forces the two-part name dbo.XTM_STAFFdiv
    ''' and blocks changes to the referenced columns while the view exists.
    ''' </summary>
    Public Shared ReadOnly sql013 As String _
    = "CREATE VIEW [dbo].[TM_職員部門マスタ] WITH SCHEMABINDING AS " _
        & "SELECT STAFFDIV_CD AS 職員部門コード, " _
            & "STAFFDIV_NM AS 職員部門, " _
            & "STAFFDIV_RNM AS 職員部門略称名, " _
            & "NONDSP_FLG AS 非表示フラグ, " _
            & "DSPORDER AS 表示順, " _
            & "LASTUPDUSER_CD AS 更新者コード, " _
            & "LASTUPD_DT AS 更新日 " _
            & "FROM dbo.XTM_STAFFdiv"

    ''' <summary>
    ''' A unique clustered index stores the view's rows. It fails to build if STAFFDIV_CD has
    ''' duplicate values in XTM_STAFFdiv.
    ''' </summary>
    Public Shared ReadOnly sql014 As String _
    = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_職員部門マスタ] ON [dbo].[TM_職員部門マスタ] ([職員部門コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' The NOT EXISTS guard keeps a rerun from duplicating message I/0023. The text holds
    ''' placeholder %0% twice and %1% once.
    ''' </summary>
    Public Shared ReadOnly sql015 As String _
            = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_SYSMSG] WHERE [MSGKND] = 'I' AND [MSGNO] = '0023') INSERT INTO [dbo].[XTM_SYSMSG] ([MSGKND],[MSGNO],[MSG],[LASTUPDUSER_CD]) VALUES ('I','0023','出力件数が%0%件を超えています。出力されたEXCELは%0%件まで表示されています。%1%件目以降を表示させるには、データの最終行をコピーし、必要な行数分貼り付けてください。','" & CST_ADMIN_USER & "')"

End Class
