-- MTM_DEATH_DIV: columns, types, lengths and key from 004_VELRAVEL MTM_DEATH_DIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DEATH_DIV](
	[DEATH_DIV_CD] [nvarchar](2) NOT NULL,
	[DEATH_DIV_NM] [nvarchar](20) NULL,
	[DEATH_DIV_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DEATH_DIV] PRIMARY KEY CLUSTERED ([DEATH_DIV_CD] ASC)
) ON [PRIMARY]
