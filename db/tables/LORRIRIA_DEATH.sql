-- LORRIRIA_DEATH: columns, types, lengths and key from 004_VELRAVEL LORRIRIA_DEATHDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[LORRIRIA_DEATH](
	[PATIENT_NO] [nvarchar](10) NOT NULL,
	[DEATH_DT] [datetime] NULL,
	[DEATH_TIME] [nvarchar](5) NULL,
	[DEATH_AGE] [int] NULL,
	[DEATH_MONTH_AGE] [int] NULL,
	[DEATH_DAY_AGE] [int] NULL,
	[AUTOPSY_CHK] [nvarchar](1) NULL,
	[AUTOPSY_NO] [nvarchar](10) NULL,
	[DEATH_DIV] [nvarchar](2) NULL,
	[AFTER_OPE_DEATH_DIV] [nvarchar](2) NULL,
	[DEATH_LCT_CD] [nvarchar](2) NULL,
	[DEATH_LCT] [nvarchar](20) NULL,
	[DEATH_DISEASE1_CD] [nvarchar](6) NULL,
	[DEATH_DISEASE1] [nvarchar](30) NULL,
	[DEATH_DISEASE2_CD] [nvarchar](6) NULL,
	[DEATH_DISEASE2] [nvarchar](30) NULL,
	[DEATH_REMARKS] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NULL,
	CONSTRAINT [PK_LORRIRIA_DEATH] PRIMARY KEY CLUSTERED ([PATIENT_NO] ASC)
) ON [PRIMARY]
