-- MTM_DEPT_GRP: columns, types, lengths and key from 004_VELRAVEL MTM_DEPT_GRPDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DEPT_GRP](
	[DEPT_GRP_CD] [nvarchar](2) NOT NULL,
	[DEPT_GRP_NM] [nvarchar](8) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DEPT_GRP] PRIMARY KEY CLUSTERED ([DEPT_GRP_CD] ASC)
) ON [PRIMARY]
