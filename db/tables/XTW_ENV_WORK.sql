-- XTW_ENV_WORK: from the SQL text of 001_XSY (XSY050R010.vb, sqlXSY050R010.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[XTW_ENV_WORK](
	[HOST_NM] [nvarchar](64) NULL,
	[PRT_ID] [nvarchar](10) NULL,
	[SORTKEY1] [int] NULL,
	[GRP_CD] [int] NULL,
	[GRP_NM] [nvarchar](12) NULL,
	[PRD_NO] [int] NULL,
	[PRD_NM] [nvarchar](30) NULL,
	[GRP2_NM] [nvarchar](20) NULL,
	[OPERATING_SET_CD] [nvarchar](5) NULL,
	[SET_NM] [nvarchar](60) NULL,
	[EXPLANATION] [nvarchar](200) NULL,
	[SET_VAL] [nvarchar](200) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
