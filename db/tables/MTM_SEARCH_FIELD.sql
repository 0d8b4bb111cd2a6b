-- MTM_SEARCH_FIELD: search fields; the columns 004_VELRAVEL (MTM_SEARCH_FIELD.UpdateConvertAfter) and 001_XSY update
-- (TABLE_CD, FIELD_CD numeric: FIELD_CD = ITEM_CD + 3; FIELDDSP_NM takes SUBSTRING(..., 1, 20)). 011_MSR's search (sqlMSR010C100.selItem)
-- reads DATA_TYPE (text/date/integer/double/long), CTL_TYPE (txt/msk/dte/num/cmb/stf/doc) and CTL_SET1..3 (settings, data source names).
CREATE TABLE [dbo].[MTM_SEARCH_FIELD](
	[TABLE_CD] [int] NOT NULL,
	[FIELD_CD] [int] NOT NULL,
	[FIELD_NM] [nvarchar](50) NULL,
	[FIELDDSP_NM] [nvarchar](20) NULL,
	[DATA_TYPE] [nvarchar](10) NULL,
	[CTL_TYPE] [nvarchar](10) NULL,
	[CTL_SET1] [nvarchar](100) NULL,
	[CTL_SET2] [nvarchar](100) NULL,
	[CTL_SET3] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NULL,
	CONSTRAINT [PK_MTM_SEARCH_FIELD] PRIMARY KEY CLUSTERED ([TABLE_CD] ASC, [FIELD_CD] ASC)
) ON [PRIMARY]
