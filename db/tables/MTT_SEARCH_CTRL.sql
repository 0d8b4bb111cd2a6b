-- MTT_SEARCH_CTRL: from the SQL text of 011_MSR 017_XMS (MSR000C010.vb, MSR010F010.AndOrSearch.vb, MSR010F010.SearchProcess.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTT_SEARCH_CTRL](
	[CTRL_CD] [nvarchar](20) NULL,
	[CTRL_VAL] [nvarchar](255) NULL,
	[USER_CD] [nvarchar](8) NULL,
	[SEARCH_NO] [int] NULL,
	[SERIAL_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
