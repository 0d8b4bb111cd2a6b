-- MTW_DPC_HSP_PRINT_ASST: from the SQL text of 005_MRP (MRP040R110.vb, clsMRPCOMMON.vb, sqlMRP040R110.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_DPC_HSP_PRINT_ASST](
	[HOST_NM] [nvarchar](64) NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[HSP_HISTORY_NO] [int] NULL,
	[ASST_SERIAL_NO] [int] NULL,
	[ROW_NO] [int] NULL,
	[MAIN_DPM_FLG] [int] NULL,
	[CH_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
