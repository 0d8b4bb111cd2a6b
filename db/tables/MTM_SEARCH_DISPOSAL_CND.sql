-- MTM_SEARCH_DISPOSAL_CND: from the SQL text of 011_MSR (MSR010C100.EventHandlers.vb, sqlMSR010C100.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_SEARCH_DISPOSAL_CND](
	[TABLE_CD] [nvarchar](2) NULL,
	[JUDGMENT] [nvarchar](255) NULL,
	[FIELDDSP_NM] [nvarchar](100) NULL,
	[SEARCH_METHOD] [nvarchar](255) NULL,
	[SEARCH_METHOD1] [nvarchar](255) NULL,
	[SEARCH_METHOD2] [nvarchar](255) NULL,
	[FIELD_CD] [nvarchar](3) NULL,
	[MNG_DIV] [nvarchar](1) NULL,
	[MNG_NO] [int] NULL,
	[SEARCH_CND_SERIAL_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
