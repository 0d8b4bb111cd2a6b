-- LORRIRIA_CB_SB: columns, types, lengths and key from 004_VELRAVEL LORRIRIA_CB_SBDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[LORRIRIA_CB_SB](
	[PATIENT_NO] [nvarchar](10) NOT NULL,
	[HSP_HISTORY_NO] [int] NOT NULL,
	[CH_NO] [int] NOT NULL,
	[CB_SERIAL_NO] [int] NOT NULL,
	[SB_NO] [nvarchar](10) NULL,
	[SB_DT] [datetime] NULL,
	[SB_TIME] [nvarchar](5) NULL,
	[WEEK_COUNT] [int] NULL,
	[SB_LCT] [nvarchar](2) NULL,
	[AUTOPSY_CHK] [nvarchar](1) NULL,
	[AUTOPSY_NO] [nvarchar](10) NULL,
	[INDUCED_ABORTION_CHK] [nvarchar](1) NULL,
	[MOTHER_CMPC_CHK] [nvarchar](1) NULL,
	[REMARKS] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NULL,
	CONSTRAINT [PK_LORRIRIA_CB_SB] PRIMARY KEY CLUSTERED ([PATIENT_NO] ASC, [HSP_HISTORY_NO] ASC, [CH_NO] ASC, [CB_SERIAL_NO] ASC)
) ON [PRIMARY]
