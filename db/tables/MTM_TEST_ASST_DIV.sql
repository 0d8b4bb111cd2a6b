-- MTM_TEST_ASST_DIV: columns, types, lengths and key from 004_VELRAVEL MTM_TEST_ASST_DIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_TEST_ASST_DIV](
	[TEST_ASST_DIV_CD] [nvarchar](10) NOT NULL,
	[TEST_ASST_DIV_NM] [nvarchar](100) NULL,
	[TEST_ASST_DIV_RNM] [nvarchar](40) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_TEST_ASST_DIV] PRIMARY KEY CLUSTERED ([TEST_ASST_DIV_CD] ASC)
) ON [PRIMARY]
