-- MTM_SEARCH_CSV_FIELD: from the SQL text of 001_XSY 006_ZALROREN 011_MSR (sqlXSY050F010.vb, sqlVer4_14_0_0.vb, sqlVer4_22_0_0.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_SEARCH_CSV_FIELD](
	[DSP_FIELD_NM] [nvarchar](100) NULL,
	[FIELD_NM] [nvarchar](20) NULL,
	[NONDSP_FLG] [int] NULL,
	[TABLE_CD] [nvarchar](2) NULL,
	[FIELD_CD] [nvarchar](3) NULL,
	[HSP_SPT] [int] NULL,
	[FIELD2_NM] [nvarchar](100) NULL,
	[DSP_FIELD2_NM] [nvarchar](100) NULL,
	[MASTER_NM] [nvarchar](100) NULL,
	[MASTERFIELD_NM] [nvarchar](100) NULL,
	[MASTERFIELD_RNM] [nvarchar](100) NULL,
	[KEY_COUNT] [int] NULL,
	[COMBINATION] [nvarchar](255) NULL,
	[CONVERTING] [nvarchar](255) NULL,
	[UPD_SQL] [nvarchar](max) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
