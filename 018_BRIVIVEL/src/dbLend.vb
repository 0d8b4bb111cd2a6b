'*************************************************************
''' <summary>貸出管理ファイル：通し番号パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLendSerialNo
    ''' <summary>
    ''' The field names match the two columns that strSqlMaxLendSerialNo returns. The default 0
    ''' stands until the caller fills in a value read from that result.
    ''' </summary>
    Public LENDSERIAL_NO As Integer = 0         '通し番号
    ''' <summary>
    ''' Holds text rather than a date. The query returns yyyy/mm/dd (CONVERT style 111), or '' when
    ''' the highest-numbered loan has not been returned.
    ''' </summary>
    Public BACK_DT As String = Nothing          '返却日
End Class

'*************************************************************
''' <summary>予約貸出管理ファイル：通し番号パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLendPrepareSerialNo
    ''' <summary>
    ''' Mirrors the columns of strSqlMaxLendPrepareSerialNo, which reads LORRIRIA_LENDPREPARE
    ''' instead of LORRIRIA_LEND.
    ''' </summary>
    Public LENDSERIAL_NO As Integer = 0         '通し番号
    ''' <summary>
    ''' This is '' when the newest reserved loan has no return date, and yyyy/mm/dd text otherwise.
    ''' </summary>
    Public BACK_DT As String = Nothing          '返却日
End Class

'*************************************************************
''' <summary>貸出管理テーブルパラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LEND
    ''' <summary>
    ''' Together with HSP_HISTORY_NO, CH_NO, LENDITEM_CD and LENDSERIAL_NO, this forms the five-part
    ''' key. Every single-row SELECT, lock and UPDATE in sqlLORRIRIA_LEND filters on that key.
    ''' </summary>
    Public PATIENT_NO As String = Nothing               '患者番号
    Public HSP_HISTORY_NO As Integer = 0                '入院履歴番号
    Public CH_NO As Integer = 0                         'CH番号
    Public LENDITEM_CD As String = Nothing              '貸出品目コード
    ''' <summary>
    ''' Counts loans within one patient, history, CH and item group. strSqlMaxLendSerialNo reads the
    ''' current highest value for that group.
    ''' </summary>
    Public LENDSERIAL_NO As Integer = 0                 '通し番号
    ''' <summary>
    ''' Only sqlAddLend writes this. None of the UPDATE statements in sqlLORRIRIA_LEND change it
    ''' after insert.
    ''' </summary>
    Public SLIP_CD As String = Nothing                  '伝票番号
    Public LENDAIM_CD As String = Nothing               '貸出目的コード
    Public LCT_CD As String = Nothing                   '保管場所コード
    ''' <summary>
    ''' The date fields are strings. The SELECTs fill them as yyyy/mm/dd, or '' where the column is
    ''' NULL, so an empty string means no date.
    ''' </summary>
    Public ISSUE_DT As String = Nothing                 '貸出日
    Public EXPECTBACK_DT As String = Nothing            '未納返却期限日
    ''' <summary>
    ''' Only sqlUpdUrgedBack sets this. sqlAddLend leaves it out, so a new loan has no urge date.
    ''' </summary>
    Public URGEDBACK_DT As String = Nothing             '督促日
    ''' <summary>
    ''' Stays NULL after sqlAddLend until sqlUpdBack sets it. sqlSelCheckLending treats a NULL here
    ''' as the item still being out.
    ''' </summary>
    Public BACK_DT As String = Nothing                  '返却日
    Public BORROWER_DIV As String = Nothing             '借部署区分
    Public BORROWER_CD As String = Nothing              '借部署コード
    Public BORROWER_NM As String = Nothing              '借部署名
    Public TAKER_DIV As String = Nothing                '受領者区分
    Public TAKER_CD As String = Nothing                 '受領者コード
    Public TAKER_NM As String = Nothing                 '受領者名
    Public LENDCLERK_CD As String = Nothing             '貸出受付係員コード
    ''' <summary>
    ''' sqlUpdBack writes this together with BACK_DT; no other statement here sets it.
    ''' </summary>
    Public BACKCLERK_CD As String = Nothing             '返却受付係員コード
    Public REMARKS As String = Nothing                  '備考
    ''' <summary>
    ''' The SELECTs return this column, but no INSERT or UPDATE in sqlLORRIRIA_LEND writes it.
    ''' </summary>
    Public IN_OUT_HSP_DIV As String = Nothing           '入院外来区分
    Public LASTUPDUSER_CD As String = Nothing           '最終更新者コード
    ''' <summary>
    ''' Every UPDATE here sets this with LASTUPDUSER_CD. The SELECTs return only its date part,
    ''' formatted by style 111.
    ''' </summary>
    Public LASTUPD_DT As String = Nothing               '最終更新日時
End Class

'*************************************************************
''' <summary>予約貸出管理テーブルパラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LENDPREPARE
    ''' <summary>
    ''' Same columns as datLORRIRIA_LEND, so one loan can be copied field by field between the normal
    ''' and reserved tables.
    ''' </summary>
    Public PATIENT_NO As String = Nothing               '患者番号
    ''' <summary>
    ''' The key layout matches datLORRIRIA_LEND, so the same five fields identify a reserved loan.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer = 0                '入院履歴番号
    Public CH_NO As Integer = 0                         'CH番号
    Public LENDITEM_CD As String = Nothing              '貸出品目コード
    ''' <summary>
    ''' Numbered apart from LORRIRIA_LEND. strSqlMaxLendPrepareSerialNo reads the highest value
    ''' within this table only.
    ''' </summary>
    Public LENDSERIAL_NO As Integer = 0                 '通し番号
    ''' <summary>
    ''' strSqlMaxRSlipCD looks up the highest existing slip for this table, and its fallback value
    ''' starts with R.
    ''' </summary>
    Public SLIP_CD As String = Nothing                  '伝票番号
    Public LENDAIM_CD As String = Nothing               '貸出目的コード
    Public LCT_CD As String = Nothing                   '保管場所コード
    Public ISSUE_DT As String = Nothing                 '貸出日
    Public EXPECTBACK_DT As String = Nothing            '未納返却期限日
    Public URGEDBACK_DT As String = Nothing             '督促日
    ''' <summary>
    ''' sqlAddLendPrepare never sets this, URGEDBACK_DT, BACKCLERK_CD or IN_OUT_HSP_DIV, and no
    ''' UPDATE in sqlLORRIRIA_LEND targets LORRIRIA_LENDPREPARE.
    ''' </summary>
    Public BACK_DT As String = Nothing                  '返却日
    Public BORROWER_DIV As String = Nothing             '借部署区分
    Public BORROWER_CD As String = Nothing              '借部署コード
    Public BORROWER_NM As String = Nothing              '借部署名
    Public TAKER_DIV As String = Nothing                '受領者区分
    Public TAKER_CD As String = Nothing                 '受領者コード
    Public TAKER_NM As String = Nothing                 '受領者名
    Public LENDCLERK_CD As String = Nothing             '貸出受付係員コード
    Public BACKCLERK_CD As String = Nothing             '返却受付係員コード
    Public REMARKS As String = Nothing                  '備考
    Public IN_OUT_HSP_DIV As String = Nothing           '入院外来区分
    Public LASTUPDUSER_CD As String = Nothing           '最終更新者コード
    Public LASTUPD_DT As String = Nothing               '最終更新日時
