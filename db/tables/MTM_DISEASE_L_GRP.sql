-- MTM_DISEASE_L_GRP: from the SQL text of 011_MSR 018_BRIVIVEL (MSR060F030.vb, sqlMSR060F030.vb, BRIVIVEL110F010.DiseaseQueries.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key L_GRP_CD (the master code).
CREATE TABLE [dbo].[MTM_DISEASE_L_GRP](
	[L_GRP_CD] [nvarchar](2) NOT NULL,
	[L_GRP_NM] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DISEASE_L_GRP] PRIMARY KEY CLUSTERED ([L_GRP_CD] ASC)
) ON [PRIMARY]
