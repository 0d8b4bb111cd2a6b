-- MTM_DEATH_GRP: from the SQL text of 011_MSR 018_BRIVIVEL (MSR060F030.vb, sqlMSR060F030.vb, BRIVIVEL110F020.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key DEATH_GRP_CD (the master code).
CREATE TABLE [dbo].[MTM_DEATH_GRP](
	[DEATH_GRP_CD] [nvarchar](5) NOT NULL,
	[DEATH_GRP_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DEATH_GRP] PRIMARY KEY CLUSTERED ([DEATH_GRP_CD] ASC)
) ON [PRIMARY]
