-- MTM_LENDAIM: columns, types, lengths and key from 004_VELRAVEL MTM_LENDAIMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_LENDAIM](
	[LENDAIM_CD] [nvarchar](2) NOT NULL,
	[LENDAIM_NM] [nvarchar](20) NULL,
	[LENDAIM_RNM] [nvarchar](6) NULL,
	[LENDDAYS] [int] NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_LENDAIM] PRIMARY KEY CLUSTERED ([LENDAIM_CD] ASC)
) ON [PRIMARY]
