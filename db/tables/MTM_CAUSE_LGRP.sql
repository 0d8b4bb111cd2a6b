-- MTM_CAUSE_LGRP: from the SQL text of 018_BRIVIVEL (BRIVIVEL130F010.vb, clsLORRIRIA_DISEASE.vb, sqlBRIVIVEL130F010.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_CAUSE_LGRP](
	[CAUSE_L_GRP_NM] [nvarchar](100) NULL,
	[CAUSE_L_GRP_CD] [nvarchar](2) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
