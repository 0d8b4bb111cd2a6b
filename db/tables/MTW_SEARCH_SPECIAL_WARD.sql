-- MTW_SEARCH_SPECIAL_WARD: from the SQL text of 011_MSR (MSR010C110.Inpatient1Search.vb, MSR010F010.SpecialWardWork.vb, sqlMSR010C110.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_SEARCH_SPECIAL_WARD](
	[HOST_NM] [nvarchar](64) NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[HSP_HISTORY_NO] [int] NULL,
	[CH_NO] [int] NULL,
	[WARD_SERIAL_NO] [int] NULL,
	[WARD_CD] [nvarchar](3) NULL,
	[WARD_START_DT] [datetime] NULL,
	[WARD_END_DT] [datetime] NULL,
	[HSP_CH_NO] [int] NULL,
	[OUT_HSP_CH_NO] [int] NULL,
	[EACH_WARD_SERIAL_NO] [int] NULL,
	[HSP_DT] [datetime] NULL,
	[OUT_HSP_DT] [datetime] NULL,
	[OUT_HSP_WARD_FLG] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
