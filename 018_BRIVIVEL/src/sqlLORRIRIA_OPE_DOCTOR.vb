Imports System.Data.SqlClient

''' <summary>
''' Holds, as constants, the SQL text, parameter names and column names for reading and writing rows
''' of the LORRIRIA_OPE_DOCTOR table, keyed by PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO and
''' OPE_DOCTOR_SERIAL_NO. The SELECT and DELETE statements narrow by the leading part of that key,
''' and each SELECT also has a form that LEFT JOINs XTM_STAFF on DOCTOR_CD, returning STAFF_NM as
''' DOCTOR_NM, or null when no staff row matches. Callers bind values under the prm names, which
''' match the @ placeholders, and read results by the itm names. Only the joined queries return the
''' DOCTOR_NM column.
''' </summary>
Public Class sqlLORRIRIA_OPE_DOCTOR


   '''==========================================================================
   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmPATIENT_NO As String = "@PATIENT_NO"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmCH_NO As String = "@CH_NO"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmOPE_SERIAL_NO As String = "@OPE_SERIAL_NO"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmOPE_DOCTOR_SERIAL_NO As String = "@OPE_DOCTOR_SERIAL_NO"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmOPE_DOCTOR_DIV As String = "@OPE_DOCTOR_DIV"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"

   '''<summary>パラメータＤＢ名称</summary>
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"


   '''<summary>項目ＤＢ名称</summary>
   Public Const itmPATIENT_NO As String = "PATIENT_NO"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmCH_NO As String = "CH_NO"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmOPE_SERIAL_NO As String = "OPE_SERIAL_NO"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmOPE_DOCTOR_SERIAL_NO As String = "OPE_DOCTOR_SERIAL_NO"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmOPE_DOCTOR_DIV As String = "OPE_DOCTOR_DIV"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmDOCTOR_CD As String = "DOCTOR_CD"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"

   '''<summary>項目ＤＢ名称</summary>
   Public Const itmLASTUPD_DT As String = "LASTUPD_DT"


   '''<summary>項目ＤＢ名称</summary>
   Public Const itmDOCTOR_NM As String = "DOCTOR_NM"

   '''==========================================================================
   '''<summary>
   '''   全件取得ＳＥＬＥＣＴ文
   '''</summary>
   Public Const sqlSelect_OpeDoctor As String = "SELECT " &
                                                       "PATIENT_NO, " &
                                                       "HSP_HISTORY_NO, " &
                                                       "CH_NO, " &
                                                       "OPE_SERIAL_NO, " &
                                                       "OPE_DOCTOR_SERIAL_NO, " &
                                                       "OPE_DOCTOR_DIV, " &
                                                       "DOCTOR_CD, " &
                                                       "LASTUPDUSER_CD, " &
                                                       "LASTUPD_DT " &
                                                "FROM LORRIRIA_OPE_DOCTOR"

   '''==========================================================================
   '''<summary>
   '''   全件取得ＳＥＬＥＣＴ文(ドクター名称結合）
   '''</summary>
   Public Const sqlSelect_OpeDoctor_Plus As String = "SELECT " &
                                                         "A.PATIENT_NO, " &
                                                         "A.HSP_HISTORY_NO, " &
                                                         "A.CH_NO, " &
                                                         "A.OPE_SERIAL_NO, " &
                                                         "A.OPE_DOCTOR_SERIAL_NO, " &
                                                         "A.OPE_DOCTOR_DIV, " &
                                                         "A.DOCTOR_CD, " &
                                                         "A.LASTUPDUSER_CD, " &
                                                         "A.LASTUPD_DT, " &
                                                         "B.STAFF_NM AS DOCTOR_NM " &
                                                   "FROM LORRIRIA_OPE_DOCTOR AS A " &
                                                   "LEFT JOIN XTM_STAFF AS B ON " &
                                                   "A.DOCTOR_CD = B.STAFF_CD"

   '''==========================================================================
   '''<summary>
   '''   チャート番号一致レコード 取得ＳＥＬＥＣＴ文
   '''</summary>
   Public Const sqlSelOpeDoctor_Ch As String = "SELECT " &
                                                "PATIENT_NO, " &
                                                "HSP_HISTORY_NO, " &
                                                "CH_NO, " &
                                                "OPE_SERIAL_NO, " &
                                                "OPE_DOCTOR_SERIAL_NO, " &
                                                "OPE_DOCTOR_DIV, " &
                                                "DOCTOR_CD, " &
                                                "LASTUPDUSER_CD, " &
                                                "LASTUPD_DT " &
                                                "FROM LORRIRIA_OPE_DOCTOR " &
                                                "WHERE " &
                                                "PATIENT_NO = @PATIENT_NO AND " &
                                                "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                "CH_NO = @CH_NO " &
                                                "ORDER BY OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   オペシリアル一致レコード 取得ＳＥＬＥＣＴ文
   '''</summary>
   Public Const sqlSelOpeDoctor_Serial As String = "SELECT " &
                                                   "PATIENT_NO, " &
                                                   "HSP_HISTORY_NO, " &
                                                   "CH_NO, " &
                                                   "OPE_SERIAL_NO, " &
                                                   "OPE_DOCTOR_SERIAL_NO, " &
                                                   "OPE_DOCTOR_DIV, " &
                                                   "DOCTOR_CD, " &
                                                   "LASTUPDUSER_CD, " &
                                                   "LASTUPD_DT " &
                                                   "FROM LORRIRIA_OPE_DOCTOR " &
                                                   "WHERE " &
                                                   "PATIENT_NO = @PATIENT_NO AND " &
                                                   "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                   "CH_NO = @CH_NO AND " &
                                                   "OPE_SERIAL_NO = @OPE_SERIAL_NO " &
                                                   "ORDER BY OPE_DOCTOR_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   １レコード 取得ＳＥＬＥＣＴ文
   '''</summary>
   Public Const sqlSelOpeDoctor_OneRec As String = "SELECT " &
                                                   "PATIENT_NO, " &
                                                   "HSP_HISTORY_NO, " &
                                                   "CH_NO, " &
                                                   "OPE_SERIAL_NO, " &
                                                   "OPE_DOCTOR_SERIAL_NO, " &
                                                   "OPE_DOCTOR_DIV, " &
                                                   "DOCTOR_CD, " &
                                                   "LASTUPDUSER_CD, " &
                                                   "LASTUPD_DT " &
                                                   "FROM LORRIRIA_OPE_DOCTOR " &
                                                   "WHERE " &
                                                   "PATIENT_NO = @PATIENT_NO AND " &
                                                   "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                   "CH_NO = @CH_NO AND " &
                                                   "OPE_SERIAL_NO = @OPE_SERIAL_NO AND " &
                                                   "OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   チャート番号一致レコード 取得ＳＥＬＥＣＴ文(ドクター名称結合）
   '''</summary>
   Public Const sqlSelOpeDoctor_Plus_Ch As String = "SELECT " &
                                                    "A.PATIENT_NO, " &
                                                    "A.HSP_HISTORY_NO, " &
                                                    "A.CH_NO, " &
                                                    "A.OPE_SERIAL_NO, " &
                                                    "A.OPE_DOCTOR_SERIAL_NO, " &
                                                    "A.OPE_DOCTOR_DIV, " &
                                                    "A.DOCTOR_CD, " &
                                                    "A.LASTUPDUSER_CD, " &
                                                    "A.LASTUPD_DT, " &
                                                    "B.STAFF_NM AS DOCTOR_NM " &
                                                   "FROM LORRIRIA_OPE_DOCTOR AS A " &
                                                   "LEFT JOIN XTM_STAFF AS B ON " &
                                                   "A.DOCTOR_CD = B.STAFF_CD " &
                                                   "WHERE " &
                                                   "A.PATIENT_NO = @PATIENT_NO AND " &
                                                   "A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                   "A.CH_NO = @CH_NO " &
                                                   "ORDER BY A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   オペシリアル一致レコード 取得ＳＥＬＥＣＴ文(ドクター名称結合）
   '''</summary>
   Public Const sqlSelOpeDoctor_Plus_Serial As String = "SELECT " &
                                                   "A.PATIENT_NO, " &
                                                   "A.HSP_HISTORY_NO, " &
                                                   "A.CH_NO, " &
                                                   "A.OPE_SERIAL_NO, " &
                                                   "A.OPE_DOCTOR_SERIAL_NO, " &
                                                   "A.OPE_DOCTOR_DIV, " &
                                                   "A.DOCTOR_CD, " &
                                                   "A.LASTUPDUSER_CD, " &
                                                   "A.LASTUPD_DT, " &
                                                   "B.STAFF_NM AS DOCTOR_NM " &
                                                   "FROM LORRIRIA_OPE_DOCTOR AS A " &
                                                   "LEFT JOIN XTM_STAFF AS B ON " &
                                                   "A.DOCTOR_CD = B.STAFF_CD " &
                                                   "WHERE " &
                                                   "A.PATIENT_NO = @PATIENT_NO AND " &
                                                   "A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                   "A.CH_NO = @CH_NO AND " &
                                                   "A.OPE_SERIAL_NO = @OPE_SERIAL_NO " &
                                                   "ORDER BY A.OPE_DOCTOR_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   １レコード 取得ＳＥＬＥＣＴ文(ドクター名称結合）
   '''</summary>
   Public Const sqlSelOpeDoctor_Plus_OneRec As String = "SELECT " &
                                                   "A.PATIENT_NO, " &
                                                   "A.HSP_HISTORY_NO, " &
                                                   "A.CH_NO, " &
                                                   "A.OPE_SERIAL_NO, " &
                                                   "A.OPE_DOCTOR_SERIAL_NO, " &
                                                   "A.OPE_DOCTOR_DIV, " &
                                                   "A.DOCTOR_CD, " &
                                                   "A.LASTUPDUSER_CD, " &
                                                   "A.LASTUPD_DT, " &
                                                   "B.STAFF_NM AS DOCTOR_NM " &
                                                   "FROM LORRIRIA_OPE_DOCTOR AS A " &
                                                   "LEFT JOIN XTM_STAFF AS B ON " &
                                                   "A.DOCTOR_CD = B.STAFF_CD " &
                                                   "WHERE " &
                                                   "A.PATIENT_NO = @PATIENT_NO AND " &
                                                   "A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                   "A.CH_NO = @CH_NO AND " &
                                                   "A.OPE_SERIAL_NO = @OPE_SERIAL_NO AND " &
                                                   "A.OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   全件削除文（PATIENT_NOキー）
   '''</summary>
   Public Const sqlDelOpeDoctor_Patient As String = "DELETE FROM LORRIRIA_OPE_DOCTOR " &
                                                    "WHERE " &
                                                    "PATIENT_NO = @PATIENT_NO"

   '''==========================================================================
   '''<summary>
   '''   入院履歴削除文（PATIENT_NO, HSP_HISTORY_NOキー）
   '''</summary>
   Public Const sqlDelOpeDoctor_Hsp As String = "DELETE FROM LORRIRIA_OPE_DOCTOR " &
                                                    "WHERE " &
                                                    "PATIENT_NO = @PATIENT_NO AND " &
                                                    "HSP_HISTORY_NO = @HSP_HISTORY_NO"

   '''==========================================================================
   '''<summary>
   '''   チャート番号削除文（PATIENT_NO, HSP_HISTORY_NO, CH_NOキー）
   '''</summary>
   Public Const sqlDelOpeDoctor_Ch As String = "DELETE FROM LORRIRIA_OPE_DOCTOR " &
                                                "WHERE " &
                                                "PATIENT_NO = @PATIENT_NO AND " &
                                                "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                "CH_NO = @CH_NO"

   '''==========================================================================
   '''<summary>
   '''   オペシリアル削除文（PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO）
   '''</summary>
   Public Const sqlDelOpeDoctor_Serial As String = "DELETE FROM LORRIRIA_OPE_DOCTOR " &
                                                "WHERE " &
                                                "PATIENT_NO = @PATIENT_NO AND " &
                                                "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                "CH_NO = @CH_NO AND " &
                                                "OPE_SERIAL_NO = @OPE_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   １レコード削除文（PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO,
   '''                      OPE_DOCTOR_SERIAL_NO）
   '''</summary>
   Public Const sqlDelOpeDoctor_OneRec As String = "DELETE FROM LORRIRIA_OPE_DOCTOR " &
                                                "WHERE " &
                                                "PATIENT_NO = @PATIENT_NO AND " &
                                                "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " &
                                                "CH_NO = @CH_NO AND " &
                                                "OPE_SERIAL_NO = @OPE_SERIAL_NO AND " &
                                                "OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO"

   '''==========================================================================
   '''<summary>
   '''   １レコード挿入文
   '''</summary>
   Public Const sqlInsOpeDoctor_OneRec As String = "INSERT INTO LORRIRIA_OPE_DOCTOR ( " &
                                                   "PATIENT_NO, " &
                                                   "HSP_HISTORY_NO, " &
                                                   "CH_NO, " &
                                                   "OPE_SERIAL_NO, " &
                                                   "OPE_DOCTOR_SERIAL_NO, " &
                                                   "OPE_DOCTOR_DIV, " &
                                                   "DOCTOR_CD, " &
                                                   "LASTUPDUSER_CD, " &
                                                   "LASTUPD_DT) " &
                                                   "VALUES (" &
                                                   "@PATIENT_NO," &
                                                   "@HSP_HISTORY_NO," &
                                                   "@CH_NO," &
                                                   "@OPE_SERIAL_NO," &
                                                   "@OPE_DOCTOR_SERIAL_NO," &
                                                   "@OPE_DOCTOR_DIV," &
                                                   "@DOCTOR_CD," &
                                                   "@LASTUPDUSER_CD," &
                                                   "@LASTUPD_DT)"

End Class
