''' <summary>
'''MSR070F030で使用するＳＱＬ
''' </summary>
Public NotInheritable Class sqlMSR070F030

    '---------------------------------------------------------------------------------------
    ' MSR070F030で使用する変数宣言
    '---------------------------------------------------------------------------------------
#Region "Param"

    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"                  '処置名ＩＣＤ９ＣＭコード
    ''' <summary>
    ''' This value is written to i.L_GRP_CD on every LORRIRIA_OPE row joined to a MTW_SEARCH_WORK
    ''' row with the bound host name, so one value covers the whole selection.
    ''' </summary>
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"                    '処置名分類コード（大）
    ''' <summary>
    ''' Like the large group code, this overwrites i.M_GRP_CD for all matched rows in one statement,
    ''' with no per-row value.
    ''' </summary>
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"                    '処置名分類コード（中）
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"            '処置名分類コード（小）
    ''' <summary>
    ''' It is used only by sqlUpdOpeKANRI, where it lands in column MNG_DIV rather than a column of
    ''' the same name, so it needs binding only when that fragment is put into the statement.
    ''' </summary>
    Public Const prmDISEASE_MNG_DIV As String = "@DISEASE_MNG_DIV"      '疾患管理区分
    ''' <summary>
    ''' It is paired with the division in sqlUpdOpeKANRI and written to MNG_NO, so both values are
    ''' needed whenever that fragment is used.
    ''' </summary>
    Public Const prmDISEASE_MNG_NO As String = "@DISEASE_MNG_NO"        '疾患管理項目ＮＯ
    Public Const prmOPE_NM As String = "@OPE_NM"                        '手術名
    ''' <summary>
    ''' It is bound only when sqlUpdOpeSCORE is spliced in at the same marker, and several such
    ''' fragments can sit there side by side because each starts with its own comma.
    ''' </summary>
    Public Const prmSCORE_CD As String = "@SCORE_CD"                    'スコアコード
    ''' <summary>
    ''' The one value serves two roles: sqlUpdOpePREDTAllSet writes it to PRE_OPE_DAYS, and
    ''' sqlUpdOpePRE_Zero uses it to filter on the current PRE_OPE_DAYS, so when both fragments are
    ''' used the same number is both matched and written.
    ''' </summary>
    Public Const prmPRE_OPE_DAYS As String = "@PRE_OPE_DAYS"            '術前日数(条件式、移送用)
    ''' <summary>
    ''' The dual use is the same for AFTER_OPE_DAYS: sqlUpdOpeAFTDTAllSet writes it and
    ''' sqlUpdOpeAFT_Zero matches on it, and the column name AFTER_OPE_DAYS differs from the AFT_
    ''' prefix of the parameter.
    ''' </summary>
    Public Const prmAFT_OPE_DAYS As String = "@AFT_OPE_DAYS"            '術後日数(条件式、移送用)
    Public Const prmPRE_OPE_DAYS_UPD As String = "@PRE_OPE_DAYS_UPD"    '術前日数(インクリメント用)
    ''' <summary>
    ''' It is added to the day count in sqlUpdOpeAFTDTSet, which runs from ISNULL(i.END_DT,
    ''' i.OPE_DT) to h.OUT_HSP_DT. With no END_DT, an operation on the 10th and discharge on the
    ''' 20th give 10 plus this value. sqlUpdOpeAFT_Null checks only OUT_HSP_DT, so a row with both
    ''' END_DT and OPE_DT null still gets null.
    ''' </summary>
    Public Const prmAFT_OPE_DAYS_UPD As String = "@AFT_OPE_DAYS_UPD"    '術後日数(インクリメント用)
    Public Const prmOPE_DOCTOR_DIV As String = "@OPE_DOCTOR_DIV"        '手術関連者区分
    ''' <summary>
    ''' Each inserted row's OPE_DOCTOR_SERIAL_NO is the existing maximum for its patient, history
    ''' and CH plus a ROW_NUMBER within that CH, ordered by work SERIAL_NO. With 2 as the maximum
    ''' and two selected operations in the CH, the new rows get 3 and 4.
    ''' </summary>
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"                  '医師コード

