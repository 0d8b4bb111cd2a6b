-- LTM_MNGITEMMNGSTATUS: as 006_ZALROREN sqlVer4_16_0_0 creates it (the newest version script that does), with the defaults it adds.
CREATE TABLE [dbo].[LTM_MNGITEMMNGSTATUS](
	[MNGITEM_CD] [nvarchar](2) NOT NULL,
	[MNGSTATUS_CD] [nvarchar](2) NOT NULL,
	[MNGSTATUS_NM] [nvarchar](10) NOT NULL,
	[MNGSTATUS_RNM] [nvarchar](3) NOT NULL,
	[COLOR_CD_R] [int] NULL,
	[COLOR_CD_G] [int] NULL,
	[COLOR_CD_B] [int] NULL,
	[DSPORDER] [int] NULL,
	[FIXED_CD1] [nvarchar](1) NULL,
	[FIXED_CD2] [nvarchar](1) NULL,
	[FIXED_CD3] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL DEFAULT ('ZZZZ'),
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_LTM_MNGITEMMNGSTATUS] PRIMARY KEY CLUSTERED ([MNGITEM_CD] ASC, [MNGSTATUS_CD] ASC)
) ON [PRIMARY]
