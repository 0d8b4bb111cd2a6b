-- LTM_LENDCMB: from the SQL text of 012_LMS 013_LSR 018_BRIVIVEL (LMS020F010.UpdateAndDelete.vb, LMS020F010.CopyAndFunctionKeys.vb, LMS070F010.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[LTM_LENDCMB](
	[MNGITEM_CD] [nvarchar](3) NULL,
	[DIV_CD] [nvarchar](20) NULL,
	[CMB_CD] [nvarchar](20) NULL,
	[CMBCNT_NM] [nvarchar](100) NULL,
	[CMBCNT_RNM] [nvarchar](100) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
