Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports BRIVIVEL.clsConst.DB

''' <summary>
''' Builds the Excel export with one row per department stay. It supplies only the row query, the
''' extra loan-item parameter and the header text. The columns of getSelectSql and getHeader are
''' matched by position, so they must stay in the same order and the same count.
''' </summary>
Public Class MRP160E030
    Inherits MRP000E010

#Region "クラス定数"
    ''' <summary>
    ''' Passed to every logEx call below, so all log lines from this export carry the same class
    ''' label.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "管理物情報一覧(科歴単位)（Excel）"
#End Region

#Region "クラス変数"
    ''' <summary>貸出物</summary>
    ''' <remarks></remarks>
    Private pLendItem As String = Nothing
#End Region

#Region "デストラクト処理"
    '-----------------------------------------------------------
    '　概　　要：
    '　詳　　細：
    '　備　　考：
    '-----------------------------------------------------------
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Work is done only when disposing is True. On the finalizer path neither the base Dispose
        ' nor the field clearing runs.
        If disposing Then
            ' Base cleanup runs before this class clears its own field. If MyBase.Dispose throws,
            ' the assignment below is skipped and pLendItem keeps its value, because nothing in
            ' this method catches the exception.
            MyBase.Dispose(disposing)

            ' After this, a later addParam call on the same instance would bind Nothing to
            ' @LENDITEM_CD instead of the code given to the constructor. So an export run after
            ' Dispose(True) would not use that code. The field holds only a code string, so
            ' clearing it releases no outside resource.
            pLendItem = Nothing

        End If
    End Sub
#End Region

#Region "初期処理"
    '-----------------------------------------------------------
    '　概　　要：初期処理を行います
    '　詳　　細：
    '　備　　考：
    '-----------------------------------------------------------
    Public Sub New(ByVal pForm As TELREMEX.frmBase, pDgv As DataGridView, pTempFile As String, pPutName As String, pPutPath As String, pPrivacy As Boolean, ByVal pLendItem As String)
        ' The form, grid, template file, output name, output path and privacy flag go to
        ' MRP000E010 unchanged. This class keeps none of them and reads only pLendItem. The
        ' parameter pLendItem has the same name as the field, so the assignment below needs Me. to
        ' reach the field. Without it the parameter would be assigned to itself, the field would
        ' stay Nothing, and addParam would bind Nothing.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
        ' This item code becomes @LENDITEM_CD in addParam. It decides which kind of outstanding
        ' loan fills the loan columns of each row.
        Me.pLendItem = pLendItem

    End Sub
