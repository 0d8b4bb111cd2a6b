-- MTM_CAUSE_GRP: from the SQL text of 016_RALMEVO 018_BRIVIVEL (clsRALMEVO_BT4BM.vb, BRIVIVEL130F010.vb, clsComboCom.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key CAUSE_GRP_CD (the master code).
CREATE TABLE [dbo].[MTM_CAUSE_GRP](
	[CAUSE_GRP_CD] [nvarchar](3) NOT NULL,
	[CAUSE_GRP_NM] [nvarchar](100) NULL,
	[CAUSE_L_GRP_CD] [nvarchar](2) NULL,
	[CAUSE_4GRP_PTN] [nvarchar](3) NULL,
	[DEATH_GRP_CD] [nvarchar](5) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_CAUSE_GRP] PRIMARY KEY CLUSTERED ([CAUSE_GRP_CD] ASC)
) ON [PRIMARY]
