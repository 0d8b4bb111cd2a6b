-- MTM_DISEASE_FORM_6DIG_CD: from the SQL text of 005_MRP 018_BRIVIVEL (MRP050E010.vb, MRP050R110.DetailQuery.vb, MRP060E010.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_DISEASE_FORM_6DIG_CD](
	[FORM6_NM] [nvarchar](100) NULL,
	[FORM6_CD] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
