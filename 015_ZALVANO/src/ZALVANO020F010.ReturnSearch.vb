' Drives the return-reminder tab of the form. It shows or hides the condition controls and sets
' captions and grid headers for the chosen lend item, validates the search conditions, and loads
' pdtReturn from the database into the grid. The lend item comes from the pMngItemMode flags when
' the screen is opened from a reminder list with a positive pSearch_No in eUrgedReturn mode, and
' from the rdo006–rdo010 radio buttons otherwise. GetDemandItemCd turns that choice into the
' @DEMAND_ITM_CD code, and GetLendItemCd maps the code back to a lend item. Both fetch methods
' build SQL through CreateSqlGetDataReturn, bind the shared parameters, then bind only the
' optional keys it placed in a Hashtable, retrying on deadlock.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports BRIVIVEL

Partial Public Class ZALVANO020F010

    Inherits ZALVANO000F010

#Region "コントロール設定"
    '---------------------------------------------------------------------------
    ' Function:コントロール設定
    '---------------------------------------------------------------------------
    Private Sub SetControlReturn(ByVal eLendItem As Enum_Lenditem)
        ' Clears the grid first. Layout and grid headers are changed only when phtLendItem has an
        ' entry for eLendItem and that entry has a name. The audit-doctor controls, the rdo031
        ' default and the print controls are set on every call, even when no entry is found.
        log(clsSysMst.logLevel.DBG, "SetControlReturn", "（返納督促）コントロール設定 Start")

        ' Taken from phtLendItem under the enum's integer as text, and released in Finally.
        Dim pMng_Info As datMTM_LENDITEM = Nothing
        Dim eTitleDsp As Enum_LblTitle_LimitDay_DspMode

        Try
            'データのクリア
            ClearDataReturn()

            'コントロール表示設定
            If Not (phtLendItem Is Nothing) AndAlso _
               phtLendItem.Contains(CInt(eLendItem).ToString) Then

                ' The key is CInt(eLendItem).ToString, so phtLendItem must be keyed by numeric
                ' strings, not by the enum value itself.
                pMng_Info = DirectCast(phtLendItem.Item(CInt(eLendItem).ToString), datMTM_LENDITEM)

                ' With an empty LENDITEM_NM, every visibility, caption and grid header keeps its
                ' state from the previous call, even though ClearDataReturn has already emptied
                ' the grid.
                If Not String.IsNullOrEmpty(pMng_Info.LENDITEM_NM) Then
                    ' The compact layout needs both a positive pSearch_No and eUrgedReturn mode.
                    ' If either fails, the full condition layout is shown instead. GetDemandItemCd
                    ' tests the same pair of conditions.
                    If pSearch_No > 0 AndAlso _
                       peExeMode = Enum_ExeMode.eUrgedReturn Then
                        '督促一覧で選択した管理物の場合

                        'グループ非表示
                        grp005ZALVANO020F010.Visible = False
                        'ラベル・コンボボックス非表示
                        nud014ZALVANO020F010.Visible = False
                        lbl015ZALVANO020F010.Visible = False
                        chk016ZALVANO020F010.Visible = False
                        dte017ZALVANO020F010.Visible = False
                        lbl018ZALVANO020F010.Visible = False
                        dte019ZALVANO020F010.Visible = False
                        chk020ZALVANO020F010.Visible = False
                        cmb021ZALVANO020F010.Visible = False
                        lbl022ZALVANO020F010.Visible = False
                        cmb023ZALVANO020F010.Visible = False
                        chk024ZALVANO020F010.Visible = False
                        cmb025ZALVANO020F010.Visible = False
                        lbl026ZALVANO020F010.Visible = False
                        cmb027ZALVANO020F010.Visible = False
                        btn028ZALVANO020F010.Visible = False

                        '管理物
                        With lbl012ZALVANO020F010
                            ' Shows the item's short name in a colour that cliMTM_LENDITEM derives
                            ' from its unit code.
                            .Text = pMng_Info.LENDITEM_RNM
                            .ForeColor = cliMTM_LENDITEM.getUNITColor(pMng_Info.UNIT_CD)
                            .Visible = True
                        End With

                        '検索結果からの遷移時ラベル
                        With lbl013ZALVANO020F010
                            .Text = C_LBL_T_FROM_SEARCH
                            ' Left-aligned here, while the full layout right-aligns the same
                            ' label.
                            .TextAlign = ContentAlignment.TopLeft
                        End With

                    Else

                        'グループ表示
                        grp005ZALVANO020F010.Visible = True
                        'ラベル・コンボボックス表示
                        nud014ZALVANO020F010.Visible = True
                        lbl015ZALVANO020F010.Visible = True
                        chk016ZALVANO020F010.Visible = True
                        dte017ZALVANO020F010.Visible = True
                        lbl018ZALVANO020F010.Visible = True
                        dte019ZALVANO020F010.Visible = True
                        chk020ZALVANO020F010.Visible = True
                        cmb021ZALVANO020F010.Visible = True
                        lbl022ZALVANO020F010.Visible = True
                        cmb023ZALVANO020F010.Visible = True
                        chk024ZALVANO020F010.Visible = True
                        cmb025ZALVANO020F010.Visible = True
                        lbl026ZALVANO020F010.Visible = True
                        cmb027ZALVANO020F010.Visible = True
                        btn028ZALVANO020F010.Visible = True

                        '管理物　非表示
                        lbl012ZALVANO020F010.Visible = False

                        '管理物ごとにタイトル・日数項目を設定する
                        Dim strReturnLimitDays As String = C_LBL_T_LIMITDAY_END
                        ' Assigned in both branches of the EndDay test below, so it is always set
                        ' before the title label reads it.
                        Dim strGrdReturnLimitDays As String
                        ' The display mode chooses between end-date and discharge-date wording. The
                        ' medical record follows pReturnBaseDay_Medical, the summary follows
                        ' pReturnBaseDay_Summary, and other items follow their unit code. The settings are
                        ' compared as numeric strings.
                        Select Case eLendItem
                            Case Enum_Lenditem.MedicalRecord
                                Select Case pReturnBaseDay_Medical
                                    ' The setting string must equal the enum's integer text
                                    ' exactly. For example, if LendItemRetDtOut were 2, only "2"
                                    ' selects EndDay, and any other text, including an empty one,
                                    ' falls to LeftDay.
                                    Case CInt(Enum_LendItemReturnDt.LendItemRetDtOut).ToString
                                        '入退院日
                                        eTitleDsp = Enum_LblTitle_LimitDay_DspMode.EndDay
                                    Case Else
                                        '実残日数
                                        eTitleDsp = Enum_LblTitle_LimitDay_DspMode.LeftDay
                                End Select

                            Case Enum_Lenditem.Summary
                                ' Only the summary adds a suffix to the limit-day label. The in/out date
                                ' and lending-start settings add the ALL text, and any other
                                ' setting adds the MAIN text.
                                Select Case pReturnBaseDay_Summary
                                    Case CInt(Enum_SummaryMakeRetDt.AllDpmOut).ToString
                                        '入退院日
                                        eTitleDsp = Enum_LblTitle_LimitDay_DspMode.EndDay
                                        strReturnLimitDays _
                                            &= C_LBL_T_LIMITDAY_END_ALL
                                    Case CInt(Enum_SummaryMakeRetDt.AllDpmEnd).ToString
                                        '貸出起算日
                                        eTitleDsp = Enum_LblTitle_LimitDay_DspMode.LeftDay
                                        strReturnLimitDays _
                                            &= C_LBL_T_LIMITDAY_END_ALL
                                    Case Else
                                        '貸出起算日（縦覧以外）
                                        eTitleDsp = Enum_LblTitle_LimitDay_DspMode.LeftDay
                                        strReturnLimitDays _
                                            &= C_LBL_T_LIMITDAY_END_MAIN
                                End Select

                            Case Else
                                ' Items other than the medical record and the summary take their
                                ' wording from the unit code. Each_Dept gives EndDay, and every
                                ' other unit code gives LeftDay.
                                Select Case pMng_Info.UNIT_CD
                                    Case CInt(Enum_LendUnit.Each_Dept).ToString
                                        '入退院日
                                        eTitleDsp = Enum_LblTitle_LimitDay_DspMode.EndDay
                                    Case Else
                                        '実残日数
                                        eTitleDsp = Enum_LblTitle_LimitDay_DspMode.LeftDay
                                End Select
                        End Select

                        '終期日または入退院日
                        If eTitleDsp = Enum_LblTitle_LimitDay_DspMode.EndDay Then
                            '入退院日
                            'チェックラベル（督促条件）
                            chk016ZALVANO020F010.Text = "終了日"

                            '診療科・病棟(督促条件)
                            chk020ZALVANO020F010.Text = C_LBL_T_DEPT_1
                            ' The department and ward captions come in constant pairs: the _1
                            ' constants for EndDay wording and the _2 constants for LeftDay
                            ' wording.
                            chk024ZALVANO020F010.Text = C_LBL_T_WARD_1

                            '終期日または入退院日ラベル（一覧）
                            strGrdReturnLimitDays = "終了日"
                        Else
                            '実残日数
                            'チェックラベル（督促条件）
                            chk016ZALVANO020F010.Text = "退院日"

                            '診療科・病棟(督促条件)
                            chk020ZALVANO020F010.Text = C_LBL_T_DEPT_2
                            chk024ZALVANO020F010.Text = C_LBL_T_WARD_2

                            '終期日または入退院日ラベル（一覧）
                            strGrdReturnLimitDays = "退院日"
                        End If

                        'ラベル（検索条件）
                        With lbl013ZALVANO020F010
                            ' The title is the item's short name followed by
                            ' C_LBL_T_LIMITDAY_BEGIN with two placeholders replaced. STR1 becomes
                            ' the date caption chosen above and STR2 becomes pReturnLimitDays. Any
                            ' other text in the template is kept unchanged.
                            .Text = pMng_Info.LENDITEM_RNM & _
                                C_LBL_T_LIMITDAY_BEGIN.Replace(C_LBL_T_LIMITDAY_REPLACE_STR1, strGrdReturnLimitDays) _
                                                      .Replace(C_LBL_T_LIMITDAY_REPLACE_STR2, pReturnLimitDays)
                            .TextAlign = ContentAlignment.TopRight
                        End With

                        '終期日または入退院日項目（検索条件）
                        lbl015ZALVANO020F010.Text = strReturnLimitDays

                    End If

                    ' The grid headers and rdo036–rdo039 depend only on whether the item's unit
                    ' code is Each_Dept, not on which layout was chosen. They are therefore set in
                    ' the compact layout as well.
                    If pMng_Info.UNIT_CD = CInt(Enum_LendUnit.Each_Dept).ToString Then
                        'コントロールの設定（履歴No・備考）
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_HISTORY_NO).HeaderText = C_GRD_T_HISTORY_NO_1
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_START).HeaderText = C_GRD_T_START_1
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_END).HeaderText = "終了日"
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_CNL).HeaderText = C_GRD_T_CNL_1
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_OUTCOME).HeaderText = C_GRD_T_OUTCOME_1

                        rdo036ZALVANO020F010.Enabled = True
                        rdo037ZALVANO020F010.Enabled = True
                        rdo038ZALVANO020F010.Enabled = True
                        rdo039ZALVANO020F010.Enabled = True
                    Else
                        'カルテの場合

                        'コントロールの設定（履歴No・備考）
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_HISTORY_NO).HeaderText = C_GRD_T_HISTORY_NO_2
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_START).HeaderText = C_GRD_T_START_2
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_END).HeaderText = "退院日"
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_CNL).HeaderText = C_GRD_T_CNL_2
                        dgv053ZALVANO020F010.Columns(C_RETURN_COL_OUTCOME).HeaderText = C_GRD_T_OUTCOME_2

                        ' Disabling does not uncheck these buttons. SetControlTallySheetReturn
                        ' reads rdo038 and rdo039 by Checked alone, so a checked disabled button
                        ' still restricts pnl060.
                        rdo036ZALVANO020F010.Enabled = False
                        rdo037ZALVANO020F010.Enabled = False
                        rdo038ZALVANO020F010.Enabled = False
                        rdo039ZALVANO020F010.Enabled = False
                    End If

                End If

            End If

            'コントロール表示設定（監査医師）
            Select Case eLendItem
                ' The audit doctor controls are shown only for the summary, and rdo041 is checked whenever
                ' they are shown. ChkInspectDoctor uses rdo041's caption as the field name in its
                ' error message.
                Case Enum_Lenditem.Summary
                    rdo040ZALVANO020F010.Visible = True
                    rdo041ZALVANO020F010.Visible = True
                    cmb042ZALVANO020F010.Visible = True
                    lbl043ZALVANO020F010.Visible = True
                    ' Checked each time the summary is selected. For other items rdo041 is only
                    ' hidden and keeps whatever state it had.
                    rdo041ZALVANO020F010.Checked = True
                Case Else
                    rdo040ZALVANO020F010.Visible = False
                    rdo041ZALVANO020F010.Visible = False
                    cmb042ZALVANO020F010.Visible = False
                    lbl043ZALVANO020F010.Visible = False
            End Select

            '初期選択
            rdo031ZALVANO020F010.Checked = True


            'コントロール表示設定（印刷関連）
            SetControlPrintReturn()

            Exit Sub

        Catch ex As Exception
            Throw
        Finally
            pMng_Info = Nothing
        End Try
    End Sub

