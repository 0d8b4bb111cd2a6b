-- XTM_STAFFOPK: columns, types, lengths and key from 004_VELRAVEL XTM_STAFFOPKDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[XTM_STAFFOPK](
	[STAFFOPK_CD] [nvarchar](2) NOT NULL,
	[STAFFOPK_NM] [nvarchar](20) NOT NULL,
	[STAFFOPK_RNM] [nvarchar](6) NOT NULL,
	[FIXED_CD1] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_XTM_STAFFOPK] PRIMARY KEY CLUSTERED ([STAFFOPK_CD] ASC)
) ON [PRIMARY]
