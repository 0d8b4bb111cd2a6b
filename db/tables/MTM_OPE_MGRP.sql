-- MTM_OPE_MGRP: from the SQL text of 011_MSR 018_BRIVIVEL (MSR000F040.vb, sqlMSR000F040.vb, BRIVIVEL140F010.SearchAndUpdate.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_OPE_MGRP](
	[L_GRP_CD] [nvarchar](2) NULL,
	[M_GRP_CD] [nvarchar](2) NULL,
	[M_GRP_NM] [nvarchar](40) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
