-- MTM_ASA_PS_GRP: columns, types, lengths and key from 004_VELRAVEL MTM_ASA_PS_GRPDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_ASA_PS_GRP](
	[ASA_PS_GRP_CD] [nvarchar](2) NOT NULL,
	[ASA_PS_GRP_NM] [nvarchar](20) NULL,
	[ASA_PS_GRP_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_ASA_PS_GRP] PRIMARY KEY CLUSTERED ([ASA_PS_GRP_CD] ASC)
) ON [PRIMARY]
