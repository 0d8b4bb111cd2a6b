-- MTW_DPC_CH_PRINT_DETAILS: from the SQL text of 005_MRP (MRP050R110.vb, clsMRPCOMMON.vb, sqlMRP050R110.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_DPC_CH_PRINT_DETAILS](
	[HOST_NM] [nvarchar](64) NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[HSP_HISTORY_NO] [int] NULL,
	[CH_NO] [int] NULL,
	[INFO_ITEM_NO] [int] NULL,
	[DETAILS_SERIAL_NO] [int] NULL,
	[DETAILS] [nvarchar](255) NULL,
	[MAIN_DPM_FLG] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
