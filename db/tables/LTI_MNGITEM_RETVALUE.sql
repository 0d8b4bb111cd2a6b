-- LTI_MNGITEM_RETVALUE: from the SQL text of 012_LMS 017_XMS (LMS020F010.UpdateAndDelete.vb, sqlLMS020F010.vb, XMS020F.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTI_MNGITEM_RETVALUE](
	[MNGITEM_CD] [nvarchar](3) NULL,
	[USER_CD] [nvarchar](8) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
