-- MTM_DISEASE_DIV: columns, types, lengths and key from 004_VELRAVEL MTM_DISEASE_DIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DISEASE_DIV](
	[DISEASE_DIV_CD] [nvarchar](10) NOT NULL,
	[DISEASE_DIV_NM] [nvarchar](100) NULL,
	[DISEASE_DIV_RNM] [nvarchar](40) NULL,
	[DSPORDER] [int] NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DISEASE_DIV] PRIMARY KEY CLUSTERED ([DISEASE_DIV_CD] ASC)
) ON [PRIMARY]
