-- MTM_DOCTOR_DIV: columns, types, lengths and key from 004_VELRAVEL MTM_DOCTOR_DIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DOCTOR_DIV](
	[DOCTOR_DIV_CD] [nvarchar](2) NOT NULL,
	[DOCTOR_DIV_NM] [nvarchar](10) NULL,
	[DOCTOR_DIV_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DOCTOR_DIV] PRIMARY KEY CLUSTERED ([DOCTOR_DIV_CD] ASC)
) ON [PRIMARY]
