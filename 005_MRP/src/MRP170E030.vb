Option Strict On
Option Explicit On

''' <summary>
''' Exports the lending list one row per department stay (科歴単位) for a single lending item. The
''' base class MRP000E010 receives the form, grid, template and output settings. This class
''' supplies only the SELECT text, the lending-item parameter and the header row, and those
''' three must stay aligned column by column.
''' </summary>
Public Class MRP170E030
    Inherits MRP000E010
    ''' <summary>
    ''' ログ用クラス定数宣言
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "貸出情報一覧(科歴単位)（Excel）"


#Region "メンバー定義エリア"
    ''' <summary>貸出物区分</summary>
    Private pLendItem As String = Nothing


#End Region

#Region "終了処理(Dispose)"
    ''' <summary>
    ''' 終了処理(Dispose)
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False nothing is released, and the base Dispose is not called
        ' either.
        If disposing Then
            ' The base Dispose runs first and receives the same True flag, so its release work
            ' happens while pLendItem still holds the lending item; only after the base returns is
            ' the field cleared. Nothing else in this class is released here.
            MyBase.Dispose(disposing)

            ' Cleared after the base has disposed. In this class the item code is read only by
            ' addParam.
            pLendItem = Nothing
        End If

    End Sub
#End Region

#Region "コンストラクタ(New)"
    ''' <summary>
    ''' コンストラクタ(New)
    ''' </summary>
    ''' <param name="pForm">フォームクラス</param>
    ''' <param name="pDgv">検索結果データグリッドビュー</param>
    ''' <param name="pTempFile">Excelテンプレートファイル</param>
    ''' <param name="pPutName">出力ファイル名</param>
    ''' <param name="pPutPath">出力先</param>
    ''' <param name="pPrivacy">プライバシー扱いフラグ</param>
    ''' <param name="pLendItem">貸出物</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase _
                  , ByVal pDgv As DataGridView _
                  , ByVal pTempFile As String _
                  , ByVal pPutName As String _
                  , ByVal pPutPath As String _
                  , ByVal pPrivacy As Boolean _
                  , ByVal pLendItem As String)
        ' Every setting except the lending item is passed to the base class unchanged.
        MyBase.New(pForm _
                  , pDgv _
                  , pTempFile _
                  , pPutName _
                  , pPutPath _
                  , pPrivacy)

        ' Stored without any check for addParam, and bound later exactly as given.
        Me.pLendItem = pLendItem

    End Sub
#End Region

#Region "Excel出力用SQL取得(getSelectSql)"
    ''' <summary>
    ''' Excel出力用SQL取得
    ''' </summary>
    ''' <returns>SQL</returns>
    Protected Overrides Function getSelectSql() As String

        ' Logs entry at INFO level on every call. No matching end entry is written.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM _
                   , Me.GetType.Assembly.GetName.Name _
                   , Me.GetType.Name _
                   , "getSelectSql" _
                   , "診療情報管理" _
                   , CST_LOG_CLASS _
                   , "Excel出力用SQLを取得 START")

        ' This block sets LendParam to True before returning the SQL, so every call also
        ' changes that member. The returned text itself is constant and does not depend on any
        ' field.
        Try
            'Excel出力用SQL取得
            Me.LendParam = True
            ' The inner query w reads the rows for @HOST_NM from MTW_SEARCH_WORK. It joins
            ' LORRIRIA_LENDITM three times, at three levels: ic on the exact stay, ih on the same
            ' admission with CH_NO 0, and ib on the patient with HSP_HISTORY_NO and CH_NO both
            ' 0.
            Return _
                "SELECT " _
                 & " w.PATIENT_NO" _
                 & ",w.HSP_HISTORY_NO" _
                 & ",w.CH_NO" _
                 & ",b.PATIENT_NM" _
                 & ",b.PATIENT_KNM" _
                 & ",XTM_GENDER.GENDER_NM" _
                 & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
                 & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
                 & ",MTM_RH.RH_NM" _
                 & ",bc.ZIP_CD" _
                 & ",BC_AREA.AREA_NM" _
                 & ",BC_AREA.AREA_RNM" _
                 & ",bc.ADDRESS_NM" _
                 & ",h.BYOREKI_NO" _
                 & ",H_DEPT.DEPT_NM" _
                 & ",H_DEPT.DEPT_RNM" _
                 & ",H_WARD.WARD_NM" _
                 & ",H_WARD.WARD_RNM" _
                 & ",H_STAFF.STAFF_NM" _
                 & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
                 & ",h.HSP_AGE" _
                 & ",h.HSP_MONTH_AGE" _
                 & ",h.HSP_DAY_AGE" _
                 & ",H_CNL.HSP_CNL_NM" _
                 & ",H_CNL.HSP_CNL_RNM" _
                 & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
                 & ",h.OUT_HSP_AGE" _
                 & ",h.OUT_HSP_MONTH_AGE" _
                 & ",h.OUT_HSP_DAY_AGE" _
                 & ",H_O_CNL.OUT_HSP_CNL_NM" _
                 & ",H_O_CNL.OUT_HSP_CNL_RNM" _
                 & ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
                 & ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                 & ",h.HSP_DAYS" _
                 & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
                 & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
                 & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
                 & ", c.BYOREKI_NO" _
                 & ", C_DEPT.DEPT_NM" _
                 & ", C_DEPT.DEPT_RNM" _
                 & ", C_WARD.WARD_NM" _
                 & ", C_WARD.WARD_RNM" _
                 & ", C_STAFF.STAFF_NM" _
                 & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
                 & ", c.START_AGE" _
                 & ", c.START_MONTH_AGE" _
                 & ", c.START_DAY_AGE" _
                 & ", C_CNL.HSP_CNL_NM" _
                 & ",C_CNL.HSP_CNL_RNM" _
                 & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
                 & ", c.END_AGE" _
                 & ", c.END_MONTH_AGE" _
                 & ", c.END_DAY_AGE" _
                 & ", C_O_CNL.OUT_HSP_CNL_NM" _
                 & ", C_O_CNL.OUT_HSP_CNL_RNM" _
                 & ", C_OUTCOME.OUT_HSP_OUTCOME_NM" _
                 & ", C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                 & ", c.HSP_DAYS" _
                 & ",w.RECORD_COUNT" _
                 & ",w.RECORD_RECEIPT_DT" _
                 & ",L1_STF.STAFF_NM" _
                 & ",L1_MNG.MNGSTATUS_NM " _
                 & ",L1_MNG.MNGSTATUS1_RNM" _
                 & ",L1_LCT.KEEPLCT_NM  " _
                 & " ,L1_LCT.KEEPLCT_RNM" _
                 & ",L1_ARG.ARG_STATUS_NM" _
                 & ",L1_ARG.ARG_STATUS_RNM" _
                 & ",w.SUMMARY_COUNT" _
                 & ",w.SUMMARY_RECEIPT_DT" _
                 & ",L2_MNG.MNGSTATUS_NM " _
                 & ",L2_MNG.MNGSTATUS1_RNM" _
                 & ",L2_LCT.KEEPLCT_NM  " _
                 & " ,L2_LCT.KEEPLCT_RNM" _
                 & ",L2_STF.STAFF_NM" _
                 & ",w.SUMMARY_APPROVAL_DT" _
                 & ",w.OTHER1_COUNT" _
                 & ",w.OTHER1_RECEIPT_DT" _
                 & ",L3_MNG.MNGSTATUS_NM " _
                 & ",L3_MNG.MNGSTATUS1_RNM" _
                 & ",L3_LCT.KEEPLCT_NM  " _
                 & " ,L3_LCT.KEEPLCT_RNM" _
                 & ",w.OTHER2_COUNT" _
                 & ",w.OTHER2_RECEIPT_DT" _
                 & ",L4_MNG.MNGSTATUS_NM " _
                 & ",L4_MNG.MNGSTATUS1_RNM" _
                 & ",L4_LCT.KEEPLCT_NM  " _
                 & " ,L4_LCT.KEEPLCT_RNM" _
                 & ",w.OTHER3_COUNT" _
                 & ",w.OTHER3_RECEIPT_DT" _
                 & ",L5_MNG.MNGSTATUS_NM " _
                 & ",L5_MNG.MNGSTATUS1_RNM" _
                 & ",L5_LCT.KEEPLCT_NM  " _
                 & " ,L5_LCT.KEEPLCT_RNM" _
                 & ",MTM_LENDITEM.LENDITEM_NM" _
                 & ",MTM_LENDITEM.LENDITEM_RNM" _
                 & ",l.SLIP_CD" _
                 & ",MTM_LENDAIM.LENDAIM_NM" _
                 & ",MTM_LENDAIM.LENDAIM_RNM" _
                 & ",MTM_LENDITEM_LCT.LCT_NM" _
                 & ",MTM_LENDITEM_LCT.LCT_RNM" _
                 & ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" _
                 & ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" _
                 & ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" _
                 & ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" _
                 & ",L_STDB.STAFFDIV_NM" _
                 & ",L_STDB.STAFFDIV_RNM" _
                 & ",l.BORROWER_NM" _
                 & ",L_STDT.STAFFDIV_NM" _
                 & ",L_STDT.STAFFDIV_RNM" _
                 & ",l.TAKER_NM" _
                 & ",L_STFL.STAFF_NM" _
                 & ",L_STFB.STAFF_NM" _
                 & ",l.REMARKS" _
                 & " FROM " _
                 & "(" _
                     & "SELECT " _
                         & "r.OUT_ORDER" _
                         & ",r.PATIENT_NO" _
                         & ",r.HSP_HISTORY_NO" _
                         & ",r.CH_NO" _
                         & ",r.SERIAL_NO" _
                         & ",r.NEW_HSP_NO" _
                         & ",r.NEW_CH_NO" _
                         & ",CASE @LENDUNIT_M" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT         " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT         " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT         " _
                         &     " ELSE NULL END AS RECORD_COUNT" _
                         & ",CASE @LENDUNIT_M" _
                         &     " WHEN @LENDUNIT_VALC THEN " _
                         & " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALH THEN " _
                         & " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALB THEN " _
                         & " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " _
                         &     " ELSE NULL END AS RECORD_RECEIPT_DT" _
                         & ",CASE @LENDUNIT_M" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD  " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD  " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD  " _
                         &     " ELSE NULL END AS RECORD_RECIPIENT_CD" _
                         & ",CASE @LENDUNIT_M" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD    " _
                         &     " ELSE NULL END AS RECORD_KEEPLCT_CD" _
                         & ",CASE @LENDUNIT_M" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD " _
                         &     " ELSE NULL END AS RECORD_ARG_STATUS_CD" _
                         & ",CASE @LENDUNIT_M" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD  " _
                         &     " ELSE NULL END AS RECORD_MNGSTATUS_CD" _
                         & ",CASE @LENDUNIT_S" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT        " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT        " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT        " _
                         &     " ELSE NULL END AS SUMMARY_COUNT" _
                         & ",CASE @LENDUNIT_S" _
                         &     " WHEN @LENDUNIT_VALC THEN " _
                         & " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALH THEN " _
                         & " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALB THEN " _
                         & " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " _
                         &     " ELSE NULL END AS SUMMARY_RECEIPT_DT" _
                         & ",CASE @LENDUNIT_S" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD   " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD   " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD   " _
                         &     " ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
                         & ",CASE @LENDUNIT_S" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD     " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD     " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD     " _
                         &     " ELSE NULL END AS SUMMARY_MAKER_CD" _
                         & ",CASE @LENDUNIT_S" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " _
                         &     " ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
                         & ",CASE @LENDUNIT_S" _
                         &     " WHEN @LENDUNIT_VALC THEN " _
                         & " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALH THEN " _
                         & " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALB THEN " _
                         & " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " _
                         &     " ELSE NULL END AS SUMMARY_APPROVAL_DT" _
                         & ",CASE @LENDUNIT_1" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT         " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT         " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT         " _
                         &     " ELSE NULL END AS OTHER1_COUNT" _
                         & ",CASE @LENDUNIT_1" _
                         &     " WHEN @LENDUNIT_VALC THEN " _
                         & " RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALH THEN " _
                         & " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALB THEN " _
                         & " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111)) " _
                         &     " ELSE NULL END AS OTHER1_RECEIPT_DT" _
                         & ",CASE @LENDUNIT_1" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD    " _
                         &     " ELSE NULL END AS OTHER1_KEEPLCT_CD" _
                         & ",CASE @LENDUNIT_1" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD  " _
                         &     " ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
                         & ",CASE @LENDUNIT_2" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT         " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT         " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT         " _
                         &     " ELSE NULL END AS OTHER2_COUNT" _
                         & ",CASE @LENDUNIT_2" _
                         &     " WHEN @LENDUNIT_VALC THEN " _
                         & " RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALH THEN " _
                         & " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALB THEN " _
                         & " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111)) " _
                         &     " ELSE NULL END AS OTHER2_RECEIPT_DT" _
                         & ",CASE @LENDUNIT_2" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD    " _
                         &     " ELSE NULL END AS OTHER2_KEEPLCT_CD" _
                         & ",CASE @LENDUNIT_2" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD  " _
                         &     " ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
                         & ",CASE @LENDUNIT_3" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT         " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT         " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT         " _
                         &     " ELSE NULL END AS OTHER3_COUNT" _
                         & ",CASE @LENDUNIT_3" _
                         &     " WHEN @LENDUNIT_VALC THEN " _
                         & " RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALH THEN " _
                         & " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111)) " _
                         &     " WHEN @LENDUNIT_VALB THEN " _
                         & " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111)) " _
                         &     " ELSE NULL END AS OTHER3_RECEIPT_DT" _
                         & ",CASE @LENDUNIT_3" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD    " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD    " _
                         &     " ELSE NULL END AS OTHER3_KEEPLCT_CD" _
                         & ",CASE @LENDUNIT_3" _
                         &     " WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD  " _
                         &     " WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD  " _
                         &     " ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
                     & " FROM MTW_SEARCH_WORK   AS r " _
                     & " LEFT JOIN LORRIRIA_LENDITM " _
                     &     " AS ic	 ON " _
                     &             "r.PATIENT_NO		    = ic.PATIENT_NO									" _
                     &             "AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO									" _
                     &             "AND r.CH_NO				    = ic.CH_NO " _
                     & " LEFT JOIN LORRIRIA_LENDITM	AS ih	 ON " _
                     &             "r.PATIENT_NO		    = ih.PATIENT_NO									" _
                     &             "AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO									" _
                     &             "AND 0					    = ih.CH_NO " _
                     & " LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON " _
                     &             "r.PATIENT_NO		    = ib.PATIENT_NO									" _
                     &             "AND 0					    = ib.HSP_HISTORY_NO									" _
                     &             "AND 0					    = ib.CH_NO " _
                     & "WHERE r.HOST_NM = @HOST_NM" _
                 & ") AS w" _
                 & " INNER JOIN LORRIRIA_LEND      AS l" _
                          & "       ON w.PATIENT_NO          = l.PATIENT_NO" _
                              & "                                    AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" _
                              & "                                    AND w.CH_NO				 = l.CH_NO									" _
                              & "   AND @LENDITEM_CD = l.LENDITEM_CD									" _
                              & "   AND w.SERIAL_NO			 = l.LENDSERIAL_NO" _
                 & "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO" _
                 & "  LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO" _
                              & "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
                 & "  LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO" _
                              & "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                              & "                                    AND w.NEW_CH_NO           = bc.CH_NO" _
                 & "  LEFT JOIN LORRIRIA_CH        AS c       ON w.PATIENT_NO          = c.PATIENT_NO" _
                              & "                                    AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                              & "                                    AND w.CH_NO				 = c.CH_NO" _
                 & "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                 & "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
                 & "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
                 & "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD" _
                 & "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
                 & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
                 & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
                 & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
                 & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
                 & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
                 & "  LEFT JOIN MTM_DEPT				AS C_DEPT	 ON c.DEPT_CD				= C_DEPT.DEPT_CD" _
                 & "  LEFT JOIN MTM_WARD				AS C_WARD	 ON c.WARD_CD				= C_WARD.WARD_CD" _
                 & "  LEFT JOIN XTM_STAFF			AS C_STAFF   ON c.DOCTOR_CD				= C_STAFF.STAFF_CD" _
                 & "  LEFT JOIN MTM_HSP_CNL			AS C_CNL     ON c.START_CNL_CD			= C_CNL.HSP_CNL_CD" _
                 & "  LEFT JOIN MTM_OUT_HSP_CNL		AS C_O_CNL	 ON c.END_CNL_CD			= C_O_CNL.OUT_HSP_CNL_CD" _
                 & "  LEFT JOIN MTM_OUT_HSP_OUTCOME	AS C_OUTCOME ON c.END_OUTCOME_CD		= C_OUTCOME.OUT_HSP_OUTCOME_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD" _
                                                     & " AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD" _
                                                     & " AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD" _
                                                     & " AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD" _
                                                     & " AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD" _
                                                     & " AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD" _
                                                     & " AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD" _
                                                     & " AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD" _
                                                     & " AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD" _
                                                     & " AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD" _
                                                     & " AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD" _
                                                     & " AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" _
                 & "  LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" _
                 & "  LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD" _
                 & "  LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
                 & "  LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
                 & "  LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" _
                 & "  LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" _
                 & "  LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" _
                 & "  LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" _
                 & "  LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD" _
                 & " ORDER BY w.OUT_ORDER"

        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its original stack trace.
            ' This Catch, like the other two in this class, adds no handling of its own.
            Throw

        End Try

    End Function
#End Region

    ''' <summary>
    ''' 追加
    ''' </summary>
    ''' <param name="db">データベース操作</param>
    Protected Overrides Sub addParam(ByVal db As TELREMEX.clsDB)

        ' Same entry logging as getSelectSql, under the name addParam.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM _
                   , Me.GetType.Assembly.GetName.Name _
                   , Me.GetType.Name _
                   , "addParam" _
                   , "診療情報管理" _
                   , CST_LOG_CLASS _
                   , "追加 START")

        ' The SQL from getSelectSql names many parameters: @HOST_NM, @FLG_CD_ON, @FLG_NM_ON, the
        ' @LENDUNIT_ and @LENDITEM_ M/S/1/2/3 sets, and the @LENDUNIT_VALC/VALH/VALB values. Only
        ' @LENDITEM_CD is declared in this method, so the rest must already be on db when the
        ' query runs. They play different roles. @LENDITEM_CD removes rows through the INNER JOIN.
        ' Each @LENDUNIT_ value picks which of ic, ih or ib feeds a block of columns. For example,
        ' @LENDUNIT_M equal to @LENDUNIT_VALH takes the RECORD_ columns from the CH_NO 0 row of
        ' that admission. A value equal to none of the three makes them NULL, so the L1 name
        ' columns stay empty.
        Try
            ' For the one name, setParamDa runs before setValDa, so the parameter is declared with
            ' its NVarChar type before pLendItem is bound to it. Because the join also matches
            ' w.SERIAL_NO to l.LENDSERIAL_NO, each work row pairs with the lend row of that serial
            ' for this item. Work rows with no such lend row drop out of the export.
            With db

                ' Declares @LENDITEM_CD, the value the INNER JOIN to LORRIRIA_LEND filters on. It
                ' is the only parameter this class adds.
                Call .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           '貸出物
                ' Binds the lending item passed to the constructor. A value matching no
                ' LORRIRIA_LEND.LENDITEM_CD gives an export with no data rows.
                Call .setValDa("@LENDITEM_CD", pLendItem, False)

            End With
        Catch ex As Exception
            ' An error from setParamDa or setValDa reaches the caller of addParam unchanged. By
            ' then the START entry for addParam has already been written, and no entry records the
            ' failure.
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' データ部タイトル取得
    ''' </summary>
    ''' <returns>データ部タイトル</returns>
    Protected Overrides Function getHeader() As String

        ' Same entry logging, under the name getHeader.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM _
                   , Me.GetType.Assembly.GetName.Name _
                   , Me.GetType.Name _
                   , "getHeader" _
                   , "診療情報管理" _
                   , CST_LOG_CLASS _
                   , "データ部タイトル START")

        ' Header names match the SELECT columns by position. Adding, removing or moving a
        ' column in getSelectSql needs the same change here.
        Try
            'データ部タイトル取得
            Return "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"
        Catch ex As Exception
            ' The Try guards only the return of a constant, so this rethrow passes on whatever is
            ' raised there unchanged. The header text has two {0} slots, at the 14th and 38th
            ' names. These line up with h.BYOREKI_NO and c.BYOREKI_NO in the SELECT, and getHeader
            ' returns them unfilled.
            Throw

        End Try
    End Function
End Class
