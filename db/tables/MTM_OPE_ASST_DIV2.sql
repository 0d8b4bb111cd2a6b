-- MTM_OPE_ASST_DIV2: columns, types, lengths and key from 004_VELRAVEL MTM_OPE_ASST_DIV2DataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_OPE_ASST_DIV2](
	[OPE_ASST_DIV_CD] [nvarchar](2) NOT NULL,
	[OPE_ASST_DIV_NM] [nvarchar](20) NULL,
	[OPE_ASST_DIV_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_OPE_ASST_DIV2] PRIMARY KEY CLUSTERED ([OPE_ASST_DIV_CD] ASC)
) ON [PRIMARY]
