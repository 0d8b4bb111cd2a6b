''' <summary>
''' Column keys and statements for one user's saved searches, always scoped by USER_CD and a search
''' number. MAX over no matching rows still returns one row, with NULL in NO. So a patient with no
''' LORRIRIA_HSP or LORRIRIA_CH rows yields DBNull rather than an empty table. The chart number lookup needs a
''' history number, such as the one sqlSel_HSP returns. sqlSel_Scarch returns the stored SQL_SNT
''' fragments in SERIAL_NO order and skips rows where SQL_SNT is NULL.
''' </summary>
Public NotInheritable Class sqlMSR000F020

#Region "検索結果データテーブル"


#Region "入院情報履歴番号(LORRIRIA_HSP)"
    ''' <summary>最終入院情報履歴番号</summary>
    Public Const itmNO As String = "NO"
#End Region

#Region "生年月日(BIRTH_DT)"
    ''' <summary>生年月日(西暦)</summary>
    Public Const itmBIRTH_DT As String = "BIRTH_DT"
    ''' <summary>生年月日(元号)</summary>
    Public Const itmBIRTH_DT_JP As String = "BIRTH_DT_JP"
#End Region

#Region "病棟(WARD_CD・WARD_RNM)"
    ''' <summary>病棟コード</summary>
    Public Const itmWARD_CD As String = "WARD_CD"
    ''' <summary>病棟名</summary>
    Public Const itmWARD_RNM As String = "WARD_RNM"
    ''' <summary>病棟：表示順序</summary>
    Public Const itmWARD_DSPORDER As String = "WARD_DSPORDER"
#End Region

#Region "担当医(C_STAFF_CD・C_STAFF_NM)"
    ''' <summary>担当医コード</summary>
    Public Const itmC_STAFF_CD As String = "C_STAFF_CD"
    ''' <summary>担当医名</summary>
    Public Const itmC_STAFF_NM As String = "C_STAFF_NM"
    ''' <summary>担当医：表示順序</summary>
    Public Const itmC_STAFF_DSPORDER As String = "C_STAFF_DSPORDER"
#End Region

#Region "主診療科(DEPT_CD・DEPT_RNM)"
    ''' <summary>主診療科コード</summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"
    ''' <summary>主診療科名</summary>
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    ''' <summary>主診療科：表示順序</summary>
    Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
#End Region

#End Region

#Region "入院情報履歴番号(LORRIRIA_HSP)"
    ''' <summary>最終入院情報履歴番号取得 </summary>
    Public Const sqlSel_HSP As String = "SELECT MAX(HSP_HISTORY_NO) AS NO " & _
                                                   " FROM LORRIRIA_HSP" & _
                                                  " WHERE PATIENT_NO = @PATIENT_NO"
#End Region

