-- MTM_OPE_CNT: columns, types, lengths and key from 004_VELRAVEL MTM_OPE_CNTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_OPE_CNT](
	[OPE_COUNT_CD] [nvarchar](2) NOT NULL,
	[OPE_COUNT] [nvarchar](30) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_OPE_CNT] PRIMARY KEY CLUSTERED ([OPE_COUNT_CD] ASC)
) ON [PRIMARY]
