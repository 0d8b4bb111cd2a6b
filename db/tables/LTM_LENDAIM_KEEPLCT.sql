-- LTM_LENDAIM_KEEPLCT: from the SQL text of 012_LMS (LMS020F010.UpdateAndDelete.vb, LMS020F010.CopyAndFunctionKeys.vb, LMS040F010.vb ...): INSERT column lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTM_LENDAIM_KEEPLCT](
	[MNGITEM_CD] [nvarchar](3) NULL,
	[KEEPLCT_CD] [nvarchar](3) NULL,
	[LENDAIM_CD] [nvarchar](2) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
