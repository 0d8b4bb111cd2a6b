-- MTM_INFECTION: columns, types, lengths and key from 004_VELRAVEL MTM_INFECTIONDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_INFECTION](
	[INFECTION_CD] [nvarchar](1) NOT NULL,
	[INFECTION_NM] [nvarchar](10) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_INFECTION] PRIMARY KEY CLUSTERED ([INFECTION_CD] ASC)
) ON [PRIMARY]
