-- MTW_DPC_HSP_PRINT_OPE: from the SQL text of 005_MRP (MRP040R110.vb, clsMRPCOMMON.vb, sqlMRP040R110.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_DPC_HSP_PRINT_OPE](
	[HOST_NM] [nvarchar](64) NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[HSP_HISTORY_NO] [int] NULL,
	[OPE_SERIAL_NO] [int] NULL,
	[OPE_NM] [nvarchar](80) NULL,
	[OPE_DT] [datetime] NULL,
	[ANESTHESIA_NM] [nvarchar](20) NULL,
	[ICD9CM_CD] [nvarchar](5) NULL,
	[OPE_COUNT] [nvarchar](30) NULL,
	[OPE_PART] [nvarchar](30) NULL,
	[SCORE_CD] [nvarchar](13) NULL,
	[AFTER_OPE_DAYS] [int] NULL,
	[PRE_OPE_DAYS] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
