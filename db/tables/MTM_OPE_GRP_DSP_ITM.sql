-- MTM_OPE_GRP_DSP_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_OPE_GRP_DSP_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_OPE_GRP_DSP_ITM](
	[ITEM_CD] [nvarchar](10) NOT NULL,
	[ITEM_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_OPE_GRP_DSP_ITM] PRIMARY KEY CLUSTERED ([ITEM_CD] ASC)
) ON [PRIMARY]
