-- MTM_PATH: columns, types, lengths and key from 004_VELRAVEL MTM_PATHDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_PATH](
	[PATH_CD] [nvarchar](10) NOT NULL,
	[PATH_NM] [nvarchar](100) NULL,
	[PATH_GRP_CD] [nvarchar](5) NULL,
	[DEPT_CD] [nvarchar](2) NULL,
	[REMARKS] [nvarchar](200) NULL,
	[NONDSP_FLG] [int] NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_PATH] PRIMARY KEY CLUSTERED ([PATH_CD] ASC)
) ON [PRIMARY]
