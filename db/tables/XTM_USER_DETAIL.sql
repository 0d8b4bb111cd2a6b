-- XTM_USER_DETAIL: from the SQL text of 017_XMS 018_BRIVIVEL (XMS030F010.GridAndMasterUpdate.vb, sqlXMS030F010.vb, clsXTM_USER.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[XTM_USER_DETAIL](
	[USER_CD] [nvarchar](8) NULL,
	[FNC_NO] [int] NULL,
	[ENABLED_FLG] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
