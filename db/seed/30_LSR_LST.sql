-- 013_LSR: the lending search screen LSR010F010 (menu icon TELREMEX clsBmp l_LSR010F010 = 24), product 3 (貸出管理); it opens
-- the result lists LSR010F060 / LSR010F080. LST010F010 (statistics) is already in 04_XTM_FUNCTION.sql.
IF NOT EXISTS (SELECT * FROM [dbo].[XTM_FUNCTION] WHERE [FNC_CD] = 'LSR010F010') INSERT INTO [dbo].[XTM_FUNCTION] ([FNC_NO],[FNC_CD],[FNC_NM],[PRD_NO],[ICON_ID],[DLL_CD],[DSPORDER],[LASTUPDUSER_CD]) VALUES (32,'LSR010F010','検索''CRLF''（貸出管理）',3,24,'LSR',32,'ZZZZ')
-- LTM_LENDFREEITEM holds the one row of lending free-item titles (012_LMS LMS100 only updates it); the lending list
-- LSR010F080 reads it at start, and LMS070F010 lists the lending combos 1 and 2 whose titles are set.
IF NOT EXISTS (SELECT * FROM [dbo].[LTM_LENDFREEITEM]) INSERT INTO [dbo].[LTM_LENDFREEITEM] ([LENDCMB1TITLE_NM],[LENDCMB1TITLE_RNM],[LENDCMB2TITLE_NM],[LENDCMB2TITLE_RNM],[LASTUPDUSER_CD]) VALUES (N'貸出コンボ１',N'コンボ１',N'貸出コンボ２',N'コンボ２','ZZZZ')
