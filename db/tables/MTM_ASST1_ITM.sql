-- MTM_ASST1_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_ASST1_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_ASST1_ITM](
	[ITEM_CD] [nvarchar](3) NOT NULL,
	[GRP_CD] [nvarchar](12) NULL,
	[ITEM_NM] [nvarchar](20) NULL,
	[ITEM_RNM] [nvarchar](10) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_ASST1_ITM] PRIMARY KEY CLUSTERED ([ITEM_CD] ASC)
) ON [PRIMARY]
