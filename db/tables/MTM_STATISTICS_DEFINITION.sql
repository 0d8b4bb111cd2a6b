-- MTM_STATISTICS_DEFINITION: from the SQL text of 014_LST (sqlLST010F010.cs): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_STATISTICS_DEFINITION](
	[DEFINITION_CD] [nvarchar](20) NULL,
	[LEDGERSHEET_TITLE] [nvarchar](255) NULL,
	[FILE_NM] [nvarchar](100) NULL,
	[SHEET_NM] [nvarchar](100) NULL,
	[DSPORDER] [int] NULL,
	[ZEROLINE_DSP] [nvarchar](255) NULL,
	[RNM_DSP] [nvarchar](255) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
