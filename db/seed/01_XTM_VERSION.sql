-- XTM_VERSION: the version the code expects, 4.22.0.0 (006_ZALROREN's newest script sqlVer4_22_0_0 writes it the same way;
-- 009_BT4MENU compares it with its assembly version).
INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES('1',4,22,0,0,NULL,'ZZZZ',GETDATE())
