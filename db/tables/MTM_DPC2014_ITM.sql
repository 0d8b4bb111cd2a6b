-- MTM_DPC2014_ITM: as 006_ZALROREN sqlVer4_21_0_0 creates it (the newest version script that does), with the defaults it adds.
CREATE TABLE [dbo].[MTM_DPC2014_ITM](
	[L_ITM_CD] [int] NOT NULL,
	[S_ITM_CD] [int] NOT NULL,
	[CONTENT] [nvarchar](50) NULL,
	[ASST_FLG] [nvarchar](5) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL DEFAULT ('ZZZZ'),
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DPC2014_ITM] PRIMARY KEY CLUSTERED ([L_ITM_CD] ASC, [S_ITM_CD] ASC)
) ON [PRIMARY]
