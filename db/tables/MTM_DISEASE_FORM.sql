-- MTM_DISEASE_FORM: columns, types, lengths and key from 004_VELRAVEL MTM_DISEASE_FORMDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DISEASE_FORM](
	[MNG_DIV] [nvarchar](1) NOT NULL,
	[MNG_NO] [int] NOT NULL,
	[FORM_CD] [nvarchar](7) NULL,
	[FORM_NM] [nvarchar](80) NULL,
	[FORM_ENGLISHNM] [nvarchar](100) NULL,
	[FORM_GRP_CD] [nvarchar](2) NULL,
	[DISEASE_FORM_FLG] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_DISEASE_FORM] PRIMARY KEY CLUSTERED ([MNG_DIV] ASC, [MNG_NO] ASC)
) ON [PRIMARY]
