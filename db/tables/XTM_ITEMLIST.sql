-- XTM_ITEMLIST: from the SQL text of 001_XSY 006_ZALROREN 018_BRIVIVEL (sqlXSY050F010.vb, sqlVer4_14_0_0.vb, sqlVer4_16_0_0.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[XTM_ITEMLIST](
	[DSP_NM] [nvarchar](100) NULL,
	[SCREEN_CD] [nvarchar](10) NULL,
	[GRID_CD] [nvarchar](20) NULL,
	[KEY_NO] [nvarchar](255) NULL,
	[CHKSTATE] [int] NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
