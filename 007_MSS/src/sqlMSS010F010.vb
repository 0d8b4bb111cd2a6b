' Holds the SQL text for a numbered set of record searches over the LORRIRIA, QUAVOTEC and MTM
' tables, as compile-time string constants with no executable members. Each search is built from
' one private FROM/WHERE fragment. That fragment is appended both to a COUNT query returning the
' column CNT and to an INSERT ... SELECT that copies the matching keys into MTT_SEARCH_RESULT, so
' the count and the inserted rows share one filter. Every insert stamps its rows with @USER_CD and
' @SEARCH_NO, and sqlDel_MTT_SEARCH_RESULT removes rows by that same pair. The inserts remove
' nothing themselves, so repeating one for the same pair without the delete first adds a second
' copy of each row.
Option Strict On
Option Explicit On


''' <summary>
''' All members are Const, so they are shared and fixed at compile time, and callers read them
''' through the class name without creating an instance. Every fragment and query piece starts with
''' a space, which stops words from fusing when pieces are concatenated, for example CNT and FROM
''' becoming CNTFROM.
''' </summary>
Public Class sqlMSS010F010

    #Region "定数定義"

    #Region "Item定数"
    ''' <summary>
    ''' Alias given to the count in every sqlSel_ query of the numbered searches, so a caller reads
    ''' the count under this one name whichever search ran.
    ''' </summary>
    Public Const itmCNT As String = "CNT"                 '検索件数 
    ''' <summary>
    ''' Name of the single column returned by sqlSel_MTM_LENDITEM.
    ''' </summary>
    Public Const itmUNIT_CD As String = "UNIT_CD"         '単位CD   
    #End Region

    #Region "Parameter定数"

    ''' <summary>
    ''' Exact-date match for searches 1, 2 and 3, against HSP_DT, OUT_HSP_DT and DEATH_DT
    ''' respectively. An equality test matches only values identical to the parameter, so a time
    ''' part on either side must match as well.
    ''' </summary>
    Public Const prmBASIC_DT1 As String = "@BASIC_DT1"                     '基準日付１
    ''' <summary>
    ''' Used only by search 5, where only the month and day of this value take part in the
    ''' comparison.
    ''' </summary>
    Public Const prmBASIC_DT2 As String = "@BASIC_DT2"                     '基準日付２
    Public Const prmBASIC_DT3_FROM As String = "@BASIC_DT3_FROM"           '基準日付３_Fromで用いる
    ''' <summary>
    ''' Upper bound of the same window, and a row dated exactly on it is included. If the compared
    ''' columns carry a time of day and this bound is midnight, rows later on that last day fall
    ''' outside the window.
    ''' </summary>
    Public Const prmBASIC_DT3_TO As String = "@BASIC_DT3_TO"               '基準日付３_Toで用いる
    ''' <summary>
    ''' Exact-date match for searches 14, 15 and 18 to 22, each compared against a different date
    ''' column.
    ''' </summary>
    Public Const prmBASIC_DT4 As String = "@BASIC_DT4"                     '基準日付４
    ''' <summary>
    ''' Bound twice in every insert, once as USER_CD and once as LASTUPDUSER_CD, and bound again by
    ''' the delete to select the rows to clear.
    ''' </summary>
    Public Const prmUSER_CD As String = "@USER_CD"                         'ユーザーＣＤ
    Public Const prmSEARCH_NO As String = "@SEARCH_NO"                     '検索番号
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"                   '患者番号      
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"           '入院履歴番号
    Public Const prmCH_NO As String = "@CH_NO"                             'がん情報番号
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"                     'シリアルNo    
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"           '最終更新ユーザーCD
    ''' <summary>
    ''' Every insert writes this caller-supplied value into LASTUPD_DT rather than reading the
    ''' server clock, so all rows written by one insert share a single timestamp.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                   '最終更新日時
    ''' <summary>
    ''' Search 3 compares this with MTM_OUT_HSP_OUTCOME.FIXED_CD, reached through the
    ''' OUT_HSP_OUTCOME_CD of the joined LORRIRIA_HSP row.
    ''' </summary>
    Public Const prmFIXED_CD As String = "@FIXED_CD"                       '固定長コード
    ''' <summary>
    ''' Searches 12 and 13 exclude rows that have this FIXED_CD1 value, while search 14 keeps only
    ''' rows that have it.
    ''' </summary>
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"                     '０１固定長コード１
    ''' <summary>
    ''' Second excluded FIXED_CD1 value, used only in search 12.
    ''' </summary>
    Public Const prmFIXED_CD1_2 As String = "@FIXED_CD1_2"                 '０１固定長コード１_2
    ''' <summary>
    ''' Selects the lending item in searches 6, 21 and 22 and in the MTM_LENDITEM lookup.
    ''' </summary>
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"                 '貸出項目CD
    ''' <summary>
    ''' Compared with MAIN_DPM_FLG, only in search 11.
    ''' </summary>
    Public Const prmMAIN_DPM_FLG As String = "@MAIN_DPM_FLG"               '主診療科フラグ

    #End Region

    #Region " 1.退院患者"

    Private Const sql_HSP_PATIENT  As String = _
                                                " FROM LORRIRIA_HSP" & _
                                                " WHERE HSP_DT    = @BASIC_DT1"
    ''' <summary>SELECT 退院患者</summary>
    Public Const sqlSel_HSP_PATIENT  As String = _
                                                " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                                 sql_HSP_PATIENT

    ''' <summary>INSERT 退院患者</summary>
    Public Const sqlIns_HSP_PATIENT As String = _
                                                " INSERT INTO MTT_SEARCH_RESULT" & _
                                                "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                                " SELECT " & _
                                                " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,@USER_CD,@LASTUPD_DT" & _
                                                 sql_HSP_PATIENT

    #End Region


    #Region " 2.退院患者(外来)"
    ''' <summary>
    ''' Search 2 has the same shape as search 1 but filters on OUT_HSP_DT instead of HSP_DT, with
    ''' the same one-row-per-LORRIRIA_HSP-row result.
    ''' </summary>
    Private Const sql_OUT_HSP_PATIENT  As String = _
                                                    " FROM LORRIRIA_HSP" & _
                                                    " WHERE OUT_HSP_DT    = @BASIC_DT1"

    ''' <summary>SELECT 退院患者(外来)</summary>
    Public Const sqlSel_OUT_HSP_PATIENT As String = _
                                                    " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                                    sql_OUT_HSP_PATIENT

    ''' <summary>INSERT 退院患者(外来)</summary>
    Public Const sqlIns_OUT_HSP_PATIENT As String = _
                                                    " INSERT INTO MTT_SEARCH_RESULT" & _
                                                    "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                                    " SELECT " & _
                                                    " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,@USER_CD,@LASTUPD_DT" & _
                                                    sql_OUT_HSP_PATIENT

    #End Region

    #Region " 3.死亡患者"

    Private Const sql_DEATH_PATIENT As String = _
                                        " FROM LORRIRIA_DEATH" & _
                                        " INNER JOIN LORRIRIA_HSP" & _
                                        " ON LORRIRIA_DEATH.PATIENT_NO            = LORRIRIA_HSP.PATIENT_NO" & _
                                        " INNER JOIN MTM_OUT_HSP_OUTCOME" & _
                                        " ON  LORRIRIA_HSP.OUT_HSP_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                        " WHERE" & _
                                        "     LORRIRIA_DEATH.DEATH_DT              = @BASIC_DT1" & _
                                        " AND MTM_OUT_HSP_OUTCOME.FIXED_CD    = @FIXED_CD"
    ''' <summary>SELECT 死亡患者</summary>
    Public Const sqlSel_DEATH_PATIENT As String = _
                                        " SELECT COUNT(LORRIRIA_DEATH.PATIENT_NO) AS CNT" & _
                                        sql_DEATH_PATIENT

    ''' <summary>INSERT 死亡患者</summary>
    Public Const sqlIns_DEATH_PATIENT As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,LORRIRIA_DEATH.PATIENT_NO,LORRIRIA_HSP.HSP_HISTORY_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_DEATH_PATIENT

    #End Region


    #Region " 4.退院患者抽出＿未退院"

    Private Const sql_HSP_OUT_HSP_PATIENT  As String = _
                                                " FROM LORRIRIA_HSP" & _
                                                " WHERE OUT_HSP_DT  IS NULL"

    ''' <summary>SELECT 退院患者抽出＿未退院</summary>
    Public Const sqlSel_HSP_OUT_HSP_PATIENT As String = _
                                                " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                                sql_HSP_OUT_HSP_PATIENT

    ''' <summary>INSERT 退院患者抽出＿未退院</summary>
    Public Const sqlIns_HSP_OUT_HSP_PATIENT As String = _
                                                " INSERT INTO MTT_SEARCH_RESULT" & _
                                                "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                                " SELECT " & _
                                                " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,@USER_CD,@LASTUPD_DT" & _
                                                 sql_HSP_OUT_HSP_PATIENT

    #End Region

    #Region "5.誕生日患者"
    ''' <summary>
    ''' CONVERT style 112 turns both dates into yyyymmdd text, and SUBSTRING from position 5 for 4
    ''' characters keeps only mmdd. The year is therefore ignored, and any birth date on the same
    ''' month and day matches. The join is on patient number only and keeps only LORRIRIA_HSP rows
    ''' with OUT_HSP_DT NULL. A patient with two such rows is counted and inserted twice, and a
    ''' patient with none is left out.
    ''' </summary>
    Private Const sql_BIRTH_PATIENT As String = _
                                                " FROM QUAVOTEC_BASICINFO" & _
                                                " INNER JOIN LORRIRIA_HSP" & _
                                                " ON   QUAVOTEC_BASICINFO.PATIENT_NO  = LORRIRIA_HSP.PATIENT_NO" & _
                                                " WHERE" & _
                                                "     OUT_HSP_DT  IS NULL" & _
                                                " AND SUBSTRING(CONVERT(NVARCHAR,BIRTH_DT,112),5,4)    = SUBSTRING(CONVERT(NVARCHAR,@BASIC_DT2,112),5,4)"
    ''' <summary>SELECT 誕生日患者</summary>
    Public Const sqlSel_BIRTH_PATIENT As String = _
                                                " SELECT COUNT(QUAVOTEC_BASICINFO.PATIENT_NO) AS CNT" & _
                                                sql_BIRTH_PATIENT

    ''' <summary>INSERT 誕生日患者</summary>
    Public Const sqlIns_BIRTH_PATIENT As String = _
                                                " INSERT INTO MTT_SEARCH_RESULT" & _
                                                "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                                " SELECT " & _
                                                " @USER_CD,@SEARCH_NO,QUAVOTEC_BASICINFO.PATIENT_NO,HSP_HISTORY_NO,@USER_CD,@LASTUPD_DT" & _
                                                 sql_BIRTH_PATIENT


    #End Region

    #Region "6.未返却診断記録"
    ''' <summary>
    ''' Search 6 takes LORRIRIA_LEND rows for one lending item whose BACK_DT is still NULL, with no
    ''' date filter. Its insert also fills SERIAL_NO from LENDSERIAL_NO, as do those of searches 21
    ''' and 22, while every other insert leaves SERIAL_NO out of its column list.
    ''' </summary>
    Private Const sql_NOT_BACK_RECORD As String = _
                                        " FROM LORRIRIA_LEND" & _
                                        " WHERE" & _
                                        "     LENDITEM_CD = @LENDITEM_CD" & _
                                        " AND BACK_DT     IS NULL"
    ''' <summary>SELECT 未返却診断記録</summary>
    Public Const sqlSel_NOT_BACK_RECORD As String = _
                                        " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                        sql_NOT_BACK_RECORD

    ''' <summary>INSERT 未返却診断記録</summary>
    Public Const sqlIns_NOT_BACK_RECORD As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDSERIAL_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_NOT_BACK_RECORD

    #End Region

    #Region "7.未着診療録(患者レベル)"

    ''' <summary>
    ''' Patient-level records have HSP_HISTORY_NO = 0. They are joined on patient number only,
    ''' so LORRIRIA_HSP.HSP_HISTORY_NO = 1 pins the discharge date to the first admission. Without
    ''' that filter, each record would repeat once per admission of the patient. BETWEEN
    ''' includes both ends of the range.
    ''' </summary>
    Private Const sql_MINOU_RECORD_PATIENT As String = _
                                        " FROM LORRIRIA_LENDITM" & _
                                        " INNER JOIN LORRIRIA_HSP" & _
                                        " ON LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                        " WHERE" & _
                                        "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND RECORD_RECEIPT_DT           IS NULL" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = 0" & _
                                        " AND LORRIRIA_HSP.HSP_HISTORY_NO      = 1" & _
                                        " AND CH_NO                       = 0"
    ''' <summary>SELECT 未着診療録(患者レベル)</summary>
    Public Const sqlSel_MINOU_RECORD_PATIENT As String = _
                                        " SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                        sql_MINOU_RECORD_PATIENT

    ''' <summary>INSERT 未着診療録(患者レベル)</summary>
    Public Const sqlIns_MINOU_RECORD_PATIENT As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,LORRIRIA_LENDITM.PATIENT_NO,LORRIRIA_LENDITM.HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_MINOU_RECORD_PATIENT
    #End Region

    #Region "8.未着診療録(入院レベル)"

    ''' <summary>
    ''' Search 8 pairs each LORRIRIA_LENDITM row with the LORRIRIA_HSP row of the same patient and
    ''' HSP_HISTORY_NO. Each record therefore appears once and is filtered by the OUT_HSP_DT of its
    ''' own admission row. Unlike search 7, there is no HSP_HISTORY_NO filter, so a row numbered 0
    ''' survives only if LORRIRIA_HSP holds a row numbered 0 for that patient. CH_NO = 0 leaves out
    ''' rows with a non-zero CH_NO.
    ''' </summary>
    Private Const sql_MINOU_RECORD_HSP As String = _
                                        " FROM LORRIRIA_LENDITM" & _
                                        " INNER JOIN LORRIRIA_HSP" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                        " WHERE" & _
                                        "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND RECORD_RECEIPT_DT           IS NULL" & _
                                        " AND CH_NO                       = 0"
    ''' <summary>SELECT 未着診療録(入院レベル)</summary>
    Public Const sqlSel_MINOU_RECORD_HSP As String = _
                                        " SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                        sql_MINOU_RECORD_HSP

    ''' <summary>INSERT 未着診療録(入院レベル)</summary>
    Public Const sqlIns_MINOU_RECORD_HSP As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,LORRIRIA_LENDITM.PATIENT_NO,LORRIRIA_LENDITM.HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_MINOU_RECORD_HSP

    #End Region


    #Region "16.未着診療録(がん情報レベル　着漏帳)"

    ''' <summary>
    ''' The three-way join on the full key keeps only records that have both an admission row
    ''' and a cancer row. There is no CH_NO filter, so rows with CH_NO 0 survive only if LORRIRIA_CH
    ''' holds a row with that number. The window is the discharge date, whereas check 17 uses
    ''' END_DT.
    ''' </summary>
    Private Const sql_MINOU_RECORD_CH1 As String = _
                                        " FROM LORRIRIA_LENDITM" & _
                                        " INNER JOIN LORRIRIA_HSP" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                        " INNER JOIN LORRIRIA_CH" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                        " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                        " WHERE" & _
                                        "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND RECORD_RECEIPT_DT           IS NULL"
    ''' <summary>SELECT 未着診療録(がん情報レベル　着漏帳)</summary>
    Public Const sqlSel_MINOU_RECORD_CH1 As String = _
                                        " SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                        sql_MINOU_RECORD_CH1

    ''' <summary>INSERT 未着診療録(がん情報レベル　着漏帳)</summary>
    Public Const sqlIns_MINOU_RECORD_CH1 As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,LORRIRIA_LENDITM.PATIENT_NO,LORRIRIA_LENDITM.HSP_HISTORY_NO,LORRIRIA_LENDITM.CH_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_MINOU_RECORD_CH1

    #End Region

    #Region "17.未着診療録(がん情報レベル　催促)"

    ''' <summary>
    ''' Search 17 uses the same three-table join and the same RECORD_RECEIPT_DT IS NULL test as
    ''' search 16. Only the window column differs, END_DT instead of OUT_HSP_DT. The two fragments
    ''' are separate strings, so a change made to one does not reach the other.
    ''' </summary>
    Private Const sql_MINOU_RECORD_CH2 As String = _
                                        " FROM LORRIRIA_LENDITM" & _
                                        " INNER JOIN LORRIRIA_HSP" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                        " INNER JOIN LORRIRIA_CH" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                        " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                        " WHERE" & _
                                        "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND RECORD_RECEIPT_DT           IS NULL"
    ''' <summary>SELECT 未着診療録(がん情報レベル　催促)</summary>
    Public Const sqlSel_MINOU_RECORD_CH2 As String = _
                                        " SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                        sql_MINOU_RECORD_CH2

    ''' <summary>INSERT 未着診療録(がん情報レベル　催促)</summary>
    Public Const sqlIns_MINOU_RECORD_CH2 As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,LORRIRIA_LENDITM.PATIENT_NO,LORRIRIA_LENDITM.HSP_HISTORY_NO,LORRIRIA_LENDITM.CH_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_MINOU_RECORD_CH2

    #End Region

    #Region "9.サマリー未作成（全科入院）"

    ''' <summary>
    ''' The full-key three-table join in search 9 requires matching LORRIRIA_HSP and LORRIRIA_CH
    ''' rows. The search tests SUMMARY_RECEIPT_DT rather than RECORD_RECEIPT_DT, and the window is
    ''' on OUT_HSP_DT. CH_NO &lt;&gt; 0 drops rows numbered 0 even when LORRIRIA_CH holds a row
    ''' numbered 0 that the join would accept.
    ''' </summary>
    Private Const sql_NOTMAKE_SUMMARY_ALLDPMOUT  As String = _
                                                " FROM LORRIRIA_LENDITM" & _
                                                " INNER JOIN LORRIRIA_HSP" & _
                                                " ON" & _
                                                "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                                " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                                " INNER JOIN LORRIRIA_CH" & _
                                                " ON" & _
                                                "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                                                " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                                " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                                " WHERE" & _
                                                "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                                " AND SUMMARY_RECEIPT_DT          IS NULL" & _
                                                " AND LORRIRIA_LENDITM.CH_NO           <> 0"                    
    ''' <summary>SELECT サマリー未作成（全科入院）</summary>
    Public Const sqlSel_NOTMAKE_SUMMARY_ALLDPMOUT As String = _
                                                " SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                                 sql_NOTMAKE_SUMMARY_ALLDPMOUT

    ''' <summary>INSERT サマリー未作成（全科入院）</summary>
    Public Const sqlIns_NOTMAKE_SUMMARY_ALLDPMOUT As String = _
                                                " INSERT INTO MTT_SEARCH_RESULT" & _
                                                "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                                " SELECT " & _
                                                " @USER_CD,@SEARCH_NO,LORRIRIA_LENDITM.PATIENT_NO,LORRIRIA_LENDITM.HSP_HISTORY_NO,LORRIRIA_LENDITM.CH_NO,@USER_CD,@LASTUPD_DT" & _
                                                 sql_NOTMAKE_SUMMARY_ALLDPMOUT

    #End Region

    #Region "10.サマリー未作成（全科退院）"

    ''' <summary>
    ''' Search 10 matches search 9 in every condition except that the inclusive window applies to
    ''' END_DT instead of OUT_HSP_DT.
    ''' </summary>
    Private Const sql_NOTMAKE_SUMMARY_ALLDPMEND As String = _
                                        " FROM LORRIRIA_LENDITM" & _
                                        " INNER JOIN LORRIRIA_HSP" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                        " INNER JOIN LORRIRIA_CH" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                        " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                        " WHERE" & _
                                        "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND SUMMARY_RECEIPT_DT          IS NULL" & _
                                        " AND LORRIRIA_LENDITM.CH_NO           <> 0"

    ''' <summary>SELECT サマリー未作成（全科退院）</summary>
    Public Const sqlSel_NOTMAKE_SUMMARY_ALLDPMEND As String = _
                                        " SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                        sql_NOTMAKE_SUMMARY_ALLDPMEND

    ''' <summary>INSERT サマリー未作成（全科退院）</summary>
    Public Const sqlIns_NOTMAKE_SUMMARY_ALLDPMEND As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,LORRIRIA_LENDITM.PATIENT_NO,LORRIRIA_LENDITM.HSP_HISTORY_NO,LORRIRIA_LENDITM.CH_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_NOTMAKE_SUMMARY_ALLDPMEND

    #End Region

    #Region "11.サマリー未作成（退院診療科）"

    Private Const sql_NOTMAKE_SUMMARY_MAINDPMEND As String = _
                                         " FROM LORRIRIA_LENDITM" & _
                                        " INNER JOIN LORRIRIA_HSP" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                        " INNER JOIN LORRIRIA_CH" & _
                                        " ON" & _
                                        "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                                        " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                        " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                        " WHERE" & _
                                        "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND MAIN_DPM_FLG                = @MAIN_DPM_FLG" & _
                                        " AND SUMMARY_RECEIPT_DT          IS NULL" & _
                                        " AND LORRIRIA_LENDITM.CH_NO           <> 0"

    ''' <summary>SELECT サマリー未作成（退院診療科）</summary>
    Public Const sqlSel_NOTMAKE_SUMMARY_MAINDPMEND As String = _
                                        " SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                        sql_NOTMAKE_SUMMARY_MAINDPMEND

    ''' <summary>INSERT サマリー未作成（退院診療科）</summary>
    Public Const sqlIns_NOTMAKE_SUMMARY_MAINDPMEND As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,LORRIRIA_LENDITM.PATIENT_NO,LORRIRIA_LENDITM.HSP_HISTORY_NO,LORRIRIA_LENDITM.CH_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_NOTMAKE_SUMMARY_MAINDPMEND

    #End Region

    #Region "12.未登録がん"
    Private Const sql_NOT_REG_CH As String = _
                                        " FROM LORRIRIA_CH" & _
                                        " LEFT JOIN MTM_REG_STATUS" & _
                                        " ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                                        " WHERE" & _
                                        "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND ((" & _
                                        "     FIXED_CD1   <> @FIXED_CD1" & _
                                        " AND FIXED_CD1   <> @FIXED_CD1_2" & _
                                        " ) OR " & _
                                        " FIXED_CD1   IS NULL )"

    ''' <summary>SELECT 未登録がん</summary>
    Public Const sqlSel_NOT_REG_CH As String = _
                                        " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                         sql_NOT_REG_CH

    ''' <summary>INSERT 未登録がん</summary>
    Public Const sqlIns_NOT_REG_CH As String = _
                                         " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                         sql_NOT_REG_CH
    #End Region

    #Region "13.未登録診断記録がん"

    Private Const sql_NOTREG_DISEASE_CH As String = _
                                        " FROM LORRIRIA_CH" & _
                                        " LEFT JOIN MTM_REG_STATUS" & _
                                         " ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                                        " WHERE" & _
                                        "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                        " AND (" & _
                                        "			DISEASE_COUNT	= 0" & _
                                        "		OR  DISEASE_COUNT	IS NULL" & _
                                        " ) AND (" & _
                                        "     FIXED_CD1		<> @FIXED_CD1" & _
                                        " OR  FIXED_CD1		IS NULL )"

    ''' <summary>SELECT 未登録診断記録がん</summary>
    Public Const sqlSel_NOTREG_DISEASE_CH As String = _
                                        " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                         sql_NOTREG_DISEASE_CH

    ''' <summary>INSERT 未登録診断記録がん</summary>
    Public Const sqlIns_NOTREG_DISEASE_CH As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                         sql_NOTREG_DISEASE_CH

    #End Region

    #Region "14.がん登録終了患者"

    Private Const sql_REG_FINISHED_CH As String = _
                                        " FROM LORRIRIA_CH" & _
                                        " LEFT JOIN MTM_REG_STATUS" & _
                                        " ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                                        " WHERE" & _
                                        "     REG_FINISHED_DT = @BASIC_DT4" & _
                                        " AND FIXED_CD1       = @FIXED_CD1"

    ''' <summary>SELECT がん登録終了患者</summary>
    Public Const sqlSel_REG_FINISHED_CH As String = _
                                        " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                        sql_REG_FINISHED_CH

    ''' <summary>INSERT がん登録終了患者</summary>
    Public Const sqlIns_REG_FINISHED_CH As String = _
                                        " INSERT INTO MTT_SEARCH_RESULT" & _
                                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                        " SELECT " & _
                                        " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                        sql_REG_FINISHED_CH


    #End Region


    #Region "15.記録受領患者（別件入院）"

    Private Const sql_RECORD_RECEIPT_PATIENT As String = _
                                            " FROM LORRIRIA_LENDITM" & _
                                            " WHERE" & _
                                            "     RECORD_RECEIPT_DT   = @BASIC_DT4" & _
                                            " AND HSP_HISTORY_NO      = 0"

    ''' <summary>SELECT 記録受領患者（別件入院）</summary>
    Public Const sqlSel_RECORD_RECEIPT_PATIENT As String = _
                                            " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                            sql_RECORD_RECEIPT_PATIENT

    ''' <summary>INSERT 記録受領患者（別件入院）</summary>
    Public Const sqlIns_RECORD_RECEIPT_PATIENT As String = _
                                            " INSERT INTO MTT_SEARCH_RESULT" & _
                                            "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                            " SELECT " & _
                                            " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                            sql_RECORD_RECEIPT_PATIENT

    #End Region

    #Region " 18.記録受領患者（入院）"

    Private Const sql_RECORD_RECEIPT_HSP As String = _
                                            " FROM LORRIRIA_LENDITM" & _
                                            " WHERE" & _
                                            "     RECORD_RECEIPT_DT   = @BASIC_DT4" & _
                                            " AND HSP_HISTORY_NO  > 0" & _
                                            " AND CH_NO      = 0"

    ''' <summary>SELECT 記録受領患者（入院）</summary>
    Public Const sqlSel_RECORD_RECEIPT_HSP As String = _
                                            " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                            sql_RECORD_RECEIPT_HSP

    ''' <summary>INSERT 記録受領患者（入院）</summary>
    Public Const sqlIns_RECORD_RECEIPT_HSP As String = _
                                            " INSERT INTO MTT_SEARCH_RESULT" & _
                                            "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                            " SELECT " & _
                                            " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                            sql_RECORD_RECEIPT_HSP

    #End Region

    #Region " 19.記録受領患者（CH）"

    Private Const sql_RECORD_RECEIPT_CH As String = _
                                            " FROM LORRIRIA_LENDITM" & _
                                            " WHERE" & _
                                            "     RECORD_RECEIPT_DT   = @BASIC_DT4" & _
                                            " AND CH_NO           > 0"

    ''' <summary>SELECT 記録受領患者（CH）</summary>
    Public Const sqlSel_RECORD_RECEIPT_CH As String = _
                                            " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                             sql_RECORD_RECEIPT_CH
          
    ''' <summary>INSERT 記録受領患者（CH）</summary>
    Public Const sqlIns_RECORD_RECEIPT_CH As String = _
                                            " INSERT INTO MTT_SEARCH_RESULT" & _
                                            "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                            " SELECT " & _
                                            " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                             sql_RECORD_RECEIPT_CH

    #End Region

    #Region " 20.サマリー作成"

    ''' <summary>
    ''' Search 20 filters only on SUMMARY_RECEIPT_DT, so rows at every HSP_HISTORY_NO and CH_NO
    ''' value are included.
    ''' </summary>
    Private Const sql_MAKE_SUMMARY As String = _
                                            " FROM LORRIRIA_LENDITM" & _
                                            " WHERE" & _
                                            "     SUMMARY_RECEIPT_DT   = @BASIC_DT4"

    ''' <summary>SELECT サマリー作成</summary>
    Public Const sqlSel_MAKE_SUMMARY As String = _
                                            " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                             sql_MAKE_SUMMARY
          
    ''' <summary>INSERT サマリー作成</summary>
    Public Const sqlIns_MAKE_SUMMARY As String = _
                                            " INSERT INTO MTT_SEARCH_RESULT" & _
                                            "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                            " SELECT " & _
                                            " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,@USER_CD,@LASTUPD_DT" & _
                                             sql_MAKE_SUMMARY

    #End Region

    #Region "21.記録貸出"

    Private Const sql_RECORD_LEND As String = _
                                            " FROM LORRIRIA_LEND" & _
                                            " WHERE" & _
                                            "     LENDITEM_CD     = @LENDITEM_CD" & _
                                            " AND ISSUE_DT        = @BASIC_DT4"

    ''' <summary>SELECT 記録貸出</summary>
    Public Const sqlSel_RECORD_LEND As String = _
                                            " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                             sql_RECORD_LEND

    ''' <summary>INSERT 記録貸出</summary>
    Public Const sqlIns_RECORD_LEND As String = _
                                            " INSERT INTO MTT_SEARCH_RESULT" & _
                                            "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                            " SELECT " & _
                                            " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDSERIAL_NO,@USER_CD,@LASTUPD_DT" & _
                                             sql_RECORD_LEND

    #End Region

    #Region "22.記録返却"

    Private Const sql_RECORD_BACK As String = _
                                            " FROM LORRIRIA_LEND" & _
                                            " WHERE" & _
                                            "     LENDITEM_CD     = @LENDITEM_CD" & _
                                            " AND BACK_DT         = @BASIC_DT4"
    ''' <summary>SELECT 記録返却</summary>
    Public Const sqlSel_RECORD_BACK As String = _
                                             " SELECT COUNT(PATIENT_NO) AS CNT" & _
                                             sql_RECORD_BACK


    ''' <summary>INSERT 記録返却</summary>
    Public Const sqlIns_RECORD_BACK As String = _
                                             " INSERT INTO MTT_SEARCH_RESULT" & _
                                            "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                            " SELECT " & _
                                            " @USER_CD,@SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDSERIAL_NO,@USER_CD,@LASTUPD_DT" & _
                                             sql_RECORD_BACK

    #End Region

    #Region " データ取得"

    Public Const sqlSel_MTM_LENDITEM As String = _
                            " SELECT UNIT_CD FROM MTM_LENDITEM" & _
                            " WHERE LENDITEM_CD = @LENDITEM_CD"

    #End Region

    #Region "DELETE"
    Public Const sqlDel_MTT_SEARCH_RESULT As String = _
                                                        " DELETE MTT_SEARCH_RESULT" & _
                                                        " WHERE" & _
                                                        "     USER_CD     = @USER_CD" & _
                                                        " AND SEARCH_NO   = @SEARCH_NO"
    #End Region

    #End Region

End Class
