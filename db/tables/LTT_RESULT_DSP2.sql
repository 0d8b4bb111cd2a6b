-- LTT_RESULT_DSP2: from the SQL text of 017_XMS (XMS020F.vb, XMS020F010.vb, XMS030F010.GridAndMasterUpdate.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTT_RESULT_DSP2](
	[USER_CD] [nvarchar](8) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
