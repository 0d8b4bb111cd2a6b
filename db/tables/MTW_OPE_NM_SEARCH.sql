-- MTW_OPE_NM_SEARCH: from the SQL text of 018_BRIVIVEL (BRIVIVEL140R010.vb, sqlBRIVIVEL140R010.vb): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_OPE_NM_SEARCH](
	[HOST_NM] [nvarchar](64) NULL,
	[SERIAL_NO] [int] NULL,
	[MNG_DIV] [nvarchar](1) NULL,
	[MNG_NO] [int] NULL,
	[OPE_KANJI] [nvarchar](200) NULL,
	[OPE_KNM] [nvarchar](200) NULL,
	[ICD9CM1_CD] [nvarchar](5) NULL,
	[L_GRP_CD] [nvarchar](2) NULL,
	[M_GRP_CD] [nvarchar](2) NULL,
	[SOCIETY_ENGLISH_NM] [nvarchar](200) NULL,
	[RECEIPT_CD] [nvarchar](33) NULL,
	[K_CD] [nvarchar](25) NULL,
	[DSP_GRP1_FLG] [int] NULL,
	[DSP_GRP2_FLG] [int] NULL,
	[DSP_GRP3_FLG] [int] NULL,
	[DSP_GRP4_FLG] [int] NULL,
	[DSP_GRP5_FLG] [int] NULL,
	[NONDSP_FLG] [int] NULL,
	[DIGS3_GRP_CD] [nvarchar](3) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
