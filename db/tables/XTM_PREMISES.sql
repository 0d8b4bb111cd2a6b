-- XTM_PREMISES: from the SQL text of 017_XMS 018_BRIVIVEL (XMS020F.vb, sqlXMS030F010.vb, BRIVIVEL050F010.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[XTM_PREMISES](
	[USER_CD] [nvarchar](8) NULL,
	[SELECT_FLG] [int] NULL,
	[SCREEN_CD] [nvarchar](10) NULL,
	[SCREEN_DISCRIMI_NO] [int] NULL,
	[TITLE_NO] [decimal](18,4) NULL,
	[TITLE_NM] [nvarchar](100) NULL,
	[COMMENT_TOP] [nvarchar](40) NULL,
	[COMMENT_LEFT] [nvarchar](20) NULL,
	[COMMENT_RIGHT] [nvarchar](20) NULL,
	[COMMENT1] [nvarchar](40) NULL,
	[COMMENT2] [nvarchar](200) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
