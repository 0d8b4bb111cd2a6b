-- MTM_OPE_GRP: from the SQL text of 007_MSS (MSS010F030.vb, sqlMSS010F030.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_OPE_GRP](
	[OPE_GRP_NM] [nvarchar](100) NULL,
	[OPE_CD] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
