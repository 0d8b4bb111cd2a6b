Imports System.Windows.Forms
Imports TELREMEX
''' <summary>
''' 診療情報管理クラス: 貸出情報一覧(患者単位)（Excel）
''' </summary>
Public Class MRP170E010
    Inherits MRP000E010

    ''' <summary>
    ''' Class name written into every debug log entry of this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "貸出情報一覧(患者単位)（Excel）"

    '貸出物
    Private pLendItem As String = Nothing

    ''' <summary>
    ''' Only the disposing path clears the item code, after the base has been released.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' A call with False does no work at this level: neither MyBase.Dispose nor the clearing of
        ' the item code runs, so both steps happen only on the disposing path.
        If disposing Then
            ' While MyBase.Dispose runs, pLendItem still holds the code given to the constructor,
            ' because the field is cleared only after the base returns.
            MyBase.Dispose(disposing)
            ' After this, addParam would bind Nothing as @LENDITEM_CD instead of a lend item code.
            Me.pLendItem = Nothing
        End If
    End Sub

    ''' <summary>コンストラクタ</summary>
    ''' <param name="pForm">呼出元FORM</param>
    ''' <param name="pDgv">検索結果を設定したDataGridView</param>
    ''' <param name="pTempFile">テンプレートファイル名</param>
    ''' <param name="pPutName">出力ファイル名</param>
    ''' <param name="pPutPath">出力先パス</param>
    ''' <param name="pPrivacy">個人情報保護FLG</param>
    ''' <param name="pLendItem">貸出物コード</param>
    Public Sub New(ByVal pForm As frmBase, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTempFile As String, _
                   ByVal pPutName As String, _
                   ByVal pPutPath As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pLendItem As String)
        '規定処理
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
        ' Bound as @LENDITEM_CD in addParam. It selects which lend item's loans are exported.
        Me.pLendItem = pLendItem
    End Sub

    ''' <summary>SQL取得</summary>
    ''' <returns>Excel出力用SQL文</returns>
    Protected Overrides Function getSelectSql() As String
        ' Me.GetType() gives the runtime type, so a class derived from this one logs under its own
        ' assembly and type name, while the method name, the subsystem label and CST_LOG_CLASS
        ' stay fixed.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, _
                        Me.GetType().Name, _
                        "getSelectSql", _
                        "診療情報管理", _
                        CST_LOG_CLASS, _
                        "Excel出力用SQLを取得 START")

        ' The Catch only rethrows, so an exception raised here reaches the caller unchanged and no
        ' fallback statement is returned.
        Try
            ' Set before the statement is built. Of the parameters the statement uses, only
            ' @LENDITEM_CD is bound in this class. @HOST_NM, the @LENDUNIT_* values and
            ' @LENDITEM_M/S/1/2/3 must already be bound when it runs.
            Me.LendParam = True

            ' The derived table w takes this host's rows from MTW_SEARCH_WORK and left-joins the
            ' patient-level LORRIRIA_LENDITM row, the one with HSP_HISTORY_NO and CH_NO both 0.
            ' Each of the five groups (record M, summary S, others 1 to 3) is exposed only when
            ' its @LENDUNIT_ value equals @LENDUNIT_VALB; otherwise every field of that group is
            ' NULL. Example: when @LENDUNIT_S differs from @LENDUNIT_VALB, SUMMARY_COUNT, both
            ' summary dates and the L2_MNG, L2_LCT and L2_STF lookups all come out NULL, so export
            ' columns 21 to 28 are blank.
            Dim strSQL As String = "SELECT " & _
                               " w.PATIENT_NO" & _
                               ",b.PATIENT_NM" & _
                               ",b.PATIENT_KNM" & _
                               ",XTM_GENDER.GENDER_NM" & _
                               ", " & _
                               "RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " & _
                               " AS BIRTH_DT" & _
                               ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                               ",MTM_RH.RH_NM" & _
                               ",bc.ZIP_CD" & _
                               ",BC_AREA.AREA_NM" & _
                               ",BC_AREA.AREA_RNM" & _
                               ",bc.ADDRESS_NM" & _
                               ",w.RECORD_COUNT" & _
                               ",w.RECORD_RECEIPT_DT" & _
                               ",L1_STF.STAFF_NM" & _
                               ",L1_MNG.MNGSTATUS_NM " & _
                               ",L1_MNG.MNGSTATUS1_RNM" & _
                               ",L1_LCT.KEEPLCT_NM   " & _
                               ",L1_LCT.KEEPLCT_RNM" & _
                               ",L1_ARG.ARG_STATUS_NM" & _
                               ",L1_ARG.ARG_STATUS_RNM" & _
                               ",w.SUMMARY_COUNT" & _
                               ",w.SUMMARY_RECEIPT_DT" & _
                               ",L2_MNG.MNGSTATUS_NM " & _
                               ",L2_MNG.MNGSTATUS1_RNM" & _
                               ",L2_LCT.KEEPLCT_NM   " & _
                               ",L2_LCT.KEEPLCT_RNM" & _
                               ",L2_STF.STAFF_NM" & _
                               ",w.SUMMARY_APPROVAL_DT" & _
                               ",w.OTHER1_COUNT" & _
                               ",w.OTHER1_RECEIPT_DT" & _
                               ",L3_MNG.MNGSTATUS_NM " & _
                               ",L3_MNG.MNGSTATUS1_RNM" & _
                               ",L3_LCT.KEEPLCT_NM   " & _
                               ",L3_LCT.KEEPLCT_RNM" & _
                               ",w.OTHER2_COUNT" & _
                               ",w.OTHER2_RECEIPT_DT" & _
                               ",L4_MNG.MNGSTATUS_NM " & _
                               ",L4_MNG.MNGSTATUS1_RNM" & _
                               ",L4_LCT.KEEPLCT_NM   " & _
                               ",L4_LCT.KEEPLCT_RNM" & _
                               ",w.OTHER3_COUNT" & _
                               ",w.OTHER3_RECEIPT_DT" & _
                               ",L5_MNG.MNGSTATUS_NM " & _
                               ",L5_MNG.MNGSTATUS1_RNM" & _
                               ",L5_LCT.KEEPLCT_NM   " & _
                               ",L5_LCT.KEEPLCT_RNM" & _
                               ",MTM_LENDITEM.LENDITEM_NM" & _
                               ",MTM_LENDITEM.LENDITEM_RNM" & _
                               ",l.SLIP_CD" & _
                               ",MTM_LENDAIM.LENDAIM_NM" & _
                               ",MTM_LENDAIM.LENDAIM_RNM" & _
                               ",MTM_LENDITEM_LCT.LCT_NM" & _
                               ",MTM_LENDITEM_LCT.LCT_RNM" & _
                               ", " & _
                               "RTRIM(CONVERT(char, l.ISSUE_DT , 111)) " & _
                               " AS ISSUE_DT" & _
                               ", " & _
                               "RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111)) " & _
                               " AS EXPECTBACK_DT" & _
                               ", " & _
                               "RTRIM(CONVERT(char, l.URGEDBACK_DT , 111)) " & _
                               " AS URGEDBACK_DT" & _
                               ", " & _
                               "RTRIM(CONVERT(char, l.BACK_DT , 111)) " & _
                               " AS BACK_DT" & _
                               ",L_STDB.STAFFDIV_NM" & _
                               ",L_STDB.STAFFDIV_RNM" & _
                               ",l.BORROWER_NM" & _
                               ",L_STDT.STAFFDIV_NM" & _
                               ",L_STDT.STAFFDIV_RNM" & _
                               ",l.TAKER_NM" & _
                               ",L_STFL.STAFF_NM" & _
                               ",L_STFB.STAFF_NM" & _
                               ",l.REMARKS" & _
                           " FROM (SELECT " & _
                                      "r.OUT_ORDER" & _
                                     ",r.PATIENT_NO" & _
                                     ",r.HSP_HISTORY_NO" & _
                                     ",r.CH_NO" & _
                                     ",r.SERIAL_NO" & _
                                     ",r.NEW_HSP_NO" & _
                                     ",r.NEW_CH_NO" & _
                                     ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT" & _
                                     "          ELSE NULL END AS RECORD_COUNT" & _
                                     ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN " & _
                                     " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " & _
                                     " ELSE NULL END AS RECORD_RECEIPT_DT" & _
                                     ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD " & _
                                     "  ELSE NULL END AS RECORD_RECIPIENT_CD" & _
                                     ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD " & _
                                     "    ELSE NULL END AS RECORD_KEEPLCT_CD" & _
                                     ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD " & _
                                     " ELSE NULL END AS RECORD_ARG_STATUS_CD" & _
                                     ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD  " & _
                                     " ELSE NULL END AS RECORD_MNGSTATUS_CD" & _
                                     ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT" & _
                                     "         ELSE NULL END AS SUMMARY_COUNT" & _
                                     ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN " & _
                                     " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " & _
                                     " ELSE NULL END AS SUMMARY_RECEIPT_DT" & _
                                     ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD " & _
                                     "   ELSE NULL END AS SUMMARY_KEEPLCT_CD" & _
                                     ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD " & _
                                     "     ELSE NULL END AS SUMMARY_MAKER_CD" & _
                                     ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " & _
                                     " ELSE NULL END AS SUMMARY_MNGSTATUS_CD" & _
                                     ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN " & _
                                     " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " & _
                                     " ELSE NULL END AS SUMMARY_APPROVAL_DT" & _
                                     ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT" & _
                                     "          ELSE NULL END AS OTHER1_COUNT" & _
                                     ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN " & _
                                     " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111)) " & _
                                     " ELSE NULL END AS OTHER1_RECEIPT_DT" & _
                                     ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD " & _
                                     "    ELSE NULL END AS OTHER1_KEEPLCT_CD" & _
                                     ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD " & _
                                     "  ELSE NULL END AS OTHER1_MNGSTATUS_CD" & _
                                     ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT" & _
                                     "          ELSE NULL END AS OTHER2_COUNT" & _
                                     ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN " & _
                                     " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111)) " & _
                                     " ELSE NULL END AS OTHER2_RECEIPT_DT" & _
                                     ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD " & _
                                     "    ELSE NULL END AS OTHER2_KEEPLCT_CD" & _
                                     ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD " & _
                                     "  ELSE NULL END AS OTHER2_MNGSTATUS_CD" & _
                                     ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT" & _
                                     "          ELSE NULL END AS OTHER3_COUNT" & _
                                     ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN " & _
                                     " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111)) " & _
                                     " ELSE NULL END AS OTHER3_RECEIPT_DT" & _
                                     ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD " & _
                                     "    ELSE NULL END AS OTHER3_KEEPLCT_CD" & _
                                     ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD " & _
                                     "  ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                                  " FROM MTW_SEARCH_WORK	AS r" & _
                                  "  LEFT JOIN LORRIRIA_LENDITM	AS ib" & _
                                  "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" & _
                                  "									AND 0					    = ib.HSP_HISTORY_NO" & _
                                  "									AND 0					    = ib.CH_NO" & _
                                  " WHERE r.HOST_NM = @HOST_NM" & _
                              ") AS w" & _
                           " INNER JOIN LORRIRIA_LEND      AS l" & _
                           "       ON w.PATIENT_NO          = l.PATIENT_NO" & _
                           "                                    AND 0					 = l.HSP_HISTORY_NO" & _
                           "                                    AND 0					 = l.CH_NO" & _
                           "									   AND @LENDITEM_CD = l.LENDITEM_CD" & _
                           "									   AND w.SERIAL_NO			 = l.LENDSERIAL_NO" & _
                           "  LEFT JOIN QUAVOTEC_BASICINFO AS b" & _
                           "       ON w.PATIENT_NO          = b.PATIENT_NO" & _
                           "  LEFT JOIN LORRIRIA_HSP       AS h" & _
                           "       ON w.PATIENT_NO          = h.PATIENT_NO" & _
                           "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                           "  LEFT JOIN LORRIRIA_CH        AS bc" & _
                           "      ON w.PATIENT_NO          = bc.PATIENT_NO" & _
                           "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                           "                                    AND w.NEW_CH_NO           = bc.CH_NO" & _
                           "  LEFT JOIN XTM_GENDER" & _
                           "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                           "  LEFT JOIN MTM_BLOODTYPE" & _
                           "            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" & _
                           "  LEFT JOIN MTM_RH" & _
                           "                   ON b.RH_CD               = MTM_RH.RH_CD" & _
                           "  LEFT JOIN MTM_AREA AS BC_AREA" & _
                           "      ON bc.AREA_CD            = BC_AREA.AREA_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG" & _
                           "	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD" & _
                           " AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT" & _
                           "	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD" & _
                           " AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG" & _
                           "	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD" & _
                           " AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG" & _
                           "	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD" & _
                           " AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT" & _
                           "	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD" & _
                           " AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG" & _
                           "	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD" & _
                           " AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT" & _
                           "	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD" & _
                           " AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG" & _
                           "	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD" & _
                           " AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT" & _
                           "	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD" & _
                           " AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG" & _
                           "	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD" & _
                           " AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT" & _
                           "	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD" & _
                           " AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" & _
                           "  LEFT JOIN XTM_STAFF				AS L1_STF" & _
                           "	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" & _
                           "  LEFT JOIN XTM_STAFF				AS L2_STF" & _
                           "	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD" & _
                           "  LEFT JOIN MTM_LENDITEM							" & _
                           " ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" & _
                           "  LEFT JOIN MTM_LENDAIM							" & _
                           " ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" & _
                           "  LEFT JOIN MTM_LENDITEM_LCT						" & _
                           " ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" & _
                           "  LEFT JOIN XTM_STAFFDIV				AS L_STDB	" & _
                           " ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" & _
                           "  LEFT JOIN XTM_STAFFDIV				AS L_STDT	" & _
                           " ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" & _
                           "  LEFT JOIN XTM_STAFF				AS L_STFL	" & _
                           " ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" & _
                           "  LEFT JOIN XTM_STAFF				AS L_STFB	" & _
                           " ON l.BACKCLERK_CD	= L_STFB.STAFF_CD" & _
                           " ORDER BY w.OUT_ORDER"

            ' Columns are matched to titles by position, not by name. STAFF_NM, MNGSTATUS_NM,
            ' KEEPLCT_NM and STAFFDIV_NM each appear more than once, and the 66 columns line
            ' up one to one with the 66 titles in getHeader. A column added, removed or moved
            ' here must change there at the same place.
            Return strSQL

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, where Throw ex would restart it at this
            ' line.
            Throw
        End Try
    End Function

    ''' <summary>追加</summary>
    ''' <param name="db">clsDBインスタンス</param>
    Protected Overrides Sub addParam(ByVal db As clsDB)
        ' The entry is written before anything is bound, so it appears even when binding then
        ' fails.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, _
                        Me.GetType().Name, _
                        "addParam", _
                        "診療情報管理", _
                        CST_LOG_CLASS, _
                        "追加 START")
        Try
            ' The parameter is declared with its nvarchar type first and given its value second.
            ' Both calls find it by name, so the name must be spelled the same in both and in the
            ' statement from getSelectSql.
            With db
                ' Only the item code is added here. It must equal l.LENDITEM_CD for a row to
                ' appear, so a code with no matching loans yields an empty export.
                .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The value is the field set by the constructor. Dispose sets that field to
                ' Nothing, so a call after disposal binds Nothing here.
                .setValDa("@LENDITEM_CD", Me.pLendItem, False)
            End With

        Catch ex As Exception
            ' Rethrown unchanged with its stack trace.
            Throw
        End Try
    End Sub

    ''' <summary>データ部タイトル </summary>
    ''' <returns>見出し文字列（カンマ区切り）</returns>
    Protected Overrides Function getHeader() As String
        ' Same log layout as the other overrides; only the method name and the message text
        ' differ.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, _
                        Me.GetType().Name, _
                        "getHeader", _
                        "診療情報管理", _
                        CST_LOG_CLASS, _
                        "データ部タイトル START")
        Try
            ' Titles are joined with commas, so no title may contain a comma. Their order is
            ' the SELECT column order in getSelectSql.
            Dim buf As String = ""
            ' The first title has no leading comma and every later one starts with one. The 66
            ' titles therefore give 65 commas, with no empty field at either end of the string.
            buf &= "患者番号"
            buf &= ",氏名"
            buf &= ",氏名カナ"
            ' Gender, blood type and Rh names come from master tables left-joined on the codes in
            ' QUAVOTEC_BASICINFO. An unknown code, or a patient with no basic-info row, gives
            ' blank names, but the line is still exported.
            buf &= ",性別"
            ' The birth date is converted to char with style 111, which SQL Server writes as
            ' yyyy/mm/dd padded with trailing spaces. RTRIM strips the padding, and every other
            ' date column in the statement is built the same way.
            buf &= ",生年月日"
            buf &= ",血液型"
            buf &= ",Ｒｈ"
            ' The latest-address columns come from LORRIRIA_CH, joined on w.NEW_HSP_NO and
            ' w.NEW_CH_NO rather than on the 0/0 keys the loan rows use. A patient with no such
            ' row gets blank address fields.
            buf &= ",最新住所郵便番号"
            buf &= ",最新住所診療圏"
            buf &= ",最新住所診療圏(略称)"
            buf &= ",最新住所"
            ' This count is ib.RECORD_COUNT only when @LENDUNIT_M equals @LENDUNIT_VALB. It is
            ' also NULL when the patient has no LORRIRIA_LENDITM row at 0/0, because that join is
            ' a LEFT JOIN.
            buf &= ",カルテ数"
            ' Only the record group has a recipient and an arrangement status, matching the
            ' L1_STF and L1_ARG columns.
            buf &= ",カルテ受領日"
            ' The recipient's name is looked up in XTM_STAFF by w.RECORD_RECIPIENT_CD. That code
            ' is NULL whenever the record group is switched off, so the name is blank too.
            buf &= ",カルテ受領者"
            ' The management-status and storage-place masters are keyed by lend item as well as by
            ' code. The record group looks them up with @LENDITEM_M, so the same status code can
            ' show a different name in each group.
            buf &= ",カルテ管理状況"
            buf &= ",カルテ管理状況(略称)"
            buf &= ",カルテ保管場所"
            buf &= ",カルテ保管場所(略称)"
            ' The arrangement status is found through L1_ARG, also keyed by @LENDITEM_M. No other
            ' group joins this master, which is why only the record block has these two columns.
            buf &= ",カルテ整理状況"
            buf &= ",カルテ整理状況(略称)"
            ' The summary block is switched by @LENDUNIT_S, and its status and storage lookups use
            ' @LENDITEM_S.
            buf &= ",サマリ数"
            buf &= ",サマリ受領日"
            buf &= ",サマリ管理状況"
            buf &= ",サマリ管理状況(略称)"
            buf &= ",サマリ保管場所"
            ' Maker and approval date follow the storage place here, as they do in the summary
            ' block of the SELECT.
            buf &= ",サマリ保管場所(略称)"
            ' The maker's name is looked up in XTM_STAFF by w.SUMMARY_MAKER_CD through a second
            ' alias, L2_STF, kept apart from the recipient's L1_STF.
            buf &= ",サマリ作成者"
            buf &= ",サマリ承認日"
            ' The Other 1 block is switched by @LENDUNIT_1, and its lookups use @LENDITEM_1. It
            ' has only count, receipt date, status and storage place: six columns, against eight
            ' for the record and summary blocks.
            buf &= ",他１数"
            buf &= ",他１受領日"
            buf &= ",他１管理状況"
            buf &= ",他１管理状況(略称)"
            buf &= ",他１保管場所"
            buf &= ",他１保管場所(略称)"
            ' Other 2 follows the same pattern with @LENDUNIT_2 and @LENDITEM_2, through L4_MNG
            ' and L4_LCT.
            buf &= ",他２数"
            buf &= ",他２受領日"
            buf &= ",他２管理状況"
            buf &= ",他２管理状況(略称)"
            buf &= ",他２保管場所"
            buf &= ",他２保管場所(略称)"
            ' Other 3 follows the same pattern with @LENDUNIT_3 and @LENDITEM_3, through L5_MNG
            ' and L5_LCT.
            buf &= ",他３数"
            buf &= ",他３受領日"
            buf &= ",他３管理状況"
            buf &= ",他３管理状況(略称)"
            buf &= ",他３保管場所"
            buf &= ",他３保管場所(略称)"
            ' From here the titles describe the LORRIRIA_LEND row and its masters, one loan per
            ' exported line.
            buf &= ",貸出物"
            ' MTM_LENDITEM is joined on l.LENDITEM_CD, which the inner join has already fixed to
            ' @LENDITEM_CD, so every exported line shows the same item name.
            buf &= ",貸出物(略称)"
            ' The slip code is read directly from the loan row and is not looked up in any master.
            buf &= ",伝票コード"
            ' The purpose name is looked up by l.LENDAIM_CD alone.
            buf &= ",貸出目的"
            buf &= ",貸出目的(略称)"
            ' The location master is joined on l.LCT_CD alone. Unlike the KEEPLCT lookups above,
            ' it is not keyed by lend item.
            buf &= ",所在場所"
            buf &= ",所在場所(略称)"
            ' The four loan dates use the same style-111 conversion. A NULL date converts to NULL
            ' and stays NULL through RTRIM.
            buf &= ",貸出日"
            buf &= ",返却予定日"
            buf &= ",返却督促日"
            ' When l.BACK_DT is NULL the cell is blank rather than showing a placeholder date.
            buf &= ",返却日"
            ' The borrower and taker divisions are two separate XTM_STAFFDIV lookups, through the
            ' aliases L_STDB and L_STDT. The borrower and taker names themselves are taken as
            ' stored in the loan row.
            buf &= ",借用者部門"
            buf &= ",借用者部門(略称)"
            buf &= ",借用者名"
            buf &= ",帯出者部門"
            buf &= ",帯出者部門(略称)"
            buf &= ",帯出者名"
            ' The lending and returning clerks are looked up in XTM_STAFF through the aliases
            ' L_STFL and L_STFB, by LENDCLERK_CD and BACKCLERK_CD.
            buf &= ",貸出取扱者"
            buf &= ",返却取扱者"
            ' Remarks are the last column. Line order in the file follows ORDER BY w.OUT_ORDER,
            ' the order stored in the search work table.
            buf &= ",備考"
            Return buf

        Catch ex As Exception
            ' The rethrow keeps the original exception, as in the other two overrides.
            Throw
        End Try
    End Function

End Class
