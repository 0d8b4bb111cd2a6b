' Handles the control events of a form's lend-update area and its inspect-search area. For the
' borrower and taker, the department combo's Validated handler acts only when the department text
' differs from a stored value, and it reloads the staff code and name through a shared field. A
' bind flag stops the taker code's change handler from acting on that reload. The print and
' preview buttons gather the checked, already-updated grid rows into key records for a slip
' printer, or run a list report or list print chosen by a radio button, or do both. The inspect
' handlers reapply the input mask when the search type changes, open the search and sort forms,
' and select, prune or clear the inspect table, then refresh the counts and styles. Each handler
' routes exceptions to ErrorProc, and most of them restore the default cursor in Finally.
Option Strict Off
Option Explicit On

Imports BRIVIVEL
Imports TELREMEX

Partial Public Class ZALVANO010F010

    Inherits ZALVANO000F010

#Region "貸出部品イベント"


    ''' <summary>
    ''' Runs after the borrower department combo validates. If the text still equals
    ''' pstrBorrowerDiv_CD_LendUpdate, it returns at once. Otherwise the current borrower code and
    ''' name go into shared fields, setBorrower_Cd_LendUpdate runs with the bind flag raised, and
    ''' whatever those fields hold afterwards is written back into cmb404 and txt405.
    ''' </summary>
    Private Sub cmb407ZALVANO010F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb407ZALVANO010F010.Validated

        log(clsSysMst.logLevel.DBG, "cmb407ZALVANO010F010_Validated", "（貸出更新）借用者部門コード検証後イベント")

        Try

            ' An unchanged department means nothing else runs, so the borrower code and name
            ' already shown stay exactly as they were.
            If cmb407ZALVANO010F010.Text = pstrBorrowerDiv_CD_LendUpdate Then
                Exit Sub
            End If

            ' The current code and name are copied out before the refresh so that
            ' setBorrower_Cd_LendUpdate works from the on-screen values. The controls then show
            ' those fields' contents after the call.
            pstrStaff_Borrower_Cd_LendUpdate = cmb404ZALVANO010F010.Text
            pstrStaff_Borrower_Nm_LendUpdate = txt405ZALVANO010F010.Text

            ' The flag stays True only while the code and name controls are rewritten, and it is
            ' cleared right after.
            pbStaff_Borrower_LendUpdate_Bind = True
            Call setBorrower_Cd_LendUpdate()
            cmb404ZALVANO010F010.Text = pstrStaff_Borrower_Cd_LendUpdate
            txt405ZALVANO010F010.Text = pstrStaff_Borrower_Nm_LendUpdate
            pbStaff_Borrower_LendUpdate_Bind = False

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Clearing the flag again in Finally means an exception in setBorrower_Cd_LendUpdate
            ' cannot leave it set.
            pbStaff_Borrower_LendUpdate_Bind = False
        End Try

    End Sub

    ''' <summary>
    ''' Fills in the taker department from the chosen taker code. The code is found by STAFF_CD in
    ''' the staff table, that row's STAFFDIV_CD is then found in the division table, and the
    ''' division value is shown in cmb418. For example, code "A01" matches staff row 3 with
    ''' STAFFDIV_CD "D2", "D2" matches division row 0, and cmb418.Text becomes "D2".
    ''' </summary>
    Private Sub cmb415ZALVANO010F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb415ZALVANO010F010.SelectedIndexChanged
        Dim intRtn As Integer

        ' Both branches log at DBG level, whether or not the combo can take focus, so user
        ' changes and changes made from code log alike.
        If cmb415ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "cmb415ZALVANO010F010_SelectedIndexChanged", "（貸出更新）帯出者コード変更イベント")
        Else
            log(clsSysMst.logLevel.DBG, "cmb415ZALVANO010F010_SelectedIndexChanged", "（貸出更新）帯出者コード変更イベント")
        End If


        Try

            ' When the division table is missing or empty, no lookup is made and cmb418 keeps its
            ' text.
            If pdtStaffDiv_Taker_LendUpdate Is Nothing OrElse pdtStaffDiv_Taker_LendUpdate.Rows.Count <= 0 Then
                Exit Sub
            End If

            ' While cmb418_Validated rewrites cmb415 with the flag raised, this returns. Without
            ' it, a code set by that refresh would overwrite the department the user just chose.
            If pbStaff_Taker_LendUpdate_Bind Then
                Exit Sub
            End If

            ' getIndexFromDataTable gives -1 for no match, and every step after this is skipped in
            ' that case. So an unknown code, or a staff division absent from the division table,
            ' leaves cmb418 unchanged.
            intRtn = cliCom.getIndexFromDataTable(pdtStaff_Taker_LendUpdate,
                                           "STAFF_CD", cmb415ZALVANO010F010.Text)
            If intRtn > -1 Then

                intRtn = cliCom.getIndexFromDataTable(pdtStaffDiv_Taker_LendUpdate,
                                               "STAFFDIV_CD", pdtStaff_Taker_LendUpdate.Rows(intRtn)("STAFFDIV_CD").ToString)

                If intRtn > -1 Then
                    cmb418ZALVANO010F010.Text = pdtStaffDiv_Taker_LendUpdate.Rows(intRtn)("STAFFDIV_CD").ToString
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the department text at focus entry so that cmb418_Validated can tell whether the user
    ''' changed it.
    ''' </summary>
    Private Sub cmb418ZALVANO010F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb418ZALVANO010F010.Enter

        log(clsSysMst.logLevel.DBG, "cmb418ZALVANO010F010_Enter", "（貸出更新）帯出者部門コードENTER時イベント")

        Try
            pstrTakerDiv_CD_LendUpdate = cmb418ZALVANO010F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the borrower handler for the taker. If the department differs from the text kept on
    ''' Enter, the taker code and name go into shared fields, setTaker_Cd_LendUpdate runs, and the
    ''' fields' values are put back into cmb415 and txt416.
    ''' </summary>
    Private Sub cmb418ZALVANO010F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb418ZALVANO010F010.Validated

        log(clsSysMst.logLevel.DBG, "cmb418ZALVANO010F010_Validated", "（貸出更新）帯出者部門コード検証後イベント")

        Try

            If cmb418ZALVANO010F010.Text = pstrTakerDiv_CD_LendUpdate Then
                Exit Sub
            End If

            pstrStaff_Taker_Cd_LendUpdate = cmb415ZALVANO010F010.Text
            pstrStaff_Taker_Nm_LendUpdate = txt416ZALVANO010F010.Text

            ' With the flag True, cmb415's SelectedIndexChanged exits at once. So setting
            ' cmb415.Text below does not push a department back into cmb418.
            pbStaff_Taker_LendUpdate_Bind = True
            Call setTaker_Cd_LendUpdate()

            cmb415ZALVANO010F010.Text = pstrStaff_Taker_Cd_LendUpdate
            txt416ZALVANO010F010.Text = pstrStaff_Taker_Nm_LendUpdate
            pbStaff_Taker_LendUpdate_Bind = False

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The Finally reset guarantees the flag is cleared even when setTaker_Cd_LendUpdate
            ' throws.
            pbStaff_Taker_LendUpdate_Bind = False
        End Try

    End Sub

    ''' <summary>
    ''' Opens the staff picker and passes it cmb423 and lbl424 by name as its targets, along with
    ''' eIns mode and cmb423's DoctorFlg. The wait cursor lasts only while dspStaffForm runs.
    ''' </summary>
    Private Sub btn422ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn422ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn422ZALVANO010F010_Click", "（貸出更新）貸出取扱者ボタンクリックイベント")

        Try

            Me.Cursor = Cursors.WaitCursor

            cliStaff.dspStaffForm(
                Me, cmb423ZALVANO010F010.Name, lbl424ZALVANO010F010.Name,
                BRIVIVEL.clsStaff.Enum_DspMode.eIns, cmb423ZALVANO010F010.DoctorFlg)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Delegates the clearing of the lend-update inputs to clearLendUpdate, and any failure goes to
    ''' ErrorProc.
    ''' </summary>
    Private Sub btn425ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn425ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn425ZALVANO010F010_Click", "（貸出更新）貸出情報クリア(M)ボタンクリックイベント")

        Try
            Call clearLendUpdate()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Runs exeLendUpdate under a wait cursor. The Finally restores the default cursor whether the
    ''' update succeeds or throws.
    ''' </summary>
    Private Sub btn426ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn426ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn426ZALVANO010F010_Click", "（貸出更新）貸出更新ボタンクリック")

        Try
            Me.Cursor = Cursors.WaitCursor

            Call exeLendUpdate()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Previews lend slips for the checked rows. When chkPrintData rejects the grid, the handler
    ''' returns before the cursor changes or the printer form is built.
    ''' </summary>
    Private Sub btn430ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn430ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn430ZALVANO010F010_Click", "（貸出更新）貸出伝票プレビューイベント")

        Try

            If Not chkPrintData(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED, False) Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The printer form takes rdo446's state and is disposed when the Using block ends,
            ' even if building the list throws.
            Using frmBRIVIVEL080E010 As New BRIVIVEL080E010(Me, rdo446ZALVANO010F010.Checked)

                Dim lstdatBRIVIVEL080E010 As New List(Of datBRIVIVEL080E010)
                For Each dgvr As DataGridViewRow In dgv397ZALVANO010F010.Rows
                    ' A row is included only if its selected cell, as a string, equals CheckOn and
                    ' its UPDATED value equals Updated. Checked rows that are not yet updated are
                    ' skipped.
                    If dgvr.Cells(C_COL_LENDUPDATE_SELECTED).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso
                       getRowData(dgvr, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) Then

                        ' The key fields come from the bound DataRow. Each numeric column goes
                        ' through ToString and then CInt, so a non-numeric value throws and is
                        ' passed to ErrorProc before anything is printed.
                        Dim dr As DataRow = CType(dgvr.DataBoundItem, DataRowView).Row

                        lstdatBRIVIVEL080E010.Add(New datBRIVIVEL080E010(
                            dr("PATIENT_NO").ToString,
                            CInt(dr("HSP_HISTORY_NO").ToString),
                            CInt(dr("CH_NO").ToString),
                            dr("LENDITEM_CD").ToString,
                            CInt(dr("LENDSERIAL_NO").ToString)
                        ))

                    End If
                Next
                ' In the preview handler the first flag is False. The print handler passes True
                ' with the same list, and the both-print handler also passes False as the third
                ' argument.
                frmBRIVIVEL080E010.exePrint_KashidashiHyo(lstdatBRIVIVEL080E010, False, True)

            End Using

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same selection and row collection as the preview handler, but passes True as the
    ''' first flag to exePrint_KashidashiHyo.
    ''' </summary>
    Private Sub btn431ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn431ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn431ZALVANO010F010_Click", "（貸出更新）貸出伝票印刷イベント")

        Try
            If Not chkPrintData(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED, False) Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Using frmBRIVIVEL080E010 As New BRIVIVEL080E010(Me, rdo446ZALVANO010F010.Checked)
                Dim lstdatBRIVIVEL080E010 As New List(Of datBRIVIVEL080E010)
                For Each dgvr As DataGridViewRow In dgv397ZALVANO010F010.Rows
                    If dgvr.Cells(C_COL_LENDUPDATE_SELECTED).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso
                       getRowData(dgvr, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) Then

                        Dim dr As DataRow = CType(dgvr.DataBoundItem, DataRowView).Row

                        lstdatBRIVIVEL080E010.Add(New datBRIVIVEL080E010(
                            dr("PATIENT_NO").ToString,
                            CInt(dr("HSP_HISTORY_NO").ToString),
                            CInt(dr("CH_NO").ToString),
                            dr("LENDITEM_CD").ToString,
                            CInt(dr("LENDSERIAL_NO").ToString)
                        ))

                    End If
                Next
                frmBRIVIVEL080E010.exePrint_KashidashiHyo(lstdatBRIVIVEL080E010, True, True)

            End Using

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Opens BRIVIVEL050F010 through nextForm in eRegister_Rent mode with the argument 5, under a
    ''' wait cursor.
    ''' </summary>
    Private Sub btn437ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn437ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn437ZALVANO010F010_Click", "（貸出更新）頭書き画面起動イベント")

        Try

            Me.Cursor = Cursors.WaitCursor
            Call nextForm(New BRIVIVEL050F010(BRIVIVEL050F010.Enum_ExeMode.eRegister_Rent, 5))

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Previews the lend-update list. False is the first argument for preview, and the print
    ''' handler passes True; rdo446's state and eNone are passed in both cases.
    ''' </summary>
    Private Sub btn438ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn438ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn438ZALVANO010F010_Click", "（貸出更新）貸出更新一覧プレビューイベント")

        Try

            If Not chkPrintData(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED, False) Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' rdo435 chooses between the ZALVANO010R020 report and the ZALVANO010E020 print for the loan
            ' list.
            If rdo435ZALVANO010F010.Checked Then

                Using frmZALVANO010R020 As New ZALVANO010R020(Me)

                    Call frmZALVANO010R020.exeReport(False, rdo446ZALVANO010F010.Checked, "ZALVANO010R020", False,
                                                 Enum_ExecStatusLend.eNone)
                End Using

            Else

                Using frmZALVANO010E020 As New ZALVANO010E020(Me)

                    Call frmZALVANO010E020.exePrint(False, rdo446ZALVANO010F010.Checked, "ZALVANO010E020", False,
                                                Enum_ExecStatusLend.eNone)
                End Using

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints the lend-update list in the same way as the preview, with True as the first argument
    ''' to exeReport or exePrint.
    ''' </summary>
    Private Sub btn439ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn439ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn439ZALVANO010F010_Click", "（貸出更新）貸出更新一覧印刷イベント")

        Try

            If Not chkPrintData(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED, False) Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            If rdo435ZALVANO010F010.Checked Then

                Using frmZALVANO010R020 As New ZALVANO010R020(Me)

                    Call frmZALVANO010R020.exeReport(True, rdo446ZALVANO010F010.Checked, "ZALVANO010R020", False,
                                                 Enum_ExecStatusLend.eNone)
                End Using

            Else

                Using frmZALVANO010E020 As New ZALVANO010E020(Me)

                    Call frmZALVANO010E020.exePrint(True, rdo446ZALVANO010F010.Checked, "ZALVANO010E020", False,
                                                Enum_ExecStatusLend.eNone)
                End Using

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints the lend slips and then the list in one click. chkPrintData is checked only once,
    ''' before both steps.
    ''' </summary>
    Private Sub btn443ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn443ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn443ZALVANO010F010_Click", "（貸出更新）両方印刷イベント")

        Try

            If Not chkPrintData(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED, False) Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Using frmBRIVIVEL080E010 As New BRIVIVEL080E010(Me, rdo446ZALVANO010F010.Checked)
                Dim lstdatBRIVIVEL080E010 As New List(Of datBRIVIVEL080E010)
                For Each dgvr As DataGridViewRow In dgv397ZALVANO010F010.Rows
                    If dgvr.Cells(C_COL_LENDUPDATE_SELECTED).Value.ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) AndAlso
                       getRowData(dgvr, "UPDATED").ToString = CStr(Enum_UpdateFlag.Updated) Then

                        Dim dr As DataRow = CType(dgvr.DataBoundItem, DataRowView).Row

                        lstdatBRIVIVEL080E010.Add(New datBRIVIVEL080E010(
                            dr("PATIENT_NO").ToString,
                            CInt(dr("HSP_HISTORY_NO").ToString),
                            CInt(dr("CH_NO").ToString),
                            dr("LENDITEM_CD").ToString,
                            CInt(dr("LENDSERIAL_NO").ToString)
                        ))

                    End If
                Next
                ' Unlike the preview and slip-print handlers, this call passes False as the third
                ' argument, followed by the list print below.
                frmBRIVIVEL080E010.exePrint_KashidashiHyo(lstdatBRIVIVEL080E010, True, False)

            End Using

            ' The list step starts only after the slip form has been disposed. An exception during
            ' slip printing skips it, because the exception goes straight to ErrorProc.
            If rdo435ZALVANO010F010.Checked Then

                Using frmZALVANO010R020 As New ZALVANO010R020(Me)

                    Call frmZALVANO010R020.exeReport(True, rdo446ZALVANO010F010.Checked, "ZALVANO010R020", False,
                                                 Enum_ExecStatusLend.eNone)
                End Using

            Else

                Using frmZALVANO010E020 As New ZALVANO010E020(Me)

                    Call frmZALVANO010E020.exePrint(True, rdo446ZALVANO010F010.Checked, "ZALVANO010E020", False,
                                                Enum_ExecStatusLend.eNone)
                End Using

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "監査部品イベント"


    ''' <summary>
    ''' Each of the four search-type radios calls setMaskMode_Inspect. A CheckedChanged event fires
    ''' for the radio being unchecked as well as for the one being checked, so the mask can be
    ''' applied twice in one switch. Logging happens only when the radio can take focus.
    ''' </summary>
    Private Sub rdo457ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo457ZALVANO010F010.CheckedChanged

        If rdo457ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo457ZALVANO010F010_CheckedChanged", "（監査）患者番号チェックボックス状態変更イベント")
        End If

        Try

            Call setMaskMode_Inspect()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same as rdo457: reapplies the inspect input mask whenever this radio's state changes.
    ''' </summary>
    Private Sub rdo458ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo458ZALVANO010F010.CheckedChanged

        If rdo458ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo458ZALVANO010F010_CheckedChanged", "（監査）病歴番号チェックボックス状態変更イベント")
        End If

        Try

            Call setMaskMode_Inspect()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same as rdo457: reapplies the inspect input mask whenever this radio's state changes.
    ''' </summary>
    Private Sub rdo459ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo459ZALVANO010F010.CheckedChanged

        If rdo459ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo459ZALVANO010F010_CheckedChanged", "（監査）患者番号＋入番チェックボックス状態変更イベント")
        End If

        Try

            Call setMaskMode_Inspect()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same as rdo457: reapplies the inspect input mask whenever this radio's state changes.
    ''' </summary>
    Private Sub rdo460ZALVANO010F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo460ZALVANO010F010.CheckedChanged

        If rdo460ZALVANO010F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo460ZALVANO010F010_CheckedChanged", "（監査）バーコードチェックボックス状態変更イベント")
        End If

        Try

            Call setMaskMode_Inspect()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the condition search form, passing pLendUnit after resetting it to Nothing, so any
    ''' value left from an earlier search is not passed on.
    ''' </summary>
    Private Sub btn463ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn463ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn463ZALVANO010F010_Click", "（監査）条件検索ボタンクリックイベント")

        Try

            Me.Cursor = Cursors.WaitCursor

            pLendUnit = Nothing
            ' The form is kept in frmZALVANO020F020 and opened in inspect mode.
            frmZALVANO020F020 = New ZALVANO020F020(ZALVANO020F020.Enum_SrchExeMode.eInspect, pLendUnit)
            Call nextForm(frmZALVANO020F020)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Marks every editable row of the inspect grid by writing -1 into its selected cell. Read-only
    ''' cells keep their value. The counts and control styles are then refreshed so they match the
    ''' new selection.
    ''' </summary>
    Private Sub btn465ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn465ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn465ZALVANO010F010_Click", "（監査）全選択ボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            For Each dgvr As DataGridViewRow In dgv474ZALVANO010F010.Rows

                If Not dgvr.Cells(C_COL_INSPECT_SELECTED).ReadOnly Then
                    dgvr.Cells(C_COL_INSPECT_SELECTED).Value = -1
                End If
            Next
            ' Refreshes the two count labels from the selected column after the bulk change, and
            ' then setControlStyleInspect updates the control styles.
            Call updDisplayCount(C_COL_INSPECT_SELECTED,
                                 dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)
            Call setControlStyleInspect()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors select-all by writing 0 into every editable selected cell. Read-only cells are left
    ''' as they are, and the counts and styles are refreshed in the same order.
    ''' </summary>
    Private Sub btn466ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn466ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn466ZALVANO010F010_Click", "（監査）全解除ボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            For Each dgvr As DataGridViewRow In dgv474ZALVANO010F010.Rows

                If Not dgvr.Cells(C_COL_INSPECT_SELECTED).ReadOnly Then
                    dgvr.Cells(C_COL_INSPECT_SELECTED).Value = 0
                End If
            Next
            Call updDisplayCount(C_COL_INSPECT_SELECTED,
                                 dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)
            Call setControlStyleInspect()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Opens the sort form on the inspect grid through nextForm and passes the shared cliGridSort.
    ''' </summary>
    Private Sub btn467ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn467ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn467ZALVANO010F010_Click", "（監査）並べ替えボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            Call nextForm(New BRIVIVEL020F010(dgv474ZALVANO010F010, cliGridSort))

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Removes the unselected rows from pdtInspect through delUnSelectRow and rebinds the grid to
    ''' the returned table. It then reapplies the default sort, the grid style, the counts and the
    ''' control styles, in that order.
    ''' </summary>
    Private Sub btn468ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn468ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn468ZALVANO010F010_Click", "（監査）選択外クリアボタンクリック")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' With no table loaded there is nothing to prune, and the Finally still restores the
            ' cursor.
            If pdtInspect Is Nothing Then
                Exit Sub
            End If

            ' The table that delUnSelectRow returns replaces pdtInspect, so later handlers work on
            ' the pruned table.
            pdtInspect = delUnSelectRow(pdtInspect)
            dgv474ZALVANO010F010.DataSource = pdtInspect

            Call DefaultSort(dgv474ZALVANO010F010)
            Call setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)
            Call updDisplayCount(C_COL_INSPECT_SELECTED,
                                 dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)
            Call setControlStyleInspect()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Empties the inspect table in place and rebinds the grid. It reapplies the styles and counts,
    ''' moves the caret to the start of the search mask, and resets piSearch_Seq_Inspect. This
    ''' handler does not change the cursor.
    ''' </summary>
    Private Sub btn469ZALVANO010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn469ZALVANO010F010.Click

        log(clsSysMst.logLevel.DBG, "btn469ZALVANO010F010_Click", "（監査）全クリアボタンクリック")

        Try

            If pdtInspect Is Nothing Then
                Exit Sub
            End If
            ' The rows are removed from the existing table instead of a new table being made, so
            ' pdtInspect keeps its columns for the next search.
            pdtInspect.Rows.Clear()
            dgv474ZALVANO010F010.DataSource = pdtInspect

            Call setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)
            Call updDisplayCount(C_COL_INSPECT_SELECTED,
                                 dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)

            Call setControlStyleInspect()

            ' Focus goes back to the search mask with the caret at position 0, ready for the next
            ' entry.
            msk461ZALVANO010F010.Focus()
            msk461ZALVANO010F010.Select(0, 0)
            ' piSearch_Seq_Inspect returns to 0 together with the emptied table.
            piSearch_Seq_Inspect = 0

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

End Class
