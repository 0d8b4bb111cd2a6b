-- MTM_SEARCH_CND_TITLE: from the SQL text of 011_MSR (MSR010C100.EventHandlers.vb, sqlMSR010C100.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_SEARCH_CND_TITLE](
	[MNG_DIV] [nvarchar](1) NULL,
	[MNG_NO] [int] NULL,
	[SEARCH_CND_TITLE] [nvarchar](255) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