#End Region

#Region "データのクリア"
    '---------------------------------------------------------------------------
    ' Function:データのクリア
    '---------------------------------------------------------------------------
    Private Sub ClearDataReturn()
        ' Assigns a new DataTable instead of clearing rows in the old one, so pdtReturn and the
        ' grid's DataSource both point to the fresh empty object.
        log(clsSysMst.logLevel.DBG, "ClearDataReturn", "（返納督促）一覧のクリア Start")

        Try
            'テーブルを初期化
            pdtReturn = New DataTable
            ' Bound before the print refresh so that SetControlGridBtnReturn sees zero rows and
            ' disables all five grid buttons.
            dgv053ZALVANO020F010.DataSource = pdtReturn


            'コントロール設定（印刷関連）
            SetControlPrintReturn()

            '検索結果件数表示
            SetCount(pdtReturn, lbl049ZALVANO020F010, lbl051ZALVANO020F010)


            Exit Sub

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "コントロール設定（一覧用）"
    '---------------------------------------------------------------------------
    ' Function：コントロール設定（一覧用）
    '---------------------------------------------------------------------------
    Private Sub SetControlGridBtnReturn()
        ' Enables or disables btn044–btn048 together, based only on whether the grid has any rows.
        ' After ClearDataReturn, for example, the row count is 0 and all five are disabled. A
        ' Nothing grid is treated the same as an empty one.
        log(clsSysMst.logLevel.DBG, "SetControlGridBtnReturn", "（返納督促）一覧操作ボタン関連コントロール設定 Start")


        Try
            If dgv053ZALVANO020F010 Is Nothing OrElse _
                dgv053ZALVANO020F010.Rows.Count = 0 Then
                '一覧にデータが存在しない場合

                '各ボタン非活性
                btn044ZALVANO020F010.Enabled = False
                btn045ZALVANO020F010.Enabled = False
                btn046ZALVANO020F010.Enabled = False
                btn047ZALVANO020F010.Enabled = False
                btn048ZALVANO020F010.Enabled = False

            Else
                '各ボタン活性
                btn044ZALVANO020F010.Enabled = True
                btn045ZALVANO020F010.Enabled = True
                btn046ZALVANO020F010.Enabled = True
                btn047ZALVANO020F010.Enabled = True
                btn048ZALVANO020F010.Enabled = True

            End If

            Exit Sub

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "コントロール設定（印刷関連）"
    '---------------------------------------------------------------------------
    ' Function:コントロール設定（印刷関連）
    '---------------------------------------------------------------------------
    Private Sub SetControlPrintReturn()
        ' Chooses Excel mode when rdo067 is checked and Report mode otherwise. That mode goes to
        ' the shared SetControlPrint together with the grid, the c01053 column name and
        ' C_PRT_CTLS_Return. Calling this method also refreshes the grid buttons and the
        ' tally-sheet panels, so one call updates all three.
        log(clsSysMst.logLevel.DBG, "SetControlPrintReturn", "（返納督促）印刷関連コントロール設定 Start")

        Dim ePrtCtlDsp As Enum_PrtCtlDspMode
        Try
            'コントロール表示設定(印刷関連)
            If rdo067ZALVANO020F010.Checked Then
                ePrtCtlDsp = Enum_PrtCtlDspMode.Excel
            Else
                ePrtCtlDsp = Enum_PrtCtlDspMode.Report
            End If

            SetControlPrint(dgv053ZALVANO020F010, _
                            c01053ZALVANO020F010.Name, _
                            False, _
                            C_PRT_CTLS_Return, _
                            ePrtCtlDsp)

            SetControlGridBtnReturn()

            'コントロールの設定(集計票出力)
            SetControlTallySheetReturn()


            Exit Sub

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub SetControlTallySheetReturn()
        log(clsSysMst.logLevel.DBG, "SetControlTallySheetReturn", "（返納督促）集計票出力コントロール設定 Start")
        Try

            ' pnl056 and pnl060 first copy pnl065's enabled state, and the radios below can only
            ' narrow it. rdo035 disables both panels, while rdo033, rdo034, rdo038 or rdo039
            ' disable only pnl060. For example, with pnl065 enabled and rdo034 checked, pnl056
            ' stays enabled and pnl060 is disabled.
            pnl056ZALVANO020F010.Enabled = pnl065ZALVANO020F010.Enabled
            pnl060ZALVANO020F010.Enabled = pnl065ZALVANO020F010.Enabled

            If rdo035ZALVANO020F010.Checked Then
                '督促先なし
                pnl056ZALVANO020F010.Enabled = False
                pnl060ZALVANO020F010.Enabled = False

            ElseIf rdo033ZALVANO020F010.Checked OrElse _
                rdo034ZALVANO020F010.Checked OrElse _
                rdo038ZALVANO020F010.Checked OrElse _
                rdo039ZALVANO020F010.Checked Then
                '指定なし以外

                pnl060ZALVANO020F010.Enabled = False

            End If

            Exit Sub

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "チェック処理"
    '---------------------------------------------------------------------------
    ' Function:チェック処理（検索条件）
    '---------------------------------------------------------------------------
    Private Function ChkConditionReturn() As Boolean
        ' Records every problem in the shared error list instead of stopping at the first. Only
        ' nud014's text is required. The date range is checked only when chk016 is checked, using
        ' chk016's current caption as the field label, and that caption changes with the item's
        ' wording.
        log(clsSysMst.logLevel.DBG, "ChkConditionReturn", "（返納督促）検索条件のチェック Start")

        Dim retVal As Boolean = False
        Try
            'テキスト必須チェック
            With nud014ZALVANO020F010
                '経過日数必須チェック
                If String.IsNullOrEmpty(.Text) Then _
                    addErrList("E0001", .Name, "返納基準日超過日数", Nothing)
            End With

            '日付範囲チェック
            If chk016ZALVANO020F010.Checked Then ChkFromToDate(chk016ZALVANO020F010.Text, dte017ZALVANO020F010, dte019ZALVANO020F010)


            ' Any error in the shared list makes the check fail, and the list is shown through
            ' nextErrForm before returning False.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            retVal = True
        Catch ex As Exception
            Throw
        End Try

        Return retVal
    End Function
