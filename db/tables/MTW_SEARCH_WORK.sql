-- MTW_SEARCH_WORK: from the SQL text of 005_MRP 011_MSR (MRP030E010.vb, MRP040E010.vb, MRP040E020.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key HOST_NM, PATIENT_NO, HSP_HISTORY_NO, CH_NO, SERIAL_NO (005_MRP clsMakeWork skips duplicate rows on error 2627).
CREATE TABLE [dbo].[MTW_SEARCH_WORK](
	[HOST_NM] [nvarchar](64) NOT NULL,
	[PATIENT_NO] [nvarchar](10) NOT NULL,
	[HSP_HISTORY_NO] [int] NOT NULL,
	[CH_NO] [int] NOT NULL,
	[SERIAL_NO] [int] NOT NULL,
	[NEW_HSP_NO] [int] NULL,
	[NEW_CH_NO] [int] NULL,
	[OUT_ORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTW_SEARCH_WORK] PRIMARY KEY CLUSTERED ([HOST_NM] ASC, [PATIENT_NO] ASC, [HSP_HISTORY_NO] ASC, [CH_NO] ASC, [SERIAL_NO] ASC)
) ON [PRIMARY]
