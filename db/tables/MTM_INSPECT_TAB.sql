-- MTM_INSPECT_TAB: columns, types, lengths and key from 004_VELRAVEL MTM_INSPECT_TABDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_INSPECT_TAB](
	[TAB_CD] [nvarchar](10) NOT NULL,
	[TAB_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_INSPECT_TAB] PRIMARY KEY CLUSTERED ([TAB_CD] ASC)
) ON [PRIMARY]
