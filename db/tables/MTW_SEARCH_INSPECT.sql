-- MTW_SEARCH_INSPECT: from the SQL text of 005_MRP (MRP180R000.vb, clsMRPCOMMON.vb, sqlMRP180R020.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_SEARCH_INSPECT](
	[HOST_NM] [nvarchar](64) NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[HSP_HISTORY_NO] [int] NULL,
	[CH_NO] [int] NULL,
	[INSPECT_CD] [nvarchar](3) NULL,
	[INSPECT_1] [nvarchar](255) NULL,
	[INSPECT_2] [nvarchar](255) NULL,
	[INSPECT_3] [nvarchar](255) NULL,
	[DOCTOR_CD] [nvarchar](8) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
