-- LTM_MNGITEM_GRP: from the SQL text of 012_LMS 018_BRIVIVEL (LMS020F010.ReadItems.vb, LMS020F020.vb, sqlLMS020F010.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key MNGITEM_GRP_CD (the master code).
CREATE TABLE [dbo].[LTM_MNGITEM_GRP](
	[MNGITEM_GRP_CD] [nvarchar](3) NOT NULL,
	[MNGITEM_GRP_NM] [nvarchar](100) NULL,
	[MNGITEM_GRP_RNM] [nvarchar](100) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_LTM_MNGITEM_GRP] PRIMARY KEY CLUSTERED ([MNGITEM_GRP_CD] ASC)
) ON [PRIMARY]
