-- MTM_DISEASE_GRP: from the SQL text of 007_MSS (MSS010F030.vb, sqlMSS010F030.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key DISEASE_GRP_CD (the master code).
CREATE TABLE [dbo].[MTM_DISEASE_GRP](
	[DISEASE_GRP_CD] [nvarchar](20) NOT NULL,
	[DISEASE_GRP_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DISEASE_GRP] PRIMARY KEY CLUSTERED ([DISEASE_GRP_CD] ASC)
) ON [PRIMARY]
