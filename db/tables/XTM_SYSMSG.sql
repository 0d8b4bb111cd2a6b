-- XTM_SYSMSG: messages read by TELREMEX clsMsg.setData (MSGKND & MSGNO is the key of msgHash, e.g. E0018); insert form from 006_ZALROREN sqlVer4_15_0_0.
CREATE TABLE [dbo].[XTM_SYSMSG](
	[MSGKND] [nvarchar](1) NOT NULL,
	[MSGNO] [nvarchar](4) NOT NULL,
	[MSG] [nvarchar](400) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_XTM_SYSMSG] PRIMARY KEY CLUSTERED ([MSGKND] ASC, [MSGNO] ASC)
) ON [PRIMARY]
