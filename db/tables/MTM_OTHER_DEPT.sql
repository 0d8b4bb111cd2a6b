-- MTM_OTHER_DEPT: columns, types, lengths and key from 004_VELRAVEL MTM_OTHER_DEPTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_OTHER_DEPT](
	[OTHER_DEPT_CD] [nvarchar](10) NOT NULL,
	[OTHER_DEPT_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_OTHER_DEPT] PRIMARY KEY CLUSTERED ([OTHER_DEPT_CD] ASC)
) ON [PRIMARY]
