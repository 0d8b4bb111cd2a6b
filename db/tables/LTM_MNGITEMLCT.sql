-- LTM_MNGITEMLCT: from the SQL text of 012_LMS 013_LSR 018_BRIVIVEL (sqlLMS060F010.vb, LSR010F060.GridLoad.vb, LSR010F080.GridLoad.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTM_MNGITEMLCT](
	[LCT_CD] [nvarchar](3) NULL,
	[LCT_NM] [nvarchar](20) NULL,
	[LCT_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
