-- MTM_CARE_ASST_DIV: columns, types, lengths and key from 004_VELRAVEL MTM_CARE_ASST_DIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_CARE_ASST_DIV](
	[CARE_ASST_DIV_CD] [nvarchar](2) NOT NULL,
	[CARE_ASST_DIV_NM] [nvarchar](20) NULL,
	[CARE_ASST_DIV_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_CARE_ASST_DIV] PRIMARY KEY CLUSTERED ([CARE_ASST_DIV_CD] ASC)
) ON [PRIMARY]
