-- LTT_SEARCH_CNT_INFO: from the SQL text of 013_LSR 017_XMS (sqlLSR010F080.vb, XMS020F.vb, XMS020F010.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTT_SEARCH_CNT_INFO](
	[USER_CD] [nvarchar](8) NULL,
	[SEARCH_NO] [int] NULL,
	[SERIAL_NO] [int] NULL,
	[TABLE_CD] [nvarchar](2) NULL,
	[SQL_SNT] [nvarchar](max) NULL,
	[SQL_CNT] [nvarchar](max) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
