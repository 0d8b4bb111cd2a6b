-- LTM_DIV2: from the SQL text of 012_LMS 013_LSR 014_LST 018_BRIVIVEL (LMS020F010.UpdateAndDelete.vb, LMS020F010.CopyAndFunctionKeys.vb, LMS080F010.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key MNGITEM_CD, DIV2_CD (the master code).
CREATE TABLE [dbo].[LTM_DIV2](
	[MNGITEM_CD] [nvarchar](3) NOT NULL,
	[DIV2_CD] [nvarchar](10) NOT NULL,
	[DIV2_NM] [nvarchar](10) NULL,
	[DIV2_RNM] [nvarchar](10) NULL,
	[DIV2_GRP_CD] [nvarchar](20) NULL,
	[DSPORDER] [int] NULL,
	[FIXED_CD1] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_LTM_DIV2] PRIMARY KEY CLUSTERED ([MNGITEM_CD] ASC, [DIV2_CD] ASC)
) ON [PRIMARY]
