-- MTM_DEPT: columns and types from 004_VELRAVEL MTM_DEPTDataSet.Designer.vb (typed DataSet), key from its primary key.
CREATE TABLE [dbo].[MTM_DEPT](
	[DEPT_CD] [nvarchar](2) NOT NULL,
	[DEPT_NM] [nvarchar](16) NULL,
	[DEPT_RNM] [nvarchar](6) NULL,
	[DEPT_RESPONSIBLE_PERSON] [nvarchar](20) NULL,
	[DEPT_GRP_CD] [nvarchar](2) NULL,
	[NONDSP_FLG] [int] NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_DEPT] PRIMARY KEY CLUSTERED ([DEPT_CD] ASC)
) ON [PRIMARY]
