-- XTM_PRINTSETTING_ACCESS: from the SQL text of 006_ZALROREN 018_BRIVIVEL (sqlVer4_14_0_0.vb, sqlVer4_16_0_0.vb, clsXTM_PRINTSETTING_ACCESS.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key SCREEN_CD, LEDGERSHEET_CD (006_ZALROREN sqlVer4_14_0_0 IF NOT EXISTS on SCREEN_CD, LEDGERSHEET_CD).
CREATE TABLE [dbo].[XTM_PRINTSETTING_ACCESS](
	[SCREEN_CD] [nvarchar](10) NOT NULL,
	[LEDGERSHEET_CD] [nvarchar](20) NOT NULL,
	[FILE_NM] [nvarchar](100) NULL,
	[REPORT_NM] [nvarchar](100) NULL,
	[NUMBERPRINTED] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_XTM_PRINTSETTING_ACCESS] PRIMARY KEY CLUSTERED ([SCREEN_CD] ASC, [LEDGERSHEET_CD] ASC)
) ON [PRIMARY]
