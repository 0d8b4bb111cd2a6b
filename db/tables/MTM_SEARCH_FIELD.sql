-- MTM_SEARCH_FIELD: search fields; the columns 004_VELRAVEL (MTM_SEARCH_FIELD.UpdateConvertAfter) and 001_XSY update
-- (TABLE_CD, FIELD_CD numeric: FIELD_CD = ITEM_CD + 3; FIELDDSP_NM takes SUBSTRING(..., 1, 20)). The search screens' issue adds theirs.
CREATE TABLE [dbo].[MTM_SEARCH_FIELD](
	[TABLE_CD] [int] NOT NULL,
	[FIELD_CD] [int] NOT NULL,
	[FIELD_NM] [nvarchar](50) NULL,
	[FIELDDSP_NM] [nvarchar](20) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NULL,
	CONSTRAINT [PK_MTM_SEARCH_FIELD] PRIMARY KEY CLUSTERED ([TABLE_CD] ASC, [FIELD_CD] ASC)
) ON [PRIMARY]
