-- LTT_RESULT_DSP: from the SQL text of 017_XMS 018_BRIVIVEL (XMS020F.vb, XMS020F010.vb, XMS030F010.GridAndMasterUpdate.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTT_RESULT_DSP](
	[USER_CD] [nvarchar](8) NULL,
	[START_DT] [datetime] NULL,
	[END_DT] [datetime] NULL,
	[PATIENT_NUM] [int] NULL,
	[MNGITEM_NUM] [int] NULL,
	[LEND_NUM] [int] NULL,
	[PATIENT_FLG] [int] NULL,
	[MNGITEM_FLG] [int] NULL,
	[SEARCH_NO] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
