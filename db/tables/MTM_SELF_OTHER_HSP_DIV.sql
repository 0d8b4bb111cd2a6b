-- MTM_SELF_OTHER_HSP_DIV: from the SQL text of 005_MRP 018_BRIVIVEL (MRP040E010.vb, MRP040E020.vb, MRP050E010.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key SELF_OTHER_HSP_DIV_CD (the master code).
CREATE TABLE [dbo].[MTM_SELF_OTHER_HSP_DIV](
	[SELF_OTHER_HSP_DIV_CD] [nvarchar](20) NOT NULL,
	[SELF_OTHER_HSP_DIV] [nvarchar](255) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_MTM_SELF_OTHER_HSP_DIV] PRIMARY KEY CLUSTERED ([SELF_OTHER_HSP_DIV_CD] ASC)
) ON [PRIMARY]
