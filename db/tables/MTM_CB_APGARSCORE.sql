-- MTM_CB_APGARSCORE: from the SQL text of 005_MRP 011_MSR 018_BRIVIVEL (MRP050E010.vb, MRP050E030.vb, MRP050R110.DetailQuery.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key APGARSCORE_CD (the master code).
CREATE TABLE [dbo].[MTM_CB_APGARSCORE](
	[APGARSCORE_CD] [nvarchar](20) NOT NULL,
	[APGARSCORE] [nvarchar](255) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_CB_APGARSCORE] PRIMARY KEY CLUSTERED ([APGARSCORE_CD] ASC)
) ON [PRIMARY]
