-- MTM_DEATH_GRP_4CNV: from the SQL text of 011_MSR 016_RALMEVO (MSR060F030.vb, sqlMSR060F030.vb, clsRALMEVO_BT4BM.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_DEATH_GRP_4CNV](
	[DEATH_GRP_CD] [nvarchar](5) NULL,
	[ICD10_CD] [nvarchar](6) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
