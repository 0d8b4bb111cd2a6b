-- MTM_CAUSE_4GRP: from the SQL text of 016_RALMEVO 018_BRIVIVEL (clsRALMEVO_BT4BM.vb, BRIVIVEL130F010.vb, clsComboCom.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_CAUSE_4GRP](
	[CAUSE_4GRP_NM] [nvarchar](80) NULL,
	[CAUSE_4GRP_PTN] [nvarchar](3) NULL,
	[CAUSE_4DIGS_CD] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
