-- MTM_AREA: columns, types, lengths and key from 004_VELRAVEL MTM_AREADataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_AREA](
	[AREA_CD] [nvarchar](11) NOT NULL,
	[AREA_NM] [nvarchar](30) NULL,
	[AREA_RNM] [nvarchar](6) NULL,
	[AREA_GRP_CD] [nvarchar](4) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_AREA] PRIMARY KEY CLUSTERED ([AREA_CD] ASC)
) ON [PRIMARY]
