-- LTT_RESULT_INFO: from the SQL text of 013_LSR 017_XMS (LSR010F060.GridLoad.vb, LSR010F080.GridLoad.vb, sqlLSR010F080.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTT_RESULT_INFO](
	[PATIENT_NO] [nvarchar](10) NULL,
	[MNGITEM_CD] [nvarchar](3) NULL,
	[SERIAL_NO] [int] NULL,
	[USER_CD] [nvarchar](8) NULL,
	[SEARCH_NO] [int] NULL,
	[LENDSERIAL_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
