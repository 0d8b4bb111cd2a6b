-- XTM_SELECTLIST: from the SQL text of 017_XMS 018_BRIVIVEL (XMS020F.vb, XMS020F010.vb, XMS030F010.GridAndMasterUpdate.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[XTM_SELECTLIST](
	[USER_CD] [nvarchar](8) NULL,
	[SCREEN_CD] [nvarchar](10) NULL,
	[GRID_CD] [nvarchar](20) NULL,
	[KEY_NO] [nvarchar](255) NULL,
	[DSPORDER] [int] NULL,
	[CHKSTATE] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