#End Region

#Region "監査医師チェック"
    Private Function ChkInspectDoctor() As Boolean
        ' Fails only when the audit-doctor combo text is empty, reporting E0014 with rdo041's
        ' caption as the field name. Any non-empty text passes, because only Text is tested.
        log(clsSysMst.logLevel.DBG, "ChkInspectDoctor", "（返納督促）監査医師チェック Start")

        Try
            If String.IsNullOrEmpty(cmb042ZALVANO020F010.Text) Then
                showMsg("E0014", rdo041ZALVANO020F010.Text, Nothing)
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try
        '-------------------------------------------------------
        ' OK処理
        Return True
    End Function
#End Region


#Region "督促物の区分コード取得"
    '-----------------------------------------------------------------------
    ' Function：督促物の区分ｺｰﾄﾞ取得
    '-----------------------------------------------------------------------
    Public Function GetDemandItemCd() As String
        ' Returns a digit string from "1" to "6". In reminder-list mode the flag-derived lend item
        ' maps to "1"–"5". Otherwise the first checked of rdo006–rdo010 decides, and no checked
        ' button gives "5". For example, rdo009 checked gives "3", which GetLendItemCd turns into
        ' LendItem3.
        log(clsSysMst.logLevel.DBG, "GetDemandItemCd", "（返納督促）督促物の区分取得 Start")

        Dim sDemandItemCd As String = Nothing
        Try

            ' And evaluates both comparisons, which gives the same result here as the AndAlso used
            ' in SetControlReturn.
            If pSearch_No > 0 And _
                peExeMode = Enum_ExeMode.eUrgedReturn Then
                '督促一覧からの場合

                Select Case GetLendItemCdFromSearch()
                    Case Enum_Lenditem.MedicalRecord
                        sDemandItemCd = "1"
                    Case Enum_Lenditem.Summary
                        sDemandItemCd = "2"
                    Case Enum_Lenditem.LendItem3
                        sDemandItemCd = "3"
                    Case Enum_Lenditem.LendItem4
                        sDemandItemCd = "4"
                    Case Else
                        sDemandItemCd = "5"
                End Select

            Else
                '督促一覧からの場合以外

                Select Case True
                    ' Select Case True takes the first true case in order, so rdo006 wins if
                    ' several of these radios report Checked.
                    Case rdo006ZALVANO020F010.Checked
                        sDemandItemCd = "1"
                    Case rdo007ZALVANO020F010.Checked
                        sDemandItemCd = "2"
                    Case rdo008ZALVANO020F010.Checked
                        ' rdo008 gives 6. GetLendItemCd maps both 2 and 6 to Summary, so rdo007 and
                        ' rdo008 load the same lend item but send different @DEMAND_ITM_CD values.
                        sDemandItemCd = "6"
                    Case rdo009ZALVANO020F010.Checked
                        sDemandItemCd = "3"
                    Case rdo010ZALVANO020F010.Checked
                        sDemandItemCd = "4"
                    Case Else
                        sDemandItemCd = "5"
                End Select

            End If

            Exit Try
        Catch ex As Exception
            Throw
        End Try

        Return sDemandItemCd
    End Function
