-- MTW_SEARCH_BASIC: from the SQL text of 005_MRP (MRP030R000.vb, MRP030R030.vb, clsMRPCOMMON.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns, types of the source columns copied in; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTW_SEARCH_BASIC](
	[HOST_NM] [nvarchar](64) NULL,
	[DSPORDER] [int] NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[PATIENT_KNM] [nvarchar](30) NULL,
	[PATIENT_NM] [nvarchar](20) NULL,
	[GENDER_CD] [nvarchar](1) NULL,
	[BLOODTYPE_CD] [nvarchar](1) NULL,
	[RH_CD] [nvarchar](1) NULL,
	[BIRTH_DT] [datetime] NULL,
	[RELATION_PATIENT_NO] [nvarchar](10) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
