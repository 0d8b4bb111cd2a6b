-- MTM_MED_AGENCY: columns, types, lengths and key from 004_VELRAVEL MTM_MED_AGENCYDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_MED_AGENCY](
	[MED_AGENCY_CD] [nvarchar](9) NOT NULL,
	[MED_AGENCY_NM] [nvarchar](80) NULL,
	[MED_AGENCY_GRP_CD] [nvarchar](9) NULL,
	[ZIP_CD] [nvarchar](7) NULL,
	[AREA_CD] [nvarchar](11) NULL,
	[ADDRESS_NM] [nvarchar](80) NULL,
	[TELNUMBER] [nvarchar](15) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_MED_AGENCY] PRIMARY KEY CLUSTERED ([MED_AGENCY_CD] ASC)
) ON [PRIMARY]
