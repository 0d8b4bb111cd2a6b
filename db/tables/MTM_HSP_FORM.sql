-- MTM_HSP_FORM: columns, types, lengths and key from 004_VELRAVEL MTM_HSP_FORMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_HSP_FORM](
	[HSP_FORM_CD] [nvarchar](2) NOT NULL,
	[HSP_FORM_NM] [nvarchar](20) NULL,
	[HSP_FORM_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_HSP_FORM] PRIMARY KEY CLUSTERED ([HSP_FORM_CD] ASC)
) ON [PRIMARY]
