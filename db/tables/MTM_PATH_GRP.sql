-- MTM_PATH_GRP: columns, types, lengths and key from 004_VELRAVEL MTM_PATH_GRPDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_PATH_GRP](
	[PATH_GRP_CD] [nvarchar](5) NOT NULL,
	[PATH_GRP_NM] [nvarchar](50) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_PATH_GRP] PRIMARY KEY CLUSTERED ([PATH_GRP_CD] ASC)
) ON [PRIMARY]
