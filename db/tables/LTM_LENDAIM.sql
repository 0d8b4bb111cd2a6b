-- LTM_LENDAIM: from the SQL text of 012_LMS 013_LSR 014_LST 016_RALMEVO 018_BRIVIVEL (sqlLMS050F010.vb, LSR010F060.GridLoad.vb, LSR010F080.GridLoad.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key LENDAIM_CD (the master code).
CREATE TABLE [dbo].[LTM_LENDAIM](
	[LENDAIM_CD] [nvarchar](2) NOT NULL,
	[LENDAIM_NM] [nvarchar](20) NULL,
	[LENDAIM_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LENDDAYS] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_LTM_LENDAIM] PRIMARY KEY CLUSTERED ([LENDAIM_CD] ASC)
) ON [PRIMARY]
