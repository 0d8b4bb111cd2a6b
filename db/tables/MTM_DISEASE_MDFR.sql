-- MTM_DISEASE_MDFR: columns, types, lengths and key from 004_VELRAVEL MTM_DISEASE_MDFRDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DISEASE_MDFR](
	[MNG_DIV] [nvarchar](1) NOT NULL,
	[MNG_NO] [int] NOT NULL,
	[MDFR_NM] [nvarchar](40) NULL,
	[MDFR_KNM] [nvarchar](60) NULL,
	[MDFR_CD] [nvarchar](9) NULL,
	[CONNECT_POSITION_DIV] [nvarchar](2) NULL,
	[MDFR_DIV] [nvarchar](8) NULL,
	[EXCLUSIVE_GRP_CD] [nvarchar](4) NULL,
	[RECEIPT_MDFR_CD] [nvarchar](4) NULL,
	[NONDSP_FLG] [int] NULL,
	[DSP_GRP1_FLG] [int] NULL,
	[DSP_GRP2_FLG] [int] NULL,
	[DSP_GRP3_FLG] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DISEASE_MDFR] PRIMARY KEY CLUSTERED ([MNG_DIV] ASC, [MNG_NO] ASC)
) ON [PRIMARY]
