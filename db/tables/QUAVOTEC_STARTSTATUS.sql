-- QUAVOTEC_STARTSTATUS: running functions per computer: TELREMEX QUAVOTEC_STARTSTATUS.vb / clsQUAVOTEC_STARTSTATUS (START_DT DateTime, PRD_NO Int, others NVarChar parameters), 009_BT4MENU insStartStatus. Several rows per HOST_NM/FNC_CD (deleted by PATIENT_NO), so no key.
CREATE TABLE [dbo].[QUAVOTEC_STARTSTATUS](
	[HOST_NM] [nvarchar](30) NOT NULL,
	[START_DT] [datetime] NULL,
	[FNC_CD] [nvarchar](30) NOT NULL,
	[FNC_NM] [nvarchar](60) NULL,
	[PRD_NO] [int] NULL,
	[PRD_NM] [nvarchar](30) NULL,
	[PATIENT_NO] [nvarchar](10) NULL,
	[USER_CD] [nvarchar](8) NULL
) ON [PRIMARY]
