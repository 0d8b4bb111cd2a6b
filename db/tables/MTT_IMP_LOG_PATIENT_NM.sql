-- MTT_IMP_LOG_PATIENT_NM: from the SQL text of 016_RALMEVO (RALMEVO010F010.PrintButtonsAndRun.vb, RALMEVO010F010.vb, RALMEVO010R000.vb ...): INSERT column lists, SELECT/WHERE columns, imported fields nvarchar(255) as in the LTT_IMP_LOG_* tables 006_ZALROREN creates; other types and lengths as the same column names in the known tables, dat* fields and setParam types; no key in the code (none added).
CREATE TABLE [dbo].[MTT_IMP_LOG_PATIENT_NM](
	[SERIAL_NO] [int] NULL,
	[DERIMI_CD] [nvarchar](255) NULL,
	[REG_DT] [datetime] NULL,
	[PATIENT_NO] [nvarchar](255) NULL,
	[PATIENT_NM] [nvarchar](255) NULL,
	[PATIENT_KNM] [nvarchar](255) NULL,
	[PREVIOUS1_NM] [nvarchar](255) NULL,
	[PREVIOUS1_KNM] [nvarchar](255) NULL,
	[PREVIOUS2_NM] [nvarchar](255) NULL,
	[PREVIOUS2_KNM] [nvarchar](255) NULL,
	[DEL_PATIENT_NM] [nvarchar](255) NULL,
	[DEL_PATIENT_KNM] [nvarchar](255) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
