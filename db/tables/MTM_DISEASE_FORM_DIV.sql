-- MTM_DISEASE_FORM_DIV: from the SQL text of 018_BRIVIVEL (BRIVIVEL120F010.vb, sqlBRIVIVEL120F010.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_DISEASE_FORM_DIV](
	[FORM_GRP_CD] [nvarchar](2) NULL,
	[FORM_GRP_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
