-- MTM_INSURANCE: columns, types, lengths and key from 004_VELRAVEL MTM_INSURANCEDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_INSURANCE](
	[INSURANCE_CD] [nvarchar](6) NOT NULL,
	[INSURANCE_NM] [nvarchar](30) NULL,
	[INSURANCE_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_INSURANCE] PRIMARY KEY CLUSTERED ([INSURANCE_CD] ASC)
) ON [PRIMARY]
