-- MTM_HSP_CNL: columns, types, lengths and key from 004_VELRAVEL MTM_HSP_CNLDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_HSP_CNL](
	[HSP_CNL_CD] [nvarchar](2) NOT NULL,
	[HSP_CNL_NM] [nvarchar](20) NULL,
	[HSP_CNL_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[FIXED_CD2] [nvarchar](1) NULL,
	[FIXED_CD3] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[NONDSP_FLG] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_HSP_CNL] PRIMARY KEY CLUSTERED ([HSP_CNL_CD] ASC)
) ON [PRIMARY]
