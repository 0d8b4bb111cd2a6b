' Validates the lend search conditions, runs the lend search, binds the result to the grid and can
' prefill the lend input controls from the first returned row. Five lend-item checkboxes are read
' into a flag array that feeds either the mixed-unit check or the top-unit lookup. srcLendInfo
' calls chkSearchLend first and searches only if it passes. The result is merged into the shared
' pdtLend table, which the grid shows. Search input errors are collected through addErrList and
' reported together by nextErrForm, and every Try block rethrows any exception unchanged.
Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010


#Region "定数・変数"

#End Region

    ''' <summary>
    ''' （貸出）管理単位混在チェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getKonzaiLend() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "getKonzaiLend", "（貸出）管理単位混在チェック処理")
        Try
            ' Indices run from 0 to 5, and index 0 always stays 0. Indices 1 to 5 map to chk128 to
            ' chk132, so checking chk129 and chk131 gives {0,0,1,0,1,0}.
            Dim arrCheck(5) As Integer

            '取得
            If chk128ZALVANO010F010.Checked Then arrCheck(1) = 1
            If chk129ZALVANO010F010.Checked Then arrCheck(2) = 1
            If chk130ZALVANO010F010.Checked Then arrCheck(3) = 1
            If chk131ZALVANO010F010.Checked Then arrCheck(4) = 1
            If chk132ZALVANO010F010.Checked Then arrCheck(5) = 1


            '管理単位混在チェック
            If chkKonzai(arrCheck) = True Then
                ' The result is False whenever chkKonzai reports True for these flags, and True
                ' otherwise.
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Throw without an argument rethrows the exception with its stack trace kept, so the
            ' caller sees the original failure.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' （貸出）管理単位取得処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getUnitLend() As TELREMEX.clsConst.Enum_LendUnit
        log(TELREMEX.clsSysMst.logLevel.NRM, "getUnitLend", "（貸出）管理単位取得処理")
        Try
            ' The array is built exactly as in getKonzaiLend, so the mixed-unit check and the
            ' top-unit lookup judge the same flags.
            Dim arrCheck(5) As Integer

            '取得
            If chk128ZALVANO010F010.Checked Then arrCheck(1) = 1
            If chk129ZALVANO010F010.Checked Then arrCheck(2) = 1
            If chk130ZALVANO010F010.Checked Then arrCheck(3) = 1
            If chk131ZALVANO010F010.Checked Then arrCheck(4) = 1
            If chk132ZALVANO010F010.Checked Then arrCheck(5) = 1

            '最上位の管理単位を取得
            Return getMaxUnit(arrCheck)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' （貸出）検索起動処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub srcLendInfo()
        log(TELREMEX.clsSysMst.logLevel.NRM, "srcLendInfo", "（貸出）検索起動処理")
        Try

            '検索条件チェック
            If chkSearchLend() = False Then
                Exit Sub
            End If

            '再検索時DataTable初期化
            If pdtLend IsNot Nothing Then
                ' Rows are cleared only when chkUpdated returns True. Otherwise the old rows stay
                ' and are merged with the new result below.
                If chkUpdated(dgv162ZALVANO010F010, C_COL_LEND_SELECTED) = True Then
                    pdtLend.Rows.Clear()
                End If
            End If

            '貸出情報取得処理
            Dim dt As DataTable = GetLend(clsZALVANO020F020.Enum_SelType.NormalSelect)

            'DataTable作成に失敗した場合
            If dt Is Nothing Then
                ' A Nothing result from GetLend ends the search before the grid is rebound or
                ' restyled.
                Exit Sub
            End If

            '取得件数制限
            If dt.Rows.Count > CLng(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00055)) Then
                showMsg("E0017", "表示件数が" & CLng(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00055)) & "件を", "条件を見直し、再度検索してください。")
                Exit Sub
            End If

            '管理情報を消さないようにするためマージ
            pExeStatusLend = Enum_ExecStatusLend.eNone
            ' pdtLend is Nothing on the first search, and the merged table then replaces it.
            pdtLend = mergeDataTableMngInfo(pdtLend, dt)

            dgv162ZALVANO010F010.DataSource = pdtLend

            ' Prefill happens only when rdo490 is selected and at least one row came back. Every
            ' value is taken from row 0's PRE_ columns.
            If rdo490ZALVANO010F010.Checked AndAlso pdtLend IsNot Nothing AndAlso pdtLend.Rows.Count > 0 Then

                clearLendItem()

                'コンボID
                cliCom.setComboValue(cmb164ZALVANO010F010, pdtLend.Rows(0)("PRE_LENDAIM_CD").ToString)
                ' The stored value is the combo's displayed text after setComboValue, not the raw
                ' PRE_LENDAIM_CD value.
                pstrLEND_LENDAIM_CD = cmb164ZALVANO010F010.Text

                'コンボID
                cliCom.setComboValue(cmb176ZALVANO010F010, pdtLend.Rows(0)("PRE_LCT_CD").ToString)

                ' A DBNull or empty field gives an empty string and clears the date. Any other
                ' text goes through CDate, which throws if it is not a valid date.
                If String.IsNullOrEmpty(pdtLend.Rows(0)("PRE_ISSUE_DT").ToString) Then
                    dte167ZALVANO010F010.DateValue = Nothing
                    pstrLEND_ISSUE_DT = dte167ZALVANO010F010.Text

                Else
                    dte167ZALVANO010F010.DateValue = CDate(pdtLend.Rows(0)("PRE_ISSUE_DT").ToString)
                    pstrLEND_ISSUE_DT = dte167ZALVANO010F010.Text

                End If

                If String.IsNullOrEmpty(pdtLend.Rows(0)("PRE_EXPECTBACK_DT").ToString) Then
                    dte179ZALVANO010F010.DateValue = Nothing

                Else
                    dte179ZALVANO010F010.DateValue = CDate(pdtLend.Rows(0)("PRE_EXPECTBACK_DT").ToString)

                End If

                'コンボID
                cmb172ZALVANO010F010.Text = pdtLend.Rows(0)("PRE_BORROWER_DIV").ToString
                '初期化
                setBorrower_Cd_Lend()

                'コンボID
                cliCom.setComboValue(cmb172ZALVANO010F010, pdtLend.Rows(0)("PRE_BORROWER_DIV").ToString)
                ' The borrower division is written to cmb172 both before and after
                ' setBorrower_Cd_Lend runs, and only then is the borrower code set.
                cliCom.setComboValue(cmb169ZALVANO010F010, pdtLend.Rows(0)("PRE_BORROWER_CD").ToString)
                txt170ZALVANO010F010.Text = pdtLend.Rows(0)("PRE_BORROWER_NM").ToString

                'コンボID
                cmb184ZALVANO010F010.Text = pdtLend.Rows(0)("PRE_TAKER_DIV").ToString
                '初期化
                setTaker_Cd_Lend()

                'コンボID
                cliCom.setComboValue(cmb184ZALVANO010F010, pdtLend.Rows(0)("PRE_TAKER_DIV").ToString)
                ' The taker controls follow the same order as the borrower ones: division, then
                ' setTaker_Cd_Lend, division again, then code and name.
                cliCom.setComboValue(cmb181ZALVANO010F010, pdtLend.Rows(0)("PRE_TAKER_CD").ToString)
                txt182ZALVANO010F010.Text = pdtLend.Rows(0)("PRE_TAKER_NM").ToString

                txt187ZALVANO010F010.Text = pdtLend.Rows(0)("PRE_REMARKS").ToString

                'コンボID
                cliCom.setComboValue(cmb189ZALVANO010F010, pdtLend.Rows(0)("PRE_LENDCLERK_CD").ToString)

                ' The label swap and setMaskMode_Lend run only while the label still equals
                ' C_SLIP_LABEL. A later search with the barcode label already shown skips them.
                If rdo490ZALVANO010F010.Text = C_SLIP_LABEL AndAlso rdo490ZALVANO010F010.Checked = True Then
                    rdo490ZALVANO010F010.Text = C_BARCODECHK_LABEL
                    'マスクモード切り替え
                    setMaskMode_Lend()

                End If

            End If

            '明細表示設定
            setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

            '一覧件数の表示
            updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)

            '　各コントロールの使用可・不可、入力必須
            setControlStyleLend(Enum_ExecStatusLend.eNone)

            'ラジオボタンON時
            If rdo145ZALVANO010F010.Checked = True Then
                ' Focus returns to the mask input only when rdo145 is selected.
                msk147ZALVANO010F010.Focus()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' （貸出）検索入力チェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkSearchLend() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "chkSearchLend", "（貸出）検索入力チェック処理")
        Try
            '検索必須項目すべての必須チェック
            If Me.ValidateChildren(ValidationConstraints.Visible) = False Then
                Return False
            End If

            ' When no lend item is checked, E0014 is only collected, so the remaining checks still
            ' run.
            If chk128ZALVANO010F010.Checked = False AndAlso chk129ZALVANO010F010.Checked = False AndAlso chk130ZALVANO010F010.Checked = False AndAlso chk131ZALVANO010F010.Checked = False AndAlso chk132ZALVANO010F010.Checked = False Then
                addErrList("E0014", chk128ZALVANO010F010.Name, chk128ZALVANO010F010.Text, New String() {"貸出物", Nothing})
            End If

            ' The E0016 error for an empty mask names whichever of rdo143, rdo144, rdo145 or
            ' rdo490 is selected.
            If String.IsNullOrEmpty(msk147ZALVANO010F010.Text) Then

                If rdo143ZALVANO010F010.Checked = True Then
                    addErrList("E0016", msk147ZALVANO010F010.Name, rdo143ZALVANO010F010.Text, New String() {rdo143ZALVANO010F010.Text, Nothing})

                ElseIf rdo144ZALVANO010F010.Checked = True Then
                    addErrList("E0016", msk147ZALVANO010F010.Name, rdo144ZALVANO010F010.Text, New String() {rdo144ZALVANO010F010.Text, Nothing})

                ElseIf rdo145ZALVANO010F010.Checked = True Then
                    addErrList("E0016", msk147ZALVANO010F010.Name, rdo145ZALVANO010F010.Text, New String() {rdo145ZALVANO010F010.Text, Nothing})

                ElseIf rdo490ZALVANO010F010.Checked = True Then
                    addErrList("E0016", msk147ZALVANO010F010.Name, rdo490ZALVANO010F010.Text, New String() {rdo490ZALVANO010F010.Text, Nothing})

                ElseIf rdo146ZALVANO010F010.Checked = True Then
                    ' With rdo146 selected and an empty mask, the check fails at once with no
                    ' error added, unless the lend-item error above was collected.
                    If getErrCount() = 0 Then Return False

                End If
            End If

            ' The number field is required only while it is visible.
            If num148ZALVANO010F010.Visible = True Then
                If String.IsNullOrEmpty(num148ZALVANO010F010.Text) Then
                    addErrList("E0016", num148ZALVANO010F010.Name, "入番", New String() {"入番", Nothing})
                End If

            End If

            ' Any collected error, including the lend-item one, is reported through nextErrForm
            ' and blocks the search.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
