-- XTM_SUBJECT_CONSULTATION: from the SQL text of 002_TELREMEX 016_RALMEVO 018_BRIVIVEL (clsQUAVOTEC_BASICINFO.vb, sqlQUAVOTEC_BASICINFO.vb, sqlRALMEVO030F010.vb ...): INSERT column lists, UPDATE SET lists, SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key PATIENT_NO, DEPT_CD (018_BRIVIVEL datXTM_SUBJECT_CONSULTATION, one row per patient and department).
CREATE TABLE [dbo].[XTM_SUBJECT_CONSULTATION](
	[PATIENT_NO] [nvarchar](10) NOT NULL,
	[DEPT_CD] [nvarchar](2) NOT NULL,
	[FIRSTHSPVST_DT] [datetime] NULL,
	[SECOND_LASTHSPVST_DT] [datetime] NULL,
	[FINALHSPVST_DT] [datetime] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_XTM_SUBJECT_CONSULTATION] PRIMARY KEY CLUSTERED ([PATIENT_NO] ASC, [DEPT_CD] ASC)
) ON [PRIMARY]
