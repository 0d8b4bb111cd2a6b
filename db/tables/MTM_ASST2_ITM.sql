-- MTM_ASST2_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_ASST2_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_ASST2_ITM](
	[ITEM_CD] [nvarchar](3) NOT NULL,
	[ITEM_NM] [nvarchar](30) NULL,
	[ITEM_RNM] [nvarchar](10) NULL,
	[ITEM_TYPE] [nvarchar](1) NULL,
	[SPT_FIELD_NM] [nvarchar](20) NULL,
	[STANDARD_ITEM_NM] [nvarchar](20) NULL,
	[DSPORDER] [int] NULL,
	[OUT_DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_ASST2_ITM] PRIMARY KEY CLUSTERED ([ITEM_CD] ASC)
) ON [PRIMARY]
