-- MTM_JOB: columns, types, lengths and key from 004_VELRAVEL MTM_JOBDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_JOB](
	[JOB_CD] [nvarchar](4) NOT NULL,
	[JOB_NM] [nvarchar](20) NULL,
	[JOB_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_JOB] PRIMARY KEY CLUSTERED ([JOB_CD] ASC)
) ON [PRIMARY]
