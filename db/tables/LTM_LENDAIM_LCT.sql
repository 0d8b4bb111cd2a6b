-- LTM_LENDAIM_LCT: from the SQL text of 012_LMS (sqlLMS050F010.vb, sqlLMS060F010.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTM_LENDAIM_LCT](
	[LCT_CD] [nvarchar](3) NULL,
	[LENDAIM_CD] [nvarchar](2) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
