-- MTM_CB_GENDER: from the SQL text of 005_MRP 011_MSR 018_BRIVIVEL (MRP050E010.vb, MRP050E030.vb, MRP050R110.DetailQuery.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key GENDER_CD (the master code).
CREATE TABLE [dbo].[MTM_CB_GENDER](
	[GENDER_CD] [nvarchar](1) NOT NULL,
	[GENDER_NM] [nvarchar](2) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_CB_GENDER] PRIMARY KEY CLUSTERED ([GENDER_CD] ASC)
) ON [PRIMARY]
