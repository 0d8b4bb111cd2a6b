-- MTT_SEARCH_RESULT: from the SQL text of 005_MRP 007_MSS 011_MSR 015_ZALVANO 017_XMS (MRP030R030.vb, sqlMRP030R030.vb, MSS010F010.ResultRowInserts.vb ...): INSERT column lists, SELECT/WHERE columns, types of the source columns copied in; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added). SERIAL_NO defaults to 0: the search screens insert without it and 015_ZALVANO reads their rows with SERIAL_NO = 0.
CREATE TABLE [dbo].[MTT_SEARCH_RESULT](
	[PATIENT_NO] [nvarchar](10) NULL,
	[HSP_HISTORY_NO] [int] NULL,
	[CH_NO] [int] NULL,
	[USER_CD] [nvarchar](8) NULL,
	[SEARCH_NO] [int] NULL,
	[SERIAL_NO] [int] NULL DEFAULT ((0)),
	[LENDSERIAL_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
