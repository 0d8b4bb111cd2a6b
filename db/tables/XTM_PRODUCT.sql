-- XTM_PRODUCT: products: 006_ZALROREN sqlVer4_12_0_0 inserts, 018_BRIVIVEL datXTM_PRODUCT_Product, 009_BT4MENU selMenu. HASH_CD is the licence hash (SHA-512 hex).
CREATE TABLE [dbo].[XTM_PRODUCT](
	[PRD_NO] [int] NOT NULL,
	[PRD_NM] [nvarchar](30) NULL,
	[REQ_ACTIVATION] [int] NOT NULL,
	[LIC_NUM] [int] NULL,
	[HASH_CD] [nvarchar](128) NULL,
	[PRD_START_DT] [datetime] NULL,
	[PRD_END_DT] [datetime] NULL,
	[HSP_NM] [nvarchar](60) NULL,
	[DSPORDER] [int] NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_XTM_PRODUCT] PRIMARY KEY CLUSTERED ([PRD_NO] ASC)
) ON [PRIMARY]
