-- XTM_PRINTSETTING_EXCEL: from the SQL text of 006_ZALROREN 018_BRIVIVEL (sqlVer4_16_0_0.vb, clsXTM_PRINTSETTING_EXCEL.vb, sqlXTM_PRINTSETTING_EXCEL.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key SCREEN_CD, LEDGERSHEET_CD (018_BRIVIVEL sqlXTM_PRINTSETTING_EXCEL: keyed by screen and ledger sheet code).
CREATE TABLE [dbo].[XTM_PRINTSETTING_EXCEL](
	[SCREEN_CD] [nvarchar](10) NOT NULL,
	[LEDGERSHEET_CD] [nvarchar](20) NOT NULL,
	[FILE_NM] [nvarchar](100) NULL,
	[SHEET_NM] [nvarchar](100) NULL,
	[NUMBERPRINTED] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_XTM_PRINTSETTING_EXCEL] PRIMARY KEY CLUSTERED ([SCREEN_CD] ASC, [LEDGERSHEET_CD] ASC)
) ON [PRIMARY]
