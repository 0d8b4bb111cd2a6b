-- XTM_HSPNAME: columns, types, lengths and key from 004_VELRAVEL XTM_HSPNAMEDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[XTM_HSPNAME](
	[ID] [nvarchar](1) NOT NULL,
	[HSP_CD] [nvarchar](9) NULL,
	[HSP_NM] [nvarchar](40) NOT NULL,
	[ZIP_CD] [nvarchar](7) NULL,
	[ADDRESS_NM] [nvarchar](100) NULL,
	[DPM_NM] [nvarchar](100) NULL,
	[TELNUMBER] [nvarchar](15) NULL,
	[FAXNUMBER] [nvarchar](15) NULL,
	[BEDCOUNT] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_XTM_HSPNAME] PRIMARY KEY CLUSTERED ([ID] ASC)
) ON [PRIMARY]
