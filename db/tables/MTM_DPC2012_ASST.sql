-- MTM_DPC2012_ASST: as 006_ZALROREN sqlVer4_12_0_0 creates it (the newest version script that does), with the defaults it adds.
CREATE TABLE [dbo].[MTM_DPC2012_ASST](
	[L_ITM_CD] [int] NOT NULL,
	[S_ITM_CD] [int] NOT NULL,
	[TABLE_FIELD_NM] [nvarchar](20) NULL,
	[UPDATED_OBJECT] [nvarchar](1) NULL,
	[INPUT_FLG] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL DEFAULT ('ZZZZ'),
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DPC2012_ASST] PRIMARY KEY CLUSTERED ([L_ITM_CD] ASC, [S_ITM_CD] ASC)
) ON [PRIMARY]
