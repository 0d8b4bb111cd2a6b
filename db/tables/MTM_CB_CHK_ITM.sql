-- MTM_CB_CHK_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_CB_CHK_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_CB_CHK_ITM](
	[ITEM_CD] [nvarchar](2) NOT NULL,
	[ITEM_NM] [nvarchar](16) NULL,
	[ITEM_RNM] [nvarchar](6) NULL,
	[PARENT_DIV] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_CB_CHK_ITM] PRIMARY KEY CLUSTERED ([ITEM_CD] ASC)
) ON [PRIMARY]
