' Records the return of lent items for the rows selected in one grid, and runs the search, input
' checks and control enabling for a second grid, dgv292. updBack checks each selected row against
' the database, writes the return and the item's new management status inside one transaction, and
' marks each row's UPDATED column with the outcome. srcUpdateInfo first calls chkSearchUpdate,
' then fetches rows with GetUpdate, merges them into the shared pdtUpdate table, binds that table
' to dgv292, and calls setControlStyleUpdate to enable or disable controls from the grid contents.
' setMaskMode_Update sets the input mask that chkSearchUpdate later reads, and it shows num279
' only in one mode. getKonzaiUpdate and getUnitUpdate both turn the five item checkboxes into the
' same flag array.
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "貸出更新イベント"
    ''' <summary>
    ''' （返却）更新処理
    ''' </summary>
    Private Function updBack() As Boolean
        ' Records returns for every grid row whose SELECTED column holds CStr(CInt(True)), which
        ' is "-1" in VB. Each row is checked and written inside a single transaction opened first.
        ' A row that fails a check is flagged and skipped, and the rest still run. The function
        ' returns False when a write affects no row or an exception occurs, and True otherwise.
        log(clsSysMst.logLevel.NRM, "updBack", "（返却）更新処理")

        ' iRet holds the affected-row count from each write, and 0 is treated as a failed write.
        Dim iRet As Integer = 0
        Dim al As New ArrayList
        Dim tmp As datLORRIRIA_LENDITM
        Try
            ' This cast sits outside the inner Try, so a DataSource that is not a DataTable throws
            ' before any transaction begins, and the outer Catch rethrows it.
            Dim dt As DataTable = DirectCast(dgv241ZALVANO010F010.DataSource, DataTable)

            ' Using disposes the connection on every exit, including the early Returns inside the
            ' loop and in the Catch blocks.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    ' All selected rows share this one transaction, so the commit after the loop
                    ' saves every successful row at once, or nothing is saved.
                    .ctlTran(clsDB.Enum_TranMode.Begin, False)
                    Try
                        ' Each key column is read through ToString and CInt. A value that is not
                        ' numeric raises InvalidCastException, the generic Catch handles it, and
                        ' the whole run is rolled back.
                        For Each dr As DataRow In dt.Rows
                            '***************************************************************************
                            '選択されている行を更新対象とする
                            '***************************************************************************
                            If dr("SELECTED").ToString = CStr(CInt(True)) Then

                                '***************************************************************************
                                '貸出物管理状況取得
                                '***************************************************************************
                                Dim datMngStatus As datLORRIRIA_LENDITM_MNGSTATUS = cliLORRIRIA_LendItm.getLendItmMngStatus(db, dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString))
                                ' Nothing means no management-status record exists for this
                                ' patient, history number and CH number, so the row is reported
                                ' with E0015 and skipped.
                                If datMngStatus Is Nothing Then
                                    '該当症例がすでに削除されている場合
                                    addZALVANO_ErrList("E0015", _
                                                   dr("PATIENT_NO").ToString, _
                                                   CInt(dr("HSP_HISTORY_NO").ToString), _
                                                   CInt(dr("CH_NO").ToString), _
                                                   CInt(dr("LENDITEM_CD").ToString), {"貸出物情報", Nothing})
                                    ' Setting the flag on the DataRow marks it as changed.
                                    ' AcceptChanges keeps the flag after the commit, and
                                    ' RejectChanges clears it if the run fails.
                                    dr("UPDATED") = Enum_UpdateFlag.UpdatedError
                                    Continue For
                                End If

                                '返却削除日付、時刻を取得
                                Dim tmpLend As datLORRIRIA_LEND = cliLorriria_Lend.getDataFromPrimaryKeyLock(db, dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CInt(dr("LENDITEM_CD").ToString), CInt(dr("LENDSERIAL_NO").ToString))
                                ' The row continues only when the lend record exists and its
                                ' BACK_DT is still empty. A missing record is reported as E0012
                                ' too, and because of AndAlso the ElseIf below is never reached
                                ' with a null tmpLend. The ElseIf then compares ISSUE_DT against
                                ' the date text typed in dte243.
                                If Not (tmpLend IsNot Nothing AndAlso String.IsNullOrEmpty(tmpLend.BACK_DT)) Then
                                    '他ユーザーからすでに返却されている場合
                                    addZALVANO_ErrList("E0012", _
                                                   dr("PATIENT_NO").ToString, _
                                                   CInt(dr("HSP_HISTORY_NO").ToString), _
                                                   CInt(dr("CH_NO").ToString), _
                                                   CInt(dr("LENDITEM_CD").ToString), {C_MSG_BACK, Nothing})
                                    ' AlreadyUpdated marks a row that someone else already
                                    ' returned. Validation failures get UpdatedError instead.
                                    dr("UPDATED") = Enum_UpdateFlag.AlreadyUpdated
                                    Continue For
                                ElseIf tmpLend.ISSUE_DT > dte243ZALVANO010F010.Text Then
                                    '返却日付が払い出し日付より前の日付となっていた場合
                                    addZALVANO_ErrList("E0003", _
                                                   dr("PATIENT_NO").ToString, _
                                                   CInt(dr("HSP_HISTORY_NO").ToString), _
                                                   CInt(dr("CH_NO").ToString), _
                                                   CInt(dr("LENDITEM_CD").ToString), {C_MSG_BACK_DATE_ERR, C_MSG_BACK, Nothing})
                                    dr("UPDATED") = Enum_UpdateFlag.UpdatedError
                                    Continue For
                                End If

                                '返却状態のデフォルトを取得
                                Dim dr2 As DataRow = cliMTM_LendItem_MngStatus.getDefaultDataRowFromFix1(CInt(dr("LENDITEM_CD").ToString), clsConst.Enum_LendStat_Fix1.Returning, pdtMTM_LendItem_MngStatus)
                                ' The RA default is preferred. ST is tried only when the item has
                                ' no RA default. When both are missing, the row fails with E0003
                                ' below.
                                If dr2 Is Nothing Then
                                    '返却がなかったら所内にする
                                    dr2 = cliMTM_LendItem_MngStatus.getDefaultDataRowFromFix1(CInt(dr("LENDITEM_CD").ToString), clsConst.Enum_LendStat_Fix1.Receiving, pdtMTM_LendItem_MngStatus)
                                End If
                                '業務用は所内がないので返却のときは返却エラー
                                If dr2 Is Nothing Then
                                    ' This E0003 uses a different message set than the date check
                                    ' above, so the two failures can be told apart in the error
                                    ' list.
                                    addZALVANO_ErrList("E0003", _
                                                   dr("PATIENT_NO").ToString, _
                                                   CInt(dr("HSP_HISTORY_NO").ToString), _
                                                   CInt(dr("CH_NO").ToString), _
                                                   CInt(dr("LENDITEM_CD").ToString), {C_MSG_MNGSTATUS_BACK_ERR, C_MSG_BACK, Nothing})
                                    ' Skipping this row does not stop the other selected rows.
                                    dr("UPDATED") = Enum_UpdateFlag.UpdatedError
                                    Continue For
                                End If

                                ' The status name is taken before the writes so the grid row can
                                ' show it after the writes without a new search.
                                Dim mstr_mngstatus1_rnm As String = dr2("MNGSTATUS1_RNM").ToString

                                '貸出データセット
                                Dim datLEND As New datLORRIRIA_LEND
                                '患者番号
                                datLEND.PATIENT_NO = dr("PATIENT_NO").ToString
                                '病院履歴番号
                                datLEND.HSP_HISTORY_NO = CInt(dr("HSP_HISTORY_NO").ToString)
                                '診療計画番号
                                datLEND.CH_NO = CInt(dr("CH_NO").ToString)
                                '貸出物コード
                                datLEND.LENDITEM_CD = dr("LENDITEM_CD").ToString
                                '貸出物シリアル番号
                                datLEND.LENDSERIAL_NO = CInt(dr("LENDSERIAL_NO").ToString)
                                '貸出物返却日付
                                datLEND.BACK_DT = dte243ZALVANO010F010.Text
                                '貸出物返却者CD
                                datLEND.BACKCLERK_CD = cmb245ZALVANO010F010.Text
                                '更新ユーザーID
                                datLEND.LASTUPDUSER_CD = _userID

                                '返却データを更新
                                iRet = cliLorriria_Lend.updBack(db, datLEND)
                                ' Zero from updBack means no row was written. Returning here skips
                                ' the commit after the loop, so nothing from this run is saved, including
                                ' returns already written for earlier rows.
                                If iRet = 0 Then
                                    ' statTran is checked first so that a rollback is only sent
                                    ' while a transaction is still open.
                                    If db.statTran() Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                                    End If
                                    ' RejectChanges also clears the UPDATED and status values
                                    ' already set on earlier rows in this run, so the grid matches
                                    ' the rolled-back database.
                                    dt.RejectChanges()

                                    ' On this path nextZALVANO_ErrForm is not called, so row
                                    ' errors collected before this point are not shown here.
                                    Return False
                                End If

                                '貸出物管理状況マスタ更新用データセット
                                Dim datLENDITM_MNGSTATUS_MST As New datLENDITM_MNGSTATUS
                                ' The status record is keyed without LENDSERIAL_NO, so it applies
                                ' to the item as a whole rather than to one serial.
                                datLENDITM_MNGSTATUS_MST.PATIENT_NO = dr("PATIENT_NO").ToString
                                datLENDITM_MNGSTATUS_MST.HSP_HISTORY_NO = CInt(dr("HSP_HISTORY_NO").ToString)
                                datLENDITM_MNGSTATUS_MST.CH_NO = CInt(dr("CH_NO").ToString)
                                datLENDITM_MNGSTATUS_MST.LENDITEM_CD = CInt(dr("LENDITEM_CD").ToString)
                                ' dr2 is the RA default, or else the ST default, that was chosen
                                ' above.
                                datLENDITM_MNGSTATUS_MST.MNGSTATUS_CD = dr2("MNGSTATUS_CD").ToString
                                datLENDITM_MNGSTATUS_MST.LASTUPDUSER_CD = _userID

                                '貸出物管理状況マスタ更新
                                iRet = cliLORRIRIA_LendItm.updLendItmMngStatus(db, datLENDITM_MNGSTATUS_MST)
                                ' A zero count here is handled like the lend write above. The lend
                                ' row already written in this transaction is also undone by the
                                ' rollback.
                                If iRet = 0 Then
                                    If db.statTran() Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                                    End If
                                    dt.RejectChanges()

                                    Return False
                                Else
                                    ' Only a row that passes both writes gets Updated. Its new
                                    ' status code and name are copied in so the grid shows them
                                    ' without a new search.
                                    dr("UPDATED") = Enum_UpdateFlag.Updated
                                    dr("MNGSTATUS_CD") = dr2("MNGSTATUS_CD").ToString
                                    dr("MNGSTATUS1_RNM") = mstr_mngstatus1_rnm
                                End If
                            End If
                        Next
                        ' The commit happens once, after the loop. Rows skipped with errors do not
                        ' block the rows that succeeded.
                        .ctlTran(clsDB.Enum_TranMode.Commit, False)

                        'エラーがあったら顧客毎にエラーリストを出力する
                        If getZALVANO_ErrCount() > 0 Then
                            ' The error list is shown after the commit, so the saved rows stay
                            ' saved whatever the user does with the list.
                            nextZALVANO_ErrForm(True)
                        End If
                        ' AcceptChanges fixes the UPDATED and status columns set in the loop as
                        ' the grid's baseline. On an exception, RejectChanges in the Catch blocks
                        ' reverts them instead, so the grid does not show rolled-back rows as
                        ' updated.
                        dt.AcceptChanges()
                    Catch ex As SqlClient.SqlException
                        ' SQL errors and other exceptions get the same handling: rollback if a
                        ' transaction is open, revert the grid flags, report through ErrorProc,
                        ' then call backZALVANO_Err.
                        If db.statTran() Then
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        dt.RejectChanges()
                        ErrorProc(ex, True)
                        backZALVANO_Err()

                        Return False
                    Catch ex As Exception
                        If db.statTran() Then
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        dt.RejectChanges()
                        ErrorProc(ex, True)
                        backZALVANO_Err()

                        Return False
                    End Try
                End With
            End Using

            ' True is returned even when no row was selected or every selected row was skipped
            ' with an error. Callers must check the UPDATED flags or the error count for details.
            Return True
        Catch ex As Exception
            ' This handler only sees errors raised outside the inner Try, such as the DataSource
            ' cast or opening clsDB.
            Throw
        Finally
            al = Nothing
            tmp = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Each mode clears both inputs so text typed under one mask is not read under another. rdo276
    ''' is the only mode that shows num279. chkSearchUpdate relies on that Visible flag to
    ''' require num279.
    ''' </summary>
    Private Sub setMaskMode_Update()
        ' The log line is written only when rdo274 can take focus, that is, when it is visible and
        ' enabled. A call made while the form is not ready changes the mask without logging.
        If rdo274ZALVANO010F010.CanFocus Then log(clsSysMst.logLevel.NRM, "setMaskMode_Update", "（更新）マスクモード変更処理")

        Try
            ' When no radio button is checked, the inputs keep their current text and mask. rdo274
            ' and rdo276 both use the PID mask and differ only in whether num279 is shown.
            If rdo274ZALVANO010F010.Checked Then
                msk278ZALVANO010F010.Text = Nothing
                num279ZALVANO010F010.Text = Nothing
                msk278ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.PID
                num279ZALVANO010F010.Visible = False
                ' Focus and a caret at position 0 let the user type at once from the start of the
                ' masked field.
                msk278ZALVANO010F010.Focus()
                msk278ZALVANO010F010.Select(0, 0)
            ElseIf rdo275ZALVANO010F010.Checked Then
                msk278ZALVANO010F010.Text = Nothing
                num279ZALVANO010F010.Text = Nothing
                msk278ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.BYOREKI
                num279ZALVANO010F010.Visible = False
                msk278ZALVANO010F010.Focus()
                msk278ZALVANO010F010.Select(0, 0)
            ElseIf rdo276ZALVANO010F010.Checked Then
                msk278ZALVANO010F010.Text = Nothing
                num279ZALVANO010F010.Text = Nothing
                msk278ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.PID
                num279ZALVANO010F010.Visible = True
                msk278ZALVANO010F010.Focus()
                msk278ZALVANO010F010.Select(0, 0)
            ElseIf rdo277ZALVANO010F010.Checked Then
                msk278ZALVANO010F010.Text = Nothing
                num279ZALVANO010F010.Text = Nothing
                msk278ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.BARCODE
                num279ZALVANO010F010.Visible = False
                msk278ZALVANO010F010.Focus()
                msk278ZALVANO010F010.Select(0, 0)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when chkKonzai reports a management-unit mix among the checked items, and True
    ''' otherwise. For example, checking chk261 and chk262 sets the MedicalRecord and Summary slots
    ''' to 1, leaves the other slots at 0, and chkKonzai decides from that array.
    ''' </summary>
    Private Function getKonzaiUpdate() As Boolean
        log(clsSysMst.logLevel.NRM, "getKonzaiUpdate", "（更新）管理単位混在チェック処理")

        Try
            ' The size 5 gives indexes 0 to 5, so every Enum_Lenditem value used here must lie in
            ' that range. The flags must match the ones built in getUnitUpdate.
            Dim arrchkCnt(5) As Integer

            If chk261ZALVANO010F010.Checked Then
                '診療録をチェックした場合
                arrchkCnt(clsConst.Enum_Lenditem.MedicalRecord) = 1
            End If
            If chk262ZALVANO010F010.Checked Then
                'サマリをチェックした場合
                arrchkCnt(clsConst.Enum_Lenditem.Summary) = 1
            End If
            If chk263ZALVANO010F010.Checked Then
                '貸出物３をチェックした場合
                arrchkCnt(clsConst.Enum_Lenditem.LendItem3) = 1
            End If
            If chk264ZALVANO010F010.Checked Then
                '貸出物４をチェックした場合
                arrchkCnt(clsConst.Enum_Lenditem.LendItem4) = 1
            End If
            If chk265ZALVANO010F010.Checked Then
                '貸出物５をチェックした場合
                arrchkCnt(clsConst.Enum_Lenditem.LendItem5) = 1
            End If

            ' A True result from chkKonzai means a mix was found, so the caller gets False.
            If chkKonzai(arrchkCnt) Then
                '管理単位混在エラーが発生した場合
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds the same checkbox flag array as getKonzaiUpdate and returns whatever unit getMaxUnit
    ''' derives from it. If the checkbox-to-slot mapping changes in one method, it must also change
    ''' in the other.
    ''' </summary>
    Private Function getUnitUpdate() As clsConst.Enum_LendUnit
        log(clsSysMst.logLevel.NRM, "getUnitUpdate", "（更新）管理単位取得処理")

        Try
            Dim arrChkCnt(5) As Integer

            If chk261ZALVANO010F010.Checked Then
                '診療録をチェックした場合
                arrChkCnt(clsConst.Enum_Lenditem.MedicalRecord) = 1
            End If
            If chk262ZALVANO010F010.Checked Then
                'サマリをチェックした場合
                arrChkCnt(clsConst.Enum_Lenditem.Summary) = 1
            End If
            If chk263ZALVANO010F010.Checked Then
                '貸出物３をチェックした場合
                arrChkCnt(clsConst.Enum_Lenditem.LendItem3) = 1
            End If
            If chk264ZALVANO010F010.Checked Then
                '貸出物４をチェックした場合
                arrChkCnt(clsConst.Enum_Lenditem.LendItem4) = 1
            End If
            If chk265ZALVANO010F010.Checked Then
                '貸出物５をチェックした場合
                arrChkCnt(clsConst.Enum_Lenditem.LendItem5) = 1
            End If

            Return getMaxUnit(arrChkCnt)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sets control enabling from three states: the grid is empty, the grid has rows that
    ''' chkUpdatedOrAlreadyUpdateOrUpdatedError flags, or the grid has rows that it does not flag.
    ''' </summary>
    Private Sub setControlStyleUpdate()
        log(clsSysMst.logLevel.NRM, "setControlStyleUpdate", "（更新）コントロールスタイル設定")

        Try
            ' With no rows, buttons 283 to 287 and btn368 are disabled, the condition inputs are
            ' enabled, and pnl371 and grp378 are disabled.
            If dgv292ZALVANO010F010.Rows IsNot Nothing AndAlso dgv292ZALVANO010F010.Rows.Count > 0 Then
                ' In the flagged state only btn285, btn287, pnl371 and grp378 stay enabled, and
                ' every other listed control is disabled. The unflagged state enables all of those
                ' other controls and disables pnl371 and grp378.
                If chkUpdatedOrAlreadyUpdateOrUpdatedError(dgv292ZALVANO010F010, C_COL_UPDATE_SELECTED) Then
                    btn283ZALVANO010F010.Enabled = False
                    btn284ZALVANO010F010.Enabled = False
                    btn285ZALVANO010F010.Enabled = True
                    btn286ZALVANO010F010.Enabled = False
                    btn287ZALVANO010F010.Enabled = True
                    dte297ZALVANO010F010.Enabled = False
                    nud299ZALVANO010F010.Enabled = False
                    cmb301ZALVANO010F010.Enabled = False
                    cmb304ZALVANO010F010.Enabled = False
                    cmb307ZALVANO010F010.Enabled = False
                    btn309ZALVANO010F010.Enabled = False
                    cmb310ZALVANO010F010.Enabled = False
                    dte315ZALVANO010F010.Enabled = False
                    nud317ZALVANO010F010.Enabled = False
                    cmb318ZALVANO010F010.Enabled = False
                    cmb320ZALVANO010F010.Enabled = False
                    rdo323ZALVANO010F010.Enabled = False
                    rdo324ZALVANO010F010.Enabled = False
                    btn325ZALVANO010F010.Enabled = False
                    cmb326ZALVANO010F010.Enabled = False
                    dte329ZALVANO010F010.Enabled = False
                    dte334ZALVANO010F010.Enabled = False
                    nud336ZALVANO010F010.Enabled = False
                    cmb337ZALVANO010F010.Enabled = False
                    cmb339ZALVANO010F010.Enabled = False
                    dte345ZALVANO010F010.Enabled = False
                    nud347ZALVANO010F010.Enabled = False
                    cmb348ZALVANO010F010.Enabled = False
                    cmb350ZALVANO010F010.Enabled = False
                    dte356ZALVANO010F010.Enabled = False
                    nud358ZALVANO010F010.Enabled = False
                    cmb359ZALVANO010F010.Enabled = False
                    cmb361ZALVANO010F010.Enabled = False
                    btn368ZALVANO010F010.Enabled = False
                    pnl371ZALVANO010F010.Enabled = True
                    grp378ZALVANO010F010.Enabled = True
                Else
                    btn283ZALVANO010F010.Enabled = True
                    btn284ZALVANO010F010.Enabled = True
                    btn285ZALVANO010F010.Enabled = True
                    btn286ZALVANO010F010.Enabled = True
                    btn287ZALVANO010F010.Enabled = True
                    dte297ZALVANO010F010.Enabled = True
                    nud299ZALVANO010F010.Enabled = True
                    cmb301ZALVANO010F010.Enabled = True
                    cmb304ZALVANO010F010.Enabled = True
                    cmb307ZALVANO010F010.Enabled = True
                    btn309ZALVANO010F010.Enabled = True
                    cmb310ZALVANO010F010.Enabled = True
                    dte315ZALVANO010F010.Enabled = True
                    nud317ZALVANO010F010.Enabled = True
                    cmb318ZALVANO010F010.Enabled = True
                    cmb320ZALVANO010F010.Enabled = True
                    rdo323ZALVANO010F010.Enabled = True
                    rdo324ZALVANO010F010.Enabled = True
                    btn325ZALVANO010F010.Enabled = True
                    cmb326ZALVANO010F010.Enabled = True
                    dte329ZALVANO010F010.Enabled = True
                    dte334ZALVANO010F010.Enabled = True
                    nud336ZALVANO010F010.Enabled = True
                    cmb337ZALVANO010F010.Enabled = True
                    cmb339ZALVANO010F010.Enabled = True
                    dte345ZALVANO010F010.Enabled = True
                    nud347ZALVANO010F010.Enabled = True
                    cmb348ZALVANO010F010.Enabled = True
                    cmb350ZALVANO010F010.Enabled = True
                    dte356ZALVANO010F010.Enabled = True
                    nud358ZALVANO010F010.Enabled = True
                    cmb359ZALVANO010F010.Enabled = True
                    cmb361ZALVANO010F010.Enabled = True
                    btn368ZALVANO010F010.Enabled = True
                    pnl371ZALVANO010F010.Enabled = False
                    grp378ZALVANO010F010.Enabled = False
                End If
            Else
                btn283ZALVANO010F010.Enabled = False
                btn284ZALVANO010F010.Enabled = False
                btn285ZALVANO010F010.Enabled = False
                btn286ZALVANO010F010.Enabled = False
                btn287ZALVANO010F010.Enabled = False
                dte297ZALVANO010F010.Enabled = True
                nud299ZALVANO010F010.Enabled = True
                cmb301ZALVANO010F010.Enabled = True
                cmb304ZALVANO010F010.Enabled = True
                cmb307ZALVANO010F010.Enabled = True
                btn309ZALVANO010F010.Enabled = True
                cmb310ZALVANO010F010.Enabled = True
                dte315ZALVANO010F010.Enabled = True
                nud317ZALVANO010F010.Enabled = True
                cmb318ZALVANO010F010.Enabled = True
                cmb320ZALVANO010F010.Enabled = True
                rdo323ZALVANO010F010.Enabled = True
                rdo324ZALVANO010F010.Enabled = True
                btn325ZALVANO010F010.Enabled = True
                cmb326ZALVANO010F010.Enabled = True
                dte329ZALVANO010F010.Enabled = True
                dte334ZALVANO010F010.Enabled = True
                nud336ZALVANO010F010.Enabled = True
                cmb337ZALVANO010F010.Enabled = True
                cmb339ZALVANO010F010.Enabled = True
                dte345ZALVANO010F010.Enabled = True
                nud347ZALVANO010F010.Enabled = True
                cmb348ZALVANO010F010.Enabled = True
                cmb350ZALVANO010F010.Enabled = True
                dte356ZALVANO010F010.Enabled = True
                nud358ZALVANO010F010.Enabled = True
                cmb359ZALVANO010F010.Enabled = True
                cmb361ZALVANO010F010.Enabled = True
                btn368ZALVANO010F010.Enabled = False
                pnl371ZALVANO010F010.Enabled = False
                grp378ZALVANO010F010.Enabled = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The order is check, fetch, limit test, merge, bind, then style. setControlStyleUpdate runs
    ''' last because it reads the rows just bound to dgv292.
    ''' </summary>
    Private Sub srcUpdateInfo()
        log(clsSysMst.logLevel.NRM, "srcUpdateInfo", "（更新）検索起動処理")

        Try
            ' When chkSearchUpdate fails, it has already shown its errors or stopped quietly, so
            ' nothing here changes.
            If Not chkSearchUpdate() Then Exit Sub

            'GetUpdateメソッド発動前にpdtを初期化　ここから
            If pdtUpdate IsNot Nothing Then
                ' The old rows are cleared only when chkUpdated reports true for the grid.
                ' Otherwise the earlier results stay and the new rows are merged in with them.
                If chkUpdated(dgv292ZALVANO010F010, C_COL_UPDATE_SELECTED) Then
                    pdtUpdate.Rows.Clear()
                End If
            End If
            'GetUpdateメソッド発動前にpdtを初期化　ここまで

            Dim dt As DataTable = GetUpdate(clsZALVANO020F020.Enum_SelType.NormalSelect, False)
            ' Nothing from GetUpdate leaves both pdtUpdate and the grid binding as they were,
            ' apart from any clearing done above.
            If dt Is Nothing Then Exit Sub

            ' The limit is read from ENV_00055 and applies only to this fetch, not to the merged
            ' total. For example, with a limit of 500, a fetch of 501 rows is refused, while two
            ' fetches of 300 can merge to 600. The clearing above has already happened by the time
            ' this test runs.
            If dt.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                '検索結果の件数が最大取得数を超える場合
                showMsg("E0017", {"表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", "条件を見直し、再度検索してください。"})

                Exit Sub
            End If

            ' mergeDataTableMngInfo combines the kept rows with the new fetch, and its result
            ' becomes the shared pdtUpdate that is bound to dgv292.
            pdtUpdate = mergeDataTableMngInfo(pdtUpdate, dt)
            dgv292ZALVANO010F010.DataSource = pdtUpdate
            setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)
            ' Refreshes the count labels lbl288 and lbl290 from the rebound grid and its selection
            ' column.
            updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)
            setControlStyleUpdate()

            ' Under rdo276, focus goes back to msk278 so the next value can be typed straight
            ' away.
            If rdo276ZALVANO010F010.Checked Then msk278ZALVANO010F010.Focus()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 検索入力チェック処理
    ''' </summary>
    Private Function chkSearchUpdate() As Boolean
        ' Collects every input error first and shows them together at the end. Returns True only when
        ' none were found.
        log(clsSysMst.logLevel.NRM, "chkSearchUpdate", "（更新）検索入力チェック処理")

        ' ValidateChildren with Visible runs validation only on visible controls. A failure
        ' returns at once, before any list check.
        Try
            '全てのコントロールの入力チェック
            If Not ValidateChildren(ValidationConstraints.Visible) Then Return False

            ' iCnt becomes 1 when none of the five item boxes is checked. The If below treats any
            ' nonzero Integer as True.
            Dim iCnt As Integer = 0

            '＜貸出物なしチェック＞
            If chk261ZALVANO010F010.Checked OrElse chk262ZALVANO010F010.Checked OrElse chk263ZALVANO010F010.Checked OrElse chk264ZALVANO010F010.Checked OrElse chk265ZALVANO010F010.Checked Then iCnt = 0 Else iCnt = 1
            ' The error is tied to chk261's name and text for whichever box is missing, since the
            ' check covers all five boxes together.
            If iCnt Then addErrList("E0014", chk261ZALVANO010F010.Name, chk261ZALVANO010F010.Text, {"貸出物", Nothing})

            '＜入力なしチェック＞'
            If String.IsNullOrEmpty(msk278ZALVANO010F010.Text) Then
                ' Under rdo276 the error is reported with rdo274's label. Under rdo277, empty
                ' input returns False at once unless an error was already collected.
                If rdo274ZALVANO010F010.Checked Then
                    '[条件指定]患者番号が選択されていた場合
                    addErrList("E0016", msk278ZALVANO010F010.Name, rdo274ZALVANO010F010.Text, {rdo274ZALVANO010F010.Text, Nothing})
                ElseIf rdo275ZALVANO010F010.Checked Then
                    '[条件指定]病歴番号が選択されていた場合
                    addErrList("E0016", msk278ZALVANO010F010.Name, rdo275ZALVANO010F010.Text, {rdo275ZALVANO010F010.Text, Nothing})
                ElseIf rdo276ZALVANO010F010.Checked Then
                    '[条件指定]患者番号が選択されていた場合
                    addErrList("E0016", msk278ZALVANO010F010.Name, rdo274ZALVANO010F010.Text, {rdo274ZALVANO010F010.Text, Nothing})
                ElseIf rdo277ZALVANO010F010.Checked Then
                    '入力がない場合はチェックを中断する
                    If getErrCount() = 0 Then Return False
                End If
            End If

            ' num279 is visible only in rdo276 mode, so the entry-number check runs only there.
            If num279ZALVANO010F010.Visible Then
                If String.IsNullOrEmpty(num279ZALVANO010F010.Text) Then
                    '[入番]入力なしチェック
                    addErrList("E0016", num279ZALVANO010F010.Name, "入番", {"入番", Nothing})
                End If
            End If

            ' nextErrForm shows every collected error together, covering the missing-item,
            ' empty-input and entry-number checks.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
