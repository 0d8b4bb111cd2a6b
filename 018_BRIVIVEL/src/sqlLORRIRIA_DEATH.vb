Option Strict On
Option Explicit On

''' <summary>登録票-死亡登録情報(LORRIRIA_DEATH)に関するSQL文を管理するクラス</summary>
Public NotInheritable Class sqlLORRIRIA_DEATH

  '2019/05/31 MODIFY START
  ''' <summary>列情報定数(患者ID)</summary> 
  Public Const itmPATIENT_NO As String = "PATIENT_NO"
  ''' <summary>列情報定数(死亡日)</summary> 
  Public Const itmDEATH_DT As String = "DEATH_DT"
  ''' <summary>列情報定数(死亡時間)</summary> 
  Public Const itmDEATH_TIME As String = "DEATH_TIME"
  ''' <summary>列情報定数(死亡時年齢)</summary> 
  Public Const itmDEATH_AGE As String = "DEATH_AGE"
  ''' <summary>列情報定数(死亡__ヶ月)</summary> 
  Public Const itmDEATH_MONTH_AGE As String = "DEATH_MONTH_AGE"
  ''' <summary>列情報定数(死亡__日)</summary> 
  Public Const itmDEATH_DAY_AGE As String = "DEATH_DAY_AGE"
  ''' <summary>列情報定数(病理解剖-チェック)</summary> 
  Public Const itmAUTOPSY_CHK As String = "AUTOPSY_CHK"
  ''' <summary>列情報定数(病理番号)</summary> 
  Public Const itmAUTOPSY_NO As String = "AUTOPSY_NO"
  ''' <summary>列情報定数(死亡区分)</summary> 
  Public Const itmDEATH_DIV As String = "DEATH_DIV"
  ''' <summary>列情報定数(手術後死亡区分)</summary> 
  Public Const itmAFTER_OPE_DEATH_DIV As String = "AFTER_OPE_DEATH_DIV"
  ''' <summary>列情報定数(死亡場所-コード)</summary> 
  Public Const itmDEATH_LCT_CD As String = "DEATH_LCT_CD"
  ''' <summary>列情報定数(死亡場所)</summary> 
  Public Const itmDEATH_LCT As String = "DEATH_LCT"
  ''' <summary>列情報定数(死亡疾患1-コード)</summary> 
  Public Const itmDEATH_DISEASE1_CD As String = "DEATH_DISEASE1_CD"
  ''' <summary>列情報定数(死亡疾患1)</summary> 
  Public Const itmDEATH_DISEASE1 As String = "DEATH_DISEASE1"
  ''' <summary>列情報定数(死亡疾患2-コード)</summary> 
  Public Const itmDEATH_DISEASE2_CD As String = "DEATH_DISEASE2_CD"
  ''' <summary>列情報定数(死亡疾患2)</summary> 
  Public Const itmDEATH_DISEASE2 As String = "DEATH_DISEASE2"
  ''' <summary>列情報定数(死亡備考)</summary> 
  Public Const itmDEATH_REMARKS As String = "DEATH_REMARKS"
  ''' <summary>列情報定数(最終更新者-コード)</summary> 
  Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
  ''' <summary>列情報定数(最終更新日)</summary> 
  Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

  ''' <summary>列情報定数(死亡場所-略称)</summary> 
  Public Const itmDEATH_LCT_NM As String = "DEATH_LCT_NM"
  ''' <summary>列情報定数(死亡場所-正式)</summary> 
  Public Const itmDEATH_LCT_RNM As String = "DEATH_LCT_RNM"
  ''' <summary>列情報定数(死亡場所-管理コード)</summary> 
  Public Const itmDEATH_LCT_FIXED_CD As String = "DEATH_LCT_FIXED_CD"
  ''' <summary>列情報定数(死亡区分-略称)</summary> 
  Public Const itmDEATH_DIV_NM As String = "DEATH_DIV_NM"
  ''' <summary>列情報定数(死亡区分-正式)</summary> 
  Public Const itmDEATH_DIV_RNM As String = "DEATH_DIV_RNM"
  ''' <summary>列情報定数(死亡区分-管理コード)</summary> 
  Public Const itmDEATH_DIV_FIXED_CD As String = "DEATH_DIV_FIXED_CD"
  ''' <summary>列情報定数(手術後-死亡区分-略称)</summary> 
  Public Const itmAFTER_OPE_DEATH_DIV_NM As String = "AFTER_OPE_DEATH_DIV_NM"
  ''' <summary>列情報定数(手術後-死亡区分-正式)</summary> 
  Public Const itmAFTER_OPE_DEATH_DIV_RNM As String = "AFTER_OPE_DEATH_DIV_RNM"
  ''' <summary>列情報定数(手術後-死亡区分-管理コード)</summary> 
  Public Const itmAFTER_OPE_DEATH_DIV_FIXED_CD As String = "AFTER_OPE_DEATH_DIV_FIXED_CD"
  ''' <summary>列情報定数(病理解剖-チェック-略称)</summary> 
  Public Const itmAUTOPSY_CHK_NM As String = "AUTOPSY_CHK_NM"
  '2019/05/31 MODIFY END

  'パラメータ定数

  '2019/05/31 MODIFY START
  ''' <summary>パラメータ定数(患者ID)</summary>
  Public Const prmPATIENT_NO As String = "@PATIENT_NO"
  ''' <summary>パラメータ定数(死亡日)</summary>
  Public Const prmDEATH_DT As String = "@DEATH_DT"
  ''' <summary>パラメータ定数(死亡時間)</summary>
  Public Const prmDEATH_TIME As String = "@DEATH_TIME"
  ''' <summary>パラメータ定数(死亡時年齢)</summary>
  Public Const prmDEATH_AGE As String = "@DEATH_AGE"
  ''' <summary>パラメータ定数(死亡__ヶ月)</summary>
  Public Const prmDEATH_MONTH_AGE As String = "@DEATH_MONTH_AGE"
  ''' <summary>パラメータ定数(死亡__日)</summary>
  Public Const prmDEATH_DAY_AGE As String = "@DEATH_DAY_AGE"
  ''' <summary>パラメータ定数(病理解剖-チェック)</summary>
  Public Const prmAUTOPSY_CHK As String = "@AUTOPSY_CHK"
  ''' <summary>パラメータ定数(病理番号)</summary>
  Public Const prmAUTOPSY_NO As String = "@AUTOPSY_NO"
  ''' <summary>パラメータ定数(死亡区分)</summary>
  Public Const prmDEATH_DIV As String = "@DEATH_DIV"
  ''' <summary>パラメータ定数(手術後死亡区分)</summary>
  Public Const prmAFTER_OPE_DEATH_DIV As String = "@AFTER_OPE_DEATH_DIV"
  ''' <summary>パラメータ定数(死亡場所-コード)</summary>
  Public Const prmDEATH_LCT_CD As String = "@DEATH_LCT_CD"
  ''' <summary>パラメータ定数(死亡場所)</summary>
  Public Const prmDEATH_LCT As String = "@DEATH_LCT"
  ''' <summary>パラメータ定数(死亡疾患1-コード)</summary>
  Public Const prmDEATH_DISEASE1_CD As String = "@DEATH_DISEASE1_CD"
  ''' <summary>パラメータ定数(死亡疾患1)</summary>
  Public Const prmDEATH_DISEASE1 As String = "@DEATH_DISEASE1"
  ''' <summary>パラメータ定数(死亡疾患2-コード)</summary>
  Public Const prmDEATH_DISEASE2_CD As String = "@DEATH_DISEASE2_CD"
  ''' <summary>パラメータ定数(死亡疾患2)</summary>
  Public Const prmDEATH_DISEASE2 As String = "@DEATH_DISEASE2"
  ''' <summary>パラメータ定数(死亡備考)</summary>
  Public Const prmDEATH_REMARKS As String = "@DEATH_REMARKS"
  ''' <summary>パラメータ定数(最終更新者-コード)</summary>
  Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
  ''' <summary>パラメータ定数(最終更新日)</summary>
  Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
  '2019/05/31 MODIFY END

  ''' <summary>指定された列挙型がSqlの一覧に含まれている事を確認する
  ''' 　　　　　パラメータと列情報の生成が、紐付けられていることを確認する時に使用</summary>
  ''' <remarks>新SQL定数列挙体を作成した時、チェック条件としてこのプロシージャーを使用する</remarks>
  Public Enum Enum_SqlNo

    ''' <summary>SQL_NO:0 {sqlNull}</summary>
    sqlNull

    ''' ************************************************************************************************
    ''' <summary>SQL_NO:1 {Select 1レコード(1)}</summary>
    sqlSelDeath_OneRec

    ''' <summary>SQL_NO:2 {メンバーセットアップ Select 1レコード(1)}</summary>
    sqlSelDeath_OneRec_Da

    '2019/05/31 MODIFY START
    ''' <summary>SQL_NO:3 {Select 1レコード(1) 死亡分類追加}</summary>
    sqlSelDeath_Plus_OneRec

    ''' <summary>SQL_NO:4 {メンバーセットアップ Select 1レコード(1) 死亡分類追加}</summary>
    sqlSelDeath_Plus_OneRec_Da
    '2019/05/31 MODIFY END

  End Enum

  '2019/05/31 MODIFY START
  ''' <summary>Select 1レコードSQL (LORRIRIA_DEATH)</summary>
  Public Const sqlSelDeath_OneRec As String = _
 "SELECT PATIENT_NO" & _
 ", DEATH_DT" & _
 ", DEATH_TIME" & _
 ", DEATH_AGE" & _
 ", DEATH_MONTH_AGE" & _
 ", DEATH_DAY_AGE" & _
 ", AUTOPSY_CHK" & _
 ", AUTOPSY_NO" & _
 ", DEATH_DIV" & _
 ", AFTER_OPE_DEATH_DIV" & _
 ", DEATH_LCT_CD" & _
 ", DEATH_LCT" & _
 ", DEATH_DISEASE1_CD" & _
 ", DEATH_DISEASE1" & _
 ", DEATH_DISEASE2_CD" & _
 ", DEATH_DISEASE2" & _
 ", DEATH_REMARKS" & _
 ", LASTUPDUSER_CD" & _
 ", LASTUPD_DT" & _
 " FROM LORRIRIA_DEATH" & _
 " WHERE PATIENT_NO = @PATIENT_NO"

  ''' <summary>Select 1レコードSQL 死亡分類追加(LORRIRIA_DEATH)</summary>
  Public Const sqlSelDeath_Plus_OneRec As String = _
 "SELECT A.PATIENT_NO" & _
 ", A.DEATH_DT" & _
 ", A.DEATH_TIME" & _
 ", A.DEATH_AGE" & _
 ", A.DEATH_MONTH_AGE" & _
 ", A.DEATH_DAY_AGE" & _
 ", A.AUTOPSY_CHK" & _
 ", A.AUTOPSY_NO" & _
 ", A.DEATH_DIV" & _
 ", A.AFTER_OPE_DEATH_DIV" & _
 ", A.DEATH_LCT_CD" & _
 ", A.DEATH_LCT" & _
 ", A.DEATH_DISEASE1_CD" & _
 ", A.DEATH_DISEASE1" & _
 ", A.DEATH_DISEASE2_CD" & _
 ", A.DEATH_DISEASE2" & _
 ", A.DEATH_REMARKS" & _
 ", A.LASTUPDUSER_CD" & _
 ", A.LASTUPD_DT" & _
 ", B.DEATH_LCT_NM" & _
 ", B.DEATH_LCT_RNM" & _
 ", B.FIXED_CD AS DEATH_LCT_FIXED_CD" & _
 ", C.DEATH_DIV_NM" & _
 ", C.DEATH_DIV_RNM" & _
 ", C.FIXED_CD AS DEATH_DIV_FIXED_CD" & _
 ", D.AFTER_OPE_DEATH_DIV_NM" & _
 ", D.AFTER_OPE_DEATH_DIV_RNM" & _
 ", D.FIXED_CD AS AFTER_OPE_DEATH_DIV_FIXED_CD" & _
 ", E.CHK_NM AS AUTOPSY_CHK_NM" & _
 " FROM LORRIRIA_DEATH AS A" & _
 " LEFT JOIN MTM_DEATH_LCT AS B ON A.DEATH_LCT_CD = B.DEATH_LCT_CD" & _
 " LEFT JOIN MTM_DEATH_DIV AS C ON A.DEATH_DIV = C.DEATH_DIV_CD" & _
 " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV AS D ON A.AFTER_OPE_DEATH_DIV = D.AFTER_OPE_DEATH_DIV_CD" & _
 " LEFT JOIN XTM_CHK AS E ON A.AUTOPSY_CHK = E.CHK_CD" & _
 " WHERE A.PATIENT_NO = @PATIENT_NO"
  '2019/05/31 MODIFY END

  ''' <summary>Delete 1レコードSQL (LORRIRIA_DEATH)</summary>
  Public Const sqlDelDeath_OneRec As String = _
         "DELETE FROM LORRIRIA_DEATH" & _
         " WHERE PATIENT_NO = @PATIENT_NO"

  ''' <summary>Insert 1レコードSQL (LORRIRIA_DEATH)</summary>
  Public Const sqlInsDeath_OneRec As String = _
         "INSERT INTO LORRIRIA_DEATH (" & _
         " PATIENT_NO" & _
         ", DEATH_DT" & _
         ", DEATH_TIME" & _
         ", DEATH_AGE" & _
         ", DEATH_MONTH_AGE" & _
         ", DEATH_DAY_AGE" & _
         ", AUTOPSY_CHK" & _
         ", AUTOPSY_NO" & _
         ", DEATH_DIV" & _
         ", AFTER_OPE_DEATH_DIV" & _
         ", DEATH_LCT_CD" & _
         ", DEATH_LCT" & _
         ", DEATH_DISEASE1_CD" & _
         ", DEATH_DISEASE1" & _
         ", DEATH_DISEASE2_CD" & _
         ", DEATH_DISEASE2" & _
         ", DEATH_REMARKS" & _
         ", LASTUPDUSER_CD" & _
         ", LASTUPD_DT" & _
         ")" & _
         " VALUES (" & _
         "@PATIENT_NO" & _
         ",@DEATH_DT" & _
         ",@DEATH_TIME" & _
         ",@DEATH_AGE" & _
         ",@DEATH_MONTH_AGE" & _
         ",@DEATH_DAY_AGE" & _
         ",@AUTOPSY_CHK" & _
         ",@AUTOPSY_NO" & _
         ",@DEATH_DIV" & _
         ",@AFTER_OPE_DEATH_DIV" & _
         ",@DEATH_LCT_CD" & _
         ",@DEATH_LCT" & _
         ",@DEATH_DISEASE1_CD" & _
         ",@DEATH_DISEASE1" & _
         ",@DEATH_DISEASE2_CD" & _
         ",@DEATH_DISEASE2" & _
         ",@DEATH_REMARKS" & _
         ",@LASTUPDUSER_CD" & _
         ",@LASTUPD_DT" & _
         ")"

End Class
