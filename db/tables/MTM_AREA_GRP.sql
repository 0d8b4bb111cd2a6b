-- MTM_AREA_GRP: columns, types, lengths and key from 004_VELRAVEL MTM_AREA_GRPDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_AREA_GRP](
	[AREA_GRP_CD] [nvarchar](10) NOT NULL,
	[AREA_GRP_NM] [nvarchar](100) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_AREA_GRP] PRIMARY KEY CLUSTERED ([AREA_GRP_CD] ASC)
) ON [PRIMARY]
