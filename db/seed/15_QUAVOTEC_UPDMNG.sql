-- Lock rows of QUAVOTEC_UPDMNG (018_BRIVIVEL clsQUAVOTEC_UPDMNG.chkUpdMng locks the row WITH(UPDLOCK,ROWLOCK,NOWAIT)):
-- one per Enum_UpdMngCd member, MNG_CD = the member's value as two digits. SLIP_CD (slip numbering: BRIVIVEL080F030, ZALVANO010F010) = '00'.
INSERT INTO QUAVOTEC_UPDMNG (MNG_CD,LASTUPDUSER_CD) VALUES ('00','ZZZZ')
