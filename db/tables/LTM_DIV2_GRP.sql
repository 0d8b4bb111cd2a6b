-- LTM_DIV2_GRP: from the SQL text of 012_LMS 018_BRIVIVEL (LMS020F010.UpdateAndDelete.vb, LMS020F010.CopyAndFunctionKeys.vb, LMS080F010.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key MNGITEM_CD, DIV2_GRP_CD (the master code).
CREATE TABLE [dbo].[LTM_DIV2_GRP](
	[MNGITEM_CD] [nvarchar](3) NOT NULL,
	[DIV2_GRP_CD] [nvarchar](20) NOT NULL,
	[DIV2_GRP_NM] [nvarchar](100) NULL,
	[DIV2_GRP_RNM] [nvarchar](100) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_LTM_DIV2_GRP] PRIMARY KEY CLUSTERED ([MNGITEM_CD] ASC, [DIV2_GRP_CD] ASC)
) ON [PRIMARY]