#End Region

#Region "管理物コード検索（検索条件）"
    '---------------------------------------------------------------------------
    ' Function:管理物コード検索（検索条件）
    '---------------------------------------------------------------------------
    Private Function GetLendItemCdFromSearch() As Enum_Lenditem
        log(clsSysMst.logLevel.DBG, "GetLendItemCdFromSearch", "（返納督促）検索画面からの遷移時における管理物コード取得 Start")

        Try
            ' The flags are tested from 5 down to 2, so if more than one is set the highest number
            ' wins. When no flag is set the result falls back to MedicalRecord.
            Select Case True
                Case pMngItemMode5
                    '5:その他
                    Return Enum_Lenditem.LendItem5
                Case pMngItemMode4
                    '4:レントゲンフィルム
                    Return Enum_Lenditem.LendItem4
                Case pMngItemMode3
                    '3:身障用紙
                    Return Enum_Lenditem.LendItem3
                Case pMngItemMode2
                    '2:看護記録ファイル
                    Return Enum_Lenditem.Summary
                Case Else
                    '1:患者ファイル
                    Return Enum_Lenditem.MedicalRecord
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "管理物コード検索"
    '---------------------------------------------------------------------------
    ' Function:管理物コード検索
    '---------------------------------------------------------------------------
    Private Function GetLendItemCd() As Enum_Lenditem
        ' Works by way of GetDemandItemCd, so in reminder-list mode it gives the same item as
        ' GetLendItemCdFromSearch. In normal mode rdo007 and rdo008 both give Summary. Any code
        ' other than 1–4 and 6 maps to LendItem5.
        log(clsSysMst.logLevel.DBG, "GetLendItemCd", "（返納督促）督促物からの管理物コード取得 Start")

        Dim sDemandItemCd As String = Nothing
        Try

            '督促物
            sDemandItemCd = GetDemandItemCd()


            ' Compared as strings. For example, "6" from rdo008 matches the second case and
            ' returns Summary.
            Select Case sDemandItemCd
                Case "1"
                    '1:　カルテ
                    Return Enum_Lenditem.MedicalRecord

                Case "2", "6"
                    '2:　看護記録ファイル
                    '6:　看護記録ファイル―拡張
                    Return Enum_Lenditem.Summary

                Case "3"
                    '3:　身障用紙
                    Return Enum_Lenditem.LendItem3

                Case "4"
                    '4:　レントゲンフィルム
                    Return Enum_Lenditem.LendItem4

                Case Else
                    '5:　その他
                    Return Enum_Lenditem.LendItem5

            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "一覧データ取得"
    '---------------------------------------------------------------------------
    ' Function:一覧データ取得
    '---------------------------------------------------------------------------
    Private Function GetDataReturn() As Boolean
        ' Fills pdtReturn for the current conditions. It builds the SQL and the optional-parameter
        ' table, binds the parameters and runs the query. For patient-unit items it replaces the
        ' rows with updPatientTani's result, then removes tally-sheet rows. After the retry loop
        ' it checks the row count, accepts changes and rebinds the grid. The result is
        ' ChkDspCount's verdict.
        log(clsSysMst.logLevel.DBG, "GetDataReturn", "（返納督促）返納督促検索処理 Start")

        Dim retVal As Boolean = False

        Try
            '-------------------------------------------------------
            'ソートクリア
            pdtReturn.DefaultView.Sort = Nothing

            ' Created once, outside the retry loop, so on a deadlock retry CreateSqlGetDataReturn
            ' receives the table already filled by the previous attempt.
            Dim hst As New Hashtable
            Dim deadlockLoopFg As Boolean = False
            Dim deadlockCount As Integer = 0

            Do
                Try
                    Using db As New clsDB(clsSysMst.ctlConfigData, False)

                        ' GetLendItemCd is evaluated here and again after the query. Each call
                        ' re-reads the radio buttons through GetDemandItemCd.
                        db.setSQLDa(CreateSqlGetDataReturn(hst, GetLendItemCd), False)
                        'パラメータ設定(共通)
                        Call SetSqlParmCommonReturn(db)

                        Dim key As String = Nothing

                        key = "@OUT_HSP_DT_END_DTFROM"
                        ' Each optional parameter is bound only when hst holds its key. The
                        ' date-range keys are typed Date and the department and ward keys Char,
                        ' and each value is sent as the ToString of the stored object.
                        If hst.Contains(key) Then
                            db.setParamDa(key, SqlDbType.Date)
                            db.setValDa(key, hst.Item(key).ToString)
                        End If
                        key = "@OUT_HSP_DT_END_DTTO"
                        If hst.Contains(key) Then
                            db.setParamDa(key, SqlDbType.Date)
                            db.setValDa(key, hst.Item(key).ToString)
                        End If

                        key = "@DEPT_CD"
                        If hst.Contains(key) Then
                            db.setParamDa(key, SqlDbType.Char)
                            db.setValDa(key, hst.Item(key).ToString)
                        End If
                        key = "@WARD_CD"
                        If hst.Contains(key) Then
                            db.setParamDa(key, SqlDbType.Char)
                            db.setValDa(key, hst.Item(key).ToString)
                        End If


                        '検索
                        db.execQueryDa(pdtReturn)

                        ' Needs an entry in phtLendItem for the current lend item. For
                        ' Each_Patient items, pdtReturn is reassigned to the table that
                        ' updPatientTani returns.
                        If DirectCast(phtLendItem(CStr(GetLendItemCd)), datMTM_LENDITEM).UNIT_CD = CStr(Enum_LendUnit.Each_Patient) Then
                            '管理物がカルテの場合

                            pdtReturn = updPatientTani(pdtReturn)
                        End If

                        ' Runs on every successful attempt, after the query and the optional
                        ' patient-unit conversion.
                        DelSummaryDataFromReturn() '集計票用データ削除


                    End Using
                    deadlockLoopFg = False
                Catch SqlEx As SqlClient.SqlException
                    ' Non-deadlock SQL errors are rethrown at once. Deadlocks are retried while
                    ' deadlockCount is below C_DEADLOCK_RETRY. With a limit of 3, for example, the
                    ' query runs at most 4 times, and the fourth deadlock is rethrown.
                    If SqlEx.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        deadlockLoopFg = False
                        Throw
                    End If
                    If deadlockCount >= C_DEADLOCK_RETRY Then
                        Throw
                    End If
                    deadlockCount += 1
                    deadlockLoopFg = True
                End Try
            Loop Until deadlockLoopFg = False

            retVal = ChkDspCount(pdtReturn, True)

            ' Marks every loaded row Unchanged after the count check.
            pdtReturn.AcceptChanges()

            ' Rebinding shows whatever table pdtReturn refers to after the optional updPatientTani
            ' assignment.
            dgv053ZALVANO020F010.DataSource = pdtReturn

        Catch ex As Exception
            Throw
        End Try

        Return retVal
    End Function
