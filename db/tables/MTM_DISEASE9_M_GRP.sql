-- MTM_DISEASE9_M_GRP: from the SQL text of 016_RALMEVO 018_BRIVIVEL (clsRALMEVO_BT4BM.vb, BRIVIVEL230F010.vb, sqlBRIVIVEL230F010.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key M_GRP_CD (the master code).
CREATE TABLE [dbo].[MTM_DISEASE9_M_GRP](
	[M_GRP_CD] [nvarchar](2) NOT NULL,
	[L_GRP_CD] [nvarchar](2) NULL,
	[M_GRP_NM] [nvarchar](40) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DISEASE9_M_GRP] PRIMARY KEY CLUSTERED ([M_GRP_CD] ASC)
) ON [PRIMARY]
