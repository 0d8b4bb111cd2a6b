' Handles the lend actions on a grid of records: marking rows from a scanned barcode, resetting
' the lend input fields, and running either a lend or a lend preparation after validation. A scan
' first looks for an exact BARCODE match in the grid's DataTable. If there is none, it resolves
' the code through the barcode master and matches the returned PATIENT_NO, DEPT_CD, date and
' BYOREKI_NO values instead. exeLend and exeLendPrepare each validate, ask for confirmation, store
' the mode in pExeStatusLend, call the add routine, then refresh the grid style, the selected
' count and the control state. The SELECTED and UPDATED columns carry row state between these
' steps.
Imports BRIVIVEL
Imports TELREMEX

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    '------------------------------------------------------------
    ' メンバー
    '------------------------------------------------------------

    '貸出実行モード
#If False Then ' 重複定義（別ピースのものを使う）
    Private Enum Enum_ExecStatusLend
        eNone
        eLend
        eLendPrepare

    End Enum
#End If


    'Gridカラム（具体的なカラム名、キーNoに依存する共通処理で使用）

    '------------------------------------------------------------
    ' 一覧上部のコールバック処理　呼出し先
    '------------------------------------------------------------
    '------------------------------------------------------------
    ' （貸出）貸出準備・貸出選択行を確定する処理
    '------------------------------------------------------------
    Private Sub selLendBarcodeCheck()

        Me.log(clsSysMst.logLevel.NRM, "selLendBarcodeCheck", "（貸出）該当行選択")

        Dim lstBarcode As datBARCODE = Nothing
        Dim dtList As DataTable
        Dim drList() As DataRow
        Dim strSELECT As String = Nothing

        dtList = Nothing

        Try

            ' DirectCast throws InvalidCastException if the grid is bound to anything other than a
            ' DataTable, so the grid must be bound to a DataTable before a scan is handled.
            dtList = DirectCast(Me.dgv162ZALVANO010F010.DataSource, DataTable)

            ' バーコード読み込まれた場合
            strSELECT = " BARCODE = @BARCODE".Replace("@BARCODE", "'" & Me.msk147ZALVANO010F010.Text.Replace("'", "''") & "'")
            ' The scanned text is wrapped in quotes, and any quote inside it is doubled, so a code
            ' such as A'1 becomes the filter BARCODE = 'A''1'. Every matching row is then marked.
            drList = dtList.Select(strSELECT)

            If Not drList Is Nothing AndAlso drList.Length > 0 Then
                ' 検索されたバーコードの行を選択する
                For Each dr In drList
                    ' Rows are only switched on here and never switched off, so earlier selections
                    ' remain when a later scan adds more rows.
                    dr("SELECTED") = CStr(clsConst.Enum_CheckBox_Flg.CheckOn)
                Next
                ' AcceptChanges commits the SELECTED edits, so these rows are not left in a
                ' modified state.
                dtList.AcceptChanges()
            Else
                ' 一覧に読み取ったバーコード情報がない　→ バーコードマスターからSELECT
                If cliBarcode Is Nothing Then
                    ' The barcode client is created on the first lookup that misses the grid and
                    ' is reused by later scans.
                    cliBarcode = New BRIVIVEL.clsBarcode()
                End If
                lstBarcode = cliBarcode.getBarcode(Me.msk147ZALVANO010F010.Text)

                ' A Nothing result from getBarcode leaves the grid unchanged. The count, style and
                ' control refresh below still run.
                If Not lstBarcode Is Nothing Then
                    ' バーコード内容を一覧から検索
                    strSELECT = String.Empty

                    ' Each field present on the barcode record adds one equality clause, and the
                    ' clauses are joined with C_SQL_AND. A record with only Patient_No and Dept_Cd
                    ' gives two clauses. If all four fields are Nothing, the filter stays empty
                    ' and DataTable.Select returns every row, so every row is marked.
                    If Not lstBarcode.Patient_No Is Nothing Then
                        If Not String.IsNullOrEmpty(strSELECT) Then
                            strSELECT &= C_SQL_AND
                        End If
                        strSELECT &= "PATIENT_NO = @PATIENT_NO".Replace("@PATIENT_NO", "'" & lstBarcode.Patient_No & "'")
                    End If
                    If Not lstBarcode.Dept_Cd Is Nothing Then
                        If Not String.IsNullOrEmpty(strSELECT) Then
                            strSELECT &= C_SQL_AND
                        End If
                        strSELECT &= " DEPT_CD = @DEPT_CD".Replace("@DEPT_CD", "'" & lstBarcode.Dept_Cd & "'")
                    End If
                    If Not lstBarcode.Hsp_Dt Is Nothing Then
                        If Not String.IsNullOrEmpty(strSELECT) Then
                            strSELECT &= C_SQL_AND
                        End If
                        ' When the configured barcode date type equals the OutDt code, Hsp_Dt is
                        ' matched against END_DT. Any other setting matches it against START_DT.
                        If Me.pstrBarcode_DateType = clsConst.getBarCodeInDt(clsConst.Enum_BarCodeInDt.OutDt) Then
                            strSELECT &= " END_DT = @DATE_FROM".Replace("@DATE_FROM", "'" & lstBarcode.Hsp_Dt & "'")
                        Else
                            strSELECT &= " START_DT = @DATE_FROM".Replace("@DATE_FROM", "'" & lstBarcode.Hsp_Dt & "'")
                        End If
                    End If
                    If Not lstBarcode.Byoreki_No Is Nothing Then
                        If Not String.IsNullOrEmpty(strSELECT) Then
                            strSELECT &= C_SQL_AND
                        End If
                        strSELECT &= " BYOREKI_NO = @BYOREKI_NO".Replace("@BYOREKI_NO", "'" & lstBarcode.Byoreki_No & "'")
                    End If

                    ' 追加行を選択する
                    drList = dtList.Select(strSELECT)
                    If Not drList Is Nothing AndAlso drList.Length > 0 Then
                        ' バーコード内容を一覧からSELECT
                        For Each dr In drList
                            dr("SELECTED") = CStr(clsConst.Enum_CheckBox_Flg.CheckOn)
                        Next
                        dtList.AcceptChanges()
                    End If
                End If

            End If

            ' This runs whether or not a row matched, so the count labels always reflect the
            ' current SELECTED values.
            Me.updDisplayCount(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010, Me.lbl158ZALVANO010F010, Me.lbl160ZALVANO010F010)
            Me.setGridStyle(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010)

            Me.setControlStyleLend(Enum_ExecStatusLend.eNone)

            ' Clearing the barcode field leaves it empty for the next scan.
            Me.msk147ZALVANO010F010.Text = String.Empty

        Catch ex As Exception

            Throw

        Finally
        End Try

    End Sub

    '登録情報クリア処理
    Private Sub clearLendItem()

        Me.log(clsSysMst.logLevel.NRM, "clearLendItem", "貸出登録情報クリア処理")

        Try
            ' Both combos are cleared again after the borrower and taker setters run, so they end
            ' up empty whatever those two calls do.
            Me.cmb172ZALVANO010F010.Text = (Nothing)
            Me.cmb184ZALVANO010F010.Text = (Nothing)

            ' 請求者
            Me.setBorrower_Cd_Lend()
            ' 借用者
            Me.setTaker_Cd_Lend()

            Me.cmb164ZALVANO010F010.Text = (Nothing)
            ' The stored value is copied from the combo after it is cleared, so it follows the
            ' combo's state and does not keep the previous entry.
            Me.pstrLEND_LENDAIM_CD = Me.cmb164ZALVANO010F010.Text
            Me.cmb176ZALVANO010F010.Text = (Nothing)
            ' The issue date is reset to today's date in yyyy/MM/dd form, and the next line copies
            ' the control's text into pstrLEND_ISSUE_DT.
            Me.dte167ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
            Me.pstrLEND_ISSUE_DT = Me.dte167ZALVANO010F010.Text

            Me.dte179ZALVANO010F010.DateValue = Nothing
            Me.cmb169ZALVANO010F010.Text = (Nothing)
            Me.txt170ZALVANO010F010.Text = (Nothing)
            Me.cmb172ZALVANO010F010.Text = (Nothing)

            Me.cmb181ZALVANO010F010.Text = (Nothing)
            Me.txt182ZALVANO010F010.Text = (Nothing)
            Me.cmb184ZALVANO010F010.Text = (Nothing)

            Me.txt187ZALVANO010F010.Text = (Nothing)


            ' The combo is set to the current user, so the form reopens with that user
            ' preselected.
            cliCom.setComboValue(Me.cmb189ZALVANO010F010, _userID)

        Catch ex As Exception
            Throw

        Finally

        End Try
    End Sub


    '----------------------------------------
    ' （貸出）貸出処理などの処理起動処理
    '----------------------------------------
    Private Sub exeLend()

        Me.log(clsSysMst.logLevel.NRM, "exeLend", "（貸出）貸出処理起動処理")

        Dim dr As DataRow

        Try
            '----------------
            ' 貸出の場合
            '----------------
            If Me.btn192ZALVANO010F010.Text = C_LEND_LEND Then

                '     入力チェック処理
                If chkUpdateLend() = False Then
                    ' A failed check, a No answer or a failed addLend each leave through Exit Sub
                    ' before the grid refresh, so the grid keeps its pre-action appearance.
                    Exit Sub
                End If

                '     貸出確認
                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, C_MSG_LEND) = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' The mode is stored before addLend runs and stays set if addLend fails.
                Me.pExeStatusLend = Enum_ExecStatusLend.eLend
                ' 複写貸出実行
                If Me.addLend() = False Then
                    Exit Sub
                End If
                Me.setGridStyle(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010)
                Me.updDisplayCount(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010, Me.lbl158ZALVANO010F010, Me.lbl160ZALVANO010F010)

                ' After a lend the controls return to the eNone style. exeLendPrepare leaves them
                ' in the eLendPrepare style instead.
                Me.setControlStyleLend(Enum_ExecStatusLend.eNone)

                ' The update message appears only when getZALVANO_ErrCount is zero or less.
                If Me.getZALVANO_ErrCount <= 0 Then
                    Me.showMsg("I0006", "更新")
                End If

                ' Focus goes back to the barcode field so the next item can be scanned at once.
                Me.msk147ZALVANO010F010.Focus()

                '----------------
                ' 貸出準備の場合
                '----------------
            Else
                '                ■入力（一覧、明細、バーコード）
                '                ———————————————————————————————————
                For Each dr In Me.pdtLend.Rows

                    '       選択行で登録済み・削除の場合
                    If dr("SELECTED").ToString = CStr(clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso _
                       (dr("UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) OrElse dr("UPDATED").ToString = CStr(Enum_UpdateFlag.AlreadyUpdated) OrElse _
                        dr("UPDATED").ToString = CStr(Enum_UpdateFlag.Delete)) Then
                        ' Only selected rows whose flag is Updated, AlreadyUpdated or Delete are
                        ' dropped here. Selected rows with any other flag stay in the list.
                        dr.Delete()

                        '               削除（論理削除済み含む）の場合
                    ElseIf dr("UPDATED").ToString = CStr(Enum_UpdateFlag.Delete) Then
                        '※　削除の場合、クリアするのみ
                        '　DBは削除した状態から変更されていないため、何もしない
                        dr("UPDATED") = Enum_UpdateFlag.UnUpdate
                    End If
                Next
                ' AcceptChanges finalises the deletions and the UPDATED resets, so the table holds
                ' no pending changes afterwards.
                Me.pdtLend.AcceptChanges()

                Me.setGridStyle(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010)
                Me.updDisplayCount(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010, Me.lbl158ZALVANO010F010, Me.lbl160ZALVANO010F010)

                ' The grid is refreshed, and the controls are reset to eNone before the input
                ' fields are cleared.
                Me.setControlStyleLend(Enum_ExecStatusLend.eNone)

                '                ■初期化
                '                ———————————————————————————————————
                Me.clearLendItem()

            End If
        Catch ex As Exception
            Throw

        Finally

        End Try

    End Sub

    '----------------------------------------
    ' 貸出準備などの処理起動処理
    '----------------------------------------
    Private Sub exeLendPrepare()

        Me.log(clsSysMst.logLevel.NRM, "exeLendPrepare", "（貸出）貸出準備処理起動処理")

        Try
            '----------------
            ' 貸出準備の場合
            '----------------
            '     入力チェック処理
            If chkUpdateLendPrepare() = False Then
                ' This path has the same order as a lend: validate, confirm, set the mode, add,
                ' refresh. Any failure exits before the refresh.
                Exit Sub
            End If

            '     貸出確認
            If Me.confMsg("Q0005", MessageBoxButtons.YesNo, "貸出準備") = MsgBoxResult.No Then
                Exit Sub
            End If

            Me.pExeStatusLend = Enum_ExecStatusLend.eLendPrepare
            If Me.addLendPrepare() = False Then
                Exit Sub
            End If

            Me.setGridStyle(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010)
            Me.updDisplayCount(C_COL_LEND_SELECTED, Me.dgv162ZALVANO010F010, Me.lbl158ZALVANO010F010, Me.lbl160ZALVANO010F010)

            ' The controls stay in the lend-preparation style instead of returning to eNone.
            Me.setControlStyleLend(Enum_ExecStatusLend.eLendPrepare)

            If Me.getZALVANO_ErrCount <= 0 Then
                Me.showMsg("I0006", "更新")
            End If

            Me.msk147ZALVANO010F010.Focus()

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Sub

    '--------------------------------------------------------------------------------
    ' Name   :  chkUpdateLend()
    ' 処理概略: （貸出）更新処理時に入力チェック処理を行う
    ' 返り値 ： Boolean  True:チェックOK                           false:チェックNG
    ' 機能説明（写）：新規登録前にチェック処理を行う
    ' メモ   :
    '--------------------------------------------------------------------------------
    Private Function chkUpdateLend() As Boolean

        Me.log(clsSysMst.logLevel.NRM, "chkUpdateLend", "（貸出）入力チェック処理")

        Try

            '入力チェック処理
            '① 入力項目が必須チェック(実施済み)
            '必須項目に抜けがある場合、エラーメッセージを表示

            ' チェック解除
            If Not Me.ValidateChildren(Windows.Forms.ValidationConstraints.Visible) Then
                ' A failed visible-control validation returns False at once, without adding an
                ' entry to the error list or opening the error form.
                Return False
            End If

            '一覧選択チェック(共通部品)
            If Me.chkSelected(Me.dgv162ZALVANO010F010, C_COL_LEND_SELECTED) = False Then
                ' The remaining checks keep adding to the error list instead of stopping, so all
                ' problems are reported together through nextErrForm.
                Me.addErrList("E0005", Me.dgv162ZALVANO010F010.Name, "一覧")
            End If

            ' 貸出場所必須項目チェック 1:必須項目 0:任意項目
            If Me.pstrLct_Cd_Require = CStr(1) Then
                If String.IsNullOrEmpty(cmb176ZALVANO010F010.Text) Then
                    addErrList("E0016", Me.cmb176ZALVANO010F010.Name, Me.lbl175ZALVANO010F010.Text, Me.lbl175ZALVANO010F010.Text)
                End If
            End If

            ' 貸出日は常に必須
            If String.IsNullOrEmpty(Me.dte167ZALVANO010F010.Text) Then
                addErrList("E0016", Me.dte167ZALVANO010F010.Name, _
                           Me.lbl166ZALVANO010F010.Text, Me.lbl166ZALVANO010F010.Text)
            End If

            If String.IsNullOrEmpty(cmb172ZALVANO010F010.Text) Then
                ' The field name shown in the error joins the button caption with the label text.
                addErrList("E0016", Me.cmb172ZALVANO010F010.Name, Me.btn168ZALVANO010F010.ButtonText & Me.lbl171ZALVANO010F010.Text, _
                           Me.btn168ZALVANO010F010.ButtonText & Me.lbl171ZALVANO010F010.Text)
            End If

            '入力項目の整合性チェック
            '①　貸出日付(dte167ZALVANO010F010)が返却予定日(dte179ZALVANO010F010)の過去日付であればエラー
            If Not (String.IsNullOrEmpty(Me.dte167ZALVANO010F010.Text) OrElse String.IsNullOrEmpty(Me.dte179ZALVANO010F010.Text)) Then
                ' The comparison is strict. A return date one day before the issue date raises
                ' E0031, while the same day passes. The check is skipped when either date is
                ' empty.
                If Me.dte167ZALVANO010F010.DateValue > CDate(Me.dte179ZALVANO010F010.Text) Then

                    Me.addErrList("E0031", Me.dte179ZALVANO010F010.Name, _
                               Me.lbl178ZALVANO010F010.Text, Me.lbl178ZALVANO010F010.Text, Me.lbl166ZALVANO010F010.Text & "より過去")
                End If
            End If

            'チェックエラー判定 エラーがあった場合エラーフォームへ遷移
            If Me.getErrCount > 0 Then
                ' Errors collected above are shown through nextErrForm, and False stops the caller
                ' before any update.
                Me.nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Function


    '--------------------------------------------------------------------------------
    ' Name   : chkUpdateLendPrepare()
    ' 処理概略:（貸出）貸出準備更新処理時に入力チェック処理を行う
    ' 返り値 ： Boolean  True:チェックOK     false:チェックNG
    ' 機能説明（写）：新規登録前にチェック処理を行う
    ' メモ   :
    '--------------------------------------------------------------------------------
    Private Function chkUpdateLendPrepare() As Boolean

        ' The log entry takes the method name by reflection instead of a literal.
        Me.log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "（貸出）貸出準備入力チェック処理")

        Try

            '  入力チェック処理
            '① 入力項目が必須チェック(実施済み)
            '必須項目に抜けがある場合、エラーメッセージを表示

            ' チェック解除
            If Not Me.ValidateChildren(Windows.Forms.ValidationConstraints.Visible) Then
                ' Lend preparation runs the same checks as a lend, except that the location, issue
                ' date and cmb172ZALVANO010F010 requirement checks are not made here.
                Return False
            End If

            '一覧選択チェック(共通部品)
            If Me.chkSelected(Me.dgv162ZALVANO010F010, C_COL_LEND_SELECTED) = False Then
                Me.addErrList("E0005", Me.dgv162ZALVANO010F010.Name, "一覧")
            End If

            '入力項目の整合性チェック
            '①　貸出日付(dte167ZALVANO010F010)が返却予定日(dte179ZALVANO010F010)の過去日付であればエラー
            If Not (String.IsNullOrEmpty(Me.dte167ZALVANO010F010.Text) OrElse String.IsNullOrEmpty(Me.dte179ZALVANO010F010.Text)) Then
                ' Issue dates later than the return date are rejected. Equal dates pass, and the
                ' check is skipped if either field is empty.
                If Me.dte167ZALVANO010F010.DateValue > CDate(Me.dte179ZALVANO010F010.Text) Then

                    Me.addErrList("E0031", Me.dte179ZALVANO010F010.Name, _
                               Me.lbl178ZALVANO010F010.Text, Me.lbl178ZALVANO010F010.Text, Me.lbl166ZALVANO010F010.Text & "より過去")
                End If
            End If

            'チェックエラー判定 エラーがあった場合エラーフォームへ遷移
            If Me.getErrCount > 0 Then
                ' Any collected error opens the error form and returns False, so exeLendPrepare
                ' exits before addLendPrepare.
                Me.nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception

            Throw
        Finally

        End Try

    End Function

End Class
