-- LORRIRIA_WARD: columns, types, lengths and key from 004_VELRAVEL LORRIRIA_WARDDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[LORRIRIA_WARD](
	[PATIENT_NO] [nvarchar](10) NOT NULL,
	[HSP_HISTORY_NO] [int] NOT NULL,
	[CH_NO] [int] NOT NULL,
	[WARD_SERIAL_NO] [int] NOT NULL,
	[MAIN_WARD_FLG] [int] NULL,
	[WARD_CD] [nvarchar](3) NULL,
	[WARD_START_DT] [datetime] NULL,
	[WARD_END_DT] [datetime] NULL,
	[WARD_DAYS] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NULL,
	CONSTRAINT [PK_LORRIRIA_WARD] PRIMARY KEY CLUSTERED ([PATIENT_NO] ASC, [HSP_HISTORY_NO] ASC, [CH_NO] ASC, [WARD_SERIAL_NO] ASC)
) ON [PRIMARY]
