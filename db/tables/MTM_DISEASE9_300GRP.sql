-- MTM_DISEASE9_300GRP: from the SQL text of 018_BRIVIVEL (BRIVIVEL230F010.vb, sqlBRIVIVEL230F010.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_DISEASE9_300GRP](
	[GRP300_NM] [nvarchar](100) NULL,
	[GRP300_CD] [nvarchar](3) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
