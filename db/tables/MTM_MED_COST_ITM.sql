-- MTM_MED_COST_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_MED_COST_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_MED_COST_ITM](
	[MED_COST_CD] [nvarchar](2) NOT NULL,
	[MED_COST_NM] [nvarchar](10) NULL,
	[TOTAL_OBJECT_FLG] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_MED_COST_ITM] PRIMARY KEY CLUSTERED ([MED_COST_CD] ASC)
) ON [PRIMARY]
