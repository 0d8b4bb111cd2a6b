-- MTM_CARE_DIV: columns, types, lengths and key from 004_VELRAVEL MTM_CARE_DIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_CARE_DIV](
	[CARE_DIV_CD] [nvarchar](2) NOT NULL,
	[CARE_DIV_NM] [nvarchar](20) NULL,
	[CARE_DIV_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_CARE_DIV] PRIMARY KEY CLUSTERED ([CARE_DIV_CD] ASC)
) ON [PRIMARY]
