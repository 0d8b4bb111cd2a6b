-- LTM_MNGITEMKEEPLCT: as 006_ZALROREN sqlVer4_16_0_0 creates it (the newest version script that does), with the defaults it adds.
CREATE TABLE [dbo].[LTM_MNGITEMKEEPLCT](
	[MNGITEM_CD] [nvarchar](2) NOT NULL,
	[KEEPLCT_CD] [nvarchar](2) NOT NULL,
	[KEEPLCT_NM] [nvarchar](10) NOT NULL,
	[KEEPLCT_RNM] [nvarchar](3) NOT NULL,
	[DSPORDER] [int] NULL,
	[FIXED_CD1] [nvarchar](1) NULL,
	[FIXED_CD2] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL DEFAULT ('ZZZZ'),
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_LTM_MNGITEMKEEPLCT] PRIMARY KEY CLUSTERED ([MNGITEM_CD] ASC, [KEEPLCT_CD] ASC)
) ON [PRIMARY]
