' Runs the audit search on this form. The radio buttons choose how the key field
' msk461ZALVANO010F010 is masked and whether the admission number field num462ZALVANO010F010 is
' shown. srcInspectInfo drives a search: it calls chkSearchInspect, then calls GetInspect in
' normal mode, merges the new rows into the shared table pdtInspect, and refreshes the grid, the
' row count and the button states. GetInspect builds and runs a parameterised SQL query; in detail
' mode, cliZALVANO020F020 supplies extra conditions and parameters. In normal barcode mode, a
' query that returns no rows is retried once using fields decoded from the barcode, and a SQL
' Server deadlock causes the whole query to be rerun a limited number of times.
Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    'クラス生成

    'パラメータセット

    ''' <summary>
    ''' マスクモード変更処理
    ''' （監査）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setMaskMode_Inspect()

        ' The entry is logged only when rdo457ZALVANO010F010 can take focus, so a call made while
        ' that control is hidden or disabled writes no log line.
        If rdo457ZALVANO010F010.CanFocus Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "setMaskMode_Inspect", "（監査）マスクモード変更処理")
        End If

        ' Each of the four branches clears both entry fields before changing the mask, so
        ' switching search type never leaves a value typed under the previous mask. Only the
        ' rdo459ZALVANO010F010 branch shows num462ZALVANO010F010, pairing the patient ID mask with
        ' an admission number. If no radio button is checked, nothing changes.
        Try

            'ラジオボタン 患者IDが選択された場合
            If rdo457ZALVANO010F010.Checked Then
                'テキストクリア
                msk461ZALVANO010F010.Text = Nothing
                'テキストクリア
                num462ZALVANO010F010.Text = Nothing
                '数値モードの変更
                msk461ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.PID
                '入番非表示
                num462ZALVANO010F010.Visible = False
                'テキストフォーカス
                msk461ZALVANO010F010.Focus()
                'テキストアライン（左詰め）
                msk461ZALVANO010F010.Select(0, 0)

                'ラジオボタン 病歴番号が選択された場合
            ElseIf rdo458ZALVANO010F010.Checked Then
                'テキストクリア
                msk461ZALVANO010F010.Text = Nothing
                'テキストクリア
                num462ZALVANO010F010.Text = Nothing
                '数値モードの変更
                msk461ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
                '入番非表示
                num462ZALVANO010F010.Visible = False
                'テキストフォーカス
                msk461ZALVANO010F010.Focus()
                'テキストアライン（左詰め）
                msk461ZALVANO010F010.Select(0, 0)

            ElseIf rdo459ZALVANO010F010.Checked Then
                'テキストクリア
                msk461ZALVANO010F010.Text = Nothing
                'テキストクリア
                num462ZALVANO010F010.Text = Nothing
                '数値モードの変更
                msk461ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.PID
                '入番表示
                num462ZALVANO010F010.Visible = True
                'テキストフォーカス
                msk461ZALVANO010F010.Focus()
                'テキストアライン（左詰め）
                msk461ZALVANO010F010.Select(0, 0)

            ElseIf rdo460ZALVANO010F010.Checked Then
                'テキストクリア
                msk461ZALVANO010F010.Text = Nothing
                'テキストクリア
                num462ZALVANO010F010.Text = Nothing
                '数値モードの変更
                msk461ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BARCODE
                '入番非表示
                num462ZALVANO010F010.Visible = False
                'テキストフォーカス
                msk461ZALVANO010F010.Focus()
                'テキストアライン（左詰め）
                msk461ZALVANO010F010.Select(0, 0)

            End If

        Catch ex As Exception

            ' Exceptions are rethrown unchanged, leaving all handling to the caller.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' コントロールスタイル設定処理
    ''' （監査）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setControlStyleInspect()

        log(TELREMEX.clsSysMst.logLevel.NRM, "setControlStyleInspect", "（監査）コントロールスタイル設定")

        Try

            ' iGridViewMode is 1 when the grid has at least one row and 0 otherwise; CBool later
            ' turns 1 into True and 0 into False.
            Dim iGridViewMode As Integer

            '表示行がない場合は、ボタンを利用不可にする
            If Me.dgv474ZALVANO010F010.Rows IsNot Nothing AndAlso Me.dgv474ZALVANO010F010.Rows.Count > 0 Then
                iGridViewMode = 1
            Else
                iGridViewMode = 0
            End If

            ' The six buttons are switched together, so they are usable exactly when the grid
            ' shows rows. An empty or unbound grid disables audit and every list action.
            If CBool(iGridViewMode) Then
                btn465ZALVANO010F010.Enabled = True    '全選択
                btn466ZALVANO010F010.Enabled = True    '全解除
                btn467ZALVANO010F010.Enabled = True    '並べ替え
                btn468ZALVANO010F010.Enabled = True    '選択外クリア
                btn469ZALVANO010F010.Enabled = True    '全クリア
                btn475ZALVANO010F010.Enabled = True    '監査
            Else
                btn465ZALVANO010F010.Enabled = False
                btn466ZALVANO010F010.Enabled = False
                btn467ZALVANO010F010.Enabled = False
                btn468ZALVANO010F010.Enabled = False
                btn469ZALVANO010F010.Enabled = False
                btn475ZALVANO010F010.Enabled = False
            End If


        Catch ex As Exception
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' 検索処理
    ''' （監査）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub srcInspectInfo()

        log(TELREMEX.clsSysMst.logLevel.NRM, "srcInspectInfo", "（監査）検索起動処理")

        ' Order matters. Input is validated first, and the grid is touched only after GetInspect
        ' returns a table within the display limit, so a failed or oversized search leaves the
        ' current list as it was. mergeDataTableMngInfo combines the rows already in pdtInspect
        ' with the new result, and that combined table, not only the new rows, becomes the grid
        ' source.
        Try

            ' 検索入力チェック
            If Not chkSearchInspect() Then
                Exit Sub
            End If

            Dim dtInspect As DataTable

            ' 監査対象リストの取得
            dtInspect = GetInspect(clsZALVANO020F020.Enum_SelType.NormalSelect)

            ' In normal mode, GetInspect shows its own message before returning Nothing (no rows,
            ' or an unreadable barcode), so nothing more is reported here.
            If dtInspect Is Nothing Then
                Exit Sub
            End If

            ' 最大画面表示件数を超える場合は終了
            If dtInspect.Rows.Count > CLng(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00055)) Then

                ' The limit is the environment value ENV_00055 read as a number. For example, with
                ' a limit of 500, a result of 501 rows shows E0017 and returns. Only the new
                ' result is counted, not the rows already held in pdtInspect.
                showMsg("E0017", "表示件数が" & CStr(CLng(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00055))) & "件を", _
                          "条件を見直し、再度検索してください。")
                Exit Sub

            End If

            '-----------------------------------------
            '取得したデータを画面に設定

            ' 取得データマージ処理呼び出し
            pdtInspect = mergeDataTableMngInfo(pdtInspect, dtInspect)
            ' 一覧グリッドへデータ設定
            Me.dgv474ZALVANO010F010.DataSource = pdtInspect
            ' Gridスタイル設定処理
            setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)
            ' 表示件数更新処理
            updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)
            ' コントロールスタイル設定処理
            setControlStyleInspect()


            ' GetInspect clears the entry fields after a search that found rows. In
            ' admission-number mode, focus returns to msk461ZALVANO010F010 for the next patient
            ' ID.
            If rdo459ZALVANO010F010.Checked Then
                msk461ZALVANO010F010.Focus()
            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 検索入力チェック処理
    ''' （監査）
    ''' </summary>
    ''' <returns>True=OK, False=NG</returns>
    ''' <remarks></remarks>
    Private Function chkSearchInspect() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "chkSearchInspect", "（監査）検索入力チェック処理")
        ' ValidateChildren with ValidationConstraints.Visible runs validation only for visible
        ' child controls, so num462ZALVANO010F010 is skipped outside admission-number mode. A
        ' failed control validation stops the search before any required check runs.
        Try
            'デフォルト処理
            If Not ValidateChildren(ValidationConstraints.Visible) Then
                Return False
            End If

            '検索条件チェックを行う
            '--------------------------------------------------------------------------------
            '必須チェック
            If String.IsNullOrEmpty(msk461ZALVANO010F010.Text) Then
                ' An empty key field queues E0016 under msk461ZALVANO010F010, using the caption of
                ' the selected radio button. Admission-number mode uses rdo457ZALVANO010F010's
                ' caption, because the field then holds a patient ID. With no radio button
                ' checked, no error is queued here.
                If rdo457ZALVANO010F010.Checked Then
                    addErrList("E0016", msk461ZALVANO010F010.Name, rdo457ZALVANO010F010.Text, rdo457ZALVANO010F010.Text, Nothing)
                ElseIf rdo458ZALVANO010F010.Checked Then
                    addErrList("E0016", msk461ZALVANO010F010.Name, rdo458ZALVANO010F010.Text, rdo458ZALVANO010F010.Text, Nothing)
                ElseIf rdo459ZALVANO010F010.Checked Then
                    addErrList("E0016", msk461ZALVANO010F010.Name, rdo457ZALVANO010F010.Text, rdo457ZALVANO010F010.Text, Nothing)
                ElseIf rdo460ZALVANO010F010.Checked Then
                    ' In barcode mode, an empty field returns False at once without queuing an
                    ' error, so no E0016 message appears and the later checks are skipped.
                    Return False
                End If
            End If

            '表示していれば数値のみチェック
            If num462ZALVANO010F010.Visible Then
                ' num462ZALVANO010F010 is visible only in admission-number mode (see
                ' setMaskMode_Inspect), so the admission number is required only there.
                If String.IsNullOrEmpty(num462ZALVANO010F010.Text) Then
                    addErrList("E0016", num462ZALVANO010F010.Name, "入番", "入番", Nothing)
                End If
            End If

            'エラーがあればメッセージ出力処理へ
            If getErrCount() > 0 Then
                ' The error count is checked after both required checks, so a missing key and a
                ' missing admission number are both queued before nextErrForm is called once.
                nextErrForm()
                Return False
            End If
            '--------------------------------------------------------------------------------
            Return True

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <returns>監査一覧データ</returns>
    ''' <remarks></remarks>
    Public Function GetInspect(ByVal eSearchMode As clsZALVANO020F020.Enum_SelType) As DataTable

        log(TELREMEX.clsSysMst.logLevel.NRM, "GetInspect", "（監査）検索処理")

        Dim strSQL As String
        Dim dtRtnDt As DataTable


        Try

            ' The medical-record lend item's master record supplies UNIT_CD, which decides how the
            ' LIR subquery is joined below. The base query reads LORRIRIA_LENDITM rows and
            ' left-joins patient, LORRIRIA_CH, department, staff and LORRIRIA_INSPECT data, so a
            ' missing related row gives NULL columns instead of dropping the lend row. Dates use
            ' SQL Server style 111 and NULL dates become an empty string. AUDIT is '○' when
            ' INSPECT1_DT is set. Columns selected as '' or 0 carry no data from this query.
            Dim datLendItem As BRIVIVEL.datMTM_LENDITEM = cliMTM_LendItem.getLendItem_Rec(Me.parLendItem, TELREMEX.clsConst.Enum_Lenditem.MedicalRecord)

            '検索用SQL文の作成
            strSQL = "SELECT " _
                   & " @SELECTED AS SELECTED, " _
                   & " LI.PATIENT_NO, " _
                   & " '' AS SLIP_CD, " _
                   & " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " _
                   & " SRH_CH.BYOREKI_NO, " _
                   & " BI.PATIENT_NM, " _
                   & " SRH_CH.DEPT_CD, " _
                   & " DEP.DEPT_RNM, " _
                   & " CASE WHEN SRH_CH.START_DT IS NULL " _
                   & "  THEN '' " _
                   & "  ELSE CONVERT(varchar, SRH_CH.START_DT, 111) " _
                   & " END AS START_DT, " _
                   & " CASE WHEN SRH_CH.END_DT IS NULL " _
                   & "  THEN '' " _
                   & "  ELSE CONVERT(varchar, SRH_CH.END_DT, 111) " _
                   & " END AS END_DT, " _
                   & " SRH_CH.DOCTOR_CD, " _
                   & " STF.STAFF_NM AS DOCTOR_NM, " _
                   & " STF.DSPORDER AS DOCTOR_DSPORDER, " _
                   & " '' AS WARD_CD, " _
                   & " '' AS MAIN_DPM_FLG, " _
                   & " '' AS CNT, " _
                   & " '' AS LENDITEM_CD, " _
                   & " '' AS LENDITEM_RNM, " _
                   & " '' AS BARCODE, " _
                   & " '' AS LENDAIM_CD, " _
                   & " '' AS LENDAIM_RNM, " _
                   & " '' AS EXPECTBACK_DT, " _
                   & " '' AS MNGSTATUS_CD, " _
                   & " '' AS MNGSTATUS1_RNM, " _
                   & " '' AS KEEPLCT_CD, " _
                   & " '' AS KEEPLCT_RNM, " _
                   & " CASE WHEN INS.INSPECT1_DT IS NOT NULL " _
                   & "  THEN '○' " _
                   & "  ELSE '×' " _
                   & " END AS AUDIT, " _
                   & " CASE WHEN INS.FINISHING_FLG = @FINISHING_FLG " _
                   & "  THEN '○' " _
                   & "  ELSE '×' " _
                   & " END AS FINISH, " _
                   & " CASE WHEN INS.INSPECT_FINISHING_DT IS NULL " _
                   & "  THEN '' " _
                   & "  ELSE CONVERT(varchar, INS.INSPECT_FINISHING_DT, 111) " _
                   & " END AS INSPECT_FINISHING_DT, " _
                   & " LIR.RECORD_MNGSTATUS_CD, " _
                   & " LIMSR.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_RNM, " _
                   & " LIR.RECORD_ARG_STATUS_CD, " _
                   & " LIAS.ARG_STATUS_RNM AS RECORD_ARG_STATUS_RNM, " _
                   & " LI.SUMMARY_MNGSTATUS_CD, " _
                   & " LIMS.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_RNM, " _
                   & " @SEARCH_SEQ AS SEARCH_NO, " _
                   & " '' AS LENDSERIAL_NO, " _
                   & " 0 AS UPDATED, " _
                   & " LI.HSP_HISTORY_NO, " _
                   & " LI.CH_NO, " _
                   & " '' AS ISSUE_DT, " _
                   & " '' AS LCT_CD, " _
                   & " '' AS BORROWER_DIV, " _
                   & " '' AS BORROWER_CD, " _
                   & " '' AS BORROWER_NM, " _
                   & " '' AS TAKER_DIV, " _
                   & " '' AS TAKER_CD, " _
                   & " '' AS TAKER_NM, " _
                   & " '' AS LENDCLERK_CD, " _
                   & " '' AS REMARKS, " _
                   & " BI.PATIENT_KNM, " _
                   & " BI.GENDER_CD, " _
                   & " 0 AS LENDCAP, " _
                   & " '' AS NOTLENDBARIANCE, " _
                   & " '' AS PRE_LENDAIM_CD, " _
                   & " '' AS PRE_ISSUE_DT, " _
                   & " '' AS PRE_BORROWER_CD, " _
                   & " '' AS PRE_BORROWER_NM, " _
                   & " '' AS PRE_BORROWER_DIV, " _
                   & " '' AS PRE_LCT_CD, " _
                   & " '' AS PRE_EXPECTBACK_DT, " _
                   & " '' AS PRE_TAKER_CD, " _
                   & " '' AS PRE_TAKER_NM, " _
                   & " '' AS PRE_TAKER_DIV, " _
                   & " '' AS PRE_LENDCLERK_CD, " _
                   & " '' AS PRE_REMARKS " _
                   & vbTab & " FROM LORRIRIA_LENDITM LI " _
                   & " LEFT JOIN QUAVOTEC_BASICINFO BI " _
                   & "  ON LI.PATIENT_NO = BI.PATIENT_NO " _
                   & " LEFT JOIN LORRIRIA_CH SRH_CH " _
                   & "  ON LI.PATIENT_NO = SRH_CH.PATIENT_NO " _
                   & "  AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " _
                   & "  AND LI.CH_NO = SRH_CH.CH_NO " _
                   & " LEFT JOIN LORRIRIA_HSP SRH_HSP " _
                   & "  ON LI.PATIENT_NO = SRH_HSP.PATIENT_NO " _
                   & "  AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO " _
                   & " LEFT JOIN LORRIRIA_INSPECT INS " _
                   & "  ON LI.PATIENT_NO = INS.PATIENT_NO " _
                   & "  AND LI.HSP_HISTORY_NO = INS.HSP_HISTORY_NO " _
                   & "  AND LI.CH_NO = INS.CH_NO " _
                   & " LEFT JOIN MTM_DEPT DEP " _
                   & "  ON SRH_CH.DEPT_CD = DEP.DEPT_CD " _
                   & " LEFT JOIN XTM_STAFF STF " _
                   & "  ON SRH_CH.DOCTOR_CD = STF.STAFF_CD " _
                   & " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " _
                   & "  ON @LENDITEM_CD2 = LIMS.LENDITEM_CD " _
                   & "  AND LI.SUMMARY_MNGSTATUS_CD = LIMS.MNGSTATUS_CD"

            ' str keeps the SQL text as it was before the barcode condition is added, so the
            ' barcode fallback in the query loop can rebuild the WHERE clause from decoded barcode
            ' fields. It stays Nothing in every other mode.
            Dim str As String = Nothing
            '管理単位により結合条件を作成
            Dim strUnitCd As String = datLendItem.UNIT_CD
            ' UNIT_CD chooses which LORRIRIA_LENDITM rows supply the record status and barcode as
            ' LIR. With "2", rows with HSP_HISTORY_NO = 0 and CH_NO = 0 are matched on patient
            ' only. With "1", rows with CH_NO = 0 are matched on patient and history. With "0",
            ' all three keys must match. For example, under "1" every row of history 3 takes its
            ' record status from the row (patient, 3, 0).
            If strUnitCd = "2" Then
                strSQL &= "  LEFT JOIN " _
                                    & " ( " _
                                    & "  SELECT " _
                                    & "   PATIENT_NO, " _
                                    & "   HSP_HISTORY_NO, " _
                                    & "   CH_NO, " _
                                    & "   RECORD_MNGSTATUS_CD, " _
                                    & "   RECORD_ARG_STATUS_CD, " _
                                    & "   RECORD_BARCODE " _
                                    & "  FROM LORRIRIA_LENDITM " _
                                    & "  WHERE HSP_HISTORY_NO = 0 " _
                                    & "    AND CH_NO = 0 " _
                                    & " ) LIR " _
                                    & " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO"
            ElseIf strUnitCd = "1" Then
                strSQL = strSQL & "  LEFT JOIN " _
                                    & " ( " _
                                    & "  SELECT " _
                                    & "   PATIENT_NO, " _
                                    & "   HSP_HISTORY_NO, " _
                                    & "   CH_NO, " _
                                    & "   RECORD_MNGSTATUS_CD, " _
                                    & "   RECORD_ARG_STATUS_CD, " _
                                    & "   RECORD_BARCODE " _
                                    & "  FROM LORRIRIA_LENDITM " _
                                    & "  WHERE CH_NO = 0 " _
                                    & " ) LIR " _
                                    & " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO " _
                                    & " AND LIR.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO"
            ElseIf strUnitCd = "0" Then
                strSQL = strSQL & "  LEFT JOIN " _
                                    & " ( " _
                                    & "  SELECT " _
                                    & "   PATIENT_NO, " _
                                    & "   HSP_HISTORY_NO, " _
                                    & "   CH_NO, " _
                                    & "   RECORD_MNGSTATUS_CD, " _
                                    & "   RECORD_ARG_STATUS_CD, " _
                                    & "   RECORD_BARCODE " _
                                    & "  FROM LORRIRIA_LENDITM " _
                                    & " ) LIR " _
                                    & " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO " _
                                    & " AND LIR.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " _
                                    & " AND LIR.CH_NO = SRH_CH.CH_NO"
            End If

            'その他SQLの作成
            strSQL = strSQL & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMSR " _
                            & " ON @LENDITEM_CD1 = LIMSR.LENDITEM_CD " _
                            & " AND LIR.RECORD_MNGSTATUS_CD = LIMSR.MNGSTATUS_CD " _
                            & " LEFT JOIN MTM_LENDITEM_ARG_STATUS LIAS " _
                            & " ON @LENDITEM_CD1 = LIAS.LENDITEM_CD " _
                            & " AND LIR.RECORD_ARG_STATUS_CD = LIAS.ARG_STATUS_CD " _
                            & " WHERE LI.CH_NO > 0"

            ' Conditions that need values add their parameters to listParam while the SQL is
            ' built. They are bound only inside the query loop, after the fixed parameters. The
            ' barcode fallback clears and refills this list.
            Dim listParam As New List(Of clsDBparam)

            '検索条件ごとにストアドと条件のセットを行う
            If (eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect) Then
                ' Outside barcode mode, the department, period and key filters are combined with
                ' AND. In barcode mode, only the barcode condition is used.
                If Not rdo460ZALVANO010F010.Checked Then

                    '科は「すべて」でない場合は絞込み条件を作る
                    If chk450ZALVANO010F010.Checked Then
                        ' With the department filter on, an empty combo text matches rows whose
                        ' department is NULL; it does not turn the filter off.
                        If String.IsNullOrEmpty(cmb451ZALVANO010F010.Text) Then
                            strSQL &= " AND SRH_CH.DEPT_CD IS NULL"
                        Else
                            strSQL &= " AND SRH_CH.DEPT_CD = @DEPT_CD"
                            listParam.Add(New clsDBparam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, cmb451ZALVANO010F010.Text))
                        End If
                    End If

                    '期間は「すべて」でない場合は絞込み条件を作る
                    If chk453ZALVANO010F010.Checked Then

                        '期間開始が未入力
                        If dte454ZALVANO010F010.DateValue.Equals(Date.MinValue) Then

                            '期間終了が未入力
                            If dte456ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                                strSQL &= " AND (END_DT IS NULL OR END_DT = '')"      '期間両方が未入力ならば退院日がなし（入院中）
                            Else
                                ' When only one end of the period is given, the range is open on
                                ' the other side; a To date alone keeps every END_DT up to it.
                                strSQL &= " AND END_DT <= @DATE_TO"
                                listParam.Add(New clsDBparam("@DATE_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime, dte456ZALVANO010F010.Text))
                            End If

                        Else

                            '期間終了が未入力
                            If dte456ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                                strSQL &= " AND END_DT >= @DATE_FROM"     '期間開始から求め
                                listParam.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, dte454ZALVANO010F010.Text))
                            Else
                                strSQL &= " AND END_DT BETWEEN @DATE_FROM AND @DATE_TO"
                                ' When both dates are set, cliCom.getFromToValue turns the two
                                ' texts into the pair bound as @DATE_FROM (index 0) and @DATE_TO
                                ' (index 1).
                                Dim valueArray As String() = cliCom.getFromToValue(dte454ZALVANO010F010.Text, dte456ZALVANO010F010.Text)
                                listParam.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, valueArray(0)))
                                listParam.Add(New clsDBparam("@DATE_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime, valueArray(1)))
                            End If
                        End If

                    End If

                    '患者選択状況/患者ID選択時
                    If rdo457ZALVANO010F010.Checked Then
                        ' Patient ID mode binds the masked text as a string, so the match is on
                        ' the exact text entered.
                        strSQL &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        listParam.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk461ZALVANO010F010.Text))

                        '病歴番号で抽出
                    ElseIf rdo458ZALVANO010F010.Checked Then
                        ' SRH_CH.BYOREKI_NO comes from a left join, so lend rows with no matching
                        ' LORRIRIA_CH row can never match a history number.
                        strSQL &= " AND SRH_CH.BYOREKI_NO = @BYOREKI_NO"
                        listParam.Add(New clsDBparam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk461ZALVANO010F010.Text))

                        '入院番号で抽出
                    ElseIf rdo459ZALVANO010F010.Checked Then
                        ' Admission-number mode narrows the patient ID match to one
                        ' LI.HSP_HISTORY_NO, so both entry fields must be filled.
                        strSQL &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        listParam.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk461ZALVANO010F010.Text))
                        strSQL &= " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                        ' The admission number is bound as an integer from the text of
                        ' num462ZALVANO010F010. It is required only while that field is visible.
                        listParam.Add(New clsDBparam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt, num462ZALVANO010F010.Text))
                    End If

                Else
                    'バーコード再検索用にSQL文を退避
                    str = strSQL
                    ' The scanned value may match either the record barcode joined through LIR or
                    ' the summary barcode on the lend row itself; one parameter serves both.
                    strSQL &= " AND (LIR.RECORD_BARCODE = @BARCODE OR LI.SUMMARY_BARCODE = @BARCODE)"
                    listParam.Add(New clsDBparam("@BARCODE", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk461ZALVANO010F010.Text))
                End If

            ElseIf (eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect) Then

                'cliZALVANO020F020に検索条件を依頼
                strSQL &= cliZALVANO020F020.SetDetailSql(Me, Me.frmZALVANO020F020, ZALVANO020F020.Enum_SrchExeMode.eInspect, clsZALVANO020F020.Enum_SelType.DetailSelect)

            End If

            '順番指定
            strSQL &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, CH_NO DESC"

            ' ORDER BY is appended last so it follows every condition. The barcode fallback
            ' appends it again, because str was saved before it was added.
            dtRtnDt = New DataTable

            'SQL実行
            Dim errFlg As Boolean = False
            Dim SQLErr As SqlClient.SqlException = Nothing
            Dim erCnt As Integer = 0
            Dim i As Integer
            Dim CheckMaxCnt As Integer = 0

            ' The Do loop reruns the whole query with a new clsDB only after a SQL Server deadlock
            ' is caught; errFlg carries that decision to Loop While.
            Do
                Try
                    Using cliDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                        With cliDB

                            ' CheckMaxCnt is the last pass index. The default 0 gives one query;
                            ' barcode mode sets 1 so a second pass with decoded barcode conditions
                            ' is possible.
                            If rdo460ZALVANO010F010.Checked Then
                                CheckMaxCnt = 1
                            End If

                            ' The SQL and every parameter are set again on each pass, because the
                            ' text and listParam may have changed. A pass that finds rows leaves
                            ' with Exit For; a pass with no rows either rebuilds the query and
                            ' continues or returns Nothing.
                            For i = 0 To CheckMaxCnt

                                'SQLの設定
                                .setSQLDa(strSQL, False)

                                '選択ステータスをパラメタにセットする
                                .setParamDa("@SELECTED", TELREMEX.clsDB.Enum_dbType.dbInt)
                                ' -1 is the Boolean True value, so the selection column of each
                                ' returned row starts in the state of chk464ZALVANO010F010.
                                .setValDa("@SELECTED", IIf(chk464ZALVANO010F010.Checked, "-1", "0"))

                                ' The search sequence rises on every query run, including deadlock
                                ' retries and the barcode second pass. For example, starting from
                                ' 4, a barcode search that needs the fallback runs with 5 and then
                                ' 6, and its rows carry SEARCH_NO 6.
                                piSearch_Seq_Inspect += 1
                                '検索シーケンスをパラメタにセットする
                                .setParamDa("@SEARCH_SEQ", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@SEARCH_SEQ", piSearch_Seq_Inspect.ToString())
                                'レンタル品コードをパラメタにセットする（1：病歴レンタル）
                                .setParamDa("@LENDITEM_CD1", TELREMEX.clsDB.Enum_dbType.dbInt)
                                ' @LENDITEM_CD1 (medical record) keys the LIR status lookups LIMSR
                                ' and LIAS. @LENDITEM_CD2 (summary) keys LIMS for the lend row's
                                ' summary status.
                                .setValDa("@LENDITEM_CD1", CStr(TELREMEX.clsConst.Enum_Lenditem.MedicalRecord))
                                'レンタル品コードをパラメタにセットする（2：診療録レンタル） 
                                .setParamDa("@LENDITEM_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@LENDITEM_CD2", CStr(TELREMEX.clsConst.Enum_Lenditem.Summary))

                                ' FINISH shows '○' only for rows whose INS.FINISHING_FLG equals
                                ' -1; any other value, or no LORRIRIA_INSPECT row, gives '×'.
                                .setParamDa("@FINISHING_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@FINISHING_FLG", "-1")

                                '検索モードにより条件の出し分け
                                If (eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect) Then
                                ElseIf (eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect) Then
                                    'cliZALVANO020F020にパラメタ設定を依頼
                                    cliZALVANO020F020.SetDetailParameters(Me, Me.frmZALVANO020F020, cliDB, ZALVANO020F020.Enum_SrchExeMode.eInspect, clsZALVANO020F020.Enum_SelType.DetailSelect)
                                End If

                                ' Collected conditions are bound after the fixed parameters and,
                                ' in detail mode, after those set by SetDetailParameters.
                                For Each itmParamDic As clsDBparam In listParam
                                    .setParamDa(itmParamDic.ParameterName, itmParamDic.ItemType)
                                    .setValDa(itmParamDic.ParameterName, itmParamDic.ItemValue)
                                Next
                                'SQL実行
                                .execQueryDa(dtRtnDt)

                                ' When no rows are found, detail mode returns Nothing without a
                                ' message. In normal mode, the first barcode pass retries with
                                ' decoded conditions, the second barcode pass shows E0015, and the
                                ' other modes show E0004.
                                If dtRtnDt Is Nothing OrElse dtRtnDt.Rows.Count <= 0 Then

                                    'データが0件だった時の処理（where条件を元の状態に戻して再検索）
                                    If eSearchMode <> clsZALVANO020F020.Enum_SelType.DetailSelect Then
                                        If Me.rdo460ZALVANO010F010.Checked Then
                                            If i = 0 Then
                                                '退避したSQL文に戻し、バーコード情報から条件を作成して再検索
                                                strSQL = str
                                                ' Going back to str drops the barcode condition and
                                                ' the ORDER BY. Clearing listParam ensures only the
                                                ' conditions added below are bound on the next pass.
                                                listParam.Clear()
                                                ' cliBarcode.getBarcode decodes the scanned text
                                                ' into fields. A Nothing result shows E0003 and ends
                                                ' the search before a second query runs.
                                                Dim objBarcode As BRIVIVEL.datBARCODE = cliBarcode.getBarcode(Me.msk461ZALVANO010F010.Text)

                                                If objBarcode Is Nothing Then
                                                    showMsg("E0003", "動作環境設定マスタの値、またはバーコードデータが不正の", "検索", Nothing)
                                                    Return Nothing
                                                End If

                                                '上述の検索した結果を元に条件に当てはめて検索する

                                                If objBarcode.Patient_No IsNot Nothing Then
                                                    ' Each decoded field adds a condition only when it
                                                    ' is not Nothing; if none is set, the second pass
                                                    ' runs with only the LI.CH_NO > 0 condition.
                                                    strSQL &= " AND LI.PATIENT_NO = @PATIENT_NO"
                                                    listParam.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, objBarcode.Patient_No))
                                                End If
                                                If objBarcode.Dept_Cd IsNot Nothing Then
                                                    strSQL &= " AND SRH_CH.DEPT_CD = @DEPT_CD"
                                                    listParam.Add(New clsDBparam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, objBarcode.Dept_Cd))
                                                End If

                                                If objBarcode.Hsp_Dt IsNot Nothing Then
                                                    ' pstrBarcode_DateType decides which date the
                                                    ' barcode date matches. With the OutDt type it is
                                                    ' compared to END_DT, otherwise to START_DT.
                                                    If Me.pstrBarcode_DateType = TELREMEX.clsConst.getBarCodeInDt(TELREMEX.clsConst.Enum_BarCodeInDt.OutDt) Then
                                                        strSQL &= " AND END_DT = @DATE_FROM"
                                                    Else
                                                        strSQL &= " AND START_DT = @DATE_FROM"
                                                    End If
                                                    ' The barcode date is bound as @DATE_FROM whichever
                                                    ' column it is compared with.
                                                    listParam.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, objBarcode.Hsp_Dt))

                                                End If
                                                If objBarcode.Byoreki_No IsNot Nothing Then
                                                    strSQL &= " AND SRH_CH.BYOREKI_NO = @BYOREKI_NO"
                                                    listParam.Add(New clsDBparam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, objBarcode.Byoreki_No))
                                                End If

                                                'order条件設定
                                                strSQL &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, CH_NO DESC"
                                                ' Continue For moves to pass 1, which binds the
                                                ' rebuilt SQL and the new listParam.
                                                Continue For
                                            End If
                                            ' This is reached only on pass 1, when the barcode
                                            ' matched nothing either directly or through its
                                            ' decoded fields.
                                            showMsg("E0015", "バーコードで読み込まれたデータ", Nothing)
                                        Else
                                            showMsg("E0004")
                                        End If
                                    End If
                                    ' Returning inside Using still disposes cliDB. The entry
                                    ' fields keep their text, because the clearing below is
                                    ' skipped.
                                    Return Nothing
                                End If
                                Exit For
                            Next

                            '監査検索後、バーコードの値クリア
                            Me.msk461ZALVANO010F010.Text = Nothing
                            ' Only a search that returned rows clears the key field, and the
                            ' admission number only in that mode.
                            If Me.rdo459ZALVANO010F010.Checked Then
                                Me.num462ZALVANO010F010.Text = Nothing
                            End If

                        End With

                    End Using

                    errFlg = False

                Catch ex As SqlClient.SqlException
                    SQLErr = ex

                    ' Any SQL error other than a deadlock is rethrown at once, without a retry.
                    If ex.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        errFlg = False
                        Throw
                    End If
                    'リトライ回数制限
                    If erCnt >= C_DEADLOCK_RETRY Then
                        ' erCnt counts the retries already made, so the query runs at most
                        ' C_DEADLOCK_RETRY + 1 times. For example, with a limit of 3, the fourth
                        ' deadlock is rethrown.
                        Throw
                    End If

                    erCnt += 1
                    ' Setting errFlg to True sends control back to Do for a fresh connection and a
                    ' full rerun.
                    errFlg = True

                End Try
            Loop While errFlg

            ' dtRtnDt is returned only after a pass found rows, since every path with no rows has
            ' already returned Nothing.
            Return dtRtnDt

        Catch ex As Exception

            Throw

        End Try

    End Function

End Class
