-- MTM_DISEASE9: from the SQL text of 018_BRIVIVEL (BRIVIVEL230F010.vb, clsComboCom.vb, clsMTM_DISEASE9.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_DISEASE9](
	[DISEASE_CD] [nvarchar](20) NULL,
	[DISEASE_KNM] [nvarchar](100) NULL,
	[DISEASE_NM] [nvarchar](60) NULL,
	[DISEASE_RNM] [nvarchar](100) NULL,
	[GRP_CD1] [nvarchar](255) NULL,
	[GRP_CD2] [nvarchar](255) NULL,
	[GRP_CD3] [nvarchar](255) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
