-- MTM_ALLERGY: columns, types, lengths and key from 004_VELRAVEL MTM_ALLERGYDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_ALLERGY](
	[ALLERGY_CD] [nvarchar](2) NOT NULL,
	[ALLERGY_NM] [nvarchar](30) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_ALLERGY] PRIMARY KEY CLUSTERED ([ALLERGY_CD] ASC)
) ON [PRIMARY]
