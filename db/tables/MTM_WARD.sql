-- MTM_WARD: columns, types, lengths and key from 004_VELRAVEL MTM_WARDDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_WARD](
	[WARD_CD] [nvarchar](3) NOT NULL,
	[WARD_NM] [nvarchar](16) NULL,
	[WARD_RNM] [nvarchar](6) NULL,
	[WARD_RESPONSIBLE_PERSON] [nvarchar](20) NULL,
	[WARD_GRP_CD] [nvarchar](3) NULL,
	[BEDCOUNT] [int] NULL,
	[NONDSP_FLG] [int] NULL,
	[SEVERE_DIV] [nvarchar](2) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_WARD] PRIMARY KEY CLUSTERED ([WARD_CD] ASC)
) ON [PRIMARY]
