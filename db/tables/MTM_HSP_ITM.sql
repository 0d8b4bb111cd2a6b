-- MTM_HSP_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_HSP_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_HSP_ITM](
	[ITEM_CD] [nvarchar](3) NOT NULL,
	[ITEM_NM] [nvarchar](30) NULL,
	[ITEM_RNM] [nvarchar](10) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_HSP_ITM] PRIMARY KEY CLUSTERED ([ITEM_CD] ASC)
) ON [PRIMARY]
