-- MTM_DISEASE_S_GRP: from the SQL text of 011_MSR 016_RALMEVO 018_BRIVIVEL (MSR060F030.vb, sqlMSR060F030.vb, clsRALMEVO_BT4BM.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key S_GRP_CD (the master code).
CREATE TABLE [dbo].[MTM_DISEASE_S_GRP](
	[S_GRP_CD] [nvarchar](3) NOT NULL,
	[L_GRP_CD] [nvarchar](2) NULL,
	[M_GRP_CD] [nvarchar](2) NULL,
	[S_GRP_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DISEASE_S_GRP] PRIMARY KEY CLUSTERED ([S_GRP_CD] ASC)
) ON [PRIMARY]
