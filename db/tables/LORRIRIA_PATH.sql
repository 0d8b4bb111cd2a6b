-- LORRIRIA_PATH: columns, types, lengths and key from 004_VELRAVEL LORRIRIA_PATHDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[LORRIRIA_PATH](
	[PATIENT_NO] [nvarchar](10) NOT NULL,
	[HSP_HISTORY_NO] [int] NOT NULL,
	[CH_NO] [int] NOT NULL,
	[PATH_SERIAL_NO] [int] NOT NULL,
	[PATH_CD] [nvarchar](10) NULL,
	[START_DT] [datetime] NULL,
	[END_DT] [datetime] NULL,
	[DOCTOR_CD] [nvarchar](8) NULL,
	[VARIANCE_DAY] [datetime] NULL,
	[CHK_CD] [nvarchar](2) NULL,
	[TYPE_CD] [nvarchar](2) NULL,
	[REASON1_CD] [nvarchar](5) NULL,
	[REASON2_CD] [nvarchar](5) NULL,
	[REASON3_CD] [nvarchar](5) NULL,
	[REASON4_CD] [nvarchar](5) NULL,
	[REMARKS] [nvarchar](200) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NULL,
	CONSTRAINT [PK_LORRIRIA_PATH] PRIMARY KEY CLUSTERED ([PATIENT_NO] ASC, [HSP_HISTORY_NO] ASC, [CH_NO] ASC, [PATH_SERIAL_NO] ASC)
) ON [PRIMARY]
