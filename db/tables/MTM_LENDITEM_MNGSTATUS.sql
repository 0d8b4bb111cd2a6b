-- MTM_LENDITEM_MNGSTATUS: columns, types, lengths and key from 004_VELRAVEL MTM_LENDITEM_MNGSTATUSDataSet (typed DataSet), the table VELRAVEL's migration writes;
-- ARG_STATUS_CD/ARG_STATUS_NM: the columns BRIVIVEL160F010's status combo (cmb024, ComboTbl tbl_MTM_LENDITEM_MNGSTATUS) reads.
CREATE TABLE [dbo].[MTM_LENDITEM_MNGSTATUS](
	[LENDITEM_CD] [nvarchar](1) NOT NULL,
	[MNGSTATUS_CD] [nvarchar](2) NOT NULL,
	[MNGSTATUS_NM] [nvarchar](20) NULL,
	[MNGSTATUS1_RNM] [nvarchar](6) NULL,
	[MNGSTATUS2_RNM] [nvarchar](2) NULL,
	[FIXED_CD1] [nvarchar](1) NULL,
	[FIXED_CD2] [nvarchar](1) NULL,
	[FIXED_CD3] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[COLOR_CD_R] [int] NULL,
	[COLOR_CD_G] [int] NULL,
	[COLOR_CD_B] [int] NULL,
	[ARG_STATUS_CD] [nvarchar](2) NULL,
	[ARG_STATUS_NM] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_LENDITEM_MNGSTATUS] PRIMARY KEY CLUSTERED ([LENDITEM_CD] ASC, [MNGSTATUS_CD] ASC)
) ON [PRIMARY]
