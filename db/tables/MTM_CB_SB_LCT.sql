-- MTM_CB_SB_LCT: columns, types, lengths and key from 004_VELRAVEL MTM_CB_SB_LCTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_CB_SB_LCT](
	[SB_LCT_CD] [nvarchar](10) NOT NULL,
	[SB_LCT_NM] [nvarchar](100) NULL,
	[SB_LCT_RNM] [nvarchar](40) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_CB_SB_LCT] PRIMARY KEY CLUSTERED ([SB_LCT_CD] ASC)
) ON [PRIMARY]
