-- MTM_CNR_EXTRACT_ITM_SET: columns, types, lengths and key from 004_VELRAVEL MTM_CNR_EXTRACT_ITM_SETDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_CNR_EXTRACT_ITM_SET](
	[GRP_CD] [int] NOT NULL,
	[ITEM_CD] [int] NOT NULL,
	[CONTENT] [nvarchar](50) NULL,
	[CONTENT_RNM] [nvarchar](50) NULL,
	[TABLE_CD] [nvarchar](2) NULL,
	[TABLE_NM] [nvarchar](20) NULL,
	[FIELD_CD] [nvarchar](3) NULL,
	[FIELD_NM] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_CNR_EXTRACT_ITM_SET] PRIMARY KEY CLUSTERED ([GRP_CD] ASC, [ITEM_CD] ASC)
) ON [PRIMARY]
