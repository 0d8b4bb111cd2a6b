-- MTM_OPE_PART_CNT: columns, types, lengths and key from 004_VELRAVEL MTM_OPE_PART_CNTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_OPE_PART_CNT](
	[OPE_PART_CD] [nvarchar](10) NOT NULL,
	[OPE_PART] [nvarchar](30) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_OPE_PART_CNT] PRIMARY KEY CLUSTERED ([OPE_PART_CD] ASC)
) ON [PRIMARY]
