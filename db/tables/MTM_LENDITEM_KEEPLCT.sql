-- MTM_LENDITEM_KEEPLCT: columns, types, lengths and key from 004_VELRAVEL MTM_LENDITEM_KEEPLCTDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_LENDITEM_KEEPLCT](
	[LENDITEM_CD] [nvarchar](1) NOT NULL,
	[KEEPLCT_CD] [nvarchar](3) NOT NULL,
	[KEEPLCT_NM] [nvarchar](20) NULL,
	[KEEPLCT_RNM] [nvarchar](6) NULL,
	[FIXED_CD] [nvarchar](1) NULL,
	[FIXED_CD2] [nvarchar](1) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL,
	CONSTRAINT [PK_MTM_LENDITEM_KEEPLCT] PRIMARY KEY CLUSTERED ([LENDITEM_CD] ASC, [KEEPLCT_CD] ASC)
) ON [PRIMARY]
