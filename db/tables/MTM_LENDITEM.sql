-- MTM_LENDITEM: columns, types, lengths and key from 004_VELRAVEL MTM_LENDITEMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_LENDITEM](
	[LENDITEM_CD] [nvarchar](1) NOT NULL,
	[LENDITEM_NM] [nvarchar](20) NULL,
	[LENDITEM_RNM] [nvarchar](6) NULL,
	[UNIT_CD] [nvarchar](1) NULL,
	[HSP1_RECORD1_START_DT] [datetime] NULL,
	[COLOR_CD_R] [int] NULL,
	[COLOR_CD_G] [int] NULL,
	[COLOR_CD_B] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_LENDITEM] PRIMARY KEY CLUSTERED ([LENDITEM_CD] ASC)
) ON [PRIMARY]
