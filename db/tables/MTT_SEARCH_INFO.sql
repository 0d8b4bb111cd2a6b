-- MTT_SEARCH_INFO: from the SQL text of 011_MSR 017_XMS (MSR000F020.vb, MSR010F010.AndOrSearch.vb, MSR010F010.SearchProcess.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTT_SEARCH_INFO](
	[START_DT] [datetime] NULL,
	[PATIENT_NUM] [int] NULL,
	[HSP_HISTORY_NUM] [int] NULL,
	[CH_NUM] [int] NULL,
	[MAIN_TABLE_CD] [int] NULL,
	[CND_NM] [nvarchar](100) NULL,
	[CTRL_CD] [nvarchar](20) NULL,
	[USER_CD] [nvarchar](8) NULL,
	[SEARCH_NO] [int] NULL,
	[TITLE] [nvarchar](100) NULL,
	[EXPLANATION] [nvarchar](200) NULL,
	[END_DT] [datetime] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
