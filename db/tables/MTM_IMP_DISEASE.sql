-- MTM_IMP_DISEASE: columns, types, lengths and key from 004_VELRAVEL MTM_IMP_DISEASEDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_IMP_DISEASE](
	[IMP_DISEASE_DIV_CD] [nvarchar](2) NOT NULL,
	[START_ICD10_CD] [nvarchar](6) NULL,
	[END_ICD10_CD] [nvarchar](6) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NULL,
	CONSTRAINT [PK_MTM_IMP_DISEASE] PRIMARY KEY CLUSTERED ([IMP_DISEASE_DIV_CD] ASC)
) ON [PRIMARY]
