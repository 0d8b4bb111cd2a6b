-- MTM_HSP_AIM: columns, types, lengths and key from 004_VELRAVEL MTM_HSP_AIMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_HSP_AIM](
	[HSP_AIM_CD] [nvarchar](2) NOT NULL,
	[HSP_AIM_NM] [nvarchar](20) NULL,
	[HSP_AIM_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_HSP_AIM] PRIMARY KEY CLUSTERED ([HSP_AIM_CD] ASC)
) ON [PRIMARY]
