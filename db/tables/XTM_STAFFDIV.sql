-- XTM_STAFFDIV: columns, types, lengths and key from 004_VELRAVEL XTM_STAFFDIVDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[XTM_STAFFDIV](
	[STAFFDIV_CD] [nvarchar](3) NOT NULL,
	[STAFFDIV_NM] [nvarchar](20) NOT NULL,
	[STAFFDIV_RNM] [nvarchar](6) NOT NULL,
	[NONDSP_FLG] [int] NOT NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_XTM_STAFFDIV] PRIMARY KEY CLUSTERED ([STAFFDIV_CD] ASC)
) ON [PRIMARY]
