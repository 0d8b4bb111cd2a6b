-- MTM_LENDITEM_LCT: columns, types, lengths and key from 004_VELRAVEL MTM_LENDITEM_LCTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_LENDITEM_LCT](
	[LCT_CD] [nvarchar](3) NOT NULL,
	[LCT_NM] [nvarchar](20) NULL,
	[LCT_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_LENDITEM_LCT] PRIMARY KEY CLUSTERED ([LCT_CD] ASC)
) ON [PRIMARY]
