-- XTW_HEADERDETAIL_WORK: from the SQL text of 015_ZALVANO (clsZALVANO020F010.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[XTW_HEADERDETAIL_WORK](
	[HOST_NM] [nvarchar](64) NULL,
	[CH_STAFFDIV_NM] [nvarchar](100) NULL,
	[CH_DOCTOR_NM] [nvarchar](100) NULL,
	[HSP_DEPT_NM] [nvarchar](100) NULL,
	[HSP_DOCTOR_NM] [nvarchar](100) NULL,
	[HSP_DEPT_RESPONSIBLE_PERSON] [nvarchar](255) NULL,
	[HSP_WARD_NM] [nvarchar](100) NULL,
	[HSP_WARD_RESPONSIBLE_PERSON] [nvarchar](255) NULL,
	[CH_DEPT_NM] [nvarchar](100) NULL,
	[CH_DEPT_RESPONSIBLE_PERSON] [nvarchar](255) NULL,
	[CH_WARD_NM] [nvarchar](100) NULL,
	[CH_WARD_RESPONSIBLE_PERSON] [nvarchar](255) NULL,
	[SUMMARY_MAKER_STAFFDIV_NM] [nvarchar](100) NULL,
	[SUMMARY_MAKER_NM] [nvarchar](100) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
