' Looks up summary lend records that have not yet been received and runs the receipt update for
' this form. GetReceiptSummaryOnly builds one SQL statement, narrowed by the unit code of the
' summary lend item. It runs that statement once for each key it is given, inside a deadlock-retry
' loop, and merges the rows into one table in which many columns are only blank or zero constants.
' exeReceipt calls chkUpdateReceipt, asks for confirmation and calls updReceipt. After that it
' refreshes the grid style, the count labels and the control states, in that order.
' chkUpdateReceipt gathers every input error first and then reports them together.
Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    ''' <summary>
    '''   カスタム変数定義
    ''' </summary>
#Region "カスタム変数定義"

    '貸出先医療品（下部サマリ）

    '引数の貸出品（下部サマリ）

    'サマリー生成返却日（出庫、受領照合・一覧、出庫・照合一覧を区別）

    'サマリのみの検索時の連番

    ''' <summary>
    '''   受領 定数
    ''' </summary>
    '一覧

#End Region

    ''' <summary>
    '''   受領 処理
    ''' </summary>
    ''' <remarks>
    '''   受領-検索処理・更新処理
    ''' </remarks>
#Region "受領処理"

    ''' <summary>
    '''   サマリのみの検索処理
    ''' </summary>
    Public Function GetReceiptSummaryOnly(ByVal dat As List(Of clsSummaryOnly)) As DataTable

        '処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "GetReceiptSummaryOnly", "（受領）サマリのみの検索処理")

        ' ret stays Nothing until some key returns at least one row, so an empty dat or a search
        ' with no hits gives the caller Nothing, not an empty table.
        Dim ret As DataTable = Nothing
        Dim dtItem As DataTable = Nothing
        Dim bRetry As Boolean
        ' Holds the settings of the summary lend item; its UNIT_CD decides both the WHERE
        ' conditions added to the SQL and the parameters bound for each key, so the two Select
        ' Case blocks must stay in step.
        Dim ds_li As BRIVIVEL.datMTM_LENDITEM

        ' Built once before the loop and reused unchanged for every key in dat; only the parameter
        ' values differ between passes.
        Dim sLiRecSQL As String

        ' Counts deadlocks seen in this call; it is compared with C_DEADLOCK_RETRY to decide
        ' whether to retry or rethrow.
        Dim deadlockCnt As Integer

        ' The outer handler only rethrows; it exists so the Finally block can dispose the last
        ' per-key table whatever happens.
        Try

            '引数の貸出品情報を取得
            ds_li = Me.cliMTM_LendItem.getLendItem_Rec(parLendItem, TELREMEX.clsConst.Enum_Lenditem.SUMMARY)

            '-----------------------------------------------
            'クエリー文作成（受領情報）
            '-----------------------------------------------

            ' SQLの設定
            sLiRecSQL = "SELECT " & _
                    " @SELECTED AS SELECTED, " & _
                    " LI.PATIENT_NO, " & _
                    " '' AS SLIP_CD, " & _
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
                    " '' AS LENDAIM_CD, " & _
                    " '' AS LENDAIM_RNM, " & _
                    " '' AS EXPECTBACK_DT, " & _
                    " LI.MNGSTATUS_CD, " & _
                    " LIMS.MNGSTATUS1_RNM, " & _
                    " LI.KEEPLCT_CD, " & _
                    " LIKL.KEEPLCT_RNM, " & _
                    " '' AS AUDIT, " & _
                    " '' AS FINISH, " & _
                    " '' AS INSPECT_FINISHING_DT, " & _
                    " '' AS RECORD_MNGSTATUS_CD, " & _
                    " '' AS RECORD_MNGSTATUS_RNM, " & _
                    " '' AS RECORD_ARG_STATUS_CD, " & _
                    " '' AS RECORD_ARG_STATUS_RNM, " & _
                    " '' AS SUMMARY_MNGSTATUS_CD, " & _
                    " '' AS SUMMARY_MNGSTATUS_RNM, " & _
                    " @SEARCH_SEQ AS SEARCH_NO, " & _
                    " 0 AS LENDSERIAL_NO, " & _
                    " 0 AS UPDATED, " & _
                    " LI.HSP_HISTORY_NO, " & _
                    " LI.CH_NO, " & _
                    " '' AS ISSUE_DT, " & _
                    " '' AS LCT_CD, " & _
                    " '' AS BORROWER_DIV, " & _
                    " '' AS BORROWER_CD, " & _
                    " '' AS BORROWER_NM, " & _
                    " '' AS TAKER_DIV, " & _
                    " '' AS TAKER_CD, " & _
                    " '' AS TAKER_NM, " & _
                    " '' AS LENDCLERK_CD, " & _
                    " '' AS REMARKS, " & _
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
                    "FROM " & _
                    "(" & _
                    " SELECT " & _
                    " LIS.PATIENT_NO, " & _
                    " LIS.HSP_HISTORY_NO, " & _
                    " LIS.CH_NO, " & _
                    " @LENDITEM_CD2 AS LENDITEM_CD, " & _
                    " LIS.SUMMARY_BARCODE AS BARCODE, " & _
                    " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                    "  THEN '' " & _
                    "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
                    " END AS RECEIPT_DT, " & _
                    " SUMMARY_COUNT AS CNT, " & _
                    " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                    " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " & _
                    " '' AS ARG_STATUS_CD, " & _
                    " '' AS RECIPIENT_CD, " & _
                    " SUMMARY_MAKER_CD, " & _
                    " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " & _
                    "  THEN '' " & _
                    "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111) " & _
                    "  END AS SUMMARY_APPROVAL_DT, " & _
                    " TR.BYOREKI_NO, " & _
                    " TR.DEPT_CD, " & _
                    " CASE WHEN TR.START_DT IS NULL " & _
                    "  THEN '' " & _
                    "  ELSE CONVERT(varchar, TR.START_DT, 111) " & _
                    " END AS START_DT, " & _
                    " CASE WHEN TR.END_DT IS NULL " & _
                    "  THEN '' " & _
                    "  ELSE CONVERT(varchar, TR.END_DT, 111) " & _
                    " END AS END_DT, " & _
                    " TR.DOCTOR_CD, " & _
                    " TR.WARD_CD, " & _
                    " TR.MAIN_DPM_FLG " & _
                    " FROM LORRIRIA_LENDITM LIS LEFT JOIN ( " & _
                    " SELECT " & _
                    "   PATIENT_NO, " & _
                    "   BYOREKI_NO, " & _
                    "   DEPT_CD, " & _
                    "   START_DT, " & _
                    "   END_DT, " & _
                    "   DOCTOR_CD, " & _
                    "   WARD_CD, " & _
                    "   MAIN_DPM_FLG, " & _
                    "   HSP_HISTORY_NO, " & _
                    "   CH_NO " & _
                    " FROM LORRIRIA_CH " & _
                    ") TR " & _
                    " ON " & _
                    " LIS.PATIENT_NO = TR.PATIENT_NO " & _
                    " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " & _
                    " AND LIS.CH_NO = TR.CH_NO" & _
                    " WHERE LIS.HSP_HISTORY_NO > 0 " & _
                    "  AND LIS.CH_NO > 0 " & _
                    "  AND TR.HSP_HISTORY_NO > 0 " & _
                    "  AND TR.CH_NO > 0 " & _
                    ") LI"

            ' The derived table LI joins summary lend rows to course rows. Its WHERE keeps only
            ' rows with positive history and course numbers on both sides, which also drops
            ' summary rows whose left join found no course row, since NULL > 0 is not true. Null
            ' dates become '' and others become yyyy/mm/dd text through style 111, so history 3
            ' with course 2 shows as "3 - 2" in HISTORY_NO. These outer joins only add names, and
            ' a missing master row leaves the name NULL without losing the row.
            sLiRecSQL += " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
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

            'WHERE句
            sLiRecSQL += " WHERE RECEIPT_DT = ''" & _
                         " AND LI.LENDITEM_CD = @LENDITEM_CD2"
            ' 見出し単位条件（検索条件により作成）
            Select Case ds_li.UNIT_CD
                ' The WHERE clause keeps rows whose RECEIPT_DT became '' in the inner query, that
                ' is, summaries with no receipt date yet. Each unit level adds one more key on top
                ' of the previous one: patient, then patient and admission history, then patient,
                ' history and course. If UNIT_CD matches none of these, no key filter is added,
                ' and every pass of the loop runs the same unfiltered query.
                Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Patient)     '患者単位
                    sLiRecSQL += " AND LI.PATIENT_NO = @PATIENT_NO"
                Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Hosp)    '入院単位
                    sLiRecSQL += " AND LI.PATIENT_NO = @PATIENT_NO"
                    sLiRecSQL += " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Dept)     '科歴単位
                    sLiRecSQL += " AND LI.PATIENT_NO = @PATIENT_NO"
                    sLiRecSQL += " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                    sLiRecSQL += " AND LI.CH_NO = @CH_NO"
            End Select

            ' ソート条件
            sLiRecSQL += " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"


            'SQL文の設定
            bRetry = False
            ' Reset before the loop so that only deadlocks in this call count toward the retry
            ' limit.
            deadlockCnt = 0

            '■■■SQLの実行■■■
            Do
                ' ret is cleared at the start of each attempt so that rows merged before a
                ' deadlock are not duplicated when the whole batch is run again.
                Try
                    ret = Nothing
                    '■データベース接続
                    Using cnt As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                        ' The connection is opened per attempt and closed by Using, including when
                        ' a deadlock forces a retry.
                        With cnt

                            '■キーによる検索を行う

                            piSearch_Seq_Receipt += 1

                            ' One query per key: dtItem is replaced on every pass, and each result
                            ' is copied into ret before the next pass overwrites it.
                            For Each oSummaryOnly As clsSummaryOnly In dat

                                '全てのテーブルを検索する
                                dtItem = New DataTable

                                'サマリのみのデータあり
                                .setSQLDa(sLiRecSQL, False)

                                'データセット変数に設定
                                .setParamDa("@SELECTED", TELREMEX.clsDB.Enum_dbType.dbInt)
                                ' Every returned row starts selected or unselected according to
                                ' chk028ZALVANO010F010, so the grid's check column follows that
                                ' box at search time.
                                .setValDa("@SELECTED", IIf(chk028ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                ' The sequence is raised once per attempt, not once per key, so
                                ' every row from one search carries the same SEARCH_NO; a deadlock
                                ' retry raises it again.
                                .setParamDa("@SEARCH_SEQ", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@SEARCH_SEQ", piSearch_Seq_Receipt.ToString)

                                ' The inner query also projects this value as LENDITEM_CD, so
                                ' every row is labelled with the summary item code.
                                .setParamDa("@LENDITEM_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@LENDITEM_CD2", CStr(TELREMEX.clsConst.Enum_Lenditem.Summary))

                                '画面見出し単位により変わる
                                Select Case ds_li.UNIT_CD
                                    ' Bind exactly the parameters that the matching case above
                                    ' appended to the SQL; binding fewer would leave a placeholder
                                    ' in the statement without a value.
                                    Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Patient)     '患者単位
                                        .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@PATIENT_NO", oSummaryOnly.strPatient_No)
                                    Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Hosp)    '入院単位

                                        .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@PATIENT_NO", oSummaryOnly.strPatient_No)

                                        .setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@HSP_HISTORY_NO", oSummaryOnly.iHsp_History_No.ToString)

                                    Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Dept)     '科歴単位
                                        .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@PATIENT_NO", oSummaryOnly.strPatient_No)

                                        .setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@HSP_HISTORY_NO", oSummaryOnly.iHsp_History_No.ToString)

                                        .setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@CH_NO", oSummaryOnly.iCh_No.ToString)

                                End Select

                                'データの取得
                                .execQueryDa(dtItem)

                                ' Only in main-department-end mode is each key's result passed
                                ' through updMainDpm before it is merged, so the merged rows
                                ' already carry the adjusted department data.
                                If peSummaryTani = TELREMEX.clsConst.Enum_SummaryMakeRetDt.MainDpmEnd Then

                                    ' 主傷病に値が入っている場合は当属する診療科に主科の情報を更新
                                    dtItem = updMainDpm(dtItem)

                                End If

                                ' Keys with no rows are skipped, so they add nothing to ret.
                                If Not dtItem Is Nothing AndAlso dtItem.Rows.Count > 0 Then
                                    If ret Is Nothing Then
                                        ' Clone copies only the schema, which gives ret the same
                                        ' columns as the first non-empty result; Merge then adds
                                        ' that result's rows.
                                        ret = dtItem.Clone
                                    End If
                                    ' Merge copies rows into ret, so disposing dtItem later in
                                    ' Finally does not remove them from the returned table.
                                    ret.Merge(dtItem)
                                End If

                            Next

                        End With

                    End Using

                    ' Reaching this point means every key was queried without error, which ends
                    ' the loop.
                    bRetry = False

                Catch ex As SqlClient.SqlException

                    '例外がデッドロックかどうか判定
                    If ex.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        '[例外]  デッドロック以外の例外
                        bRetry = False
                        ' Any SQL error other than a deadlock is passed straight to the caller
                        ' with no retry.
                        Throw
                    Else
                        'デッドロックリトライ
                        If deadlockCnt >= Me.C_DEADLOCK_RETRY Then
                            'リトライ終了
                            Throw
                        Else
                            ' Example: with a limit of 3, deadlocks on the first three attempts
                            ' raise the count to 1, 2 and 3. A fourth deadlock then rethrows, so
                            ' there are at most four attempts.
                            deadlockCnt += 1
                            bRetry = True
                        End If
                    End If

                End Try

            Loop Until bRetry = False

            ' The return value may be Nothing; see the note on ret.
            Return ret

        Catch ex As Exception

            'すべての例外をキャッチする
            Throw

        Finally

            ' Only the table from the last pass is still referenced here; earlier passes' tables
            ' were dropped when dtItem was reassigned.
            If dtItem IsNot Nothing Then
                dtItem.Dispose()
                dtItem = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    '''   受領
    ''' </summary>
    ''' <remarks>
    '''   受領-更新確認-・更新
    ''' </remarks>
    Private Sub exeReceipt()

        '処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "exeReceipt", "（受領）受領処理")

        ' Failures are rethrown to the caller, so no message or restyling happens after an
        ' exception.
        Try

            '更新確認
            If chkUpdateReceipt() = False Then Exit Sub

            '更新確認メッセージ表示
            If confMsg("Q0005", MessageBoxButtons.YesNo, New String() {"更新", Nothing}) = MsgBoxResult.No Then
                ' Answering No leaves the data and the screen untouched.
                Exit Sub
            End If

            '更新処理
            If updReceipt() = False Then Exit Sub

            ' Runs only after updReceipt reports success; the grid is restyled first so that the
            ' count and the control states read its updated contents.
            setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)

            '件数表示
            updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)

            'コントロール設定
            setControlStyleReceipt()

            ' エラーがない場合
            If getZALVANO_ErrCount() <= 0 Then

                'メッセージ系
                showMsg("I0006", New String() {"更新", Nothing})

            End If

            ' Focus goes back to msk023ZALVANO010F010 whether or not per-row errors remain.
            Call msk023ZALVANO010F010.Focus()

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    '''   受領 更新確認チェック処理
    ''' </summary>
    Private Function chkUpdateReceipt() As Boolean

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "chkUpdateReceipt", "（受領）更新チェック処理")

        ' Input checks add entries to the error list instead of returning at once, so one pass can
        ' report several problems together.
        Try

            '表示中のコントロールの入力検証
            If ValidateChildren(ValidationConstraints.Visible) = False Then Return False

            '一覧チェック
            If chkSelected(dgv038ZALVANO010F010, C_COL_RECEIPT_SELECTED) = False Then

                ' A missing selection is recorded as an error against the grid, but checking goes
                ' on so the date errors are reported in the same pass.
                addErrList("E0005", dgv038ZALVANO010F010.Name, "一覧", Nothing)

            End If

            '■入力チェック

            ' サマリーで行う場合

            If rdo113ZALVANO010F010.Checked Then

                ' Date checks apply only when rdo113ZALVANO010F010 is checked, and only to date
                ' fields that are visible; a field left at Date.MinValue counts as not entered.
                If dte043ZALVANO010F010.Visible = True Then
                    If dte043ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                        ' The field name in the message is this field's label followed by the text
                        ' of lbl042ZALVANO010F010.
                        addErrList("E0016", dte043ZALVANO010F010.Name, lbl039ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, New String() {lbl039ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, Nothing})
                    End If
                End If
                ' The same rule is repeated for each further date field, each paired with its own
                ' caption label, so a new field needs its own block here.
                If dte061ZALVANO010F010.Visible = True Then
                    If dte061ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                        addErrList("E0016", dte061ZALVANO010F010.Name, lbl058ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, New String() {lbl058ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, Nothing})
                    End If
                End If
                If dte080ZALVANO010F010.Visible = True Then
                    If dte080ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                        addErrList("E0016", dte080ZALVANO010F010.Name, lbl077ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, New String() {lbl077ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, Nothing})
                    End If
                End If
                If dte091ZALVANO010F010.Visible = True Then
                    If dte091ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                        addErrList("E0016", dte091ZALVANO010F010.Name, lbl088ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, New String() {lbl088ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, Nothing})
                    End If
                End If
                If dte102ZALVANO010F010.Visible = True Then
                    If dte102ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                        addErrList("E0016", dte102ZALVANO010F010.Name, lbl099ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, New String() {lbl099ZALVANO010F010.Text & lbl042ZALVANO010F010.Text, Nothing})
                    End If
                End If

            End If

            'エラーがある場合
            If getErrCount() > 0 Then
                ' nextErrForm is called before returning False so the collected errors are shown;
                ' exeReceipt then stops before asking for confirmation.
                nextErrForm()
                Return False
            End If

            ' True means validation passed and no error was collected, which lets exeReceipt go on
            ' to confirmation.
            Return True

        Catch ex As Exception

            '例外を捕まえる
            ErrorProc(ex, True)

        End Try

    End Function

#End Region

End Class