#End Region

#Region "一覧データ取得（検索画面からの遷移）"
    '---------------------------------------------------------------------------
    ' Function:一覧データ取得（検索画面からの遷移）
    '---------------------------------------------------------------------------
    Private Function GetDataReturnFromSearch() As Boolean
        ' Used when arriving from a reminder list. The lend item comes from the pMngItemMode
        ' flags, and only @USER_CD and @SEARCH_NO are bound besides the common parameters. Neither
        ' updPatientTani nor DelSummaryDataFromReturn is applied. Unlike GetDataReturn, the count
        ' check, AcceptChanges and rebind sit inside the retry Try, so they run again on each
        ' attempt that reaches them.
        log(clsSysMst.logLevel.DBG, "GetDataReturnFromSearch", "（返納督促）検索画面からの返納督促検索処理 Start")
        Dim retVal As Boolean = False


        '-------------------------------------------------------
        '検索パラメータ
        Dim hst As New Hashtable

        Try

            Dim deadlockLoopFg As Boolean = False
            Dim deadlockCount As Integer = 0

            'ソートクリア
            pdtReturn.DefaultView.Sort = Nothing

            Do
                Try
                    Using db As New clsDB(clsSysMst.ctlConfigData, False)

                        db.setSQLDa(CreateSqlGetDataReturn(hst, GetLendItemCdFromSearch()), False)
                        'パラメータ設定(共通)
                        Call SetSqlParmCommonReturn(db)

                        Dim key As String = Nothing

                        key = "@USER_CD"
                        If hst.Contains(key) Then
                            db.setParamDa(key, SqlDbType.Char)
                            db.setValDa(key, hst.Item(key).ToString)
                        End If
                        key = "@SEARCH_NO"
                        If hst.Contains(key) Then
                            ' Bound as Int from the stored object's text. The other optional key,
                            ' @USER_CD, is bound as Char.
                            db.setParamDa(key, SqlDbType.Int)
                            db.setValDa(key, hst.Item(key).ToString)
                        End If


                        '検索
                        db.execQueryDa(pdtReturn)

                    End Using

                    retVal = ChkDspCount(pdtReturn, True)

                    pdtReturn.AcceptChanges()

                    dgv053ZALVANO020F010.DataSource = pdtReturn

                    deadlockLoopFg = False
                Catch SqlEx As SqlClient.SqlException
                    If SqlEx.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        deadlockLoopFg = False
                        Throw
                    End If
                    If deadlockCount >= C_DEADLOCK_RETRY Then
                        Throw
                    End If
                    deadlockCount += 1
                    deadlockLoopFg = True
                End Try
            Loop Until deadlockLoopFg = False

            Exit Try
        Catch ex As Exception
            Throw
        Finally
            hst = Nothing
        End Try

        Return retVal
    End Function
