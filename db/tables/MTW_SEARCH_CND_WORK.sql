-- MTW_SEARCH_CND_WORK: from the SQL text of 011_MSR (MSR010F020.vb, MSR010R010.vb, sqlMSR010R010.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_SEARCH_CND_WORK](
	[HOST_NM] [nvarchar](64) NULL,
	[SERIAL_NO] [int] NULL,
	[SEARCH_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
