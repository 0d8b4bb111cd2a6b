-- QUAVOTEC_LOG: operation log: 018_BRIVIVEL datQUAVOTEC_LOG (LOG_DT/LOGIN_DT Date, SERIAL_NO/PUTGRP_NO Integer) and clsQUAVOTEC_LOG insert (LASTUPD_DT from its default).
CREATE TABLE [dbo].[QUAVOTEC_LOG](
	[HOST_NM] [nvarchar](30) NOT NULL,
	[LOG_DT] [datetime] NOT NULL,
	[SERIAL_NO] [int] NOT NULL,
	[LOGIN_DT] [datetime] NULL,
	[PUTGRP_NO] [int] NULL,
	[USER_CD] [nvarchar](8) NULL,
	[LOG_MODE] [nvarchar](10) NULL,
	[DLL_CD] [nvarchar](30) NULL,
	[FNC_CD] [nvarchar](60) NULL,
	[FNC_POS] [nvarchar](200) NULL,
	[PRD_NM] [nvarchar](60) NULL,
	[FNC_NM] [nvarchar](200) NULL,
	[ACTION_NM] [nvarchar](4000) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate())
) ON [PRIMARY]
