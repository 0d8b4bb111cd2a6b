-- XTM_ENV: columns and types from 004_VELRAVEL XTM_ENVDataSet.Designer.vb (typed DataSet), key from its primary key.
CREATE TABLE [dbo].[XTM_ENV](
	[OPERATING_SET_CD] [nvarchar](5) NOT NULL,
	[GRP_CD] [int] NULL,
	[PRD_CD] [int] NULL,
	[GRP2_NM] [nvarchar](20) NULL,
	[SET_NM] [nvarchar](60) NULL,
	[EXPLANATION] [nvarchar](200) NULL,
	[SET_VAL] [nvarchar](200) NULL,
	[INPUT_DIV] [int] NULL,
	[PREOPERATING_SET_CD] [nvarchar](2) NULL,
	[DSPORDER] [int] NULL,
	[DSP_CD] [nvarchar](5) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_XTM_ENV] PRIMARY KEY CLUSTERED ([OPERATING_SET_CD] ASC)
) ON [PRIMARY]
