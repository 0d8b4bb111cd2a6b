-- MTM_DPC2008_ASST: columns, types, lengths and key from 004_VELRAVEL MTM_DPC2008_ASSTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DPC2008_ASST](
	[L_ITM_CD] [int] NOT NULL,
	[S_ITM_CD] [int] NOT NULL,
	[TABLE_FIELD_NM] [nvarchar](20) NULL,
	[UPDATED_OBJECT] [nvarchar](1) NULL,
	[INPUT_FLG] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DPC2008_ASST] PRIMARY KEY CLUSTERED ([L_ITM_CD] ASC, [S_ITM_CD] ASC)
) ON [PRIMARY]
