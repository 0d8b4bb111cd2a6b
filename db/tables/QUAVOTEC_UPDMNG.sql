-- QUAVOTEC_UPDMNG: from the SQL text of 018_BRIVIVEL (clsQUAVOTEC_UPDMNG.vb, sqlQUAVOTEC_UPDMNG.vb): SELECT/WHERE columns; other types and lengths as the same column names in the known tables, dat* fields and setParam types; key MNG_CD (018_BRIVIVEL sqlQUAVOTEC_UPDMNG).
CREATE TABLE [dbo].[QUAVOTEC_UPDMNG](
	[MNG_CD] [nvarchar](20) NOT NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NULL,
	[LASTUPD_DT] [datetime] NOT NULL DEFAULT (getdate()),
	CONSTRAINT [PK_QUAVOTEC_UPDMNG] PRIMARY KEY CLUSTERED ([MNG_CD] ASC)
) ON [PRIMARY]
