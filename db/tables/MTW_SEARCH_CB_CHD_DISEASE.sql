-- MTW_SEARCH_CB_CHD_DISEASE: from the SQL text of 005_MRP (MRP130R020.vb, sqlMRP130R020.vb): INSERT column lists, SELECT/WHERE columns, types of the source columns copied in; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_SEARCH_CB_CHD_DISEASE](
	[HOST_NM] [nvarchar](64) NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[HSP_HISTORY_NO] [int] NULL,
	[CH_NO] [int] NULL,
	[DISEASE_SERIAL_NO] [int] NULL,
	[DISEASE] [nvarchar](50) NULL,
	[ICD10_CD] [nvarchar](6) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
