-- MTM_SEARCH_CSV_PTN_FIELD: from the SQL text of 011_MSR (MSR200F010.vb, clsMSRCsvOut.vb, sqlMSRCsvOut.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_SEARCH_CSV_PTN_FIELD](
	[TABLE_CD] [nvarchar](2) NULL,
	[FIELD_CD] [nvarchar](3) NULL,
	[SCREEN_CD] [nvarchar](10) NULL,
	[UNIT_CD] [nvarchar](1) NULL,
	[PTN_NO] [int] NULL,
	[CSV_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
