-- MTM_SEARCH_CSV_TBL: from the SQL text of 011_MSR (MSR200F010.vb, clsMSRCsvOut.vb, sqlMSRCsvOut.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_SEARCH_CSV_TBL](
	[TABLE_NM] [nvarchar](20) NULL,
	[TABLE_CD] [nvarchar](2) NULL,
	[DSPORDER] [int] NULL,
	[TABLE_DSP_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
