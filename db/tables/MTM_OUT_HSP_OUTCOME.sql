-- MTM_OUT_HSP_OUTCOME: columns, types, lengths and key from 004_VELRAVEL MTM_OUT_HSP_OUTCOMEDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_OUT_HSP_OUTCOME](
	[OUT_HSP_OUTCOME_CD] [nvarchar](2) NOT NULL,
	[OUT_HSP_OUTCOME_NM] [nvarchar](20) NULL,
	[OUT_HSP_OUTCOME_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_OUT_HSP_OUTCOME] PRIMARY KEY CLUSTERED ([OUT_HSP_OUTCOME_CD] ASC)
) ON [PRIMARY]
