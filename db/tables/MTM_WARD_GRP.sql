-- MTM_WARD_GRP: columns, types, lengths and key from 004_VELRAVEL MTM_WARD_GRPDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_WARD_GRP](
	[WARD_GRP_CD] [nvarchar](3) NOT NULL,
	[WARD_GRP_NM] [nvarchar](16) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_WARD_GRP] PRIMARY KEY CLUSTERED ([WARD_GRP_CD] ASC)
) ON [PRIMARY]
