-- MTM_DPC2010_ITM: from the SQL text of 018_BRIVIVEL (clsLORRIRIA_DPC.vb, sqlLORRIRIA_DPC.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key L_ITM_CD, S_ITM_CD (as the MTM_DPC2012_ITM that 006_ZALROREN creates).
CREATE TABLE [dbo].[MTM_DPC2010_ITM](
	[L_ITM_CD] [int] NOT NULL,
	[S_ITM_CD] [int] NOT NULL,
	[CONTENT] [nvarchar](50) NULL,
	[ASST_FLG] [nvarchar](5) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DPC2010_ITM] PRIMARY KEY CLUSTERED ([L_ITM_CD] ASC, [S_ITM_CD] ASC)
) ON [PRIMARY]
