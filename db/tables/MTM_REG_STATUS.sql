-- MTM_REG_STATUS: columns, types, lengths and key from 004_VELRAVEL MTM_REG_STATUSDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_REG_STATUS](
	[REG_STATUS_CD] [nvarchar](2) NOT NULL,
	[REG_STATUS_NM] [nvarchar](20) NULL,
	[REG_STATUS_RNM] [nvarchar](6) NULL,
	[FIXED_CD1] [nvarchar](1) NULL,
	[FIXED_CD2] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_REG_STATUS] PRIMARY KEY CLUSTERED ([REG_STATUS_CD] ASC)
) ON [PRIMARY]
