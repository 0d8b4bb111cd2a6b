' Holds the SQL text and names used to read, delete and insert LORRIRIA_TEST rows. Each select is
' built on one of two base SELECTs: one returns only the table's own columns, the other adds
' test-division columns from MTM_TEST_DIV. Each select or delete then filters on a widening prefix
' of the key PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO. The patient, history and ch
' selects end with the strORDER_BY marker, which a caller must replace with one of the sqlOrder_By
' strings before running the statement. The prm constants name the bound placeholders, and the itm
' constants name the result columns to read.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic

''' <summary>
''' Query texts and parameter names for LORRIRIA_TEST. The SQL strings spell out each @ placeholder
''' literally instead of using these constants, so every prm value must stay equal to the
''' placeholder it binds to; changing only one side leaves that placeholder unbound.
''' </summary>
Public Class sqlLORRIRIA_TEST
    '   LORRIRIA_TEST (検査テーブル) SQL文
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"                             '患者番号 
    ''' <summary>
    ''' There are twenty-two placeholder names in all, one for each column of sqlInsTest_OneRec, in
    ''' the same order as its VALUES list.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"                     '入院歴番号 
    Public Const prmCH_NO As String = "@CH_NO"                                       '算定番号 
    Public Const prmTEST_SERIAL_NO As String = "@TEST_SERIAL_NO"                     '検査通番 
    Public Const prmTEST_DIV As String = "@TEST_DIV"     '検査区分 
    Public Const prmTEST_NM As String = "@TEST_NM"                     '検査項目名称 
    Public Const prmTEST_DT As String = "@TEST_DT"        '検査日付 
    Public Const prmASST_DIV As String = "@ASST_DIV"           '確定状態区分 
    Public Const prmREMARKS1 As String = "@REMARKS1"            '所見1 
    Public Const prmREMARKS2 As String = "@REMARKS2"            '所見2 
    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"                 'ICD9CMコード 
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"                   'L.中分類コード 
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"                   'M.中分類コード 
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"                 '小分類コード 
    Public Const prmMNG_DIV As String = "@MNG_DIV"                     '管理テーブル区分 
    Public Const prmMNG_NO As String = "@MNG_NO"                       '管理番号 
    Public Const prmSCORE_CD As String = "@SCORE_CD"                   '判断基準項目コード 
    Public Const prmHSP_OPE_CD As String = "@HSP_OPE_CD"                 '手術行為コード 
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"           'データ取込日付 
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"                 '新規登録日付 
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"               '最終更新処理者コード 
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                 '最終更新処理日時 

    ''' <summary>
    ''' These are the same twenty-two names without the @, matching the column list of
    ''' sqlSelect_Test and the first twenty-two columns of sqlSelect_Test_Plus.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"                             '患者番号 
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"                     '入院歴番号 
    Public Const itmCH_NO As String = "CH_NO"                                       '算定番号 
    Public Const itmTEST_SERIAL_NO As String = "TEST_SERIAL_NO"                     '検査通番 
    Public Const itmTEST_DIV As String = "TEST_DIV"     '検査区分 
    Public Const itmTEST_NM As String = "TEST_NM"                     '検査項目名称 
    Public Const itmTEST_DT As String = "TEST_DT"        '検査日付 
    Public Const itmASST_DIV As String = "ASST_DIV"           '確定状態区分 
    Public Const itmREMARKS1 As String = "REMARKS1"            '所見1 
    Public Const itmREMARKS2 As String = "REMARKS2"            '所見2 
    Public Const itmICD9CM_CD As String = "ICD9CM_CD"                 'ICD9CMコード 
    Public Const itmL_GRP_CD As String = "L_GRP_CD"                   'L.中分類コード 
    Public Const itmM_GRP_CD As String = "M_GRP_CD"                   'M.中分類コード 
    Public Const itmDIGS3_GRP_CD As String = "DIGS3_GRP_CD"                 '小分類コード 
    Public Const itmMNG_DIV As String = "MNG_DIV"                     '管理テーブル区分 
    Public Const itmMNG_NO As String = "MNG_NO"                       '管理番号 
    Public Const itmSCORE_CD As String = "SCORE_CD"                   '判断基準項目コード 
    Public Const itmHSP_OPE_CD As String = "HSP_OPE_CD"                 '手術行為コード 
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"           'データ取込日付 
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"                 '新規登録日付 
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"               '最終更新処理者コード 
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"                 '最終更新処理日時 

    ''' <summary>
    ''' These are the aliases sqlSelect_Test_Plus gives to the MTM_TEST_DIV columns. Because that
    ''' table is LEFT JOINed, all four come back NULL for a test whose TEST_DIV has no master row.
    ''' </summary>
    Public Const itmTEST_DIV_NM As String = "TEST_DIV_NM"
    Public Const itmTEST_DIV_RNM As String = "TEST_DIV_RNM"
    Public Const itmTEST_DIV_FIXED_CD As String = "TEST_DIV_FIXED_CD"
    Public Const itmTEST_DIV_DSPORDER As String = "TEST_DIV_DSPORDER"

    ''' <summary>
    ''' This exact text must be found and replaced in the query. If it is left in, the statement
    ''' ends in ORDER BY followed by a comment, or by a trailing comma, and is not valid SQL.
    ''' </summary>
    Public Const strORDER_BY As String = "/* ORDER_BY */"
    ''' <summary>
    ''' This has the same text as sqlOrder_By_NoSort. Within the key columns already fixed by the
    ''' WHERE clause, rows come back in serial-number order only.
    ''' </summary>
    Public Const sqlOrder_By_Default As String = "A.TEST_SERIAL_NO"
    ' MEDS Plus
    Public Const sqlOrder_By_NoSort As String = "A.TEST_SERIAL_NO"
    ''' <summary>
    ''' Rows are sorted by date, then by division display order. For example, two tests on the same
    ''' day whose divisions have DSPORDER 1 and 2 come out DSPORDER 1 first. Ties on both date and
    ''' division fall back to TEST_DIV and then the serial number.
    ''' </summary>
    Public Const sqlOrder_By_Sort As String = "A.TEST_DT, B.DSPORDER, A.TEST_DIV, A.TEST_SERIAL_NO"
    ''' <summary>
    ''' Rows are grouped by division display order first, then dated within each division.
    ''' </summary>
    Public Const sqlOrder_By_SortDivDt As String = "B.DSPORDER, A.TEST_DIV, A.TEST_DT, A.TEST_SERIAL_NO"

    'LORRIRIA_TEST (検査テーブル)
    Public Const sqlSelect_Test As String _
        = "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.TEST_SERIAL_NO, A.TEST_DIV," _
        & " A.TEST_NM, A.TEST_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2," _
        & " A.ICD9CM_CD, A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV," _
        & " A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT," _
        & " A.LASTUPDUSER_CD, A.LASTUPD_DT" _
        & " FROM LORRIRIA_TEST AS A" _
        & " LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD"

    ''' <summary>
    ''' This returns twenty-six columns. The LEFT JOIN keeps tests that have no division row, but a
    ''' test is repeated once for each MTM_TEST_DIV row sharing its TEST_DIV_CD.
    ''' </summary>
    Public Const sqlSelect_Test_Plus As String _
        = "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.TEST_SERIAL_NO, A.TEST_DIV," _
        & " A.TEST_NM, A.TEST_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2," _
        & " A.ICD9CM_CD, A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV," _
        & " A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT," _
        & " A.LASTUPDUSER_CD, A.LASTUPD_DT," _
        & " B.TEST_DIV_NM, B.TEST_DIV_RNM, B.FIXED_CD AS TEST_DIV_FIXED_CD," _
        & " B.DSPORDER AS TEST_DIV_DSPORDER" _
        & " FROM LORRIRIA_TEST AS A" _
        & " LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD"

    ''' <summary>
    ''' The plain select still joins MTM_TEST_DIV, so the B.DSPORDER sort strings are valid here
    ''' too. With sqlOrder_By_Sort, the statement ends ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC,
    ''' A.TEST_DT, B.DSPORDER, A.TEST_DIV, A.TEST_SERIAL_NO, so the newest history and ch come
    ''' first.
    ''' </summary>
    Public Const sqlSelTest_Patient As String _
        = sqlSelect_Test _
        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
        & " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, " & strORDER_BY

    ''' <summary>
    ''' The history is fixed by the WHERE clause, so only CH_NO DESC precedes the substituted order.
    ''' </summary>
    Public Const sqlSelTest_Hsp As String _
        = sqlSelect_Test _
        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " ORDER BY A.CH_NO DESC, " & strORDER_BY

    ''' <summary>
    ''' All three leading key columns are fixed, so the substituted text is the whole ORDER BY list.
    ''' </summary>
    Public Const sqlSelTest_Ch As String _
        = sqlSelect_Test _
        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " AND A.CH_NO = @CH_NO" _
        & " ORDER BY " & strORDER_BY

    ''' <summary>
    ''' This filters on all four key columns and carries neither an ORDER BY nor the marker, so it
    ''' runs without substitution.
    ''' </summary>
    Public Const sqlSelTest_OneRec As String _
        = sqlSelect_Test _
        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " AND A.CH_NO = @CH_NO AND A.TEST_SERIAL_NO = @TEST_SERIAL_NO"

    ' MEDS Plus
    Public Const sqlSelTest_Plus_Patient As String _
        = sqlSelect_Test_Plus _
        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
        & " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, " & strORDER_BY

    ''' <summary>
    ''' This is the history-level form of the Plus patient query, with the same ORDER BY prefix as
    ''' sqlSelTest_Hsp.
    ''' </summary>
    Public Const sqlSelTest_Plus_Hsp As String _
        = sqlSelect_Test_Plus _
        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " ORDER BY A.CH_NO DESC, " & strORDER_BY

    ''' <summary>
    ''' The marker is again the whole ORDER BY list here.
    ''' </summary>
    Public Const sqlSelTest_Plus_Ch As String _
        = sqlSelect_Test_Plus _
        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " AND A.CH_NO = @CH_NO" _
        & " ORDER BY " & strORDER_BY

    ''' <summary>
    ''' Like sqlSelTest_OneRec, this needs no marker replacement.
    ''' </summary>
    Public Const sqlSelTest_Plus_OneRec As String _
        = sqlSelect_Test_Plus _
        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " AND A.CH_NO = @CH_NO AND A.TEST_SERIAL_NO = @TEST_SERIAL_NO"

    ''' <summary>
    ''' The delete statements use the bare table name with no alias. This one removes a patient's
    ''' tests across every hospital history and ch.
    ''' </summary>
    Public Const sqlDelTest_Patient As String _
        = "DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' This narrows the delete to one hospital history and all of its ch numbers.
    ''' </summary>
    Public Const sqlDelTest_Hsp As String _
        = "DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' This narrows the delete to one ch within a history.
    ''' </summary>
    Public Const sqlDelTest_Ch As String _
        = "DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' This delete matches the full key used by sqlSelTest_OneRec.
    ''' </summary>
    Public Const sqlDelTest_OneRec As String _
        = "DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & " AND CH_NO = @CH_NO AND TEST_SERIAL_NO = @TEST_SERIAL_NO"

    ''' <summary>
    ''' All twenty-two placeholders appear, so a caller must bind every prm constant, not just the
    ''' key ones.
    ''' </summary>
    Public Const sqlInsTest_OneRec As String _
        = "INSERT INTO LORRIRIA_TEST" _
        & " ( PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO, TEST_DIV" _
        & ", TEST_NM, TEST_DT, ASST_DIV,REMARKS1, REMARKS2" _
        & ", ICD9CM_CD, L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD, MNG_DIV" _
        & ", MNG_NO, SCORE_CD, HSP_OPE_CD, DATA_CAPTURE_DT, NEW_REG_DT" _
        & ", LASTUPDUSER_CD, LASTUPD_DT)" _
        & " VALUES" _
        & " (@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@TEST_SERIAL_NO,@TEST_DIV" _
        & ",@TEST_NM,@TEST_DT,@ASST_DIV,@REMARKS1,@REMARKS2" _
        & ",@ICD9CM_CD,@L_GRP_CD,@M_GRP_CD,@DIGS3_GRP_CD,@MNG_DIV" _
        & ",@MNG_NO,@SCORE_CD,@HSP_OPE_CD,@DATA_CAPTURE_DT,@NEW_REG_DT" _
        & ",@LASTUPDUSER_CD,@LASTUPD_DT)"


End Class
