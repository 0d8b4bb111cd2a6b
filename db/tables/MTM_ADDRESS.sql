-- MTM_ADDRESS: columns, types, lengths and key from 004_VELRAVEL MTM_ADDRESSDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_ADDRESS](
	[PREFECTURE_CD] [nvarchar](2) NOT NULL,
	[MUNICIPALITY_CD] [nvarchar](3) NOT NULL,
	[DISTRICT_CD] [nvarchar](3) NOT NULL,
	[PREFECTURE_NM] [nvarchar](10) NULL,
	[MUNICIPALITY_NM] [nvarchar](20) NULL,
	[DISTRICT_NM] [nvarchar](30) NULL,
	[ZIP_CD] [nvarchar](7) NULL,
	[AREA_CD] [nvarchar](11) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_ADDRESS] PRIMARY KEY CLUSTERED ([PREFECTURE_CD] ASC, [MUNICIPALITY_CD] ASC, [DISTRICT_CD] ASC)
) ON [PRIMARY]