#End Region

    '===========================================================
    '　機能：一覧表取得SQLを取得する
    '　引数：
    '　戻値：
    ' 　 備考： String　一覧表SQL
    '===========================================================
    Protected Overrides Function getSelectSql() As String
        ' Only a START entry is logged. No entry marks the end or a failure.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")
        ' Here is how the unit choice works for one search row: patient P with HSP_HISTORY_NO 3
        ' and CH_NO 2. That row meets ic at (P,3,2), ih at (P,3,0) and ib at (P,0,0). Say
        ' @LENDUNIT_M equals @LENDUNIT_VALH and @LENDUNIT_S equals @LENDUNIT_VALC. Then the record
        ' columns come from (P,3,0) and the summary columns from (P,3,2). Status and location
        ' names are looked up by pairing each code with @LENDITEM_M, _S, _1, _2 or _3, so one code
        ' can show different names for different items. Every date comes back as yyyy/mm/dd text
        ' through CONVERT style 111, with the char padding trimmed.
        Try

            ' Set on every call, before the SQL text is returned. addParam here binds only
            ' @LENDITEM_CD, so every other @ name in the query must already be bound when it runs:
            ' @HOST_NM, @LENDUNIT_*, @LENDITEM_M/S/1/2/3, and the check and flag codes and names.
            LendParam = True        '帳票用パラメータ設定
            ' The inner query w takes this host's rows from MTW_SEARCH_WORK (filtered by
            ' @HOST_NM). It inner-joins LORRIRIA_LENDITM at department-stay level (ic), so a search row
            ' with no such item row is dropped from the export. The same table is joined two more
            ' times. ih is the admission level, with CH_NO = 0. ib is the patient level, with
            ' HSP_HISTORY_NO = 0 and CH_NO = 0. Each item has its own unit parameter: the record
            ' uses @LENDUNIT_M, the summary @LENDUNIT_S, and the others @LENDUNIT_1/2/3. That
            ' parameter picks which level its count, dates, location and status come from, so one
            ' row can mix levels. If a unit parameter matches none of VALC/VALH/VALB, that item's
            ' columns are NULL. If the chosen level has no row, only the ih or ib side goes NULL.
            Dim sSQL As String = "" _
            & "SELECT " _
            & " w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO," _
            & "b.PATIENT_NM,b.PATIENT_KNM," _
            & "XTM_GENDER.GENDER_NM, RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," _
            & "MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM," _
            & "bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM," _
            & "MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM, RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," _
            & "d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE," _
            & "MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM," _
            & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
            & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK," _
            & "d.AUTOPSY_NO," _
            & "h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM," _
            & "H_STAFF.STAFF_NM, RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," _
            & "h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE," _
            & "H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM, RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," _
            & "h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS," _
            & "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG,CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG,CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," _
            & "" _
            & " c.BYOREKI_NO, C_DEPT.DEPT_NM, C_DEPT.DEPT_RNM, C_WARD.WARD_NM, C_WARD.WARD_RNM, C_STAFF.STAFF_NM," _
            & " RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT, c.START_AGE, c.START_MONTH_AGE, c.START_DAY_AGE," _
            & " C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM, RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," _
            & " c.END_AGE, c.END_MONTH_AGE, c.END_DAY_AGE, C_O_CNL.OUT_HSP_CNL_NM, C_O_CNL.OUT_HSP_CNL_RNM, C_OUTCOME.OUT_HSP_OUTCOME_NM, C_OUTCOME.OUT_HSP_OUTCOME_RNM, c.HSP_DAYS," _
            & "" _
            & "w.RECORD_COUNT,w.RECORD_RECEIPT_DT," _
            & "L1_STF.STAFF_NM,L1_MNG.MNGSTATUS_NM ,L1_MNG.MNGSTATUS1_RNM,L1_LCT.KEEPLCT_NM   ,L1_LCT.KEEPLCT_RNM,L1_ARG.ARG_STATUS_NM,L1_ARG.ARG_STATUS_RNM," _
            & "w.SUMMARY_COUNT,w.SUMMARY_RECEIPT_DT," _
            & "L2_MNG.MNGSTATUS_NM ,L2_MNG.MNGSTATUS1_RNM,L2_LCT.KEEPLCT_NM   ,L2_LCT.KEEPLCT_RNM,L2_STF.STAFF_NM,w.SUMMARY_APPROVAL_DT," _
            & "w.OTHER1_COUNT,w.OTHER1_RECEIPT_DT," _
            & "L3_MNG.MNGSTATUS_NM ,L3_MNG.MNGSTATUS1_RNM,L3_LCT.KEEPLCT_NM   ,L3_LCT.KEEPLCT_RNM," _
            & "w.OTHER2_COUNT,w.OTHER2_RECEIPT_DT," _
            & "L4_MNG.MNGSTATUS_NM ,L4_MNG.MNGSTATUS1_RNM,L4_LCT.KEEPLCT_NM   ,L4_LCT.KEEPLCT_RNM," _
            & "w.OTHER3_COUNT,w.OTHER3_RECEIPT_DT," _
            & "L5_MNG.MNGSTATUS_NM ,L5_MNG.MNGSTATUS1_RNM,L5_LCT.KEEPLCT_NM   ,L5_LCT.KEEPLCT_RNM," _
            & "" _
            & "MTM_LENDITEM.LENDITEM_NM,MTM_LENDITEM.LENDITEM_RNM,l.SLIP_CD,MTM_LENDAIM.LENDAIM_NM,MTM_LENDAIM.LENDAIM_RNM,MTM_LENDITEM_LCT.LCT_NM,MTM_LENDITEM_LCT.LCT_RNM," _
            & "" _
            & " RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT," _
            & " RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT," _
            & " RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT," _
            & " RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT," _
            & "" _
            & "L_STDB.STAFFDIV_NM,L_STDB.STAFFDIV_RNM,l.BORROWER_NM," _
            & "L_STDT.STAFFDIV_NM,L_STDT.STAFFDIV_RNM,l.TAKER_NM,L_STFL.STAFF_NM,L_STFB.STAFF_NM," _
            & "l.REMARKS FROM " _
            & "(" _
            & "SELECT r.OUT_ORDER,r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO,r.NEW_HSP_NO,r.NEW_CH_NO," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          " _
            & "ELSE NULL END AS RECORD_COUNT," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  " _
            & "ELSE NULL END AS RECORD_RECEIPT_DT," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   " _
            & "ELSE NULL END AS RECORD_RECIPIENT_CD," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     " _
            & "ELSE NULL END AS RECORD_KEEPLCT_CD," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " _
            & "ELSE NULL END AS RECORD_ARG_STATUS_CD," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   " _
            & "ELSE NULL END AS RECORD_MNGSTATUS_CD," _
            & "" _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         " _
            & "ELSE NULL END AS SUMMARY_COUNT," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  " _
            & "ELSE NULL END AS SUMMARY_RECEIPT_DT," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    " _
            & "ELSE NULL END AS SUMMARY_KEEPLCT_CD," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      " _
            & "ELSE NULL END AS SUMMARY_MAKER_CD," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  " _
            & "ELSE NULL END AS SUMMARY_MNGSTATUS_CD," _
            & "" _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  " _
            & "ELSE NULL END AS SUMMARY_APPROVAL_DT," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          " _
            & "ELSE NULL END AS OTHER1_COUNT," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  " _
            & "ELSE NULL END AS OTHER1_RECEIPT_DT," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER1_KEEPLCT_CD," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER1_MNGSTATUS_CD," _
            & "" _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          " _
            & "ELSE NULL END AS OTHER2_COUNT," _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  " _
            & "ELSE NULL END AS OTHER2_RECEIPT_DT," _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER2_KEEPLCT_CD," _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER2_MNGSTATUS_CD," _
            & "" _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          " _
            & "ELSE NULL END AS OTHER3_COUNT," _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  " _
            & "ELSE NULL END AS OTHER3_RECEIPT_DT," _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER3_KEEPLCT_CD," _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER3_MNGSTATUS_CD " _
            & "FROM MTW_SEARCH_WORK " _
            & "  AS r INNER JOIN LORRIRIA_LENDITM  AS ic" _
            & "	 ON r.PATIENT_NO		    = ic.PATIENT_NO" _
            & "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
            & "									AND r.CH_NO				    = ic.CH_NO " _
            & " LEFT JOIN LORRIRIA_LENDITM	AS ih" _
            & "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
            & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
            & "									AND 0					    = ih.CH_NO " _
            & " LEFT JOIN LORRIRIA_LENDITM	AS ib" _
            & "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
            & "									AND 0					    = ib.HSP_HISTORY_NO" _
            & "									AND 0					    = ib.CH_NO " _
            & "WHERE r.HOST_NM = @HOST_NM) AS w " _
            & " LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO " _
            & " LEFT JOIN LORRIRIA_DEATH     AS d       ON w.PATIENT_NO          = d.PATIENT_NO " _
            & " LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO " _
            & "                                   AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
            & " LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO " _
            & "                                   AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " _
            & "                                   AND w.NEW_CH_NO           = bc.CH_NO " _
            & " LEFT JOIN LORRIRIA_CH        AS c       ON w.PATIENT_NO          = c.PATIENT_NO " _
            & "                                   AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO " _
            & "                                   AND w.CH_NO				 = c.CH_NO " _
            & " LEFT JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO " _
            & "                                   AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO " _
            & "                                   AND w.CH_NO				 = l.CH_NO" _
            & "									   AND @LENDITEM_CD = l.LENDITEM_CD" _
            & "									   AND l.BACK_DT			 IS NULL " _
            & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
            & " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
            & " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD " _
            & " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD " _
            & " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
            & " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
            & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
            & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
            & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " _
            & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
            & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
            & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
            & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
            & " LEFT JOIN MTM_DEPT				AS C_DEPT	 ON c.DEPT_CD				= C_DEPT.DEPT_CD " _
            & " LEFT JOIN MTM_WARD				AS C_WARD	 ON c.WARD_CD				= C_WARD.WARD_CD " _
            & " LEFT JOIN XTM_STAFF			AS C_STAFF   ON c.DOCTOR_CD				= C_STAFF.STAFF_CD " _
            & " LEFT JOIN MTM_HSP_CNL			AS C_CNL     ON c.START_CNL_CD			= C_CNL.HSP_CNL_CD " _
            & " LEFT JOIN MTM_OUT_HSP_CNL		AS C_O_CNL	 ON c.END_CNL_CD			= C_O_CNL.OUT_HSP_CNL_CD " _
            & " LEFT JOIN MTM_OUT_HSP_OUTCOME	AS C_OUTCOME ON c.END_OUTCOME_CD		= C_OUTCOME.OUT_HSP_OUTCOME_CD " _
            & " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD " _
            & " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD " _
            & " LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD " _
            & " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD " _
            & " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD " _
            & " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD " _
            & " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD " _
            & " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD " _
            & " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD " _
            & " LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD " _
            & " LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD " _
            & " LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD " _
            & " LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD " _
            & " LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD " _
            & " LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD " _
            & " LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD " _
            & " LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD " _
            & " LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD " _
            & " LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD " _
            & " LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD " _
            & "ORDER BY w.OUT_ORDER"

            ' A line continuation cannot hold a comment. Any column added to the SELECT list above
            ' needs a matching header entry at the same position in getHeader.
            Return sSQL
        Catch ex As Exception
            ' Throw with no argument passes the original exception and its stack trace to the
            ' caller unchanged. The string is built only from literals, so its text is the same on
            ' every call. The one state change in this method is LendParam.
            Throw
        End Try

    End Function

    '===========================================================
    '　機能：パラメータ追加
    '　引数：db		:Db
    '　戻値：
    ' 　 備考： 
    '===========================================================
    Protected Overrides Sub addParam(db As TELREMEX.clsDB)
        ' This log line uses the same module and class labels as getSelectSql. Nothing in this
        ' method reads the SQL text or LendParam. It depends only on the db object passed in and
        ' on pLendItem, and it adds to db without creating or opening anything.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "addParam", "診療情報管理", CST_LOG_CLASS, "追加 START")
        ' If setParamDa succeeds and setValDa then throws, nothing here undoes the registration
        ' before the exception leaves the method.
        Try
            ' In the query this value keeps only loans that belong to the same patient, admission
            ' and department stay, whose l.LENDITEM_CD equals it and whose BACK_DT is NULL. If a
            ' stay has no such loan, its row still appears and the loan columns are NULL. If a
            ' stay has two matching outstanding loans, the LEFT JOIN returns that stay twice, once
            ' per loan, with all the other columns repeated. The name is registered before its
            ' value is set, and it is registered as NVarChar.
            With db
                ' Registers the item code that the loan join in getSelectSql compares with
                ' l.LENDITEM_CD.
                Call .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' pLendItem is passed as given. Whatever it holds decides which loan rows can
                ' match.
                Call .setValDa("@LENDITEM_CD", pLendItem, False)
            End With
        Catch ex As Exception
            ' This uses the same rethrow as getSelectSql: the original exception and stack trace
            ' reach the caller unchanged.
            Throw
        End Try
    End Sub

    '===========================================================
    '　機能：データ部のタイトルを取得
    '　引数：
    '　戻値：データ部タイトル
    ' 　 備考： 
    '===========================================================
    Protected Overrides Function getHeader() As String
        ' The columns under 入院フラグ, 退院フラグ and 主科フラグ show @FLG_NM_ON only when the flag equals
        ' @FLG_CD_ON, and are empty otherwise. 剖検有無 is empty for any value other than the two
        ' check codes. The log call sits outside the Try, so an exception from logEx would leave
        ' without passing through the Catch below.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル START")
        ' Header positions line up one to one with the SELECT list. 患者番号, 入退院歴番号 and 科歴番号 take
        ' w.PATIENT_NO, HSP_HISTORY_NO and CH_NO, and the last entry 備考 takes l.REMARKS. The query
        ' repeats column names such as DEPT_NM and STAFF_NM, so position is the only link between
        ' a header entry and its data. The record block puts the recipient name before its status
        ' pair, while the summary block puts the maker name after its location pair. The header
        ' follows both orders. The 最新住所 entries come from bc, the stay picked by w.NEW_HSP_NO and
        ' w.NEW_CH_NO, not from c.
        Try
            ' The two {0} slots sit where the query returns h.BYOREKI_NO and c.BYOREKI_NO. The
            ' text is returned with the slots unfilled. Names such as 診療科 and 病棟 appear twice
            ' because the first group describes the admission (h) and the second the department
            ' stay (c).
            Return "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"
        Catch ex As Exception
            ' This rethrows unchanged, like the other two methods. The header is a fixed literal,
            ' so the text returned is the same on every call.
            Throw
        End Try
    End Function

End Class
