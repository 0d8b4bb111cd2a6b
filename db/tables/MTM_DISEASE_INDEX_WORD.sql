-- MTM_DISEASE_INDEX_WORD: columns, types, lengths and key from 004_VELRAVEL MTM_DISEASE_INDEX_WORDDataSet (typed DataSet), the table VELRAVEL's migration writes.
CREATE TABLE [dbo].[MTM_DISEASE_INDEX_WORD](
	[INDEX_WORD] [nvarchar](50) NULL,
	[SPT_WORD_CD] [nvarchar](4) NULL,
	[DISEASE_MDFR_DIV] [nvarchar](1) NULL,
	[KNM_KANJI_DIV] [nvarchar](1) NULL,
	[SYNONYM_DIV] [nvarchar](1) NULL,
	[DIFFERENT_LETTER_DIV] [nvarchar](1) NULL,
	[VERSION1_ADOPTION_DEP_DIV] [nvarchar](1) NULL,
	[WORD_DIV] [nvarchar](1) NULL,
	[ABBREVIATION_DIV] [nvarchar](1) NULL,
	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL,
	[LASTUPD_DT] [datetime] NOT NULL
) ON [PRIMARY]
