-- MTM_ANESTHESIA: columns, types, lengths and key from 004_VELRAVEL MTM_ANESTHESIADataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_ANESTHESIA](
	[ANESTHESIA_CD] [nvarchar](2) NOT NULL,
	[ANESTHESIA_NM] [nvarchar](20) NULL,
	[ANESTHESIA_RNM] [nvarchar](6) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_ANESTHESIA] PRIMARY KEY CLUSTERED ([ANESTHESIA_CD] ASC)
) ON [PRIMARY]
