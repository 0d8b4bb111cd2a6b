-- MTM_INSPECT: columns, types, lengths and key from 004_VELRAVEL MTM_INSPECTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_INSPECT](
	[INSPECT_CD] [nvarchar](3) NOT NULL,
	[GRP_NM] [nvarchar](12) NULL,
	[ITEM_NM] [nvarchar](20) NULL,
	[ITEM_RNM] [nvarchar](10) NULL,
	[DOCTOR_NM] [nvarchar](12) NULL,
	[NEED_FLG] [int] NULL,
	[CHKCOUNT] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_INSPECT] PRIMARY KEY CLUSTERED ([INSPECT_CD] ASC)
) ON [PRIMARY]
