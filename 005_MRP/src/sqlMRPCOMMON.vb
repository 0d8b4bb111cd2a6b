''' <summary>
''' Collects constants shared by the MRP SQL classes: column names (itm), parameter names (prm),
''' quoted literals, and fragments meant to be joined around a column expression. It also holds two
''' queries on MTM_LENDITEM.
''' </summary>
Public NotInheritable Class sqlMRPCOMMON
    Public Const CST_ENV_AGE_IN As String = "'1'"    '計算開始年齢

    ''' <summary>
    ''' These already carry SQL quotes and are for inline SQL text, not for parameter values.
    ''' </summary>
    Public Const CST_EXCEL_DATE_MIN_2 As String = "'1900/1/1'"
    Public Const CST_EXCEL_DATE_MIN_1 As String = "'1900/3/1'"

    ''' <summary>
    ''' Joined as CST_CNV_EXCEL_ST &amp; "c.START_DT" &amp; CST_CNV_EXCEL_ED, it becomes "
    ''' RTRIM(CONVERT(char, c.START_DT , 111)) ". SQL Server style 111 gives yyyy/mm/dd, and RTRIM
    ''' removes the char padding.
    ''' </summary>
    Public Const CST_CNV_EXCEL_ST As String = " RTRIM(CONVERT(char, "
    Public Const CST_CNV_EXCEL_ED As String = " , 111)) "


    ''' <summary>
    ''' These must match result column names exactly, for example PATIENT_NO in
    ''' MTW_SEARCH_INSPECT_ITEM.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"  '患者ID
    Public Const itmHSP_NO As String = "HSP_HISTORY_NO"  '履歴No
    Public Const itmCH_NO As String = "CH_NO"            'CH/CONO
    Public Const itmSERIAL_NO As String = "SERIAL_NO"  '連番
    Public Const itmSELECTED As String = "SELECTED"   ' チェックOn/Off

    Public Const itmITEM_CD As String = "ITEM_CD"
    Public Const itmITEM_RNM As String = "ITEM_RNM"
    Public Const itmITEM_NM As String = "ITEM_NM"


    Public Const prmPATIENT_NO As String = "@PATIENT_NO"  '患者ID
    Public Const prmHSP_NO As String = "@HSP_HISTORY_NO"  '履歴No
    Public Const prmCH_NO As String = "@CH_NO"            'CH/CONO
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"    '連番
    Public Const prmUSER_CD As String = "@USER_CD"        'ユーザーCD

    Public Const prmSEARCH_NO As String = "@SEARCH_NO"    '登録No
    Public Const prmHOST_NM As String = "@HOST_NM" 'ホスト名
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT" '更新日時
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD" '処理者

    Public Const prmFLG_ON As String = "@FLG_ON"    'フラグON
    Public Const prmDSPORDER As String = "@DSPORDER"    'ソートフラグ

    ''' <summary>
    ''' sqlMRP180R000.sqlUpd uses the value '1' to choose start ages over end ages.
    ''' </summary>
    Public Const prmENV_AGE As String = "@ENV_AGE"     '計算開始年齢フラグ
    Public Const prmFIXED_CD As String = "@FIXED_CD"   'その他固定項目CD

    Public Const prmLENDITEM_M As String = "@LENDITEM_M"   '中分類
    Public Const prmLENDITEM_S As String = "@LENDITEM_S"   '小分類
    Public Const prmLENDITEM_1 As String = "@LENDITEM_1"   '検査項目１
    Public Const prmLENDITEM_2 As String = "@LENDITEM_2"   '検査項目２
    Public Const prmLENDITEM_3 As String = "@LENDITEM_3"   '検査項目３
    Public Const prmLENDUNIT_VALC As String = "@LENDUNIT_VALC"   '検査単位
    Public Const prmLENDUNIT_VALH As String = "@LENDUNIT_VALH"   '高値
    Public Const prmLENDUNIT_VALB As String = "@LENDUNIT_VALB"   '境界域
    Public Const prmLENDUNIT_M As String = "@LENDUNIT_M"   '単位中分類
    Public Const prmLENDUNIT_S As String = "@LENDUNIT_S"   '単位小分類
    Public Const prmLENDUNIT_1 As String = "@LENDUNIT_1"   '単位１
    Public Const prmLENDUNIT_2 As String = "@LENDUNIT_2"   '単位２
    Public Const prmLENDUNIT_3 As String = "@LENDUNIT_3"   '単位３

    ''' <summary>
    ''' These four parameters feed the CASE built from sqlCHK_NM_S and sqlCHK_NM_E.
    ''' </summary>
    Public Const prmCHK_CD_ON As String = "@CHK_CD_ON"    '旧法「拘束」判定用CD
    Public Const prmCHK_CD_OFF As String = "@CHK_CD_OFF"    '旧法「拘束」判定用 該当外CD
    Public Const prmCHK_NM_ON As String = "@CHK_NM_ON"    '旧法「拘束」名
    Public Const prmCHK_NM_OFF As String = "@CHK_NM_OFF"    '旧法「拘束」該当外名

    Public Const prmFLG_CD_ON As String = "@FLG_CD_ON"    'フラグ判定用CD
    Public Const prmFLG_NM_ON As String = "@FLG_NM_ON"    'フラグ名

    Public Const sqlCHK_NM_S As String = "CASE "
    Public Const sqlCHK_NM_E As String = " WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS "

    Public Const sqlFLG_NM_S As String = "CASE "
    Public Const sqlFLG_NM_E As String = " WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS "


    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"    '検査項目CD
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"    '検査項目CD
    Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"    '検査項目略名
    ''' <summary>
    ''' The name differs from the constant: the column is UNIT_CD, matching the select lists below.
    ''' </summary>
    Public Const itmLENDUNIT_CD As String = "UNIT_CD"         '単位CD

    ''' <summary>
    ''' Returns at most one UNIT_CD, and no row when the code is not in the master.
    ''' </summary>
    Public Const sqlSel_MTM_LENDITEM As String = "SELECT TOP 1 UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_CD = @LENDITEM_CD"
    ''' <summary>
    ''' Rows with an empty or NULL LENDITEM_NM are excluded, and the columns line up with
    ''' itmLENDITEM_CD, itmLENDUNIT_CD and itmLENDITEM_RNM.
    ''' </summary>
    Public Const sqlSelAll_MTM_LENDITEM As String = "SELECT LENDITEM_CD,UNIT_CD,LENDITEM_RNM FROM MTM_LENDITEM WHERE LENDITEM_NM <> ''"
End Class
