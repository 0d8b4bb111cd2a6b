-- MTM_OPE_3DIG_GRP_NM: from the SQL text of 011_MSR 016_RALMEVO 018_BRIVIVEL (MSR000F040.vb, sqlMSR000F040.vb, clsRALMEVO_BT4SJKT.OperationData.vb ...): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTM_OPE_3DIG_GRP_NM](
	[OPE_3DIGS_GRP_NM] [nvarchar](100) NULL,
	[OPE_3DIGS_CD] [nvarchar](20) NULL,
	[L_GRP_CD] [nvarchar](2) NULL,
	[M_GRP_CD] [nvarchar](2) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
