' Builds the Excel export of managed-item information per admission from one SQL query, its extra
' parameter and a matching title line, all as overrides of MRP000E010. The constructor passes the
' common export settings to the base class and keeps the chosen lend item code. addParam later
' binds that code as @LENDITEM_CD, which the query uses to pick open lendings of that item.
' getSelectSql reads the admissions listed for the current host in MTW_SEARCH_WORK, takes each
' item's counts and codes from the row chosen by the lend unit, joins patient, death, admission,
' address and master data, and orders by OUT_ORDER. getHeader returns 101 comma-separated titles,
' one for each selected column and in the same order.
Imports TELREMEX.clsDB

''' <summary>
''' Only the query text, the one extra parameter and the title line are defined here. The form,
''' grid, template, output name, path and privacy flag go to MRP000E010 unchanged, so all other
''' export steps use the base class code.
''' </summary>
Public Class MRP160E020
    Inherits MRP000E010

    ''' <summary>
    ''' Passed as the class label in every logEx call in this class, together with the module label
    ''' 診療情報管理 and the method name. This lets DEBUG lines from this export be told apart from other
    ''' classes' lines.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "管理物情報一覧(入退院単位)（Excel）"

    ''' <summary>貸出物コード</summary>
    Private pLendItem As String = Nothing

    ''' *****************************************************************************
    ''' <summary>
    ''' リソースの解放をします。
    ''' </summary>
    ''' <param name="disposing">マネージおよびアンマネージ リソースを解放する場合 true、アンマネージ リソースだけを解放する場合は false</param>
    ''' <remarks>明示的なリソース解放を行います。</remarks>
    ''' *****************************************************************************
    Protected Overridable Shadows Sub Dispose(ByVal disposing As Boolean)
        ' Shadows hides the base Dispose(Boolean) instead of overriding it. This body therefore
        ' runs only when the call is made through an MRP160E020-typed reference. A call through an
        ' MRP000E010 reference reaches the base version and leaves pLendItem untouched. With
        ' disposing False, nothing at all is released here, not even base resources.
        If disposing Then
            ' Base cleanup runs first, with disposing True, so the base is told to free managed
            ' resources as well. The field is cleared only after that.
            MyBase.Dispose(disposing)
            ' Returns the field to its initial Nothing. A later addParam call on the same instance
            ' would then bind Nothing as @LENDITEM_CD.
            pLendItem = Nothing
        End If
    End Sub

#Region " コンストラクタ "
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">m_form</param>
    ''' <param name="pDgv">m_frm.DataGridView</param>
    ''' <param name="pTempFile">テンプレートファイルパス</param>
    ''' <param name="pPutName">保存名称</param>
    ''' <param name="pPutPath">保存先パス</param>
    ''' <param name="pPrivacy">True:個人情報in Excel出力 False:個人情報not in Excel出力</param>
    ''' <param name="pLendItem">検索条件：貸出物チェックボックス選択値</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As DataGridView,
                   ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean,
                   ByVal pLendItem As String)
        ' MyBase.New has to be the first statement of a VB constructor. The six shared settings go
        ' to MRP000E010 as received. The privacy choice (whether personal data goes into the Excel
        ' output, per the doc comment) is applied there, not in this class.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
        ' Me. is required because the parameter has the same name as the field. A bare pLendItem =
        ' pLendItem would assign the parameter to itself and leave the field Nothing, so addParam
        ' would bind Nothing. The value is stored as given, with no check for Nothing or an empty
        ' string.
        Me.pLendItem = pLendItem
    End Sub
#End Region

#Region "Excel出力SQL取得"
    ''' <summary>
    ''' Excel出力用SQLを取得
    ''' </summary>
    ''' <returns>取得したSQL文</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getSelectSql() As String
        ' Dates in the query are written with style 111 (yyyy/mm/dd). CONVERT to char pads to the
        ' default length, so RTRIM removes the trailing blanks. Address columns come from the
        ' LORRIRIA_CH row named by NEW_HSP_NO and NEW_CH_NO, not from the admission's own row. Status
        ' and location masters are joined on both the item code parameter and the status code,
        ' because the codes are read per item type. The LORRIRIA_LEND join keeps only lendings with
        ' BACK_DT NULL, so the return date column is always empty. A second open lending of the
        ' same item for an admission repeats the whole row. So does a second LORRIRIA_CH row with the
        ' main flag set. AUTOPSY_CHK values other than the on/off codes come out as NULL.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")
        ' The item table is inner-joined on the admission-level row (CH_NO 0). An admission in the
        ' search work table with no such LORRIRIA_LENDITM row produces no output line. ib is the
        ' patient-level row (HSP_HISTORY_NO and CH_NO both 0). ic is the row for the department
        ' marked MAIN_DPM_FLG. Each count, date, location and status column takes its value from
        ' ih, ib or ic depending on the matching @LENDUNIT_* parameter. Any unit value not listed
        ' gives NULL. The summary columns can come from ic; the record and other-item columns
        ' cannot.
        Try
            ' Sets the base-class LendParam flag each time the query is built. The text uses
            ' @HOST_NM, @LENDUNIT_*, @LENDITEM_M/S/1/2/3, @CHK_* and @FLG_CD_ON, but addParam here
            ' binds only @LENDITEM_CD, so the others have to be on the same clsDB when the query
            ' runs. Example: with @LENDUNIT_M equal to @LENDUNIT_VALB, RECORD_COUNT and the record
            ' codes come from the patient row ib, so every admission of that patient shows the
            ' same record columns. Rows are limited to this HOST_NM and sorted by OUT_ORDER.
            Me.LendParam = True
            'SELECT
            getSelectSql =
"SELECT " _
            & " w.PATIENT_NO," _
            & "w.HSP_HISTORY_NO," _
            & "b.PATIENT_NM," _
            & "b.PATIENT_KNM," _
            & "XTM_GENDER.GENDER_NM," &
            " RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " & " AS BIRTH_DT," _
            & "MTM_BLOODTYPE.BLOODTYPE_NM," _
            & "MTM_RH.RH_NM," _
            & "bc.ZIP_CD," _
            & "BC_AREA.AREA_NM," _
            & "BC_AREA.AREA_RNM," _
            & "bc.ADDRESS_NM," _
            & "MTM_DEATH_LCT.DEATH_LCT_NM," _
            & "MTM_DEATH_LCT.DEATH_LCT_RNM," &
            " RTRIM(CONVERT(char, d.DEATH_DT , 111)) " & " AS DEATH_DT," _
            & "d.DEATH_TIME," _
            & "d.DEATH_AGE," _
            & "d.DEATH_MONTH_AGE," _
            & "d.DEATH_DAY_AGE," _
            & "MTM_DEATH_DIV.DEATH_DIV_NM," _
            & "MTM_DEATH_DIV.DEATH_DIV_RNM," _
            & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," _
            & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
            & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK," _
            & "d.AUTOPSY_NO," _
            & "h.BYOREKI_NO," _
            & "H_DEPT.DEPT_NM," _
            & "H_DEPT.DEPT_RNM," _
            & "H_WARD.WARD_NM," _
            & "H_WARD.WARD_RNM," _
            & "H_STAFF.STAFF_NM," &
            " RTRIM(CONVERT(char, h.HSP_DT , 111)) " & " AS HSP_DT," _
            & "h.HSP_AGE," _
            & "h.HSP_MONTH_AGE," _
            & "h.HSP_DAY_AGE," _
            & "H_CNL.HSP_CNL_NM," _
            & "H_CNL.HSP_CNL_RNM," &
            " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111)) " & " AS OUT_HSP_DT," _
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
            & "L1_MNG.MNGSTATUS_NM " & "," _
            & "L1_MNG.MNGSTATUS1_RNM," _
            & "L1_LCT.KEEPLCT_NM " & "  ," _
            & "L1_LCT.KEEPLCT_RNM," _
            & "L1_ARG.ARG_STATUS_NM," _
            & "L1_ARG.ARG_STATUS_RNM," _
            & "w.SUMMARY_COUNT," _
            & "w.SUMMARY_RECEIPT_DT," _
            & "L2_MNG.MNGSTATUS_NM " & "," _
            & "L2_MNG.MNGSTATUS1_RNM," _
            & "L2_LCT.KEEPLCT_NM " & "  ," _
            & "L2_LCT.KEEPLCT_RNM," _
            & "L2_STF.STAFF_NM," _
            & "w.SUMMARY_APPROVAL_DT," _
            & "w.OTHER1_COUNT," _
            & "w.OTHER1_RECEIPT_DT," _
            & "L3_MNG.MNGSTATUS_NM " & "," _
            & "L3_MNG.MNGSTATUS1_RNM," _
            & "L3_LCT.KEEPLCT_NM " & "  ," _
            & "L3_LCT.KEEPLCT_RNM," _
            & "w.OTHER2_COUNT," _
            & "w.OTHER2_RECEIPT_DT," _
            & "L4_MNG.MNGSTATUS_NM " & "," _
            & "L4_MNG.MNGSTATUS1_RNM," _
            & "L4_LCT.KEEPLCT_NM " & "  ," _
            & "L4_LCT.KEEPLCT_RNM," _
            & "w.OTHER3_COUNT," _
            & "w.OTHER3_RECEIPT_DT," _
            & "L5_MNG.MNGSTATUS_NM " & "," _
            & "L5_MNG.MNGSTATUS1_RNM," _
            & "L5_LCT.KEEPLCT_NM " & "  ," _
            & "L5_LCT.KEEPLCT_RNM," _
            & "MTM_LENDITEM.LENDITEM_NM," _
            & "MTM_LENDITEM.LENDITEM_RNM," _
            & "l.SLIP_CD," _
            & "MTM_LENDAIM.LENDAIM_NM," _
            & "MTM_LENDAIM.LENDAIM_RNM," _
            & "MTM_LENDITEM_LCT.LCT_NM," _
            & "MTM_LENDITEM_LCT.LCT_RNM," &
            " RTRIM(CONVERT(char, l.ISSUE_DT , 111)) " & " AS ISSUE_DT," &
            " RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111)) " & " AS EXPECTBACK_DT," &
            " RTRIM(CONVERT(char, l.URGEDBACK_DT , 111)) " & " AS URGEDBACK_DT," &
            " RTRIM(CONVERT(char, l.BACK_DT , 111)) " & " AS BACK_DT," _
            & "L_STDB.STAFFDIV_NM," _
            & "L_STDB.STAFFDIV_RNM," _
            & "l.BORROWER_NM," _
            & "L_STDT.STAFFDIV_NM," _
            & "L_STDT.STAFFDIV_RNM," _
            & "l.TAKER_NM," _
            & "L_STFL.STAFF_NM," _
            & "L_STFB.STAFF_NM," _
            & "l.REMARKS "
            'FROM
            getSelectSql &=
"FROM " _
            & "(SELECT r.OUT_ORDER," _
            & "r.PATIENT_NO," _
            & "r.HSP_HISTORY_NO," _
            & "r.CH_NO," _
            & "r.NEW_HSP_NO," _
            & "r.NEW_CH_NO," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT " _
            & "         WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT " _
            & "         ELSE NULL END AS RECORD_COUNT," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " &
            " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111)) " & " WHEN @LENDUNIT_VALB THEN " &
            " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " & " ELSE NULL END AS RECORD_RECEIPT_DT," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD " _
            & "  WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD " _
            & "  ELSE NULL END AS RECORD_RECIPIENT_CD," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     " _
            & "ELSE NULL END AS RECORD_KEEPLCT_CD," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD " _
            & " WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " _
            & "ELSE NULL END AS RECORD_ARG_STATUS_CD," _
            & "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   " _
            & "ELSE NULL END AS RECORD_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT " _
            & "        WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT " _
            & "        WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT " _
            & "        ELSE NULL END AS SUMMARY_COUNT," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN " &
            " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111)) " & " WHEN @LENDUNIT_VALH THEN " &
            " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111)) " & " WHEN @LENDUNIT_VALB THEN " &
            " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " & " ELSE NULL END AS SUMMARY_RECEIPT_DT," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    " _
            & "ELSE NULL END AS SUMMARY_KEEPLCT_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD  " _
            & "    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      " _
            & "ELSE NULL END AS SUMMARY_MAKER_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD " _
            & " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD " _
            & " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " _
            & " ELSE NULL END AS SUMMARY_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN " &
            " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111)) " & " WHEN @LENDUNIT_VALH THEN " &
            " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111)) " & " WHEN @LENDUNIT_VALB THEN " &
            " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " & " ELSE NULL END AS SUMMARY_APPROVAL_DT," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT " _
            & "         WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT " _
            & "         ELSE NULL END AS OTHER1_COUNT," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN " &
            " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111)) " & " WHEN @LENDUNIT_VALB THEN " &
            " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111)) " & " ELSE NULL END AS OTHER1_RECEIPT_DT," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER1_KEEPLCT_CD," _
            & "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER1_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT " _
            & "         WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT " _
            & "         ELSE NULL END AS OTHER2_COUNT," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN " &
            " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111)) " & " WHEN @LENDUNIT_VALB THEN " &
            " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111)) " & " ELSE NULL END AS OTHER2_RECEIPT_DT," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER2_KEEPLCT_CD," _
            & "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER2_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT " _
            & "         WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT " _
            & "         ELSE NULL END AS OTHER3_COUNT," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN " &
            " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111)) " & " WHEN @LENDUNIT_VALB THEN " &
            " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111)) " & " ELSE NULL END AS OTHER3_RECEIPT_DT," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER3_KEEPLCT_CD," _
            & "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER3_MNGSTATUS_CD " _
            & "FROM MTW_SEARCH_WORK	AS r " _
            & "INNER JOIN LORRIRIA_LENDITM  AS ih	 " _
            & "ON r.PATIENT_NO		    = ih.PATIENT_NO					" _
            & "				AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO					" _
            & "				AND 0					    = ih.CH_NO  " _
            & "LEFT JOIN LORRIRIA_LENDITM	AS ib	 " _
            & "ON r.PATIENT_NO		    = ib.PATIENT_NO					" _
            & "				AND 0					    = ib.HSP_HISTORY_NO					" _
            & "				AND 0					    = ib.CH_NO  " _
            & "LEFT JOIN LORRIRIA_CH                " _
            & "ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO					" _
            & "				AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO					" _
            & "				AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG  " _
            & "LEFT JOIN LORRIRIA_LENDITM  AS ic    " _
            & "ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO					" _
            & "				AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO					" _
            & "				AND LORRIRIA_CH.CH_NO            = ic.CH_NO " _
            & "WHERE r.HOST_NM = @HOST_NM" _
            & ") AS w  " _
            & "LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO  " _
            & "LEFT JOIN LORRIRIA_DEATH     AS d       ON w.PATIENT_NO          = d.PATIENT_NO  " _
            & "LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO  " _
            & "                                  AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO  " _
            & "LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO  " _
            & "                                  AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO  " _
            & "                                  AND w.NEW_CH_NO           = bc.CH_NO  " _
            & "LEFT JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO  " _
            & "                                  AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO  " _
            & "                                  AND 0	 				 = l.CH_NO					" _
            & "				   AND @LENDITEM_CD = l.LENDITEM_CD					" _
            & "				   AND l.BACK_DT			 IS NULL  " _
            & "LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD  " _
            & "LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD  " _
            & "LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD  " _
            & "LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD  " _
            & "LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD  " _
            & "LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD  " _
            & "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD  " _
            & "LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD  " _
            & "LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD  " _
            & "LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD  " _
            & "LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD  " _
            & "LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD  " _
            & "LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD  " _
            & "LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD  " _
            & "LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD  " _
            & "LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD  " _
            & "LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD  " _
            & "LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD  " _
            & "LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD  " _
            & "LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD  " _
            & "LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD  " _
            & "LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD  " _
            & "LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD  " _
            & "LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD  " _
            & "LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD  " _
            & "LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD  " _
            & "LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD  " _
            & "LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD  " _
            & "LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD  " _
            & "LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD  " _
            & "LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD  " _
            & "LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD  " _
            & "LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD " _
            & "ORDER BY " _
            & "w.OUT_ORDER"
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its stack trace intact. The
            ' Catch adds no handling, so any failure reaches the caller unchanged. Only the
            ' LendParam assignment and the string building run inside the Try, because the START
            ' log call sits before it.
            Throw
        End Try
    End Function
#End Region

#Region "スーパクラスメソッドオーバーライド"
    ''' *****************************************************************************
    ''' <summary>
    '''   追加パラメータ設定 </summary>
    ''' <param name="db">clsDBオブジェクト</param>
    ''' <remarks></remarks>
    ''' *****************************************************************************
    Protected Overrides Sub addParam(ByVal db As TELREMEX.clsDB)
        ' Logged before the Try, so the START line is written even if binding then fails. No
        ' matching END line is logged.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "addParam", "診療情報管理", CST_LOG_CLASS, "追加 START")
        ' The Try only rethrows. It exists so a binding failure leaves this method unchanged and
        ' reaches the caller as raised by clsDB.
        Try
            ' Both calls act on the same clsDB. The parameter is declared with its type first and
            ' then given its value. The name string must match the @LENDITEM_CD spelling in
            ' getSelectSql exactly, because SQL Server resolves parameters by name.
            With db
                ' NVarChar carries the code as a Unicode string. The query compares it with
                ' l.LENDITEM_CD only inside the lending LEFT JOIN. A code that matches no open
                ' lending therefore keeps every admission row and leaves only the lending columns
                ' empty.
                .setParamDa("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                ' pLendItem is passed exactly as the constructor stored it. If it reaches SQL
                ' Server as NULL, @LENDITEM_CD = l.LENDITEM_CD is never true, so no lending joins.
                ' In that case the columns from 貸出物 through 備考 are empty on every row, while the
                ' patient, admission and item columns still fill.
                .setValDa("@LENDITEM_CD", pLendItem, False)
            End With
        Catch ex As Exception
            ' Rethrows unchanged, keeping the original stack trace for the caller.
            Throw
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     データ部タイトルの定義 </summary>
    ''' <returns>データ部タイトル</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Function getHeader() As String
        ' Logged before the Try, as in the other overrides. The header is a fixed literal, so this
        ' line is the method's only side effect.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル START")
        ' Only a constant is returned inside this Try, so the Catch exists only to rethrow.
        Try
            ' The 101 titles match the 101 SELECT columns by position. Several result columns
            ' share a name (STAFF_NM and MNGSTATUS_NM five times each, KEEPLCT_NM five times), so
            ' only their order ties each title to its column. Adding, removing or moving a SELECT
            ' column needs the same change here. The 26th entry is the composite-format
            ' placeholder {0}, at the position of h.BYOREKI_NO. The string is therefore a format
            ' template for that one title, not a finished line.
            Return "患者番号,入退院歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

        Catch ex As Exception
            ' Rethrows unchanged. Nothing in the Try can fail except through the runtime itself.
            Throw
        End Try
    End Function
#End Region

End Class
