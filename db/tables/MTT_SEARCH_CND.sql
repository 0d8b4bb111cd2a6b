-- MTT_SEARCH_CND: from the SQL text of 011_MSR 017_XMS (MSR000F020.vb, MSR010F010.AndOrSearch.vb, MSR010F010.SearchProcess.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTT_SEARCH_CND](
	[TAB_NM] [nvarchar](100) NULL,
	[ITEM_NM] [nvarchar](100) NULL,
	[SQL_NM] [nvarchar](max) NULL,
	[SQL_PLUS_NM] [nvarchar](max) NULL,
	[USER_CD] [nvarchar](8) NULL,
	[SEARCH_NO] [int] NULL,
	[SQL_SNT] [nvarchar](max) NULL,
	[TABLE_CD] [nvarchar](2) NULL,
	[SERIAL_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
