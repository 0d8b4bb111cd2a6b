-- MTM_ASST2_CNT: columns, types, lengths and key from 004_VELRAVEL MTM_ASST2_CNTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_ASST2_CNT](
	[ITEM_CD] [nvarchar](3) NOT NULL,
	[CNT_CD] [nvarchar](5) NOT NULL,
	[CNT_NM] [nvarchar](20) NULL,
	[CNT_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_ASST2_CNT] PRIMARY KEY CLUSTERED ([ITEM_CD] ASC, [CNT_CD] ASC)
) ON [PRIMARY]
