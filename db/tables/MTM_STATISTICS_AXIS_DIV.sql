-- MTM_STATISTICS_AXIS_DIV: columns, types, lengths and key from 004_VELRAVEL MTM_STATISTICS_AXIS_DIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_STATISTICS_AXIS_DIV](
	[AXIS_ITM_CD] [nvarchar](3) NOT NULL,
	[AXIS_DIV_PTN_CD] [nvarchar](2) NOT NULL,
	[DIV_NO] [nvarchar](2) NOT NULL,
	[DIV_NM] [nvarchar](20) NULL,
	[START1] [int] NULL,
	[START2] [int] NULL,
	[START3] [int] NULL,
	[END1] [int] NULL,
	[END2] [int] NULL,
	[END3] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_STATISTICS_AXIS_DIV] PRIMARY KEY CLUSTERED ([AXIS_ITM_CD] ASC, [AXIS_DIV_PTN_CD] ASC, [DIV_NO] ASC)
) ON [PRIMARY]