#Region "カルテ番号(LORRIRIA_CH)"
    ''' <summary>最終カルテ番号取得 </summary>
    Public Const sqlSel_CH As String = "SELECT MAX(CH_NO) AS NO " & _
                                             " FROM LORRIRIA_CH" & _
                                            " WHERE PATIENT_NO = @PATIENT_NO" & _
                                              "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
#End Region

#Region "カスタマイズ検索"
    ''' <summary>カスタム検索のフィルタ用の文字列を取得する</summary>
    Public Const prmTABLE_CD As String = "@TABLE_CD"
    ''' <summary>カスタム検索のフィルタ文字列カラム</summary>
    Public Const itmSQL_SNT As String = "SQL_SNT"
    ''' <summary>SELECT文:カスタム検索フィルタ、項目移送用 </summary>
    Public Const sqlSel_Scarch As String = "SELECT SQL_SNT" & _
                                          " FROM MTT_SEARCH_CND" & _
                                         " WHERE USER_CD   = @USER_CD" & _
                                           "   AND SEARCH_NO = @SEARCH_NO" & _
                                           "   AND TABLE_CD = @TABLE_CD" & _
                                           "   AND SQL_SNT IS NOT NULL" & _
                                         " ORDER BY SERIAL_NO "

    Public Const prmSEARCH_NO_T As String = "@SEARCH_NO_T"

    '-----------------------------------------------------
    'カスタム検索
    '-----------------------------------------------------
    ''' <summary>
    '''   DELETEステートメント
    '''     検索結果テーブルの該当レコード削除
    '''     @USER_CD: ユーザーCD（USER_CD）
    '''     @SEARCH_NO_T: 検索条件番号（SEARCH_NO）
    ''' </summary>
    Public Const sqlDel_SR As String = "DELETE FROM MTT_SEARCH_RESULT " & _
                                 " WHERE USER_CD   = @USER_CD" & _
                                   "   AND SEARCH_NO = @SEARCH_NO_T"

    ''' <summary>
    '''   DELETEステートメント
    '''     検索指定情報テーブル削除
    '''     @USER_CD: ユーザーCD（USER_CD）
    '''     @SEARCH_NO_T: 検索条件番号（SEARCH_NO）
    ''' </summary>
    Public Const sqlDel_SI As String = "DELETE FROM MTT_SEARCH_INFO" & _
                                        " WHERE USER_CD   = @USER_CD" & _
                                          "   AND SEARCH_NO = @SEARCH_NO_T"

    ''' <summary>
    '''   DELETEステートメント
    '''   検索条件テーブル削除。
    '''   @USER_CD: ユーザーCD（USER_CD）
    '''   @SEARCH_NO_T: 検索条件番号（SEARCH_NO）
    ''' </summary>
    Public Const sqlDel_SC As String = "DELETE FROM MTT_SEARCH_CND " & _
                                        " WHERE USER_CD   = @USER_CD" & _
                                          "   AND SEARCH_NO = @SEARCH_NO_T"

    ''' <summary>
    '''   INSERTステートメント
    '''   検索結果テーブル（MTT_SEARCH_RESULT）挿入
    '''     @USER_CD: ユーザーCD（USER_CD）
    '''     @SEARCH_NO_T: 検索条件番号（SEARCH_NO）
    '''     @LASTUPD_DT: 最終更新日
    ''' </summary>
    Public Const sqlIns_SR As String = "INSERT INTO MTT_SEARCH_RESULT" &
                                 " ( USER_CD" &
                                 ",SEARCH_NO" &
                                 ",PATIENT_NO" &
                                 ",HSP_HISTORY_NO" &
                                 ",CH_NO" &
                                 ",SERIAL_NO" &
                                 ",LASTUPDUSER_CD" &
                                 ",LASTUPD_DT" &
                                 ") VALUES (" &
                                    " @USER_CD" &
                                 ",@SEARCH_NO_T" &
                                 ",@PATIENT_NO" &
                                 ",@HSP_HISTORY_NO" &
                                 ",@CH_NO" &
                                 ",@SERIAL_NO" &
                                 ",@LASTUPDUSER_CD" &
                                 ",@LASTUPD_DT" &
                                 ")"

    ''' <summary>
    '''Copy:新規SEARCH_NO発行 
    '''     検索指定情報テーブル（MTT_SEARCH_INFO）を挿入
    '''     @USER_CD: ユーザーCD（USER_CD） 
    '''     @SEARCH_NO: コピー元検索条件番号（SEARCH_NO）
    '''     @SEARCH_NO_T: 新規検索条件番号
    '''     @LASTUPD_DT:最終更新日
    '''</summary>
    Public Const sqlINS_SI As String = "INSERT INTO MTT_SEARCH_INFO" & _
                                   " ( USER_CD" & _
                                   ",SEARCH_NO" & _
                                   ",START_DT" & _
                                   ",END_DT" & _
                                   ",PATIENT_NUM" & _
                                   ",HSP_HISTORY_NUM" & _
                                   ",CH_NUM" & _
                                   ",MAIN_TABLE_CD" & _
                                   ",CND_NM" & _
                                   ",CTRL_CD" & _
                                   ",TITLE" & _
                                   ",EXPLANATION" & _
                                   ",LASTUPDUSER_CD" & _
                                   ",LASTUPD_DT" & _
                                   ")" & _
                           " SELECT " & _
                               " USER_CD" & _
                                 ",@SEARCH_NO_T AS SEARCH_NO" & _
                                 ",START_DT" & _
                                 ",END_DT" & _
                                 ",PATIENT_NUM" & _
                                 ",HSP_HISTORY_NUM" & _
                                 ",CH_NUM" & _
                                 ",MAIN_TABLE_CD" & _
                                 ",CND_NM" & _
                                 ",CTRL_CD" & _
                                 ",TITLE" & _
                                 ",EXPLANATION" & _
                                 ",LASTUPDUSER_CD" & _
                                 ",@LASTUPD_DT" & _
                             " FROM MTT_SEARCH_INFO AS w" & _
                            " WHERE w.USER_CD=@USER_CD" & _
                              "   AND w.SEARCH_NO=@SEARCH_NO"

    ''' <summary>
    '''   INSERTステートメント
    '''   検索条件テーブル（MTT_SEARCH_CND）挿入
    '''       @USER_CD: ユーザーCD（USER_CD）
    '''       @SEARCH_NO: コピー元検索条件番号（SEARCH_NO）
    '''       @SEARCH_NO_T: 新規検索条件番号
    '''       @LASTUPD_DT:最終更新日
    ''' </summary>
    Public Const sqlIns_SC As String = "INSERT INTO MTT_SEARCH_CND" & _
                                   " ( USER_CD" & _
                                   ",SEARCH_NO" & _
                                   ",SERIAL_NO" & _
                                   ",TABLE_CD" & _
                                   ",SQL_SNT" & _
                                   ",TAB_NM" & _
                                   ",ITEM_NM" & _
                                   ",SQL_NM" & _
                                   ",SQL_PLUS_NM" & _
                                   ",LASTUPDUSER_CD" & _
                                   ",LASTUPD_DT" & _
                                   ")" & _
                           " SELECT " & _
                               " USER_CD" & _
                                 ",@SEARCH_NO_T AS SEARCH_NO" & _
                                 ",SERIAL_NO" & _
                                 ",TABLE_CD" & _
                                 ",SQL_SNT" & _
                                 ",TAB_NM" & _
                                 ",ITEM_NM" & _
                                 ",SQL_NM" & _
                                 ",SQL_PLUS_NM" & _
                                 ",LASTUPDUSER_CD" & _
                                 ",@LASTUPD_DT" & _
                             " FROM MTT_SEARCH_CND AS w" & _
                            " WHERE w.USER_CD=@USER_CD" & _
                              "   AND w.SEARCH_NO=@SEARCH_NO"

#End Region

End Class
