' Implements the lend-update part of form ZALVANO010F010: searching outstanding lends, checking
' entries, writing new lend details, and resetting the entry fields. chkSearchLendUpdate checks
' the search entry before GetLendUpdate returns issued-but-unreturned lends as a DataTable,
' matched by patient ID, slip number or barcode. exeLendUpdate runs chkUpdateLendUpdate, a Yes/No
' confirmation, then updLendUpdate, which writes the screen's lend fields onto each checked row of
' the DataTable bound to dgv397ZALVANO010F010 in one transaction. Per-row problems go to the
' ZALVANO error list and the run continues, while a zero-row update or a thrown error rolls back
' the whole batch. clearLendUpdate restores the default entry values.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Math
Imports ZALVANO.clsZALVANO020F020
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsConst
Imports TELREMEX.clsConst.EnumValueType
Imports TELREMEX.clsDB
Imports XCM.clsReportManager
Imports TELREMEX.clsSysMst
Imports XCM.clsStrUtil
Imports BRIVIVEL.clsLORRIRIA_LEND
Imports ZALVANO.ZALVANO010F010.Enum_UpdateFlag

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010
#Region "Search (貸出更新)"
    ''' <summary>
    ''' Returns True only when the visible controls validate and no search error was queued; errors
    ''' are collected with addErrList first and then shown together through nextErrForm.
    ''' </summary>
    Private Function chkSearchLendUpdate() As Boolean
        Call log(logLevel.DBG, "chkSearchLendUpdate", "（貸出更新）検索入力チェック処理")
        Try

            ' Runs each visible child control's Validating handlers; if any cancels, the search
            ' stops here without touching the error list.
            If Not Me.ValidateChildren(ValidationConstraints.Visible) Then
                Return False
            End If

            '患者ID・票番が未入力チェック
            If String.IsNullOrEmpty(msk386ZALVANO010F010.Text) Then
                ' Patient-ID mode with an empty entry queues a required-field error naming the
                ' radio button's caption, so the user is sent to the entry box.
                If rdo383ZALVANO010F010.Checked = True Then
                    Call addErrList("E0016", msk386ZALVANO010F010.Name, rdo383ZALVANO010F010.Text)
                ElseIf rdo385ZALVANO010F010.Checked = True Then
                    ' Barcode mode with an empty entry ends the check quietly with no message, so
                    ' an empty scan simply runs no search.
                    Return False
                End If
            End If

            '検索種別で、発行済のとき
            If rdo384ZALVANO010F010.Checked Then
                '票番桁数チェック
                If Not msk386ZALVANO010F010.Text.Length = C_LEN_SLIP_CD Then
                    ' Slip-number mode accepts only an entry exactly C_LEN_SLIP_CD characters
                    ' long; an empty entry also fails this test, so slip mode needs no separate
                    ' empty check.
                    Call addErrList("E0016", msk386ZALVANO010F010.Name, rdo384ZALVANO010F010.Text)
                End If
            End If

            '入力エラーチェック
            If Me.getErrCount > 0 Then
                ' Shows the queued errors, which also moves focus to the first failing control,
                ' before refusing the search.
                Call nextErrForm()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' Builds the search SQL, runs it with deadlock retry, and returns the rows, or Nothing when no
    ''' data is found or a barcode cannot be decoded. In barcode mode up to two passes run: first on
    ''' LI.BARCODE, then on the patient, department, date and medical-history values decoded from
    ''' the barcode.
    ''' </summary>
    Function GetLendUpdate(ByVal eSearchMode As Enum_SelType) As DataTable
        Call log(logLevel.DBG, "GetLendUpdate", "（貸出更新）検索処理")

        ' Holds the SQL as it stands before the barcode condition, so the second barcode pass can
        ' rebuild its WHERE clause from the base conditions.
        Dim strBeforeBarCodeSql As String = Nothing

        Try

            ' Many columns are returned as fixed empty strings or 0, so the returned DataTable
            ' already has every column the grid and update code use; UPDATED starts at 0 and is
            ' later set by updLendUpdate. HISTORY_NO joins the two keys for display, e.g.
            ' HSP_HISTORY_NO 3 and CH_NO 2 give '3 - 2'. Dates use SQL Server style 111,
            ' year/month/day text, and NULL dates become empty strings.
            Dim strSql As String = "SELECT " & _
                                   " @SELECTED AS SELECTED, " & _
                                   " LI.PATIENT_NO, " & _
                                   " L.SLIP_CD, " & _
                                   " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " & _
                                   " LI.BYOREKI_NO, " & _
                                   " BI.PATIENT_NM, " & _
                                   " LI.DEPT_CD, " & _
                                   " DEP.DEPT_RNM, " & _
                                   " LI.START_DT, " & _
                                   " LI.END_DT, " & _
                                   " LI.DOCTOR_CD, " & _
                                   " STF.STAFF_NM AS DOCTOR_NM, " & _
                                   " STF.DSPORDER AS DOCTOR_DSPORDER, " & _
                                   " LI.WARD_CD, " & _
                                   " LI.MAIN_DPM_FLG, " & _
                                   " LI.CNT, " & _
                                   " LI.LENDITEM_CD, " & _
                                   " LIM.LENDITEM_RNM, " & _
                                   " LI.BARCODE, " & _
                                   " L.LENDAIM_CD, " & _
                                   " LA.LENDAIM_RNM, " & _
                                   " CASE WHEN L.EXPECTBACK_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " & _
                                    " END AS EXPECTBACK_DT, " & _
                                   " LI.MNGSTATUS_CD, " & _
                                   " LIMS.MNGSTATUS1_RNM, " & _
                                   " LI.KEEPLCT_CD, " & _
                                   " LIKL.KEEPLCT_RNM, " & _
                                   " '' AS AUDIT, " & _
                                   " '' AS FINISH, " & _
                                   " '' AS INSPECT_FINISHING_DT, " & _
                                   " '' AS RECORD_MNGSTATUS_CD, " & _
                                   " '' AS RECORD_MNGSTATUS_RNM, " & _
                                   " LI.ARG_STATUS_CD AS RECORD_ARG_STATUS_CD, " & _
                                   " '' AS RECORD_ARG_STATUS_RNM, " & _
                                   " '' AS SUMMARY_MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MNGSTATUS_RNM, " & _
                                   " @SEARCH_SEQ AS SEARCH_NO, " & _
                                   " L.LENDSERIAL_NO, " & _
                                   " 0 AS UPDATED, " & _
                                   " LI.HSP_HISTORY_NO, " & _
                                   " LI.CH_NO, " & _
                                   " CASE WHEN L.ISSUE_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " & _
                                    " END AS ISSUE_DT, " & _
                                   " L.LCT_CD, " & _
                                   " L.BORROWER_DIV, " & _
                                   " L.BORROWER_CD, " & _
                                   " L.BORROWER_NM, " & _
                                   " L.TAKER_DIV, " & _
                                   " L.TAKER_CD, " & _
                                   " L.TAKER_NM, " & _
                                   " L.LENDCLERK_CD, " & _
                                   " L.REMARKS, " & _
                                   " BI.PATIENT_KNM, " & _
                                   " BI.GENDER_CD, " & _
                                   " 0 AS LENDCAP, " & _
                                   " '' AS NOTLENDBARIANCE, " & _
                                   " '' AS PRE_LENDAIM_CD, " & _
                                   " '' AS PRE_ISSUE_DT, " & _
                                   " '' AS PRE_BORROWER_CD, " & _
                                   " '' AS PRE_BORROWER_NM, " & _
                                   " '' AS PRE_BORROWER_DIV, " & _
                                   " '' AS PRE_LCT_CD, " & _
                                   " '' AS PRE_EXPECTBACK_DT, " & _
                                   " '' AS PRE_TAKER_CD, " & _
                                   " '' AS PRE_TAKER_NM, " & _
                                   " '' AS PRE_TAKER_DIV, " & _
                                   " '' AS PRE_LENDCLERK_CD, " & _
                                   " '' AS PRE_REMARKS " & _
                                   "FROM (" & _
                                   GetSQLLendItem(eSearchMode, True, True, True, True, True) & _
                                   " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
                                    " ON " & _
                                    " LI.PATIENT_NO = BI.PATIENT_NO" & _
                                   " LEFT JOIN MTM_DEPT DEP " & _
                                    " ON " & _
                                    " LI.DEPT_CD = DEP.DEPT_CD" & _
                                   " LEFT JOIN XTM_STAFF STF " & _
                                    " ON " & _
                                    " LI.DOCTOR_CD = STF.STAFF_CD" & _
                                   " LEFT JOIN MTM_LENDITEM LIM " & _
                                    " ON " & _
                                    " LI.LENDITEM_CD = LIM.LENDITEM_CD" & _
                                   " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                                    " ON " & _
                                    " LI.LENDITEM_CD = LIMS.LENDITEM_CD " & _
                                    " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD" & _
                                   " LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " & _
                                    " ON " & _
                                    " LI.LENDITEM_CD = LIKL.LENDITEM_CD " & _
                                    " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD"

            ' The INNER JOIN keeps only lend items that have a LORRIRIA_LEND row matching all four
            ' keys; the other joins are LEFT, so missing master names come back as NULL rather
            ' than dropping the row.
            strSql &= " INNER JOIN LORRIRIA_LEND L " & _
                       " ON " & _
                       " LI.PATIENT_NO = L.PATIENT_NO " & _
                       " AND" & _
                       " LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " & _
                       " AND" & _
                       " LI.CH_NO = L.CH_NO " & _
                       " AND" & _
                       " LI.LENDITEM_CD = L.LENDITEM_CD" & _
                       " LEFT JOIN MTM_LENDAIM LA " & _
                       " ON " & _
                       " L.LENDAIM_CD = LA.LENDAIM_CD"

            ' Extra parameters depend on the search mode; they are bound after the fixed
            ' parameters on every pass.
            Dim SelecParam As New List(Of clsDBparam)

            ' The base WHERE that follows keeps only lends with an issue date and no return date,
            ' i.e. items currently out.
            strBeforeBarCodeSql = Nothing

            '検索処理SELECT
            strSql &= " WHERE" & _
                      "       ISNULL(L.ISSUE_DT, '') <> '' " & _
                      " AND" & _
                      " ISNULL(L.BACK_DT, '') = ''"

            '条件
            If rdo385ZALVANO010F010.Checked = False Then
                '発行済・患者ID
                If rdo383ZALVANO010F010.Checked Then
                    ' Patient-ID mode matches the entry exactly against the lend item's patient
                    ' number.
                    strSql &= " AND LI.PATIENT_NO = @PATIENT_NO"
                    SelecParam.Add(New clsDBparam("@PATIENT_NO", Enum_dbType.dbNVarChar, msk386ZALVANO010F010.Text))

                '発行済・票番
                ElseIf rdo384ZALVANO010F010.Checked Then
                    ' Slip-number mode compares the entry with SLIP_CD after chkSearchLendUpdate
                    ' has enforced its length.
                    strSql &= " AND SLIP_CD = @SLIP_CD"
                    SelecParam.Add(New clsDBparam("@SLIP_CD", Enum_dbType.dbNVarChar, msk386ZALVANO010F010.Text))
                End If

            Else
                ' Barcode mode snapshots the SQL before adding the BARCODE clause and ORDER BY, so
                ' a failed first pass can restart from the base conditions.
                strBeforeBarCodeSql = strSql

                'バーコード
                strSql &= " AND LI.BARCODE = @BARCODE"
                SelecParam.Add(New clsDBparam("@BARCODE", Enum_dbType.dbNVarChar, msk386ZALVANO010F010.Text))
            End If

            ' Sorts by patient, then newest hospital history first, then lend item, then newest
            ' chart number first.
            strSql &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"

            ' The result table is created before the query so execQueryDa can fill it; the
            ' function's return value is this same table.
            GetLendUpdate = New DataTable

            '在庫検索処理
            Dim blnRetry As Boolean = False
            ' Counts deadlocks seen so far; it decides when retrying stops.
            Dim intDeadLockCount As Integer = 0
            ' 0 gives one pass; barcode mode raises it to 1 for the fallback pass.
            Dim intLoopMax As Integer = 0

            ' Each retry opens a new clsDB and reruns the passes, because the Using block disposes
            ' the connection that hit the deadlock.
            Do
                Try
                    Using objDB As New clsDB(ctlConfigData)
                        With objDB

                            ' Set inside the retry loop, so every attempt in barcode mode gets
                            ' both passes.
                            If rdo385ZALVANO010F010.Checked Then intLoopMax = 1

                            ' Pass 0 runs the query as built; pass 1 is reached only by Continue
                            ' For after barcode decoding has rebuilt strSql and SelecParam.
                            For intLoopCnt As Integer = 0 To intLoopMax

                                '画面上の抽出条件のセット
                                .setSQLDa(strSql)
                                .setParamDa("@SELECTED", Enum_dbType.dbInt)
                                ' The checkbox state becomes the SELECTED value of every returned
                                ' row, so ticking it pre-selects the whole result for updating.
                                .setValDa("@SELECTED", IIf(chk387ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                ' The counter rises on every pass, so each pass's rows carry a new
                                ' SEARCH_NO; e.g. a barcode search that falls back uses two
                                ' numbers.
                                piSearch_Seq_LendUpdate += 1
                                .setParamDa("@SEARCH_SEQ", Enum_dbType.dbInt)
                                .setValDa("@SEARCH_SEQ", piSearch_Seq_LendUpdate.ToString)

                                '定数管理TBLで定義するLENDITEM_CD件数×取得値を追加にする。（現在｛1,2,3,4,5｝）
                                .setParamDa("@LENDITEM_CD1", Enum_dbType.dbInt)
                                ' The five lend-item codes are bound as integer parameters on each
                                ' pass, converted from enum values to text for setValDa.
                                .setValDa("@LENDITEM_CD1", CStr(TELREMEX.clsConst.Enum_Lenditem.MedicalRecord))

                                .setParamDa("@LENDITEM_CD2", Enum_dbType.dbInt)
                                .setValDa("@LENDITEM_CD2", CStr(TELREMEX.clsConst.Enum_Lenditem.Summary))

                                .setParamDa("@LENDITEM_CD3", Enum_dbType.dbInt)
                                .setValDa("@LENDITEM_CD3", CStr(TELREMEX.clsConst.Enum_Lenditem.LendItem3))

                                .setParamDa("@LENDITEM_CD4", Enum_dbType.dbInt)
                                .setValDa("@LENDITEM_CD4", CStr(TELREMEX.clsConst.Enum_Lenditem.LendItem4))

                                .setParamDa("@LENDITEM_CD5", Enum_dbType.dbInt)
                                .setValDa("@LENDITEM_CD5", CStr(TELREMEX.clsConst.Enum_Lenditem.LendItem5))

                                '追加パラメータの設定（バーコード）
                                For Each DBparam As clsDBparam In SelecParam
                                    ' Binds the mode-specific parameters collected above, or the
                                    ' decoded barcode parameters on the second pass.
                                    .setParamDa(DBparam.ParameterName, DBparam.ItemType)
                                    .setValDa(DBparam.ParameterName, DBparam.ItemValue)
                                Next

                                '検索処理の実行
                                .execQueryDa(GetLendUpdate)

                                ' Treats both a Nothing table and an empty table as "no data".
                                If GetLendUpdate Is Nothing OrElse _
                                   GetLendUpdate.Rows.Count <= 0 Then

                                    If rdo385ZALVANO010F010.Checked Then
                                        If intLoopCnt = 0 Then
                                            ' Drops the BARCODE clause and its ORDER BY by
                                            ' restoring the snapshot, and clears the old @BARCODE
                                            ' parameter so only the decoded conditions are bound.
                                            strSql = strBeforeBarCodeSql

                                            '追加パラメータをクリア
                                            SelecParam.Clear()

                                            '動作環境設定マスタ
                                            Dim objBarcode As datBARCODE
                                            ' Decodes the scanned text into its parts; Nothing
                                            ' means it could not be decoded, and the search ends
                                            ' with an error message and returns Nothing.
                                            objBarcode = cliBarcode.getBarcode(msk386ZALVANO010F010.Text)

                                            If objBarcode Is Nothing Then
                                                Call showMsg("E0003", "動作環境設定マスタの値、またはバーコードデータが不正の", "検索")
                                                Return Nothing
                                            End If

                                            ' Only the parts the barcode actually holds become
                                            ' conditions; a part left as Nothing adds no filter,
                                            ' so a barcode with fewer parts matches more rows.
                                            If objBarcode.Patient_No IsNot Nothing Then
                                                strSql &= " AND LI.PATIENT_NO = @PATIENT_NO"
                                                SelecParam.Add(New clsDBparam("@PATIENT_NO", Enum_dbType.dbNVarChar, objBarcode.Patient_No))
                                            End If

                                            If objBarcode.Dept_Cd IsNot Nothing Then
                                                strSql &= " AND LI.DEPT_CD = @DEPT_CD"
                                                SelecParam.Add(New clsDBparam("@DEPT_CD", Enum_dbType.dbNVarChar, objBarcode.Dept_Cd))
                                            End If

                                            If objBarcode.Hsp_Dt IsNot Nothing Then
                                                ' The barcode's date is matched against END_DT when
                                                ' the configured barcode date type is the discharge
                                                ' (out) date, and against START_DT otherwise.
                                                If pstrBarcode_DateType = clsConst.getBarCodeInDt(Enum_BarCodeInDt.OutDt) Then
                                                    strSql &= " AND END_DT = @DATE_FROM"
                                                Else
                                                    strSql &= " AND START_DT = @DATE_FROM"
                                                End If
                                                SelecParam.Add(New clsDBparam("@DATE_FROM", Enum_dbType.dbDateTime, objBarcode.Hsp_Dt))
                                            End If

                                            If objBarcode.Byoreki_No IsNot Nothing Then
                                                strSql &= " AND BYOREKI_NO = @BYOREKI_NO"
                                                SelecParam.Add(New clsDBparam("@BYOREKI_NO", Enum_dbType.dbNVarChar, objBarcode.Byoreki_No))
                                            End If

                                            ' The ORDER BY is re-added because the restored
                                            ' snapshot ends before it.
                                            strSql &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"

                                            SelecParam.Add(New clsDBparam("@RSLIP_CD", Enum_dbType.dbNVarChar, String.Empty))

                                            ' Skips the "not found" handling and runs pass 1 with
                                            ' the rebuilt query.
                                            Continue For
                                        Else
                                            '対象データが存在しない旨のメッセージ出力
                                            Call showMsg("E0015", "バーコードで読み込まれたデータ")
                                        End If
                                    Else
                                        '対象データが存在しない旨のメッセージ出力
                                        Call showMsg("E0004")
                                    End If
                                    ' Reached after the not-found message: E0015 when both barcode
                                    ' passes found nothing, E0004 for the other search modes.
                                    Return Nothing
                                End If
                                ' Rows were found, so any remaining pass is skipped.
                                Exit For

                            Next

                            ' Reached only when a pass returned rows, so the entry is kept for
                            ' correction after a failed search.
                            msk386ZALVANO010F010.Text = Nothing
                        End With
                    End Using

                    ' A completed search ends the retry loop.
                    blnRetry = False

                Catch ex As SqlException
                    ' Any SQL error other than a deadlock is rethrown at once without retrying.
                    If ex.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        blnRetry = False
                        Throw
                    End If

                    ' With the count starting at 0, a deadlock is retried while fewer than
                    ' C_DEADLOCK_RETRY retries have been made, so the search runs at most
                    ' C_DEADLOCK_RETRY + 1 times before the deadlock is rethrown.
                    If intDeadLockCount >= C_DEADLOCK_RETRY Then
                        Throw
                    End If
                    intDeadLockCount += 1
                    blnRetry = True

                End Try
            Loop While blnRetry

            ' Returns the table filled by the last successful pass.
            Return GetLendUpdate

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "Update (貸出更新)"
    ''' <summary>
    ''' Each step depends on the one before: entries are checked, the user confirms, then the update
    ''' runs; only after a successful update are grid style, count labels and control styles
    ''' refreshed.
    ''' </summary>
    Private Sub exeLendUpdate()
        Call log(logLevel.DBG, "exeLendUpdate", "（貸出更新）貸出更新処理起動処理")
        Try
            ' A failed check has already shown its errors, so the update ends with no further
            ' message.
            If Not chkUpdateLendUpdate() Then Exit Sub

            '確認メッセージ表示

            If confMsg("Q0005", MessageBoxButtons.YesNo, "更新") = MsgBoxResult.No Then Exit Sub

            ' updLendUpdate returns False after a rollback; the screen then keeps its state and no
            ' success message appears.
            If Not updLendUpdate() Then Exit Sub

            ' Re-styles the grid for the new UPDATED values before the selected and total count
            ' labels are recalculated.
            Call setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)

            '個数ラベルの設定
            Call updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)

            Call setControlStyleLendUpdate()

            ' The success message appears only when no selected row was put on the ZALVANO error
            ' list; rows with errors are shown through that list instead.
            If getZALVANO_ErrCount() <= 0 Then
                Call showMsg("I0006", "更新")
            End If

            'バーコードへカーソルを設定
            msk386ZALVANO010F010.Focus()

            ' In slip-number mode the caret is placed at position 1 of the masked entry, ready for
            ' the next input.
            If rdo384ZALVANO010F010.Checked Then msk386ZALVANO010F010.Select(1, 0)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "入力チェック（貸出更新）"
    ''' <summary>
    ''' Queues every failing rule with addErrList before showing them together, so the user sees all
    ''' problems at once, and returns True only when none were found.
    ''' </summary>
    Private Function chkUpdateLendUpdate() As Boolean
        Call log(logLevel.DBG, "chkUpdateLendUpdate", "（貸出更新）入力チェック処理")
        Try

            ' Control-level validation runs first; if it cancels, the other rules are not checked.
            If Not Me.ValidateChildren(ValidationConstraints.Visible) Then
                Return False
            End If

            '選択チェック
            If Not chkSelected(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED) Then
                Call addErrList("E0005", dgv397ZALVANO010F010.Name, "一覧")
            End If

            '貸出先部署（ロケーション）
            If pstrLct_Cd_Require = CStr(1) Then
                ' The lending location is required only when the setting pstrLct_Cd_Require is
                ' "1"; otherwise it may be blank.
                If String.IsNullOrEmpty(cmb410ZALVANO010F010.Text) Then
                    Call addErrList("E0016", cmb410ZALVANO010F010.Name, lbl409ZALVANO010F010.Text)
                End If
            End If

            '貸出日
            If String.IsNullOrEmpty(dte402ZALVANO010F010.Text) Then
                ' The issue date is always required because updLendUpdate writes it onto every
                ' selected lend.
                Call addErrList("E0016", dte402ZALVANO010F010.Name, lbl401ZALVANO010F010.Text)
            End If

            '借用者区分
            If String.IsNullOrEmpty(cmb407ZALVANO010F010.Text) Then
                ' The error message names the field by joining the button caption and the label
                ' text.
                Call addErrList("E0016", cmb407ZALVANO010F010.Name, btn403ZALVANO010F010.ButtonText & lbl406ZALVANO010F010.Text)
            End If

            '返却予定日チェック
            If Not (String.IsNullOrEmpty(dte402ZALVANO010F010.Text) OrElse String.IsNullOrEmpty(dte413ZALVANO010F010.Text)) Then
                ' Compared only when both dates are entered; an expected return date earlier than
                ' the issue date is rejected, while the same day passes. The date is compared with
                ' the text under Option Strict Off conversion.
                If dte402ZALVANO010F010.DateValue > dte413ZALVANO010F010.Text Then
                    Call addErrList("E0031", dte413ZALVANO010F010.Name, lbl412ZALVANO010F010.Text, _
                                                       lbl401ZALVANO010F010.Text & "より過去")
                End If
            End If

            ' Shows the collected errors, which also moves focus to the first one, before refusing
            ' the update.
            If Me.getErrCount > 0 Then
                Call nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "更新処理（貸出更新）"
    ''' <summary>
    ''' Applies the screen's lend fields to every checked row of the grid's DataTable inside one
    ''' transaction, setting each row's UPDATED to Updated or UpdatedError. Returns False after a
    ''' rollback, either when an update affects zero rows or when an error is thrown.
    ''' </summary>
    Private Function updLendUpdate() As Boolean
        Call log(logLevel.DBG, "updLendUpdate", "（貸出更新）更新処理")
        Dim intUpdateCount As Integer = 0
        Dim objLORRIRIA_LendItm As datLORRIRIA_LENDITM
        Dim alLendItmSerialNo As New ArrayList
        Try
            Dim dt As DataTable
            Dim DataRow As DataRow
            Dim objLORRIRIA_Lend As datLORRIRIA_LEND
            Dim objUpdLORRIRIA_Lend As datLORRIRIA_LEND
            Dim objLendItmMngStatus As datLORRIRIA_LENDITM_MNGSTATUS
            Dim datNewDate As DateTime

            ' Works on the DataTable bound to the grid, so the UPDATED flags set here show in the
            ' grid once the changes are accepted.
            dt = CType(dgv397ZALVANO010F010.DataSource, DataTable)

            ' The same connection is passed to every lookup and update, so all of them belong to
            ' the transaction begun below.
            Using Db As New clsDB(ctlConfigData)

                Try
                    With Db
                        ' The transaction covers the whole loop; rows skipped with UpdatedError do
                        ' not stop rows that succeed from being committed.
                        .ctlTran(clsDB.Enum_TranMode.Begin)

                        For Each DataRow In dt.Rows
                            ' Only rows whose SELECTED value equals the CheckOn flag are
                            ' processed; other rows keep their UPDATED value.
                            If DataRow.Item("SELECTED").ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) Then


                                'LENDITMマスタ貸出物管理状況マスタ
                                objLendItmMngStatus = cliLORRIRIA_LendItm.getLendItmMngStatus(Db, _
                                                                                         DataRow.Item("PATIENT_NO").ToString, _
                                                                                         DataRow.Item("HSP_HISTORY_NO").ToString, _
                                                                                         DataRow.Item("CH_NO").ToString)

                                ' A missing record does not stop the run. The row is flagged
                                ' UpdatedError, listed in the ZALVANO error list, and the remaining
                                ' selected rows are still processed in the same transaction.
                                If objLendItmMngStatus Is Nothing Then
                                    Call addZALVANO_ErrList("E0015", DataRow.Item("PATIENT_NO").ToString, _
                                                        DataRow.Item("HSP_HISTORY_NO").ToString, _
                                                        DataRow.Item("CH_NO").ToString, _
                                                        DataRow.Item("LENDITEM_CD").ToString, _
                                                        "貸出物情報")

                                    DataRow.Item("UPDATED") = Enum_UpdateFlag.UpdatedError

                                    Continue For
                                End If

                                '排他処理
                                'LORRIRIA_LENDマスタ貸出情報マスタ(排他処理)
                                With cliLorriria_Lend
                                    ' Reads the lend record by its full five-part key through the
                                    ' lock-taking method on the shared connection, so the later
                                    ' update in this transaction works on the record as read here.
                                    objLORRIRIA_Lend = .getDataFromPrimaryKeyLock(Db, _
                                                                             DataRow.Item("PATIENT_NO").ToString, _
                                                                             DataRow.Item("HSP_HISTORY_NO").ToString, _
                                                                             DataRow.Item("CH_NO").ToString, _
                                                                             DataRow.Item("LENDITEM_CD").ToString, _
                                                                             DataRow.Item("LENDSERIAL_NO").ToString)
                                End With

                                ' A lend record missing at this point is recorded under the
                                ' ZALVANO error code E0015 for lend information, and the row is
                                ' skipped.
                                If objLORRIRIA_Lend Is Nothing Then
                                    Call addZALVANO_ErrList("E0015", DataRow.Item("PATIENT_NO").ToString, _
                                                        DataRow.Item("HSP_HISTORY_NO").ToString, _
                                                        DataRow.Item("CH_NO").ToString, _
                                                        DataRow.Item("LENDITEM_CD").ToString, _
                                                        "貸出情報")

                                    DataRow.Item("UPDATED") = Enum_UpdateFlag.UpdatedError

                                    Continue For
                                End If

                                ' A lend returned since the search, with BACK_DT set, is not
                                ' overwritten; the row is flagged and skipped.
                                If Not String.IsNullOrEmpty(objLORRIRIA_Lend.BACK_DT) Then
                                    Call addZALVANO_ErrList("E0003", DataRow.Item("PATIENT_NO").ToString, _
                                                        DataRow.Item("HSP_HISTORY_NO").ToString, _
                                                        DataRow.Item("CH_NO").ToString, _
                                                        DataRow.Item("LENDITEM_CD").ToString, _
                                                        "返却済", "更新")

                                    DataRow.Item("UPDATED") = Enum_UpdateFlag.UpdatedError

                                    Continue For
                                End If

                                ' A new object receives the keys and the screen values; nothing is
                                ' copied from the record read above.
                                objUpdLORRIRIA_Lend = New datLORRIRIA_LEND

                                'Keyのセット
                                objUpdLORRIRIA_Lend.PATIENT_NO = DataRow.Item("PATIENT_NO").ToString
                                objUpdLORRIRIA_Lend.HSP_HISTORY_NO = DataRow.Item("HSP_HISTORY_NO").ToString
                                objUpdLORRIRIA_Lend.CH_NO = DataRow.Item("CH_NO").ToString
                                objUpdLORRIRIA_Lend.LENDITEM_CD = DataRow.Item("LENDITEM_CD").ToString
                                objUpdLORRIRIA_Lend.LENDSERIAL_NO = DataRow.Item("LENDSERIAL_NO").ToString

                                '画面上の値をオブジェクトに
                                objUpdLORRIRIA_Lend.LENDAIM_CD = cmb399ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.LCT_CD = cmb410ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.ISSUE_DT = dte402ZALVANO010F010.Text
                                ' A blank expected-return date control holds Date.MinValue, as
                                ' clearLendUpdate sets it, and in that case EXPECTBACK_DT is not
                                ' set on the object.
                                datNewDate = dte413ZALVANO010F010.DateValue
                                If Not datNewDate.Equals(Date.MinValue) Then
                                    objUpdLORRIRIA_Lend.EXPECTBACK_DT = dte413ZALVANO010F010.Text
                                End If
                                objUpdLORRIRIA_Lend.BORROWER_DIV = cmb407ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.BORROWER_CD = cmb404ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.BORROWER_NM = txt405ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.TAKER_DIV = cmb418ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.TAKER_CD = cmb415ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.TAKER_NM = txt416ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.LENDCLERK_CD = cmb423ZALVANO010F010.Text
                                objUpdLORRIRIA_Lend.REMARKS = txt421ZALVANO010F010.Text
                                ' The update is stamped with the logged-in user's ID.
                                objUpdLORRIRIA_Lend.LASTUPDUSER_CD = _userID

                                'LORRIRIA_LEND(貸出更新)
                                intUpdateCount = cliLorriria_Lend.updLendUpd(Db, objUpdLORRIRIA_Lend)

                                ' A zero count means no row matched the key, so the whole batch is
                                ' rolled back, including rows already updated in this loop, and
                                ' False is returned without a message here.
                                If intUpdateCount = 0 Then
                                    If .statTran = True Then
                                        Call .ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    ' Undoes the UPDATED flags set in the table during this run,
                                    ' so the grid again matches the database after the rollback.
                                    dt.RejectChanges()
                                    Return False
                                End If

                                ' The flag is set only after the update affected at least one row.
                                DataRow.Item("UPDATED") = Enum_UpdateFlag.Updated

                            End If
                        Next

                        ' Commits the updates of all rows that passed, while error rows stay on
                        ' the ZALVANO error list.
                        .ctlTran(clsDB.Enum_TranMode.Commit)

                        ' When any row failed, the ZALVANO error form is shown after the commit.
                        If getZALVANO_ErrCount() > 0 Then
                            'バックアップしたデータを登録
                            Call nextZALVANO_ErrForm(True)
                        End If
                        ' Accepting the changes keeps the Updated and UpdatedError flags, so a
                        ' later RejectChanges cannot undo them.
                        dt.AcceptChanges()

                    End With

                Catch ex As SqlException
                    ' Rolls back only while the transaction is still open; the same steps follow
                    ' in the general Exception handler below.
                    If Db.statTran = True Then
                        Call Db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    dt.RejectChanges()
                    ' After ErrorProc reports the error, backZALVANO_Err is called to put back the
                    ' data set aside for the error list, as the Japanese comment below says.
                    Call ErrorProc(ex, True)
                    '一時的に別にしたテーブルからデータを取得して、データを戻す。
                    Call backZALVANO_Err()
                    Return False

                Catch ex As Exception
                    If Db.statTran = True Then
                        Call Db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    dt.RejectChanges()
                    Call ErrorProc(ex, True)
                    '一時的に別にしたテーブルからデータを取得して、データを戻す。
                    Call backZALVANO_Err()
                    Return False

                End Try

            End Using
            Return True

        Catch ex As Exception
            Throw

        Finally
            alLendItmSerialNo = Nothing
            objLORRIRIA_LendItm = Nothing
        End Try
    End Function
#End Region

#End Region

#Region "クリア処理"
    ''' <summary>
    ''' Resets the lend-update entry fields to their defaults and saves copies of the reset purpose
    ''' and issue-date values in form fields.
    ''' </summary>
    Private Sub clearLendUpdate()
        Call log(logLevel.DBG, "clearLendUpdate", "貸出更新クリア処理")
        Try
            ' The borrower and taker divisions are cleared before their code lists are refreshed,
            ' so the refresh runs with blank divisions.
            cmb407ZALVANO010F010.Text = Nothing
            cmb418ZALVANO010F010.Text = Nothing
            Call setBorrower_Cd_LendUpdate()
            Call setTaker_Cd_LendUpdate()

            cmb399ZALVANO010F010.Text = Nothing
            ' Saves the cleared lend purpose into pstrLENDUPDATE_LENDAIM_CD, read back from the
            ' control after it has been reset.
            pstrLENDUPDATE_LENDAIM_CD = cmb399ZALVANO010F010.Text
            cmb410ZALVANO010F010.Text = Nothing
            ' The issue date defaults to today, formatted as year/month/day text.
            dte402ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
            pstrLENDUPDATE_ISSUE_DT = dte402ZALVANO010F010.Text
            ' Date.MinValue stands for "no expected return date"; updLendUpdate then leaves
            ' EXPECTBACK_DT unset.
            dte413ZALVANO010F010.DateValue = Date.MinValue
            cmb404ZALVANO010F010.Text = Nothing
            txt405ZALVANO010F010.Text = Nothing
            cmb407ZALVANO010F010.Text = Nothing
            cmb415ZALVANO010F010.Text = Nothing
            txt416ZALVANO010F010.Text = Nothing
            cmb418ZALVANO010F010.Text = Nothing
            txt421ZALVANO010F010.Text = Nothing
            ' The lending clerk defaults to the logged-in user by choosing the combo entry for
            ' _userID.
            cliCom.setComboValue(cmb423ZALVANO010F010, _userID)
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