#End Region

#Region "SqlParmの作成"
    Private Sub SetSqlParmCommonReturn(ByRef db As clsDB)
        log(clsSysMst.logLevel.DBG, "SetSqlParmCommonReturn", "（返納督促）共通の検索パラメータ設定 Start")

        Try
            'パラメータ設定(共通)
            db.setParamDa("@RET_BASEDAY_SUMMARY", SqlDbType.Char)
            db.setValDa("@RET_BASEDAY_SUMMARY", pReturnBaseDay_Summary)

            db.setParamDa("@RET_BASEDAY_MEDICAL", SqlDbType.Char)
            db.setValDa("@RET_BASEDAY_MEDICAL", pReturnBaseDay_Medical)

            db.setParamDa("@RETURN_LIMIT_DAYS", SqlDbType.Int)
            db.setValDa("@RETURN_LIMIT_DAYS", pReturnLimitDays)

            db.setParamDa("@PASSED_DAYS", SqlDbType.Int)
            db.setValDa("@PASSED_DAYS", nud014ZALVANO020F010.Text)

            db.setParamDa("@NOW_DT", SqlDbType.Date)
            ' Uses the client's local clock, and the yyyy/MM/dd format drops the time of day, so
            ' the date changes at local midnight.
            db.setValDa("@NOW_DT", Now.ToString("yyyy/MM/dd"))

            db.setParamDa("@DEMAND_ITM_CD", SqlDbType.Int)
            db.setValDa("@DEMAND_ITM_CD", GetDemandItemCd())


        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
