Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL
''' <summary>
''' Excel出力:貸出情報一覧(入退院単位)
''' </summary>
''' <remarks></remarks>
Public Class MRP170E020
    Inherits MRP000E010

    '----------------------------------------
    '固定
    '----------------------------------------
    ' ログクラス
    Private Const CST_LOG_CLASS As String = "貸出情報一覧(入退院単位)（Excel）"


    '貸出アイテム
    Dim pLendItem As String = Nothing

    ''' <summary>
    ''' Dispose処理
    ''' </summary>
    ''' <param name="disposing">disposing変数</param>
    ''' <remarks>Dispose処理</remarks>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Runs only for an explicit dispose. When disposing is False, nothing is released and
        ' pLendItem is left as is.
        If disposing Then
            ' The base is disposed first. The field is cleared only after that call returns, so an
            ' exception there leaves pLendItem set.
            MyBase.Dispose(disposing)

            '貸出アイテム
            pLendItem = Nothing


        End If
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">呼出画面インスタンス</param>
    ''' <param name="pDgv">コピー元DataGridView</param>
    ''' <param name="pLendItem">貸出アイテム</param>
    ''' <remarks></remarks>
    Public Sub New( _
      ByVal pForm As frmBase _
    , ByVal pDgv As DataGridView _
    , ByVal pTempFile As String _
    , ByVal pPutName As String _
    , ByVal pPutPath As String _
    , ByVal pPrivacy As Boolean _
    , ByVal pLendItem As String _
    )
        ' The base must be built before anything else in the constructor. The other arguments go
        ' to it unchanged. pLendItem is kept only here, for addParam. The parameter has the same
        ' name as the field, so Me is needed to reach the field.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)

        '貸出アイテム
        Me.pLendItem = pLendItem

    End Sub

    ''' <summary>
    ''' SQL取得処理
    ''' </summary>
    ''' <returns>SQL</returns>
    ''' <remarks>エクセル用SQL取得処理</remarks>
    Protected Overrides Function getSelectSql() As String

        ' Builds one row per work-table row for this host that has a matching loan of the chosen
        ' item. The SELECT list has 88 columns, read by position, and must stay in the same order
        ' as the labels in getHeader. Several output columns share a name (STAFF_NM, MNGSTATUS_NM
        ' and others), so only position tells them apart.
        clsSysMst.logEx( _
            clsSysMst.logLevel.DBG _
            , MyBase.GetType.Assembly.GetName.Name _
            , MyBase.GetType.Name _
            , "getSelectSql" _
            , "診療情報管理" _
            , CST_LOG_CLASS _
            , "Excel出力用SQLを取得 START" _
        )

        ' The derived table w picks, for each section, which LORRIRIA_LENDITM row feeds it. When
        ' the section's unit parameter (@LENDUNIT_M, _S, _1, _2 or _3) equals @LENDUNIT_VALH, it
        ' reads ih, the row for this stay with CH_NO 0. When it equals @LENDUNIT_VALB, it reads
        ' ib, the patient row with HSP_HISTORY_NO and CH_NO both 0. Only the summary section also
        ' accepts @LENDUNIT_VALC, which reads ic through the LORRIRIA_CH row whose MAIN_DPM_FLG
        ' equals @FLG_CD_ON. Any other unit value gives NULL. For example, if @LENDUNIT_M equals
        ' @LENDUNIT_VALB, every stay of a patient shows the same patient-level RECORD_COUNT.
        Try
            '----------------------------------------
            'パラメータ設定
            '----------------------------------------
            LendParam = True

            '----------------------------------------
            '共通
            '----------------------------------------
            Return "" _
              & "SELECT  " _
              & "w.PATIENT_NO," _
              & "w.HSP_HISTORY_NO," _
              & "b.PATIENT_NM," _
              & "b.PATIENT_KNM," _
              & "XTM_GENDER.GENDER_NM," _
              & " RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," _
              & "MTM_BLOODTYPE.BLOODTYPE_NM," _
              & "MTM_RH.RH_NM," _
              & "bc.ZIP_CD," _
              & "BC_AREA.AREA_NM," _
              & "BC_AREA.AREA_RNM," _
              & "bc.ADDRESS_NM," _
              & "h.BYOREKI_NO," _
              & "H_DEPT.DEPT_NM," _
              & "H_DEPT.DEPT_RNM," _
              & "H_WARD.WARD_NM," _
              & "H_WARD.WARD_RNM," _
              & "H_STAFF.STAFF_NM," _
              & " RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," _
              & "h.HSP_AGE," _
              & "h.HSP_MONTH_AGE," _
              & "h.HSP_DAY_AGE," _
              & "H_CNL.HSP_CNL_NM," _
              & "H_CNL.HSP_CNL_RNM," _
              & " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," _
              & "h.OUT_HSP_AGE," _
              & "h.OUT_HSP_MONTH_AGE," _
              & "h.OUT_HSP_DAY_AGE," _
              & "H_O_CNL.OUT_HSP_CNL_NM," _
              & "H_O_CNL.OUT_HSP_CNL_RNM," _
              & "H_OUTCOME.OUT_HSP_OUTCOME_NM," _
              & "H_OUTCOME.OUT_HSP_OUTCOME_RNM," _
              & "h.HSP_DAYS," _
              & "w.RECORD_COUNT," _
              & "w.RECORD_RECEIPT_DT," _
              & "L1_STF.STAFF_NM," _
              & "L1_MNG.MNGSTATUS_NM " _
              & ",L1_MNG.MNGSTATUS1_RNM" _
              & ",L1_LCT.KEEPLCT_NM   " _
              & ",L1_LCT.KEEPLCT_RNM" _
              & ",L1_ARG.ARG_STATUS_NM" _
              & ",L1_ARG.ARG_STATUS_RNM" _
              & ",w.SUMMARY_COUNT," _
              & "w.SUMMARY_RECEIPT_DT," _
              & "L2_MNG.MNGSTATUS_NM " _
              & ",L2_MNG.MNGSTATUS1_RNM" _
              & ",L2_LCT.KEEPLCT_NM   " _
              & ",L2_LCT.KEEPLCT_RNM" _
              & ",L2_STF.STAFF_NM," _
              & "w.SUMMARY_APPROVAL_DT," _
              & "w.OTHER1_COUNT," _
              & "w.OTHER1_RECEIPT_DT," _
              & "L3_MNG.MNGSTATUS_NM " _
              & ",L3_MNG.MNGSTATUS1_RNM" _
              & ",L3_LCT.KEEPLCT_NM   " _
              & ",L3_LCT.KEEPLCT_RNM," _
              & "w.OTHER2_COUNT," _
              & "w.OTHER2_RECEIPT_DT," _
              & "L4_MNG.MNGSTATUS_NM " _
              & ",L4_MNG.MNGSTATUS1_RNM" _
              & ",L4_LCT.KEEPLCT_NM   " _
              & ",L4_LCT.KEEPLCT_RNM," _
              & "w.OTHER3_COUNT," _
              & "w.OTHER3_RECEIPT_DT," _
              & "L5_MNG.MNGSTATUS_NM " _
              & ",L5_MNG.MNGSTATUS1_RNM" _
              & ",L5_LCT.KEEPLCT_NM   " _
              & ",L5_LCT.KEEPLCT_RNM," _
              & "MTM_LENDITEM.LENDITEM_NM," _
              & "MTM_LENDITEM.LENDITEM_RNM," _
              & "l.SLIP_CD," _
              & "MTM_LENDAIM.LENDAIM_NM," _
              & "MTM_LENDAIM.LENDAIM_RNM," _
              & "MTM_LENDITEM_LCT.LCT_NM," _
              & "MTM_LENDITEM_LCT.LCT_RNM," _
              & " RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT," _
              & " RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT," _
              & " RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT," _
              & " RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT," _
              & "L_STDB.STAFFDIV_NM," _
              & "L_STDB.STAFFDIV_RNM," _
              & "l.BORROWER_NM," _
              & "L_STDT.STAFFDIV_NM," _
              & "L_STDT.STAFFDIV_RNM," _
              & "l.TAKER_NM," _
              & "L_STFL.STAFF_NM," _
              & "L_STFB.STAFF_NM," _
              & "l.REMARKS " _
              & "FROM " _
              & "(SELECT " _
              & "r.OUT_ORDER," _
              & "r.PATIENT_NO," _
              & "r.HSP_HISTORY_NO," _
              & "r.CH_NO," _
              & "r.SERIAL_NO," _
              & "r.NEW_HSP_NO," _
              & "r.NEW_CH_NO," _
              & "CASE @LENDUNIT_M " _
              & "WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT " _
              & "         WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT " _
              & "         ELSE NULL END AS RECORD_COUNT," _
              & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111)) " _
              & " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " _
              & " ELSE NULL END AS RECORD_RECEIPT_DT," _
              & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " _
              & "ih.RECORD_RECIPIENT_CD  " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.RECORD_RECIPIENT_CD  " _
              & " ELSE NULL END AS RECORD_RECIPIENT_CD," _
              & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " _
              & "ih.RECORD_KEEPLCT_CD    " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.RECORD_KEEPLCT_CD    " _
              & " ELSE NULL END AS RECORD_KEEPLCT_CD," _
              & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " _
              & "ih.RECORD_ARG_STATUS_CD " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.RECORD_ARG_STATUS_CD " _
              & " ELSE NULL END AS RECORD_ARG_STATUS_CD," _
              & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " _
              & "ih.RECORD_MNGSTATUS_CD  " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.RECORD_MNGSTATUS_CD  " _
              & " ELSE NULL END AS RECORD_MNGSTATUS_CD," _
              & "CASE @LENDUNIT_S " _
              & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT " _
              & "        WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT " _
              & "        WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT " _
              & "        ELSE NULL END AS SUMMARY_COUNT," _
              & "CASE @LENDUNIT_S " _
              & "WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111)) " _
              & " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111)) " _
              & " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " _
              & " ELSE NULL END AS SUMMARY_RECEIPT_DT," _
              & "CASE @LENDUNIT_S " _
              & "WHEN @LENDUNIT_VALC THEN " _
              & "ic.SUMMARY_KEEPLCT_CD   " _
              & " WHEN @LENDUNIT_VALH THEN " _
              & "ih.SUMMARY_KEEPLCT_CD   " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.SUMMARY_KEEPLCT_CD   " _
              & " ELSE NULL END AS SUMMARY_KEEPLCT_CD," _
              & "CASE @LENDUNIT_S " _
              & "WHEN @LENDUNIT_VALC THEN " _
              & "ic.SUMMARY_MAKER_CD     " _
              & " WHEN @LENDUNIT_VALH THEN " _
              & "ih.SUMMARY_MAKER_CD     " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.SUMMARY_MAKER_CD     " _
              & " ELSE NULL END AS SUMMARY_MAKER_CD," _
              & "CASE @LENDUNIT_S WHEN " _
              & "@LENDUNIT_VALC THEN " _
              & "ic.SUMMARY_MNGSTATUS_CD  " _
              & "WHEN @LENDUNIT_VALH THEN " _
              & "ih.SUMMARY_MNGSTATUS_CD  " _
              & "WHEN @LENDUNIT_VALB THEN " _
              & "ib.SUMMARY_MNGSTATUS_CD  " _
              & "ELSE NULL END AS SUMMARY_MNGSTATUS_CD," _
              & "CASE @LENDUNIT_S " _
              & "WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111)) " _
              & " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111)) " _
              & " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " _
              & " ELSE NULL END AS SUMMARY_APPROVAL_DT," _
              & "CASE @LENDUNIT_1 " _
              & "WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT " _
              & "         WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT " _
              & "         ELSE NULL END AS OTHER1_COUNT," _
              & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN " _
              & " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111)) " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111)) " _
              & " ELSE NULL END AS OTHER1_RECEIPT_DT," _
              & "CASE @LENDUNIT_1 " _
              & "WHEN @LENDUNIT_VALH THEN " _
              & "ih.OTHER1_KEEPLCT_CD    " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.OTHER1_KEEPLCT_CD    " _
              & " ELSE NULL END AS OTHER1_KEEPLCT_CD," _
              & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN " _
              & "ih.OTHER1_MNGSTATUS_CD  " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.OTHER1_MNGSTATUS_CD  " _
              & " ELSE NULL END AS OTHER1_MNGSTATUS_CD," _
              & "CASE @LENDUNIT_2 " _
              & "WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT " _
              & "         WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT " _
              & "         ELSE NULL END AS OTHER2_COUNT," _
              & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN " _
              & " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111)) " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111)) " _
              & " ELSE NULL END AS OTHER2_RECEIPT_DT," _
              & "CASE @LENDUNIT_2 WHEN " _
              & "@LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD  " _
              & "   WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD  " _
              & "   ELSE NULL END AS OTHER2_KEEPLCT_CD," _
              & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN " _
              & "ih.OTHER2_MNGSTATUS_CD  " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.OTHER2_MNGSTATUS_CD  " _
              & " ELSE NULL END AS OTHER2_MNGSTATUS_CD," _
              & "CASE @LENDUNIT_3 " _
              & "WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT " _
              & "         WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT " _
              & "         ELSE NULL END AS OTHER3_COUNT," _
              & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN " _
              & " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111)) " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111)) " _
              & " ELSE NULL END AS OTHER3_RECEIPT_DT," _
              & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN " _
              & "ih.OTHER3_KEEPLCT_CD    " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.OTHER3_KEEPLCT_CD    " _
              & " ELSE NULL END AS OTHER3_KEEPLCT_CD," _
              & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN " _
              & "ih.OTHER3_MNGSTATUS_CD  " _
              & " WHEN @LENDUNIT_VALB THEN " _
              & "ib.OTHER3_MNGSTATUS_CD  " _
              & " ELSE NULL END AS OTHER3_MNGSTATUS_CD " _
              & "FROM " _
              & "MTW_SEARCH_WORK" & vbTab & "AS r  " _
              & "LEFT JOIN LORRIRIA_LENDITM  AS ih" & vbTab & " ON r.PATIENT_NO" & vbTab & vbTab & "    = ih.PATIENT_NO" & StrDup(9, vbTab) _
              & "AND r.HSP_HISTORY_NO" & vbTab & "    = ih.HSP_HISTORY_NO" & StrDup(9, vbTab) _
              & "AND 0" & StrDup(5, vbTab) & "    = ih.CH_NO  " _
              & "LEFT JOIN LORRIRIA_LENDITM" & vbTab & "AS ib" & vbTab & " ON r.PATIENT_NO" & vbTab & vbTab & "    = ib.PATIENT_NO" & StrDup(9, vbTab) _
              & "AND 0" & StrDup(5, vbTab) & "    = ib.HSP_HISTORY_NO" & StrDup(9, vbTab) _
              & "AND 0" & StrDup(5, vbTab) & "    = ib.CH_NO  " _
              & "LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO" & vbTab & vbTab & "    = LORRIRIA_CH.PATIENT_NO" & StrDup(9, vbTab) _
              & "AND r.HSP_HISTORY_NO" & vbTab & "    = LORRIRIA_CH.HSP_HISTORY_NO" & StrDup(9, vbTab) _
              & "AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG  " _
              & "LEFT JOIN LORRIRIA_LENDITM  AS ic    ON LORRIRIA_CH.PATIENT_NO" & vbTab & vbTab & "= ic.PATIENT_NO" & StrDup(9, vbTab) _
              & "AND LORRIRIA_CH.HSP_HISTORY_NO" & vbTab & "= ic.HSP_HISTORY_NO" & StrDup(9, vbTab) _
              & "AND LORRIRIA_CH.CH_NO            = ic.CH_NO " _
              & "WHERE r.HOST_NM = @HOST_NM" _
              & ") AS w " _
              & "INNER JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO" _
              & "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" _
              & "                                    AND 0" & StrDup(5, vbTab) & " = l.CH_NO" & StrDup(9, vbTab) _
              & "   AND @LENDITEM_CD = l.LENDITEM_CD" & StrDup(9, vbTab) _
              & "   AND w.SERIAL_NO" & StrDup(3, vbTab) & " = l.LENDSERIAL_NO " _
              & " LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO " _
              & " LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO" _
              & "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
              & " LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO" _
              & "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
              & "                                    AND w.NEW_CH_NO           = bc.CH_NO " _
              & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
              & " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
              & " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD " _
              & " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD " _
              & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
              & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD" & StrDup(3, vbTab) & "  = H_WARD.WARD_CD " _
              & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD" & StrDup(3, vbTab) & "  = H_STAFF.STAFF_CD " _
              & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
              & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
              & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
              & " LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L1_MNG" & vbTab & " ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD " _
              & " LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L1_LCT" & vbTab & " ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD" & vbTab & vbTab & "= L1_LCT.KEEPLCT_CD " _
              & " LEFT JOIN MTM_LENDITEM_ARG_STATUS" & vbTab & "AS L1_ARG" & vbTab & " ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD " _
              & " LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L2_MNG" & vbTab & " ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD " _
              & " LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L2_LCT" & vbTab & " ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD" & vbTab & "= L2_LCT.KEEPLCT_CD " _
              & " LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L3_MNG" & vbTab & " ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD " _
              & " LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L3_LCT" & vbTab & " ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD" & vbTab & vbTab & "= L3_LCT.KEEPLCT_CD " _
              & " LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L4_MNG" & vbTab & " ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD " _
              & " LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L4_LCT" & vbTab & " ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD" & vbTab & vbTab & "= L4_LCT.KEEPLCT_CD " _
              & " LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L5_MNG" & vbTab & " ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD " _
              & " LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L5_LCT" & vbTab & " ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD" & vbTab & vbTab & "= L5_LCT.KEEPLCT_CD " _
              & " LEFT JOIN XTM_STAFF" & StrDup(4, vbTab) & "AS L1_STF" & vbTab & " ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD " _
              & " LEFT JOIN XTM_STAFF" & StrDup(4, vbTab) & "AS L2_STF" & vbTab & " ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD " _
              & " LEFT JOIN MTM_LENDITEM" & StrDup(7, vbTab) & " ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD " _
              & " LEFT JOIN MTM_LENDAIM" & StrDup(7, vbTab) & " ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD " _
              & " LEFT JOIN MTM_LENDITEM_LCT" & StrDup(6, vbTab) & " ON l.LCT_CD" & vbTab & vbTab & "= MTM_LENDITEM_LCT.LCT_CD " _
              & " LEFT JOIN XTM_STAFFDIV" & StrDup(4, vbTab) & "AS L_STDB" & vbTab & " ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD " _
              & " LEFT JOIN XTM_STAFFDIV" & StrDup(4, vbTab) & "AS L_STDT" & vbTab & " ON l.TAKER_DIV" & vbTab & vbTab & "= L_STDT.STAFFDIV_CD " _
              & " LEFT JOIN XTM_STAFF" & StrDup(4, vbTab) & "AS L_STFL" & vbTab & " ON l.LENDCLERK_CD  = L_STFL.STAFF_CD " _
              & " LEFT JOIN XTM_STAFF" & StrDup(4, vbTab) & "AS L_STFB" & vbTab & " ON l.BACKCLERK_CD" & vbTab & "= L_STFB.STAFF_CD" _
              & " ORDER BY w.OUT_ORDER"

        Catch ex As Exception

            ' Rethrows the original exception with its stack trace, so callers see the failure
            ' unchanged.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' パラメータ追加
    ''' </summary>
    ''' <param name="db">DB操作クラス</param>
    ''' <remarks>SQLパラメータ追加</remarks>
    Protected Overrides Sub addParam(ByVal db As clsDB)

        ' Only @LENDITEM_CD is added here. Every other parameter named in getSelectSql has to come
        ' from outside this class.
        clsSysMst.logEx( _
            clsSysMst.logLevel.DBG _
            , MyBase.GetType.Assembly.GetName.Name _
            , MyBase.GetType.Name _
            , "addParam" _
            , "診療情報管理" _
            , CST_LOG_CLASS _
            , "追加 START" _
        )

        ' The same parameter name is passed to both calls and written as @LENDITEM_CD in the query
        ' text. That query parameter filters only l.LENDITEM_CD. The name lookups for management
        ' status, keeping place and arrangement status use @LENDITEM_M, _S, _1, _2 and _3 instead,
        ' so this value does not decide which item's master rows give those labels. Each loan row
        ' must also match the work row's SERIAL_NO through l.LENDSERIAL_NO and have CH_NO 0.
        ' Output rows follow w.OUT_ORDER. Dates are converted with style 111 and right-trimmed, so
        ' a date is written as text such as 2001/02/03 and not as a date value.
        Try
            '----------------------------------------
            '共通
            '----------------------------------------
            With db

                '貸出アイテム
                .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' pLendItem is whatever the constructor received. The INNER JOIN on @LENDITEM_CD
                ' keeps only loans of that item, so a value matching no LENDITEM_CD gives an empty
                ' sheet.
                .setValDa("@LENDITEM_CD", pLendItem, False)
            End With

        Catch ex As Exception

            ' Rethrows unchanged. Nothing added before the failure is removed from db here.
            Throw

        End Try

    End Sub
    ''' <summary>
    ''' Returns the title row of the data part as one comma-separated string, one label per SELECT
    ''' column in the same order.
    ''' </summary>
    Protected Overrides Function getHeader() As String
        ' MyBase.GetType still returns the runtime type of this object, so the log records this
        ' class, not MRP000E010.
        clsSysMst.logEx( _
 clsSysMst.logLevel.DBG _
 , MyBase.GetType.Assembly.GetName.Name _
 , MyBase.GetType.Name _
 , "getHeader" _
 , "診療情報管理" _
 , CST_LOG_CLASS _
 , "データ部タイトル START" _
)

        ' Any label added, removed or moved here must match the same change to the SELECT list in
        ' getSelectSql. Otherwise every later column lands under the wrong title.
        Try

            ' The 13th label is the format slot {0} and sits at the position of h.BYOREKI_NO. Its
            ' text is not set in this class. A label with a comma inside would split into two
            ' titles and shift all the following ones.
            Return "" _
              & "患者番号," _
              & "入退院歴番号," _
              & "氏名," _
              & "氏名カナ," _
              & "性別," _
              & "生年月日," _
              & "血液型," _
              & "Ｒｈ," _
              & "最新住所郵便番号," _
              & "最新住所診療圏," _
              & "最新住所診療圏(略称)," _
              & "最新住所," _
              & "{0}," _
              & "診療科," _
              & "診療科(略称)," _
              & "病棟," _
              & "病棟(略称)," _
              & "医師," _
              & "入院日," _
              & "入院時年齢," _
              & "入院時月齢," _
              & "入院時日齢," _
              & "入院経路," _
              & "入院経路(略称)," _
              & "退院日," _
              & "退院時年齢," _
              & "退院時月齢," _
              & "退院時日齢," _
              & "退院経路," _
              & "退院経路(略称)," _
              & "退院転帰," _
              & "退院転帰(略称)," _
              & "在院日数," _
              & "カルテ数," _
              & "カルテ受領日," _
              & "カルテ受領者," _
              & "カルテ管理状況," _
              & "カルテ管理状況(略称)," _
              & "カルテ保管場所," _
              & "カルテ保管場所(略称)," _
              & "カルテ整理状況," _
              & "カルテ整理状況(略称)," _
              & "サマリ数," _
              & "サマリ受領日," _
              & "サマリ管理状況," _
              & "サマリ管理状況(略称)," _
              & "サマリ保管場所," _
              & "サマリ保管場所(略称)," _
              & "サマリ作成者," _
              & "サマリ承認日," _
              & "他１数," _
              & "他１受領日," _
              & "他１管理状況," _
              & "他１管理状況(略称)," _
              & "他１保管場所," _
              & "他１保管場所(略称)," _
              & "他２数," _
              & "他２受領日," _
              & "他２管理状況," _
              & "他２管理状況(略称)," _
              & "他２保管場所," _
              & "他２保管場所(略称)," _
              & "他３数," _
              & "他３受領日," _
              & "他３管理状況," _
              & "他３管理状況(略称)," _
              & "他３保管場所," _
              & "他３保管場所(略称)," _
              & "貸出物," _
              & "貸出物(略称)," _
              & "伝票コード," _
              & "貸出目的," _
              & "貸出目的(略称)," _
              & "所在場所," _
              & "所在場所(略称)," _
              & "貸出日," _
              & "返却予定日," _
              & "返却督促日," _
              & "返却日," _
              & "借用者部門," _
              & "借用者部門(略称)," _
              & "借用者名," _
              & "帯出者部門," _
              & "帯出者部門(略称)," _
              & "帯出者名," _
              & "貸出取扱者," _
              & "返却取扱者," _
              & "備考"


        Catch ex As Exception

            ' Rethrows unchanged; no partial header is returned.
            Throw

        End Try

    End Function
End Class
