-- MTM_EXTRACT_ITM: columns, types, lengths and key from 004_VELRAVEL MTM_EXTRACT_ITMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_EXTRACT_ITM](
	[L_GRP_CD] [int] NOT NULL,
	[M_GRP_CD] [int] NOT NULL,
	[CONTENT] [nvarchar](50) NULL,
	[CONTENT_RNM] [nvarchar](50) NULL,
	[INPUTCONDITION] [nvarchar](50) NULL,
	[TABLE_CD] [nvarchar](2) NULL,
	[TABLE_NM] [nvarchar](20) NULL,
	[FIELD_CD] [nvarchar](3) NULL,
	[FIELD_NM] [nvarchar](20) NULL,
	[EXTRACT_OBJECT] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_EXTRACT_ITM] PRIMARY KEY CLUSTERED ([L_GRP_CD] ASC, [M_GRP_CD] ASC)
) ON [PRIMARY]
