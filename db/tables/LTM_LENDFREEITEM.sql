-- LTM_LENDFREEITEM: from the SQL text of 012_LMS 018_BRIVIVEL (LMS070F010.vb, sqlLMS070F010.vb, sqlLMS100F010.vb ...): UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTM_LENDFREEITEM](
	[LENDCMB1TITLE_NM] [nvarchar](100) NULL,
	[LENDCMB2TITLE_NM] [nvarchar](100) NULL,
	[LENDCMB1TITLE_RNM] [nvarchar](100) NULL,
	[LENDCMB2TITLE_RNM] [nvarchar](100) NULL,
	[LENDTEXT1TITLE_NM] [nvarchar](100) NULL,
	[LENDTEXT1TITLE_RNM] [nvarchar](100) NULL,
	[LENDTEXT2TITLE_NM] [nvarchar](100) NULL,
	[LENDTEXT2TITLE_RNM] [nvarchar](100) NULL,
	[LENDCHK1TITLE_NM] [nvarchar](100) NULL,
	[LENDCHK1TITLE_RNM] [nvarchar](100) NULL,
	[LENDCHK2TITLE_NM] [nvarchar](100) NULL,
	[LENDCHK2TITLE_RNM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
