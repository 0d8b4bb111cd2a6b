-- XTM_STAFF: columns and types from 004_VELRAVEL XTM_STAFFDataSet.Designer.vb (typed DataSet), key from its primary key.
CREATE TABLE [dbo].[XTM_STAFF](
	[STAFF_CD] [nvarchar](8) NOT NULL,
	[STAFF_NM] [nvarchar](30) NOT NULL,
	[STAFF_KNM] [nvarchar](30) NOT NULL,
	[STAFFDIV_CD] [nvarchar](3) NOT NULL,
	[STAFFOPK_CD] [nvarchar](2) NOT NULL,
	[NONDSP_FLG] [int] NULL,
	[NONPRINT_FLG] [int] NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_XTM_STAFF] PRIMARY KEY CLUSTERED ([STAFF_CD] ASC)
) ON [PRIMARY]
