-- MTM_DEATH_LCT: columns, types, lengths and key from 004_VELRAVEL MTM_DEATH_LCTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DEATH_LCT](
	[DEATH_LCT_CD] [nvarchar](2) NOT NULL,
	[DEATH_LCT_NM] [nvarchar](20) NULL,
	[DEATH_LCT_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DEATH_LCT] PRIMARY KEY CLUSTERED ([DEATH_LCT_CD] ASC)
) ON [PRIMARY]