End Class

'*************************************************************
''' <summary>貸出管理テーブルSQLクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public Class sqlLORRIRIA_LEND
    '定数
    Public Const C_SLIP_CD_1 As String = "D"
    ''' <summary>
    ''' Prefix for reserved-loan slips. They are numbered in LORRIRIA_LENDPREPARE apart from normal
    ''' "D" slips.
    ''' </summary>
    Public Const C_RSLIP_CD_1 As String = "R"
    ''' <summary>
    ''' This is the largest value the four-digit counter part of a slip can hold. C_SLIP_CD_MAXOVER
    ''' and C_RSLIP_CD_MAXOVER are the display texts for going past it.
    ''' </summary>
    Public Const C_SLIP_CD_MAX As Integer = 9999            '伝票番号の最大値
    ''' <summary>
    ''' This is the lowest counter as text, dash included. It has the same shape as the -XXXX tail
    ''' of the overflow strings.
    ''' </summary>
    Public Const C_SLIP_CD_MIN As String = "-0001"          '伝票番号の最小値
    ''' <summary>
    ''' Keeps the layout of a real slip (prefix, four characters, dash, four characters), so it fits
    ''' wherever a slip code is shown.
    ''' </summary>
    Public Const C_SLIP_CD_MAXOVER As String = "DXXXX-XXXX" '伝票番号の上限オーバーエラー表示
    ''' <summary>
    ''' The same layout as C_SLIP_CD_MAXOVER, but with the reserved-slip prefix.
    ''' </summary>
    Public Const C_RSLIP_CD_MAXOVER As String = "RXXXX-XXXX" '予約伝票番号の上限オーバーエラー表示

    '項目名
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"                     '貸出目的コード
    ''' <summary>
    ''' A column name; none of the SQL strings in this class selects LENDDAYS.
    ''' </summary>
    Public Const itmLENDDAYS As String = "LENDDAYS"                         '標準貸出日数
    ''' <summary>
    ''' Matches the SLIP_CD alias that both strSqlMaxSlipCD and strSqlMaxRSlipCD return.
    ''' </summary>
    Public Const itmSLIP_CD As String = "SLIP_CD"                           '伝票番号
    ''' <summary>
    ''' Matches the first column that the two max-serial queries return.
    ''' </summary>
    Public Const itmLENDSERIAL_NO As String = "LENDSERIAL_NO"               '通し番号

    'パラメータ名
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"                 '患者番号
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"         '入院履歴番号
    Public Const prmCH_NO As String = "@CH_NO"                           'CH番号
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"               '貸出品目コード
    Public Const prmLENDSERIAL_NO As String = "@LENDSERIAL_NO"           '通し番号
    Public Const prmSLIP_CD As String = "@SLIP_CD"                       '伝票番号
    Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"                 '貸出目的コード
    Public Const prmLCT_CD As String = "@LCT_CD"                         '保管場所コード
    Public Const prmISSUE_DT As String = "@ISSUE_DT"                     '貸出日
    Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"           '未納返却期限日
    Public Const prmURGEDBACK_DT As String = "@URGEDBACK_DT"             '督促日
    Public Const prmBACK_DT As String = "@BACK_DT"                       '返却日
    Public Const prmBORROWER_DIV As String = "@BORROWER_DIV"             '借部署区分
    Public Const prmBORROWER_CD As String = "@BORROWER_CD"               '借部署コード
    Public Const prmBORROWER_NM As String = "@BORROWER_NM"               '借部署名
    Public Const prmTAKER_DIV As String = "@TAKER_DIV"                   '受領者区分
    Public Const prmTAKER_CD As String = "@TAKER_CD"                     '受領者コード
    Public Const prmTAKER_NM As String = "@TAKER_NM"                     '受領者名
    Public Const prmLENDCLERK_CD As String = "@LENDCLERK_CD"             '貸出受付係員コード
    Public Const prmBACKCLERK_CD As String = "@BACKCLERK_CD"             '返却受付係員コード
    Public Const prmREMARKS As String = "@REMARKS"                       '備考
    Public Const prmIN_OUT_HSP_DIV As String = "@IN_OUT_HSP_DIV"         '入院外来区分
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"         '最終更新者コード
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                 '最終更新日時
    ''' <summary>
    ''' The SQL uses this only as the LIKE pattern in the two max-slip queries. The value is a
    ''' pattern, so any % or _ wildcard must be part of the value itself.
    ''' </summary>
    Public Const prmSLIP_CD_YYMM As String = "@SLIP_CD_YYMM"             '伝票番号YYMM

    ''' <summary>
    ''' Has no WHERE clause and ends at the alias L, so run as is it returns every row of
    ''' LORRIRIA_LEND. NULL dates come back as '' and others as yyyy/mm/dd.
    ''' </summary>
    Public Const sqlSelect_Lend As String = "SELECT  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDSERIAL_NO,  SLIP_CD,  LENDAIM_CD,  LCT_CD,  CASE WHEN ISSUE_DT IS NULL   THEN ''   ELSE CONVERT(varchar, ISSUE_DT, 111)  END AS ISSUE_DT,  CASE WHEN EXPECTBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)  END AS EXPECTBACK_DT,  CASE WHEN URGEDBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, URGEDBACK_DT, 111)  END AS URGEDBACK_DT,  CASE WHEN BACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, BACK_DT, 111)  END AS BACK_DT,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  BACKCLERK_CD,  REMARKS,  IN_OUT_HSP_DIV,  LASTUPDUSER_CD,  CASE WHEN LASTUPD_DT IS NULL   THEN ''   ELSE CONVERT(varchar, LASTUPD_DT, 111)  END AS LASTUPD_DT FROM LORRIRIA_LEND L"


    ''' <summary>
    ''' Reads at most one row, because all five key columns are bound.
    ''' </summary>
    Public Const sqlSel As String = "SELECT  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDSERIAL_NO,  SLIP_CD,  LENDAIM_CD,  LCT_CD,  CASE WHEN ISSUE_DT IS NULL   THEN ''   ELSE CONVERT(varchar, ISSUE_DT, 111)  END AS ISSUE_DT,  CASE WHEN EXPECTBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)  END AS EXPECTBACK_DT,  CASE WHEN URGEDBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, URGEDBACK_DT, 111)  END AS URGEDBACK_DT,  CASE WHEN BACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, BACK_DT, 111)  END AS BACK_DT,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  BACKCLERK_CD,  REMARKS,  IN_OUT_HSP_DIV,  LASTUPDUSER_CD,  CASE WHEN LASTUPD_DT IS NULL   THEN ''   ELSE CONVERT(varchar, LASTUPD_DT, 111)  END AS LASTUPD_DT FROM LORRIRIA_LEND L WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND LENDSERIAL_NO = @LENDSERIAL_NO"

    ''' <summary>
    ''' Binds only patient, history and CH. It returns every item and serial under them, sorted by
    ''' item code and then by serial.
    ''' </summary>
    Public Const sqlSelChKey As String = "SELECT  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDSERIAL_NO,  SLIP_CD,  LENDAIM_CD,  LCT_CD,  CASE WHEN ISSUE_DT IS NULL   THEN ''   ELSE CONVERT(varchar, ISSUE_DT, 111)  END AS ISSUE_DT,  CASE WHEN EXPECTBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)  END AS EXPECTBACK_DT,  CASE WHEN URGEDBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, URGEDBACK_DT, 111)  END AS URGEDBACK_DT,  CASE WHEN BACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, BACK_DT, 111)  END AS BACK_DT,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  BACKCLERK_CD,  REMARKS,  IN_OUT_HSP_DIV,  LASTUPDUSER_CD,  CASE WHEN LASTUPD_DT IS NULL   THEN ''   ELSE CONVERT(varchar, LASTUPD_DT, 111)  END AS LASTUPD_DT FROM LORRIRIA_LEND L WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO ORDER BY LENDITEM_CD, LENDSERIAL_NO"

    ''' <summary>
    ''' Ignores LENDSERIAL_NO, so any unreturned loan of the item under this patient, history and CH
    ''' yields a row. An empty result means none is out.
    ''' </summary>
    Public Const sqlSelCheckLending As String = "SELECT  PATIENT_NO FROM LORRIRIA_LEND L WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND BACK_DT IS NULL"

    ''' <summary>
    ''' MAX compares SLIP_CD as strings. With no match MAX is NULL and ISNULL gives 'D0000', and an
    ''' aggregate with no GROUP BY always returns one row.
    ''' </summary>
    Public Const strSqlMaxSlipCD As String = _
    "SELECT ISNULL(MAX(SLIP_CD), 'D0000') AS SLIP_CD " & _
    "FROM LORRIRIA_LEND " & _
    "WHERE SLIP_CD LIKE @SLIP_CD_YYMM"

    ''' <summary>
    ''' Works like strSqlMaxSlipCD but reads LORRIRIA_LENDPREPARE, falling back to 'R0000' when
    ''' nothing matches the pattern.
    ''' </summary>
    Public Const strSqlMaxRSlipCD As String = _
    "SELECT ISNULL(MAX(SLIP_CD), 'R0000') AS SLIP_CD " & _
    "FROM LORRIRIA_LENDPREPARE " & _
    "WHERE SLIP_CD LIKE @SLIP_CD_YYMM"

    ''' <summary>
    ''' The inner GROUP BY finds the highest serial for the four-part group, and the self join
    ''' fetches that row's BACK_DT. For example, with serials 1–3 and 3 unreturned, the result is 3
    ''' and ''. A group with no loans returns no row.
    ''' </summary>
    Public Const strSqlMaxLendSerialNo As String = _
    "SELECT  L.LENDSERIAL_NO,  CASE WHEN LL.BACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, LL.BACK_DT, 111)  END AS BACK_DT FROM (  SELECT PATIENT_NO,    HSP_HISTORY_NO,    CH_NO,    LENDITEM_CD,    ISNULL(MAX(LENDSERIAL_NO), 0) AS LENDSERIAL_NO  FROM LORRIRIA_LEND  WHERE PATIENT_NO = @PATIENT_NO    AND HSP_HISTORY_NO = @HSP_HISTORY_NO    AND CH_NO = @CH_NO    AND LENDITEM_CD = @LENDITEM_CD  GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD ) L LEFT JOIN LORRIRIA_LEND LL  ON L.PATIENT_NO = LL.PATIENT_NO  AND L.HSP_HISTORY_NO = LL.HSP_HISTORY_NO  AND L.CH_NO = LL.CH_NO  AND L.LENDITEM_CD = LL.LENDITEM_CD  AND L.LENDSERIAL_NO = LL.LENDSERIAL_NO "

    ''' <summary>
    ''' The same two-step lookup, with both the aggregate and the join on LORRIRIA_LENDPREPARE. The
    ''' reserved serials therefore never see the normal table.
    ''' </summary>
    Public Const strSqlMaxLendPrepareSerialNo As String = _
    "SELECT  L.LENDSERIAL_NO,  CASE WHEN LL.BACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, LL.BACK_DT, 111)  END AS BACK_DT FROM (  SELECT PATIENT_NO,    HSP_HISTORY_NO,    CH_NO,    LENDITEM_CD,    ISNULL(MAX(LENDSERIAL_NO), 0) AS LENDSERIAL_NO  FROM LORRIRIA_LENDPREPARE  WHERE PATIENT_NO = @PATIENT_NO    AND HSP_HISTORY_NO = @HSP_HISTORY_NO    AND CH_NO = @CH_NO    AND LENDITEM_CD = @LENDITEM_CD  GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD ) L LEFT JOIN LORRIRIA_LENDPREPARE LL  ON L.PATIENT_NO = LL.PATIENT_NO  AND L.HSP_HISTORY_NO = LL.HSP_HISTORY_NO  AND L.CH_NO = LL.CH_NO  AND L.LENDITEM_CD = LL.LENDITEM_CD  AND L.LENDSERIAL_NO = LL.LENDSERIAL_NO "

    ''' <summary>
    ''' UPDLOCK with ROWLOCK holds an update lock on the keyed row until the transaction ends.
    ''' NOWAIT raises an error at once instead of waiting when another session already holds it.
    ''' </summary>
    Public Const sqlSelLock As String = "SELECT  PATIENT_NO From LORRIRIA_LEND  WITH(UPDLOCK,ROWLOCK,NOWAIT)  WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND LENDSERIAL_NO = @LENDSERIAL_NO"

    ''' <summary>
    ''' Leaves out URGEDBACK_DT, BACK_DT, BACKCLERK_CD and IN_OUT_HSP_DIV, so they stay at their
    ''' column defaults on a new loan.
    ''' </summary>
    Public Const sqlAddLend As String = "INSERT INTO LORRIRIA_LEND (  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDSERIAL_NO,  SLIP_CD,  LENDAIM_CD,  LCT_CD,  ISSUE_DT,  EXPECTBACK_DT,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  REMARKS,  LASTUPDUSER_CD,  LASTUPD_DT ) VALUES (  @PATIENT_NO,  @HSP_HISTORY_NO,  @CH_NO,  @LENDITEM_CD,  @LENDSERIAL_NO,  @SLIP_CD,  @LENDAIM_CD,  @LCT_CD,  @ISSUE_DT,  @EXPECTBACK_DT,  @BORROWER_DIV,  @BORROWER_CD,  @BORROWER_NM,  @TAKER_DIV,  @TAKER_CD,  @TAKER_NM,  @LENDCLERK_CD,  @REMARKS,  @LASTUPDUSER_CD,  @LASTUPD_DT )"

    ''' <summary>
    ''' Same column list as sqlAddLend, written to LORRIRIA_LENDPREPARE.
    ''' </summary>
    Public Const sqlAddLendPrepare As String = "INSERT INTO LORRIRIA_LENDPREPARE (  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDSERIAL_NO,  SLIP_CD,  LENDAIM_CD,  LCT_CD,  ISSUE_DT,  EXPECTBACK_DT,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  REMARKS,  LASTUPDUSER_CD,  LASTUPD_DT ) VALUES (  @PATIENT_NO,  @HSP_HISTORY_NO,  @CH_NO,  @LENDITEM_CD,  @LENDSERIAL_NO,  @SLIP_CD,  @LENDAIM_CD,  @LCT_CD,  @ISSUE_DT,  @EXPECTBACK_DT,  @BORROWER_DIV,  @BORROWER_CD,  @BORROWER_NM,  @TAKER_DIV,  @TAKER_CD,  @TAKER_NM,  @LENDCLERK_CD,  @REMARKS,  @LASTUPDUSER_CD,  @LASTUPD_DT )"

    ''' <summary>
    ''' Changes only the return fields and the audit pair, matched on the full five-part key.
    ''' </summary>
    Public Const sqlUpdBack As String = "UPDATE LORRIRIA_LEND SET  BACK_DT = @BACK_DT,  BACKCLERK_CD = @BACKCLERK_CD,  LASTUPDUSER_CD = @LASTUPDUSER_CD,  LASTUPD_DT = @LASTUPD_DT WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND LENDSERIAL_NO = @LENDSERIAL_NO"

    ''' <summary>
    ''' Rewrites the loan details but leaves the key, SLIP_CD, URGEDBACK_DT, BACK_DT and
    ''' BACKCLERK_CD as they are.
    ''' </summary>
    Public Const sqlLendUpd As String = "UPDATE LORRIRIA_LEND SET  LENDAIM_CD = @LENDAIM_CD,  LCT_CD = @LCT_CD,  ISSUE_DT = @ISSUE_DT,  EXPECTBACK_DT = @EXPECTBACK_DT,  BORROWER_DIV = @BORROWER_DIV,  BORROWER_CD = @BORROWER_CD,  BORROWER_NM = @BORROWER_NM,  TAKER_DIV = @TAKER_DIV,  TAKER_CD = @TAKER_CD,  TAKER_NM = @TAKER_NM,  LENDCLERK_CD = @LENDCLERK_CD,  REMARKS = @REMARKS,  LASTUPDUSER_CD = @LASTUPDUSER_CD,  LASTUPD_DT = @LASTUPD_DT WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND LENDSERIAL_NO = @LENDSERIAL_NO"

    ''' <summary>
    ''' Returns the same columns as sqlSel but under the UPDLOCK/ROWLOCK/NOWAIT hints. The row comes
    ''' back already locked for the update that follows in the transaction.
    ''' </summary>
    Public Const sqlSelAllItmForLock As String = "SELECT  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDSERIAL_NO,  SLIP_CD,  LENDAIM_CD,  LCT_CD,  CASE WHEN ISSUE_DT IS NULL   THEN ''   ELSE CONVERT(varchar, ISSUE_DT, 111)  END AS ISSUE_DT,  CASE WHEN EXPECTBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)  END AS EXPECTBACK_DT,  CASE WHEN URGEDBACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, URGEDBACK_DT, 111)  END AS URGEDBACK_DT,  CASE WHEN BACK_DT IS NULL   THEN ''   ELSE CONVERT(varchar, BACK_DT, 111)  END AS BACK_DT,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  BACKCLERK_CD,  REMARKS,  IN_OUT_HSP_DIV,  LASTUPDUSER_CD,  CASE WHEN LASTUPD_DT IS NULL   THEN ''   ELSE CONVERT(varchar, LASTUPD_DT, 111)  END AS LASTUPD_DT FROM LORRIRIA_LEND L WITH(UPDLOCK,ROWLOCK,NOWAIT)  WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND LENDSERIAL_NO = @LENDSERIAL_NO"

    ''' <summary>
    ''' Touches only the urge date and the audit columns of one keyed row.
    ''' </summary>
    Public Const sqlUpdUrgedBack As String = "UPDATE LORRIRIA_LEND SET  URGEDBACK_DT = @URGEDBACK_DT,  LASTUPDUSER_CD = @LASTUPDUSER_CD,  LASTUPD_DT = @LASTUPD_DT WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND LENDSERIAL_NO = @LENDSERIAL_NO"

    ''' <summary>
    ''' Touches only the expected return date and the audit columns of one keyed row.
    ''' </summary>
    Public Const sqlUpdExpectBack As String = "UPDATE LORRIRIA_LEND SET  EXPECTBACK_DT = @EXPECTBACK_DT,  LASTUPDUSER_CD = @LASTUPDUSER_CD,  LASTUPD_DT = @LASTUPD_DT WHERE PATIENT_NO = @PATIENT_NO   AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO   AND LENDITEM_CD = @LENDITEM_CD   AND LENDSERIAL_NO = @LENDSERIAL_NO"
    ''' <summary>
    ''' Removes every loan for the patient. Reserved loans in LORRIRIA_LENDPREPARE are not touched by
    ''' any of these deletes.
    ''' </summary>
    Public Const sqlDelLend_Patient As String = "DELETE FROM LORRIRIA_LEND WHERE PATIENT_NO = @PATIENT_NO"                                                                 '貸出管理テーブルDELETE
    ''' <summary>
    ''' Narrower than sqlDelLend_Patient: it removes only the loans under one hospitalisation
    ''' history.
    ''' </summary>
    Public Const sqlDelLend_Hsp As String = "DELETE FROM LORRIRIA_LEND WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"                               '貸出管理テーブルDELETE
    ''' <summary>
    ''' The narrowest delete: every item and serial under one CH of one history.
    ''' </summary>
    Public Const sqlDelLend_Ch As String = "DELETE FROM LORRIRIA_LEND WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"  '貸出管理テーブルDELETE
End Class