#End Region

    '-------------------------------------------------------------------
    'データ抽出
    '-------------------------------------------------------------------

    ''' <summary>抽出処理で使用</summary>
    Public Const sqlSel_RepSet As String = "@@SQL_REPSET@@"                '随時置換項目
    ''' <summary>
    ''' Both markers are replaced as raw SQL text, not bound as parameters. The WHERE marker sits
    ''' after the HOST_NM condition in sqlUpdOpePREData and sqlUpdOpeAFTData, so its text must
    ''' either start with AND, as the _Null and _Zero fragments do, or be empty. In those two
    ''' statements the SET marker sits straight after SET and before ",i.LASTUPD_DT", so it must
    ''' hold one assignment without a leading comma, such as an AllSet or DTSet fragment; empty text
    ''' there leaves "SET ," behind.
    ''' </summary>
    Public Const sqlSel_RepWhere As String = "@@SQL_REPWHERE@@"            '随時置換項目

    '2016/04/07 MOD BEGIN----------------------------------------------------------
    ''' <summary>更新処理で使用</summary>
    Public Const sqlUpdOpeData As String = " UPDATE i SET    i.ICD9CM_CD                         = @ICD9CM_CD   ,i.L_GRP_CD                          = @L_GRP_CD   ,i.M_GRP_CD                          = @M_GRP_CD   ,i.DIGS3_GRP_CD                      = @DIGS3_GRP_CD@@SQL_REPSET@@   ,i.LASTUPD_DT                        =@LASTUPD_DT   ,i.LASTUPDUSER_CD                    =@LASTUPDUSER_CD  " & _
                                           "FROM MTW_SEARCH_WORK  INNER JOIN LORRIRIA_OPE AS i    ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO   AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO   AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO   AND MTW_SEARCH_WORK.SERIAL_NO        = i.OPE_SERIAL_NO " & _
                                           "WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
    ''' <summary>更新：手術名で使用</summary>
    Public Const sqlUpdOpeNM As String = " ,i.OPE_NM                              = @OPE_NM"
    ''' <summary>更新：スコアコードで使用</summary>
    Public Const sqlUpdOpeSCORE As String = " ,i.SCORE_CD                            = @SCORE_CD"
    ''' <summary>更新：管理番号・項目番号で使用</summary>
    Public Const sqlUpdOpeKANRI As String = " ,i.MNG_DIV                             = @DISEASE_MNG_DIV " & _
                                            ",i.MNG_NO                              = @DISEASE_MNG_NO"

    ' 手術情報の術前日数
    ''' <summary>手術情報：術前日数で使用 / 共通部分</summary>
    Public Const sqlUpdOpePREData As String = " UPDATE i SET@@SQL_REPSET@@   ,i.LASTUPD_DT                       =@LASTUPD_DT   ,i.LASTUPDUSER_CD                   =@LASTUPDUSER_CD " & _
                                           "FROM MTW_SEARCH_WORK  INNER JOIN LORRIRIA_OPE AS i    ON MTW_SEARCH_WORK.PATIENT_NO      = i.PATIENT_NO   AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = i.HSP_HISTORY_NO   AND MTW_SEARCH_WORK.CH_NO           = i.CH_NO   AND MTW_SEARCH_WORK.SERIAL_NO       = i.OPE_SERIAL_NO " & _
                                           " INNER JOIN LORRIRIA_HSP AS h    ON i.PATIENT_NO                    = h.PATIENT_NO   AND i.HSP_HISTORY_NO                = h.HSP_HISTORY_NO " & _
                                           "WHERE MTW_SEARCH_WORK.HOST_NM         = @HOST_NM@@SQL_REPWHERE@@"
    ''' <summary>手術情報：術前日数（一括設定）で使用</summary>
    Public Const sqlUpdOpePREDTAllSet As String = "  i.PRE_OPE_DAYS                         = @PRE_OPE_DAYS"
    ''' <summary>手術情報：術前日数（自動計算）で使用</summary>
    Public Const sqlUpdOpePREDTSet As String = "  i.PRE_OPE_DAYS                         = (DATEDIFF(d , h.HSP_DT , i.OPE_DT)) + @PRE_OPE_DAYS_UPD"
    ''' <summary>手術情報：術前日数（自動計算）で使用</summary>
    Public Const sqlUpdOpePRE_Null As String = "   AND h.HSP_DT IS NOT NULL" & _
                                             "   AND i.OPE_DT IS NOT NULL"

    ''' <summary>手術情報：術前日数_０（一括設定）で使用</summary>
    Public Const sqlUpdOpePRE_Zero As String = "   AND i.PRE_OPE_DAYS                   = @PRE_OPE_DAYS"
    '2016/04/07 MOD END------------------------------------------------------------

    ' 手術情報の術後日数
    ''' <summary>手術情報：術後日数で使用 / 共通部分</summary>
    Public Const sqlUpdOpeAFTData As String = " UPDATE i SET@@SQL_REPSET@@   ,i.LASTUPD_DT                        =@LASTUPD_DT   ,i.LASTUPDUSER_CD                    =@LASTUPDUSER_CD " & _
                                           "FROM MTW_SEARCH_WORK  INNER JOIN LORRIRIA_OPE AS i    ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO   AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO   AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO   AND MTW_SEARCH_WORK.SERIAL_NO        = i.OPE_SERIAL_NO " & _
                                           " INNER JOIN LORRIRIA_HSP AS h    ON i.PATIENT_NO                     = h.PATIENT_NO   AND i.HSP_HISTORY_NO                 = h.HSP_HISTORY_NO " & _
                                           "WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM@@SQL_REPWHERE@@"
    ''' <summary>手術情報：術後日数（一括設定）で使用</summary>
    Public Const sqlUpdOpeAFTDTAllSet As String = "  i.AFTER_OPE_DAYS                        = @AFT_OPE_DAYS"
    ''' <summary>手術情報：術後日数（自動計算）で使用</summary>
    Public Const sqlUpdOpeAFTDTSet As String = "  i.AFTER_OPE_DAYS                        = (DATEDIFF(d , ISNULL(i.END_DT,i.OPE_DT) , h.OUT_HSP_DT)) + @AFT_OPE_DAYS_UPD"
    ''' <summary>手術情報：術後日数（自動計算）で使用</summary>
    Public Const sqlUpdOpeAFT_Null As String = "   AND h.OUT_HSP_DT IS NOT NULL"

    ''' <summary>手術情報：術後日数_０（一括設定）で使用</summary>
    Public Const sqlUpdOpeAFT_Zero As String = "   AND i.AFTER_OPE_DAYS                 = @AFT_OPE_DAYS"

    '-------------------------------------------------------------------
    'データ登録
    '-------------------------------------------------------------------

    ''' <summary>手術関連者テーブルインサート</summary>
    Public Const sqlInsOpeDoc As String = "INSERT INTO LORRIRIA_OPE_DOCTOR(PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO,OPE_DOCTOR_SERIAL_NO,OPE_DOCTOR_DIV,DOCTOR_CD,LASTUPD_DT,LASTUPDUSER_CD ) " & _
                                          " SELECT " & _
                                          "  MTW_SEARCH_WORK.PATIENT_NO" & _
                                          ", MTW_SEARCH_WORK.HSP_HISTORY_NO" & _
                                          ", MTW_SEARCH_WORK.CH_NO" & _
                                          ", MTW_SEARCH_WORK.SERIAL_NO," & _
                                          "( ISNULL((SELECT MAX(OPE_DOCTOR_SERIAL_NO) AS MAX_NO  " & _
                                          "FROM LORRIRIA_OPE_DOCTOR WHERE " & _
                                          "PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO  " & _
                                          " AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO  " & _
                                          " AND CH_NO = MTW_SEARCH_WORK.CH_NO  ),0) + ROW_NUMBER() OVER (PARTITION BY MTW_SEARCH_WORK.PATIENT_NO, MTW_SEARCH_WORK.HSP_HISTORY_NO, MTW_SEARCH_WORK.CH_NO ORDER BY MTW_SEARCH_WORK.SERIAL_NO) ) AS MAXNO,@OPE_DOCTOR_DIV,@DOCTOR_CD,@LASTUPD_DT,@LASTUPDUSER_CD " & _
                                           " FROM MTW_SEARCH_WORK" & _
                                           " INNER JOIN LORRIRIA_OPE AS i   " & _
                                           " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " & _
                                           " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " & _
                                           " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " & _
                                           " AND MTW_SEARCH_WORK.SERIAL_NO        = i.OPE_SERIAL_NO" & _
                                           " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
    ''' <summary>
    ''' sqlInsOpeDoc writes this expression with a row number per CH in place of the final 1. The next OPE_DOCTOR_SERIAL_NO
    ''' is the highest number for the patient, history and CH_NO plus one, or 1 when none exist.
    ''' Numbering runs across all operations of that CH, not per OPE_SERIAL_NO; with 1 and 2
    ''' present the next is 3. The maximum is read before the statement inserts anything, so
    ''' rows added by one statement do not see each other's numbers.
    ''' </summary>
    Private Const sqlInsOpeDocCnt As String = " ISNULL((SELECT MAX(OPE_DOCTOR_SERIAL_NO) AS MAX_NO  " & _
                                          "FROM LORRIRIA_OPE_DOCTOR WHERE " & _
                                          "PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO  " & _
                                          " AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO  " & _
                                          " AND CH_NO = MTW_SEARCH_WORK.CH_NO  ),0) + 1 "

End Class
