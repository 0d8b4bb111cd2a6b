' Builds the lend-item SQL for this screen and supports the print and input handling around it.
' GetSQLLendItem writes one SELECT over LORRIRIA_LENDITM for each enabled lend item and joins them
' with UNION ALL. Each SELECT is followed by join text from getSQLHspChFromSearch in search mode,
' or from getSQLHspCh otherwise. The two master lookups filter a caller-supplied DataTable by
' lend-item code plus a second code, and getMaxUnit scans parLendItem for the largest unit among
' flagged items. chkPrintData gates printing on grid contents, and setMaskMode_Receipt
' reconfigures the receipt input controls for the checked radio button.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    '***  共通クラス定義  ***'

    '***　定数　***'

    '***　変数　***'

#Region "　画面内関数定義  "

    ''' <summary>
    ''' SQL取得処理（貸出物毎）
    ''' </summary>
    Private Function GetSQLLendItem( _
          ByVal eSearchMode As clsZALVANO020F020.Enum_SelType _
        , ByVal bRecord As Boolean _
        , ByVal bSummary As Boolean _
        , ByVal bOther1 As Boolean _
        , ByVal bOther2 As Boolean _
        , ByVal bOther3 As Boolean _
    ) As String

        ' Returns a UNION ALL of up to five SELECTs, one per True flag, always in the order
        ' record, summary, other1, other2, other3. Every branch yields the same 21 columns in the
        ' same order and with matching aliases, which the union needs. The text ends with " ) LI",
        ' so the caller must place it after an opening parenthesis, where it becomes a derived
        ' table aliased LI. Each branch uses its own parameter, @LENDITEM_CD1 to @LENDITEM_CD5,
        ' and the caller has to bind them.
        log(clsSysMst.logLevel.DBG, "GetSQLLendItem", "貸出物毎のＳＱＬ取得処理")

        Dim sRet As String
        Dim b As Boolean
        Try
            sRet = String.Empty
            ' b is True while no SELECT has been written; each enabled branch clears it, and later
            ' branches test it before adding UNION ALL. Example: bRecord False, bSummary True,
            ' bOther2 True gives the summary SELECT and its join, then " UNION ALL ", then the
            ' other2 SELECT and its join, then " ) LI".
            b = True

            '検索の場合
            If eSearchMode = clsZALVANO020F020.Enum_SelType.SearchSelect Then

                ' Search mode: each SELECT is followed directly by the text from
                ' getSQLHspChFromSearch for the same lend item.
                If bRecord Then
                    ' Record branch, the only one that reads RECORD_ARG_STATUS_CD and
                    ' RECORD_RECIPIENT_CD; the two summary-only columns are filled with '' so the
                    ' column list lines up with the other branches. Dates go through CONVERT style
                    ' 111 (yyyy/mm/dd) and NULL becomes '', so every date column is varchar in
                    ' every branch.
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD1 AS LENDITEM_CD, " _
                          & " CASE WHEN RECORD_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " RECORD_COUNT AS CNT, " _
                          & " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " RECORD_BARCODE AS BARCODE, " _
                          & " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, " _
                          & " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    ' The select list uses TR columns while the FROM text only names LIS, so this
                    ' appended text must supply TR and must come right after the FROM.
                    sRet &= getSQLHspChFromSearch(clsConst.Enum_Lenditem.MedicalRecord)
                    ' Records that a SELECT now exists, so every later branch is prefixed with
                    ' UNION ALL.
                    b = False
                End If

                If bSummary Then
                    ' UNION ALL goes only between branches; if summary is the first enabled item,
                    ' nothing is prefixed.
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If

                    ' Summary branch: SUMMARY_MAKER_CD and the formatted SUMMARY_APPROVAL_DT come
                    ' from real columns, while ARG_STATUS_CD and RECIPIENT_CD are blank, the
                    ' reverse of the record branch.
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD2 AS LENDITEM_CD, " _
                          & " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " SUMMARY_COUNT AS CNT, " _
                          & " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " SUMMARY_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " SUMMARY_MAKER_CD, " _
                          & " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " _
                          & " END AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG  " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    ' Join text for the summary item, paired with @LENDITEM_CD2 above.
                    sRet &= getSQLHspChFromSearch(clsConst.Enum_Lenditem.Summary)
                    b = False
                End If

                If bOther1 Then
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If

                    ' Other1 branch: only receipt date, count, status, location and barcode come
                    ' from OTHER1_* columns; the four item-specific columns are ''.
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD3 AS LENDITEM_CD, " _
                          & " CASE WHEN OTHER1_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " OTHER1_COUNT AS CNT, " _
                          & " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " OTHER1_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    ' LendItem3 goes with the OTHER1 columns and @LENDITEM_CD3, so the enum number
                    ' is two above the "other" number.
                    sRet &= getSQLHspChFromSearch(clsConst.Enum_Lenditem.LendItem3)
                    b = False
                End If

                If bOther2 Then
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If
                    ' Other2 branch reads OTHER2_* columns and uses @LENDITEM_CD4, paired with
                    ' LendItem4 below.
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD4 AS LENDITEM_CD, " _
                          & " CASE WHEN OTHER2_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " OTHER2_COUNT AS CNT, " _
                          & " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " OTHER2_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    sRet &= getSQLHspChFromSearch(clsConst.Enum_Lenditem.LendItem4)
                    b = False
                End If

                If bOther3 Then
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If
                    ' Other3 branch reads OTHER3_* columns and uses @LENDITEM_CD5, paired with
                    ' LendItem5 below.
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD5 AS LENDITEM_CD, " _
                          & " CASE WHEN OTHER3_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " OTHER3_COUNT AS CNT, " _
                          & " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " OTHER3_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    sRet &= getSQLHspChFromSearch(clsConst.Enum_Lenditem.LendItem5)
                    b = False
                End If

            Else

                ' Any other mode: the select lists match the search branches exactly, and only the
                ' join text differs, coming from getSQLHspCh. A column change must be made in both
                ' halves, or the modes will return different shapes.
                If bRecord Then
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD1 AS LENDITEM_CD, " _
                          & " CASE WHEN RECORD_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " RECORD_COUNT AS CNT, " _
                          & " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " RECORD_BARCODE AS BARCODE, " _
                          & " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, " _
                          & " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    ' Same position and role as getSQLHspChFromSearch in search mode: it must
                    ' follow the FROM and supply TR.
                    sRet &= getSQLHspCh(clsConst.Enum_Lenditem.MedicalRecord)
                    b = False
                End If

                If bSummary Then
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If

                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD2 AS LENDITEM_CD, " _
                          & " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " SUMMARY_COUNT AS CNT, " _
                          & " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " SUMMARY_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " SUMMARY_MAKER_CD, " _
                          & " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " _
                          & " END AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG  " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    ' Join text for the summary item in this mode.
                    sRet &= getSQLHspCh(clsConst.Enum_Lenditem.Summary)
                    b = False
                End If

                If bOther1 Then
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If

                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD3 AS LENDITEM_CD, " _
                          & " CASE WHEN OTHER1_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " OTHER1_COUNT AS CNT, " _
                          & " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " OTHER1_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    ' LendItem3 again pairs with the OTHER1 columns and @LENDITEM_CD3.
                    sRet &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem3)
                    b = False
                End If

                If bOther2 Then
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD4 AS LENDITEM_CD, " _
                          & " CASE WHEN OTHER2_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " OTHER2_COUNT AS CNT, " _
                          & " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " OTHER2_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    sRet &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem4)
                    b = False
                End If

                If bOther3 Then
                    If b = False Then
                        sRet &= " UNION ALL "
                    End If
                    sRet &= "SELECT " _
                          & " LIS.PATIENT_NO, " _
                          & " LIS.HSP_HISTORY_NO, " _
                          & " LIS.CH_NO, " _
                          & " @LENDITEM_CD5 AS LENDITEM_CD, " _
                          & " CASE WHEN OTHER3_RECEIPT_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " _
                          & " END AS RECEIPT_DT, " _
                          & " OTHER3_COUNT AS CNT, " _
                          & " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                          & " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " _
                          & " OTHER3_BARCODE AS BARCODE, " _
                          & " '' AS ARG_STATUS_CD, " _
                          & " '' AS RECIPIENT_CD, " _
                          & " '' AS SUMMARY_MAKER_CD, " _
                          & " '' AS SUMMARY_APPROVAL_DT, " _
                          & " TR.BYOREKI_NO, " _
                          & " TR.DEPT_CD, " _
                          & " CASE WHEN TR.START_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                          & " END AS START_DT, " _
                          & " CASE WHEN TR.END_DT IS NULL " _
                          & "  THEN '' " _
                          & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                          & " END AS END_DT, " _
                          & " TR.DOCTOR_CD, " _
                          & " TR.WARD_CD, " _
                          & " TR.MAIN_DPM_FLG " _
                          & "FROM LORRIRIA_LENDITM LIS"
                    sRet &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem5)
                    b = False
                End If

            End If
            ' Appended in both modes. If every flag is False, no SELECT is written and the return
            ' value is only " ) LI".
            sRet &= " ) LI"

            Return sRet

        Catch ex As Exception
            ' Rethrows with the original stack trace; error handling is left to the caller.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 印刷データチェック処理
    ''' </summary>
    ''' <param name="dgv">対象のグリッド</param>
    ''' <param name="strChkColumnName">チェック対象列名</param>
    ''' <param name="pNonPutFlg">印刷データ0件チェックを行わない</param>
    ''' <returns>True(印刷する) False(印刷しない)</returns>
    Private Function chkPrintData( _
          ByVal dgv As DataGridView _
        , ByVal strChkColumnName As String _
        , Optional ByVal pNonPutFlg As Boolean = False _
    ) As Boolean

        ' Returns True when printing may go ahead. The only shortcut is a caller that asked to
        ' skip the empty-data check while the grid has rows.
        log(clsSysMst.logLevel.DBG, "chkPrintData", "印刷データチェック処理")

        Try

            '印刷データ0件チェックを行わない かつ データが1件はある場合、チェックを行わず、印刷するものとする。
            If pNonPutFlg = True AndAlso dgv.Rows.Count > 0 Then
                ' Shortcut taken only when both conditions hold. With pNonPutFlg True and zero
                ' rows, the method still falls through to the chkUpdated test.
                Return True
            End If

            ' chkUpdated judges the grid using the strChkColumnName column. On False the user sees
            ' message E0015 with the subject 該当データ, and printing is refused.
            If chkUpdated(dgv, strChkColumnName) = False Then
                '対象データがありません
                showMsg("E0015", "該当データ", Nothing)
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 貸出物のマスタ情報取得処理（LENDITEM Ver. & MNGSTATUS_CD）
    ''' </summary>
    Private Function getLendItem_MngStatus( _
          ByVal dt As DataTable _
        , ByVal strLendItem_Cd As String _
        , ByVal strMngStatus_Cd As String _
    ) As DataRow()

        ' Filters a master table by lend-item code and management status using a DataTable.Select
        ' expression. A Nothing table returns Nothing rather than an empty array, so callers must
        ' check for Nothing as well as for zero length. A table with no match gives an empty
        ' array.
        Try
            If dt Is Nothing Then
                Return Nothing
            End If

            ' Both values pass through cliCom.getDtItmValue and are wrapped in single quotes.
            ' Example: if it returns 1 and 02, the filter is LENDITEM_CD = '1' AND MNGSTATUS_CD =
            ' '02'.
            Return dt.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) _
                           & "' AND MNGSTATUS_CD = '" & cliCom.getDtItmValue(strMngStatus_Cd) _
                           & "'")

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 貸出物のマスタ情報取得処理（LENDITEM Ver. & KEEPLCT_CD）
    ''' </summary>
    Private Function getLendItem_KeepLct( _
          ByVal dt As DataTable _
        , ByVal strLendItem_Cd As String _
        , ByVal strKeepLct_Cd As String _
    ) As DataRow()

        ' Same shape and null handling as getLendItem_MngStatus, except the second condition
        ' matches KEEPLCT_CD.
        Try
            If dt Is Nothing Then
                Return Nothing
            End If

            ' Both codes are compared as quoted strings, so the table's LENDITEM_CD and KEEPLCT_CD
            ' values must match the text that getDtItmValue returns.
            Return dt.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) _
                           & "' AND KEEPLCT_CD = '" & cliCom.getDtItmValue(strKeepLct_Cd) _
                           & "'")

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 管理単位の最大を取得
    ''' </summary>
    Private Function getMaxUnit( _
        ByVal iLendItem_Cd_Tbl() As Integer _
    ) As Enum_LendUnit

        ' Scans parLendItem and returns the largest UNIT_CD among named items whose code is
        ' flagged 1 in iLendItem_Cd_Tbl.
        log(clsSysMst.logLevel.DBG, "getMaxUnit", "管理単位の最大を取得")

        Dim strUnit As String

        Try
            ' -1 means no master list is loaded, which callers can tell apart from 0, the result
            ' when no flagged item qualifies.
            If parLendItem Is Nothing Then
                Return -1
            End If

            ' Starting value 0 is the floor: an item raises the result only if its UNIT_CD is
            ' greater.
            strUnit = 0
            For Each lItem As BRIVIVEL.datMTM_LENDITEM In parLendItem

                ' Entries with an empty LENDITEM_NM are skipped, so an unnamed slot never counts
                ' even when it is flagged.
                If Not String.IsNullOrEmpty(lItem.LENDITEM_NM) Then
                    ' LENDITEM_CD is used directly as an index into iLendItem_Cd_Tbl, where 1
                    ' marks a selected item. The array must cover every code in parLendItem, or an
                    ' IndexOutOfRangeException is thrown and rethrown below.
                    If iLendItem_Cd_Tbl(CInt(lItem.LENDITEM_CD)) = 1 Then
                        ' Example: flagged, named items with UNIT_CD 1 and 2 leave 2, and an
                        ' unflagged item with 3 is ignored.
                        If lItem.UNIT_CD > strUnit Then
                            strUnit = lItem.UNIT_CD
                        End If
                    End If
                End If
            Next

            ' Converted back to a number for the Enum_LendUnit return type.
            Return CInt(strUnit)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' マスクモード変更処理
    ''' </summary>
    Private Sub setMaskMode_Receipt()

        ' Logs only when the first radio button can take focus.
        If Me.rdo019ZALVANO010F010.CanFocus = True Then
            log(clsSysMst.logLevel.DBG, "setMaskMode_Receipt", "（受領）マスクモード変更処理")
        End If

        Try

            ' The first checked button among rdo019 to rdo022 chooses the mode. If none is
            ' checked, the controls stay as they are. Every branch clears msk023 and num024, sets
            ' a width, focuses msk023 and puts the caret at the start.
            If Me.rdo019ZALVANO010F010.Checked = True Then
                ' rdo019: PID mask with num024 hidden; here the mask mode is set before the texts
                ' are cleared.
                msk023ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.PID
                msk023ZALVANO010F010.Text = Nothing
                num024ZALVANO010F010.Text = Nothing
                msk023ZALVANO010F010.Width = 86
                num024ZALVANO010F010.Visible = False
                msk023ZALVANO010F010.Focus()
                msk023ZALVANO010F010.Select(0, 0)

            ElseIf Me.rdo020ZALVANO010F010.Checked = True Then
                msk023ZALVANO010F010.Text = Nothing
                num024ZALVANO010F010.Text = Nothing
                ' rdo020: BYOREKI mask, same width and hidden num024 as the PID case.
                msk023ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
                msk023ZALVANO010F010.Width = 86
                num024ZALVANO010F010.Visible = False
                msk023ZALVANO010F010.Focus()
                msk023ZALVANO010F010.Select(0, 0)

            ElseIf Me.rdo021ZALVANO010F010.Checked = True Then
                msk023ZALVANO010F010.Text = Nothing
                num024ZALVANO010F010.Text = Nothing
                ' rdo021: PID mask like rdo019, but this is the only branch that shows num024.
                msk023ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.PID
                msk023ZALVANO010F010.Width = 86
                num024ZALVANO010F010.Visible = True
                msk023ZALVANO010F010.Focus()
                msk023ZALVANO010F010.Select(0, 0)

            ElseIf Me.rdo022ZALVANO010F010.Checked = True Then
                msk023ZALVANO010F010.Text = Nothing
                num024ZALVANO010F010.Text = Nothing
                ' rdo022: BARCODE mask, the only branch that uses C_WIDTH_BARCODE instead of 86.
                msk023ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BARCODE
                msk023ZALVANO010F010.Width = C_WIDTH_BARCODE
                num024ZALVANO010F010.Visible = False
                msk023ZALVANO010F010.Focus()
                ' Select(0, 0) puts the caret at the first position with nothing selected, so
                ' typing starts at the beginning.
                msk023ZALVANO010F010.Select(0, 0)
            End If

        Catch ex As Exception
            ' Rethrows unchanged so the caller's handler deals with control errors.
            Throw
        End Try

    End Sub

#End Region

End Class
