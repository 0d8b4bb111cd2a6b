-- MTM_CB_DIV_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_CB_DIV_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_CB_DIV_ITM](
	[ITEM_CD] [nvarchar](1) NOT NULL,
	[ITEM_NM] [nvarchar](12) NULL,
	[ITEM_RNM] [nvarchar](6) NULL,
	[PARENT_DIV] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_CB_DIV_ITM] PRIMARY KEY CLUSTERED ([ITEM_CD] ASC)
) ON [PRIMARY]
