-- MTM_DISEASE_300GRP: from the SQL text of 011_MSR 018_BRIVIVEL (MSR060F030.vb, sqlMSR060F030.vb, BRIVIVEL110F020.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_DISEASE_300GRP](
	[GRP300_NM] [nvarchar](100) NULL,
	[GRP300_CD] [nvarchar](3) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
