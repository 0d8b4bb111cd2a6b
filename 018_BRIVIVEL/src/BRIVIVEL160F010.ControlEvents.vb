' Event handlers and layout routines for a form that records audit checks against a patient, built
' on BRIVIVEL000F010. Most controls are reached by name through Controls.Find, using the parallel
' name arrays C_GROUP_NM, C_ITEM_NM, C_INSPECT1 to C_INSPECT3, C_INSPECT_LBL1 to C_INSPECT_LBL3,
' C_DOCTOR_BTN, C_DOCTOR and C_DOCTOR_LBL. Position i in each array matches row i of
' pdtMTM_Inspect. setControlsStyle walks those rows and asks chkVisible whether each control
' should be shown; it binds visible combos to copies of pdtInspect and pdtSummaryDoctor, so those
' tables must be loaded before it runs. Button and validation handlers pass their work to form
' routines such as updMainDoctor, setCheckOn, setCopy2, setCopy3 and setInspectData. Each handler
' catches its own exceptions through ErrorProc, while the setup routines rethrow them to their
' caller.
Option Explicit On

Imports TELREMEX

Partial Public Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

#Region "代表より医師取得"
    ''' <summary>
    ''' 代表より医師取得
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn038BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn038BRIVIVEL160F010.Click
        ' The button toggles between two jobs, chosen by its caption. With the caption "代表医師より" it
        ' only loads the representative doctor code into the combo. With any other caption it
        ' saves the combo's doctor through updMainDoctor in one transaction.
        log(clsSysMst.logLevel.DBG, "btn038BRIVIVEL160F010_Click", "代表医師ボタンクリックイベント")

        Try
            'カーソルを待機中にする
            Cursor = Cursors.WaitCursor

            If btn038BRIVIVEL160F010.Text = "代表医師より" Then
                ' Reads row 0 of pdtPatientInfo directly, so in this branch the patient table is
                ' expected to hold at least one row.
                Call cliCom.setComboValue(cmb034BRIVIVEL160F010, CStr(pdtPatientInfo.Rows(0)("DOCTOR_CD")))
            Else
                ' An empty doctor combo stops the save before any connection is opened. The
                ' Finally block still restores the cursor on this Exit Sub.
                If String.IsNullOrEmpty(cmb034BRIVIVEL160F010.Text) Then
                    Call showMsg("E0001")
                    cmb034BRIVIVEL160F010.Focus()
                    Exit Sub
                End If

                Dim intResult As Integer = 0

                ' The Using block disposes the connection on every exit path, including the early
                ' Exit Sub lines inside the result checks.
                Using o_clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                    o_clsDB.ctlTran(clsDB.Enum_TranMode.Begin, False)

                    ' Result codes handled here: 1, 2 and 3 each show E0015 with their own
                    ' not-found text, 9 rolls back with no message, and any other value commits.
                    ' For example, a result of 2 rolls back and reports C_MSG_CH_NOTFOUND.
                    intResult = updMainDoctor(o_clsDB)

                    If intResult = 1 Then
                        'データ存在チェック(データなし)
                        If o_clsDB.statTran = True Then
                            ' The rollback is issued only while statTran reports an open
                            ' transaction, so it is skipped if the transaction has already ended.
                            o_clsDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Call showMsg("E0015", C_MSG_DOCTOR_DIV_NOTFOUND, Nothing)
                        Exit Sub
                    ElseIf intResult = 2 Then
                        'データ存在チェック(データなし)
                        If o_clsDB.statTran = True Then
                            o_clsDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Call showMsg("E0015", C_MSG_CH_NOTFOUND, Nothing)
                        Exit Sub
                    ElseIf intResult = 3 Then
                        'データ存在チェック(データなし)
                        If o_clsDB.statTran = True Then
                            o_clsDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Call showMsg("E0015", C_MSG_HSP_NOTFOUND, Nothing)
                        Exit Sub
                    ElseIf intResult = 9 Then
                        'データ存在チェック(データなし)
                        If o_clsDB.statTran = True Then
                            o_clsDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' Result 9 ends the handler silently after the rollback, leaving the
                        ' caption and the patient row unchanged.
                        Exit Sub
                    Else
                        ' Only the commit path resets the caption to "代表医師より", so the next click
                        ' loads the code instead of saving it.
                        o_clsDB.ctlTran(clsDB.Enum_TranMode.Commit, False)

                        btn038BRIVIVEL160F010.Text = "代表医師より"
                    End If
                End Using
            End If

            'データセット時に変更する
            If Not (pdtPatientInfo Is Nothing) AndAlso pdtPatientInfo.Rows.Count > 0 Then
                ' Both branches that reach this point write the combo text back into the cached
                ' patient row. AcceptChanges then marks the row unchanged, so later change
                ' tracking on pdtPatientInfo does not treat this value as a pending edit.
                pdtPatientInfo.Rows(0)("DOCTOR_CD") = cmb034BRIVIVEL160F010.Text
                pdtPatientInfo.AcceptChanges()
            End If

            cmb034BRIVIVEL160F010.Focus()

        Catch ex As Exception
            'エラー時処理
            ErrorProc(ex, True)

        Finally
            'カーソルを元に戻す
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "コピーボタンクリック"
    ''' <summary>
    ''' コピーボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn037BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn037BRIVIVEL160F010.Click
        ' Fills the author combo with the doctor code held in pstrPrevDoctor. When that value is
        ' empty nothing changes, and focus is not moved.
        log(clsSysMst.logLevel.DBG, "btn037BRIVIVEL160F010_Click", "サマリ作成者コード前回よりコピーイベント")
        Try
            If Not String.IsNullOrEmpty(pstrPrevDoctor) Then
                Call cliCom.setComboValue(cmb034BRIVIVEL160F010, pstrPrevDoctor)

                cmb034BRIVIVEL160F010.Focus()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "監査日イベント"
    ''' <summary>
    ''' 監査日１イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dte040BRIVIVEL160F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dte040BRIVIVEL160F010.Validated
        ' Each time audit date 1 passes validation, setInspect1Combo runs again. The handlers for
        ' dates 2 and 3 below do the same with their own routines.
        log(clsSysMst.logLevel.DBG, "dte040BRIVIVEL160F010_Validated", "監査１日付検証時イベント")
        Try
            Call setInspect1Combo()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 監査日２検証時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dte042BRIVIVEL160F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dte042BRIVIVEL160F010.Validated
        log(clsSysMst.logLevel.DBG, "dte042BRIVIVEL160F010_Validated", "監査２日付検証時イベント")
        Try
            Call setInspect2Combo()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 監査日３検証時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dte044BRIVIVEL160F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dte044BRIVIVEL160F010.Validated
        log(clsSysMst.logLevel.DBG, "dte044BRIVIVEL160F010_Validated", "監査３日付検証時イベント")
        Try
            Call setInspect3Combo()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "完了チェックボックス"
    ''' <summary>
    ''' 完了チェックボックス値変更時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk045BRIVIVEL160F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk045BRIVIVEL160F010.CheckedChanged
        ' The debug log is written only when the checkbox can take focus. The date logic below
        ' runs in every case.
        If chk045BRIVIVEL160F010.CanFocus Then
            log(clsSysMst.logLevel.DBG, "chk045BRIVIVEL160F010_CheckedChanged", "完了チェックボックス変更イベント")
        End If

        Try
            ' Checking the box copies the latest audit date that has a value into the completion
            ' date: date 3 first, then date 2, then date 1. For example, if date 3 is empty and
            ' date 2 is set, date 2 is copied. If all three are empty, the completion date keeps
            ' its current value.
            If chk045BRIVIVEL160F010.Checked Then
                If dte044BRIVIVEL160F010.DateValue <> Nothing Then
                    dte046BRIVIVEL160F010.DateValue = dte044BRIVIVEL160F010.DateValue
                ElseIf dte042BRIVIVEL160F010.DateValue <> Nothing Then
                    dte046BRIVIVEL160F010.DateValue = dte042BRIVIVEL160F010.DateValue
                ElseIf dte040BRIVIVEL160F010.DateValue <> Nothing Then
                    dte046BRIVIVEL160F010.DateValue = dte040BRIVIVEL160F010.DateValue
                End If
            Else
                ' Unchecking always clears the completion date, whatever dates are entered.
                dte046BRIVIVEL160F010.DateValue = Nothing
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "監査者"
    ''' <summary>
    ''' 監査者ボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn047BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn047BRIVIVEL160F010.Click
        log(clsSysMst.logLevel.DBG, "btn047BRIVIVEL160F010_Click", "監査人ボタンクリックイベント")
        Try
            'カーソルを待機中にする
            Cursor = Cursors.WaitCursor

            ' Opens the staff picker in insert mode and gives it the names of the auditor combo
            ' and its label, so the picker can write its result into those controls. The combo's
            ' DoctorFlg is passed through unchanged.
            cliStaff.dspStaffForm(Me, cmb048BRIVIVEL160F010.Name, lbl049BRIVIVEL160F010.Name, clsStaff.Enum_DspMode.eIns, cmb048BRIVIVEL160F010.DoctorFlg)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            'カーソルを元に戻す
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "医師ボタン"
    ''' <summary>
    ''' 医師ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn097BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn097BRIVIVEL160F010.Click, btn108BRIVIVEL160F010.Click, btn119BRIVIVEL160F010.Click, btn130BRIVIVEL160F010.Click, btn141BRIVIVEL160F010.Click, _
                btn152BRIVIVEL160F010.Click, btn163BRIVIVEL160F010.Click, btn174BRIVIVEL160F010.Click, btn185BRIVIVEL160F010.Click, btn196BRIVIVEL160F010.Click, _
                btn207BRIVIVEL160F010.Click, btn218BRIVIVEL160F010.Click, btn229BRIVIVEL160F010.Click, btn240BRIVIVEL160F010.Click, btn251BRIVIVEL160F010.Click, _
                btn262BRIVIVEL160F010.Click, btn273BRIVIVEL160F010.Click, btn284BRIVIVEL160F010.Click, btn295BRIVIVEL160F010.Click, btn306BRIVIVEL160F010.Click, _
                btn355BRIVIVEL160F010.Click, btn366BRIVIVEL160F010.Click, btn377BRIVIVEL160F010.Click, btn388BRIVIVEL160F010.Click, btn399BRIVIVEL160F010.Click, _
                btn410BRIVIVEL160F010.Click, btn421BRIVIVEL160F010.Click, btn432BRIVIVEL160F010.Click, btn443BRIVIVEL160F010.Click, btn454BRIVIVEL160F010.Click, _
                btn465BRIVIVEL160F010.Click, btn476BRIVIVEL160F010.Click, btn487BRIVIVEL160F010.Click, btn498BRIVIVEL160F010.Click, btn509BRIVIVEL160F010.Click, _
                btn520BRIVIVEL160F010.Click, btn531BRIVIVEL160F010.Click, btn542BRIVIVEL160F010.Click, btn553BRIVIVEL160F010.Click, btn564BRIVIVEL160F010.Click
        ' One handler serves all forty doctor buttons. sender is typed as Object, so sender.name
        ' is resolved at run time and gives the name of the button that was clicked.
        log(clsSysMst.logLevel.DBG, sender.name & "_Click", "医師ボタンクリックイベント")
        Try
            'カーソルを待機中にする
            Cursor = Cursors.WaitCursor

            Dim iIdx As Integer = -1

            ' Finds the clicked button's position in C_DOCTOR_BTN. That same position then selects
            ' the matching combo and label names from C_DOCTOR and C_DOCTOR_LBL, because the three
            ' arrays are indexed in parallel.
            For i As Integer = C_DOCTOR_BTN.GetLowerBound(0) To C_DOCTOR_BTN.GetUpperBound(0)
                If C_DOCTOR_BTN(i) = sender.name Then
                    iIdx = i
                    Exit For
                End If
            Next

            Dim oBaseControl() As Control = Controls.Find(C_DOCTOR(iIdx), True)
            ' The picker opens only if a control with the matching combo name exists. Its
            ' DoctorFlg is read from that combo, so the control must be a BT_MultiComboBox.
            If oBaseControl.Length > 0 Then
                cliStaff.dspStaffForm(Me, C_DOCTOR(iIdx), C_DOCTOR_LBL(iIdx), clsStaff.Enum_DspMode.eIns, DirectCast(oBaseControl(0), BT_MultiComboBox).DoctorFlg)
            End If


        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            'カーソルを元に戻す
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "監査チェックジャッジ"
    ''' <summary>
    ''' 監査チェックテキスト変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb091BRIVIVEL160F010_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmb091BRIVIVEL160F010.TextChanged, cmb093BRIVIVEL160F010.TextChanged, cmb095BRIVIVEL160F010.TextChanged, cmb102BRIVIVEL160F010.TextChanged, cmb104BRIVIVEL160F010.TextChanged, _
                cmb106BRIVIVEL160F010.TextChanged, cmb113BRIVIVEL160F010.TextChanged, cmb115BRIVIVEL160F010.TextChanged, cmb117BRIVIVEL160F010.TextChanged, cmb124BRIVIVEL160F010.TextChanged, _
                cmb126BRIVIVEL160F010.TextChanged, cmb128BRIVIVEL160F010.TextChanged, cmb135BRIVIVEL160F010.TextChanged, cmb137BRIVIVEL160F010.TextChanged, cmb139BRIVIVEL160F010.TextChanged, _
                cmb146BRIVIVEL160F010.TextChanged, cmb148BRIVIVEL160F010.TextChanged, cmb150BRIVIVEL160F010.TextChanged, cmb157BRIVIVEL160F010.TextChanged, cmb159BRIVIVEL160F010.TextChanged, _
                cmb161BRIVIVEL160F010.TextChanged, cmb168BRIVIVEL160F010.TextChanged, cmb170BRIVIVEL160F010.TextChanged, cmb172BRIVIVEL160F010.TextChanged, cmb179BRIVIVEL160F010.TextChanged, _
                cmb181BRIVIVEL160F010.TextChanged, cmb183BRIVIVEL160F010.TextChanged, cmb190BRIVIVEL160F010.TextChanged, cmb192BRIVIVEL160F010.TextChanged, cmb194BRIVIVEL160F010.TextChanged, _
                cmb201BRIVIVEL160F010.TextChanged, cmb203BRIVIVEL160F010.TextChanged, cmb205BRIVIVEL160F010.TextChanged, cmb212BRIVIVEL160F010.TextChanged, cmb214BRIVIVEL160F010.TextChanged, _
                cmb216BRIVIVEL160F010.TextChanged, cmb223BRIVIVEL160F010.TextChanged, cmb225BRIVIVEL160F010.TextChanged, cmb227BRIVIVEL160F010.TextChanged, cmb234BRIVIVEL160F010.TextChanged, _
                cmb236BRIVIVEL160F010.TextChanged, cmb238BRIVIVEL160F010.TextChanged, cmb245BRIVIVEL160F010.TextChanged, cmb247BRIVIVEL160F010.TextChanged, cmb249BRIVIVEL160F010.TextChanged, _
                cmb256BRIVIVEL160F010.TextChanged, cmb258BRIVIVEL160F010.TextChanged, cmb260BRIVIVEL160F010.TextChanged, cmb267BRIVIVEL160F010.TextChanged, cmb269BRIVIVEL160F010.TextChanged, _
                cmb271BRIVIVEL160F010.TextChanged, cmb278BRIVIVEL160F010.TextChanged, cmb280BRIVIVEL160F010.TextChanged, cmb282BRIVIVEL160F010.TextChanged, cmb289BRIVIVEL160F010.TextChanged, _
                cmb291BRIVIVEL160F010.TextChanged, cmb293BRIVIVEL160F010.TextChanged, cmb300BRIVIVEL160F010.TextChanged, cmb302BRIVIVEL160F010.TextChanged, cmb304BRIVIVEL160F010.TextChanged, _
                cmb349BRIVIVEL160F010.TextChanged, cmb351BRIVIVEL160F010.TextChanged, cmb353BRIVIVEL160F010.TextChanged, cmb360BRIVIVEL160F010.TextChanged, cmb362BRIVIVEL160F010.TextChanged, _
                cmb364BRIVIVEL160F010.TextChanged, cmb371BRIVIVEL160F010.TextChanged, cmb373BRIVIVEL160F010.TextChanged, cmb375BRIVIVEL160F010.TextChanged, cmb382BRIVIVEL160F010.TextChanged, _
                cmb384BRIVIVEL160F010.TextChanged, cmb386BRIVIVEL160F010.TextChanged, cmb393BRIVIVEL160F010.TextChanged, cmb395BRIVIVEL160F010.TextChanged, cmb397BRIVIVEL160F010.TextChanged, _
                cmb404BRIVIVEL160F010.TextChanged, cmb406BRIVIVEL160F010.TextChanged, cmb408BRIVIVEL160F010.TextChanged, cmb415BRIVIVEL160F010.TextChanged, cmb417BRIVIVEL160F010.TextChanged, _
                cmb419BRIVIVEL160F010.TextChanged, cmb426BRIVIVEL160F010.TextChanged, cmb428BRIVIVEL160F010.TextChanged, cmb430BRIVIVEL160F010.TextChanged, cmb437BRIVIVEL160F010.TextChanged, _
                cmb439BRIVIVEL160F010.TextChanged, cmb441BRIVIVEL160F010.TextChanged, cmb448BRIVIVEL160F010.TextChanged, cmb450BRIVIVEL160F010.TextChanged, cmb452BRIVIVEL160F010.TextChanged, _
                cmb459BRIVIVEL160F010.TextChanged, cmb461BRIVIVEL160F010.TextChanged, cmb463BRIVIVEL160F010.TextChanged, cmb470BRIVIVEL160F010.TextChanged, cmb472BRIVIVEL160F010.TextChanged, _
                cmb474BRIVIVEL160F010.TextChanged, cmb481BRIVIVEL160F010.TextChanged, cmb483BRIVIVEL160F010.TextChanged, cmb485BRIVIVEL160F010.TextChanged, cmb492BRIVIVEL160F010.TextChanged, _
                cmb494BRIVIVEL160F010.TextChanged, cmb496BRIVIVEL160F010.TextChanged, cmb503BRIVIVEL160F010.TextChanged, cmb505BRIVIVEL160F010.TextChanged, cmb507BRIVIVEL160F010.TextChanged, _
                cmb514BRIVIVEL160F010.TextChanged, cmb516BRIVIVEL160F010.TextChanged, cmb518BRIVIVEL160F010.TextChanged, cmb525BRIVIVEL160F010.TextChanged, cmb527BRIVIVEL160F010.TextChanged, _
                cmb529BRIVIVEL160F010.TextChanged, cmb536BRIVIVEL160F010.TextChanged, cmb538BRIVIVEL160F010.TextChanged, cmb540BRIVIVEL160F010.TextChanged, cmb547BRIVIVEL160F010.TextChanged, _
                cmb549BRIVIVEL160F010.TextChanged, cmb551BRIVIVEL160F010.TextChanged, cmb558BRIVIVEL160F010.TextChanged, cmb560BRIVIVEL160F010.TextChanged, cmb562BRIVIVEL160F010.TextChanged
        ' Shared by every audit-check combo. The log line is written only when the combo can take
        ' focus, but the colouring below runs in every case.
        If DirectCast(sender, BT_MultiComboBox).CanFocus Then
            log(clsSysMst.logLevel.DBG, sender.name & "_TextChanged", "監査チェックテキスト変更イベント")
        End If

        Try
            ' LinkControl holds the name of the control whose colour reflects this combo's value.
            ' Nothing happens if no control with that name exists.
            Dim oBaseControl() As Control = Controls.Find(DirectCast(sender, BT_MultiComboBox).LinkControl, True)
            If oBaseControl.Length > 0 Then
                ' Text "0" paints the linked control with C_COLOR_OFF, and any other text paints
                ' it with the inactive colour. For example, "1" gives the inactive colour.
                If DirectCast(sender, BT_MultiComboBox).Text = "0" Then
                    'チェックがOFFの場合は灰色にする
                    oBaseControl(0).BackColor = C_COLOR_OFF
                Else
                    oBaseControl(0).BackColor = clsConst.CST_INACTIVE_BACK_COLOR
                End If

                ' Empty text first gets the inactive colour from the branch above, because "" is
                ' not "0". It then has the linked text cleared and the same colour set again.
                If String.IsNullOrEmpty(DirectCast(sender, BT_MultiComboBox).Text) Then
                    oBaseControl(0).Text = Nothing
                    oBaseControl(0).BackColor = clsConst.CST_INACTIVE_BACK_COLOR
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "チェックボタン押下"
    ''' <summary>
    ''' チェック押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn060BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn060BRIVIVEL160F010.Click
        ' The two ○ buttons, 1_1 and 2_1, both call setCheckOn, so they share the same routine.
        ' The copy buttons below pair up the same way on setCopy2 and setCopy3.
        log(clsSysMst.logLevel.DBG, "btn060BRIVIVEL160F010_Click", "○１＿１ボタンクリックイベント")
        Try
            Call setCheckOn()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' コピー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn062BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn062BRIVIVEL160F010.Click
        log(clsSysMst.logLevel.DBG, "btn062BRIVIVEL160F010_Click", "コピー１＿２ボタンクリックイベント")
        Try
            Call setCopy2()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' コピー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn064BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn064BRIVIVEL160F010.Click
        log(clsSysMst.logLevel.DBG, "btn064BRIVIVEL160F010_Click", "コピー１＿３ボタンクリックイベント")
        Try
            Call setCopy3()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' チェック押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn318BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn318BRIVIVEL160F010.Click
        log(clsSysMst.logLevel.DBG, "btn318BRIVIVEL160F010_Click", "○２＿１ボタンクリックイベント")
        Try
            Call setCheckOn()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' コピー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn320BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn320BRIVIVEL160F010.Click
        log(clsSysMst.logLevel.DBG, "btn320BRIVIVEL160F010_Click", "コピー２＿２ボタンクリックイベント")
        Try
            Call setCopy2()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' コピー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn322BRIVIVEL160F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn322BRIVIVEL160F010.Click
        log(clsSysMst.logLevel.DBG, "btn322BRIVIVEL160F010_Click", "コピー２＿３ボタンクリックイベント")
        Try
            Call setCopy3()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "元に戻す押下処理"
    ''' <summary>
    ''' 元に戻す押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.DBG, "btn004BRIVIVEL000F010_Click", "元に戻すボタンクリックイベント")
        Try
            ' Reloads the audit data through setInspectData, discarding what has been entered on
            ' screen.
            Call setInspectData()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "コントロールセットアップ"
    ''' <summary>
    ''' Lays out the audit grid from the master tables, then locks the form when it is opened in
    ''' read-only mode. Errors are rethrown to the caller rather than shown here.
    ''' </summary>
    Private Sub setControlsStyle()
        log(clsSysMst.logLevel.DBG, "SetControlsStyle", "コントロールスタイル設定処理")

        Try
            ' Tab captions come from pdtMTM_Inspect_Tab by row position. Tabs with no matching row
            ' keep their current caption. For example, with three tab rows and five tabs, tabs 3
            ' and 4 are left as they are.
            For i As Integer = 0 To tab050BRIVIVEL160F010.TabCount - 1
                If pdtMTM_Inspect_Tab IsNot Nothing AndAlso pdtMTM_Inspect_Tab.Rows.Count - 1 >= i Then
                    tab050BRIVIVEL160F010.TabPages(i).Text = pdtMTM_Inspect_Tab.Rows(i)("TAB_NM").ToString
                End If
            Next

            ' The form ends up in Fixed mode. Setting Normal first means the Fixed assignment is a
            ' real change of the property rather than a repeat of the current value.
            tab050BRIVIVEL160F010.SizeMode = TabSizeMode.Normal
            tab050BRIVIVEL160F010.SizeMode = TabSizeMode.Fixed

            Dim oGrpCont() As Control = Nothing
            Dim oGrpContBase() As Control = Nothing
            Dim oInsp1() As Control = Nothing
            Dim oInsp2() As Control = Nothing
            Dim oInsp3() As Control = Nothing
            Dim oLbl1() As Control = Nothing
            Dim oLbl2() As Control = Nothing
            Dim oLbl3() As Control = Nothing
            Dim oDoctorBtn() As Control = Nothing
            Dim oDoctor() As Control = Nothing
            Dim oDoctorLbl() As Control = Nothing

            ' Every index is one row of pdtMTM_Inspect and one slot in each name array. A slot
            ' whose control is not found is skipped, part by part.
            For i As Integer = C_GROUP_NM.GetLowerBound(0) To C_GROUP_NM.GetUpperBound(0)
                oGrpCont = Controls.Find(C_GROUP_NM(i), True)

                If oGrpCont.Length > 0 Then
                    If Not chkVisible(Enum_ControlType.Group_Nm, i) Then
                        ' Row 0 has no underline, so only later hidden groups hide one. Underlines
                        ' sit in shape containers of twenty rows each. For example, i = 25 gives
                        ' Floor(25 / 20) = 1, so the search looks in C_CTL_CONT(1) for the line
                        ' named C_UNDERLINE(24).
                        If i > 0 Then
                            Dim intCntBaseNo As Integer = CInt(Math.Floor(i / 20))
                            oGrpContBase = Controls.Find(C_CTL_CONT(intCntBaseNo), True)
                            If oGrpContBase.Length > 0 Then

                                ' Each member of Shapes is cast to LineShape as the loop runs, so
                                ' the container is expected to hold only line shapes.
                                For Each lineShape As Microsoft.VisualBasic.PowerPacks.LineShape In DirectCast(oGrpContBase(0), Microsoft.VisualBasic.PowerPacks.ShapeContainer).Shapes
                                    If C_UNDERLINE(i - 1) = lineShape.Name Then
                                        lineShape.Visible = False
                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                        oGrpCont(0).Visible = False
                    Else
                        oGrpCont(0).Text = pdtMTM_Inspect.Rows(i)("GRP_NM").ToString
                    End If
                End If

                oGrpCont = Controls.Find(C_ITEM_NM(i), True)
                If oGrpCont.Length > 0 Then
                    ' Hidden item labels are hidden without a caption. Visible ones take ITEM_NM,
                    ' and a NEED_FLG of "-1" turns the label blue to mark the item as required.
                    If Not chkVisible(Enum_ControlType.Item_Nm, i) Then

                        oGrpCont(0).Visible = False
                    Else
                        oGrpCont(0).Text = pdtMTM_Inspect.Rows(i)("ITEM_NM").ToString

                        '必須フラグセット
                        If pdtMTM_Inspect.Rows(i)("NEED_FLG").ToString = "-1" Then
                            oGrpCont(0).ForeColor = Color.Blue
                        End If

                    End If
                End If

                oInsp1 = Controls.Find(C_INSPECT1(i), True)
                oLbl1 = Controls.Find(C_INSPECT_LBL1(i), True)
                oInsp2 = Controls.Find(C_INSPECT2(i), True)
                oLbl2 = Controls.Find(C_INSPECT_LBL2(i), True)
                oInsp3 = Controls.Find(C_INSPECT3(i), True)
                oLbl3 = Controls.Find(C_INSPECT_LBL3(i), True)

                ' The three check combos and their labels are handled only when all six controls
                ' exist. Each one is then shown or hidden by its own chkVisible rule.
                If oInsp1.Length > 0 AndAlso oLbl1.Length > 0 AndAlso oInsp2.Length > 0 AndAlso oLbl2.Length > 0 AndAlso oInsp3.Length > 0 AndAlso oLbl3.Length > 0 Then
                    If Not chkVisible(Enum_ControlType.Inspect1, i) Then
                        oInsp1(0).Visible = False
                        oLbl1(0).Visible = False
                    Else
                        ' Each visible combo is bound to its own copy of pdtInspect, stored per
                        ' row in pdtInspect1, pdtInspect2 or pdtInspect3, so the combos never
                        ' share one DataTable instance.
                        pdtInspect1(i) = pdtInspect.Copy

                        DirectCast(oInsp1(0), BT_MultiComboBox).DataSource = pdtInspect1(i)
                    End If

                    If Not chkVisible(Enum_ControlType.Inspect2, i) Then
                        oInsp2(0).Visible = False
                        oLbl2(0).Visible = False
                    Else
                        pdtInspect2(i) = pdtInspect.Copy

                        DirectCast(oInsp2(0), BT_MultiComboBox).DataSource = pdtInspect2(i)
                    End If

                    If Not chkVisible(Enum_ControlType.Inspect3, i) Then
                        oInsp3(0).Visible = False
                        oLbl3(0).Visible = False
                    Else
                        pdtInspect3(i) = pdtInspect.Copy

                        DirectCast(oInsp3(0), BT_MultiComboBox).DataSource = pdtInspect3(i)

                    End If
                End If


                oDoctorBtn = Controls.Find(C_DOCTOR_BTN(i), True)
                oDoctor = Controls.Find(C_DOCTOR(i), True)
                oDoctorLbl = Controls.Find(C_DOCTOR_LBL(i), True)

                ' The doctor button, combo and label are shown or hidden together. When shown, the
                ' button caption comes from DOCTOR_NM and the combo is bound to a per-row copy of
                ' pdtSummaryDoctor held in pdtDoctor.
                If oDoctorBtn.Length > 0 AndAlso oDoctor.Length > 0 AndAlso oDoctorLbl.Length > 0 Then
                    If Not chkVisible(Enum_ControlType.Doctor_Nm, i) Then
                        oDoctorBtn(0).Visible = False
                        oDoctor(0).Visible = False
                        oDoctorLbl(0).Visible = False
                    Else
                        DirectCast(oDoctorBtn(0), BT_Button).ButtonText = pdtMTM_Inspect.Rows(i)("DOCTOR_NM").ToString
                        pdtDoctor(i) = pdtSummaryDoctor.Copy
                        DirectCast(oDoctor(0), BT_MultiComboBox).DataSource = pdtDoctor(i)
                    End If
                End If

                '更新モードがReadOnlyModeの時
                If peUpdateMode = Enum_UpdateMode.ReadOnlyMode Then
                    ' In read-only mode this disables input on the row's three check combos,
                    ' doctor button and doctor combo. These calls use the found controls directly.
                    DirectCast(oInsp1(0), BT_MultiComboBox).CanInput = False
                    DirectCast(oInsp2(0), BT_MultiComboBox).CanInput = False
                    DirectCast(oInsp3(0), BT_MultiComboBox).CanInput = False
                    DirectCast(oDoctorBtn(0), BT_Button).CanInput = False
                    DirectCast(oDoctor(0), BT_MultiComboBox).CanInput = False
                End If
            Next

            ' In read-only mode the header inputs are disabled, and the restore, copy,
            ' representative-doctor, ○ and row-copy buttons are hidden.
            If peUpdateMode = Enum_UpdateMode.ReadOnlyMode Then
                btn004BRIVIVEL000F010.Visible = False
                cmb019BRIVIVEL160F010.CanInput = False
                cmb024BRIVIVEL160F010.CanInput = False
                cmb029BRIVIVEL160F010.CanInput = False
                cmb034BRIVIVEL160F010.CanInput = False
                btn031BRIVIVEL160F010.CanInput = False
                btn037BRIVIVEL160F010.Visible = False
                btn038BRIVIVEL160F010.Visible = False
                chk036BRIVIVEL160F010.Visible = False
                dte040BRIVIVEL160F010.CanInput = False
                dte042BRIVIVEL160F010.CanInput = False
                dte044BRIVIVEL160F010.CanInput = False
                chk045BRIVIVEL160F010.CanInput = False
                dte046BRIVIVEL160F010.CanInput = False
                btn047BRIVIVEL160F010.CanInput = False
                cmb048BRIVIVEL160F010.CanInput = False
                btn060BRIVIVEL160F010.Visible = False
                btn062BRIVIVEL160F010.Visible = False
                btn064BRIVIVEL160F010.Visible = False
                btn318BRIVIVEL160F010.Visible = False
                btn320BRIVIVEL160F010.Visible = False
                btn322BRIVIVEL160F010.Visible = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "グループデータの表示チェック"
    ''' <summary>
    ''' 監査グループカラムの表示チェック
    ''' </summary>
    ''' <param name="eCT">コントロールグループ</param>
    ''' <param name="iIdx">検索インデックス</param>
    ''' <returns>TRUE:表示,FALSE:非表示</returns>
    ''' <remarks></remarks>
    Private Function chkVisible(ByVal eCT As Enum_ControlType, ByVal iIdx As Integer) As Boolean
        ' Decides whether one part of row iIdx of pdtMTM_Inspect is shown. A missing table or an
        ' index past the last row always gives False.
        log(clsSysMst.logLevel.DBG, "chkVisible", "監査マスタより表示判定処理")

        Try
            If pdtMTM_Inspect Is Nothing OrElse pdtMTM_Inspect.Rows.Count - 1 < iIdx Then Return False

            Select Case eCT
                Case Enum_ControlType.Group_Nm
                    ' A group heading is shown only when GRP_NM has text.
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("GRP_NM").ToString) Then Return False

                    Return True
                Case Enum_ControlType.Item_Nm
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("ITEM_NM").ToString) Then Return False

                    Return True
                Case Enum_ControlType.Inspect1
                    ' The three check columns share one rule. ITEM_NM must have text, and then
                    ' column k is shown when CHKCOUNT is empty, 0, or at least k. For example,
                    ' CHKCOUNT = 2 shows columns 1 and 2 and hides 3, while an empty CHKCOUNT
                    ' shows all three.
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("ITEM_NM").ToString) Then Return False

                    ' CHKCOUNT goes through CInt, so non-numeric text raises an exception, which
                    ' the Catch passes back to the caller. A negative count matches neither test
                    ' and hides the column.
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) OrElse CInt(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) = 0 Then Return True

                    If CInt(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) >= 1 Then Return True

                    Return False
                Case Enum_ControlType.Inspect2
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("ITEM_NM").ToString) Then Return False

                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) OrElse CInt(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) = 0 Then Return True

                    If CInt(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) >= 2 Then Return True

                    Return False
                Case Enum_ControlType.Inspect3
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("ITEM_NM").ToString) Then Return False

                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) OrElse CInt(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) = 0 Then Return True

                    If CInt(pdtMTM_Inspect.Rows(iIdx)("CHKCOUNT").ToString) >= 3 Then Return True

                    Return False
                Case Enum_ControlType.Doctor_Nm
                    ' The doctor controls need both an item name and a doctor caption. An empty
                    ' DOCTOR_NM hides the button even when the item itself is shown.
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("ITEM_NM").ToString) Then Return False
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("DOCTOR_NM").ToString) Then Return False

                    Return True
                ' Doctor_Cd follows the same rule as Doctor_Nm.
                Case Enum_ControlType.Doctor_Cd
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("ITEM_NM").ToString) Then Return False
                    If String.IsNullOrEmpty(pdtMTM_Inspect.Rows(iIdx)("DOCTOR_NM").ToString) Then Return False

                    Return True
                Case Else
                    Return False
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "移動ボタン制御"
    ''' <summary>
    ''' 移動ボタン制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setMoveButton()
        ' Enables the two move buttons from piCurrentIdx and the size of pdatIN_Inspect. btn001 is
        ' turned off at the first record and btn002 at the last record.
        log(clsSysMst.logLevel.DBG, "setMoveButton", "移動ボタン制御処理")

        Try
            ' With no list, or a single record, both buttons are disabled because there is nowhere
            ' to move.
            If pdatIN_Inspect Is Nothing OrElse pdatIN_Inspect.Count = 1 Then
                btn001BRIVIVEL160F010.Enabled = False
                btn002BRIVIVEL160F010.Enabled = False
            Else
                If piCurrentIdx = 0 Then
                    btn001BRIVIVEL160F010.Enabled = False
                    btn002BRIVIVEL160F010.Enabled = True
                Else
                    ' Last-record check: for example, with Count = 5 and piCurrentIdx = 4, btn001
                    ' stays on and btn002 goes off. With an index of 2, both are enabled.
                    If pdatIN_Inspect.Count - 1 = piCurrentIdx Then
                        btn001BRIVIVEL160F010.Enabled = True
                        btn002BRIVIVEL160F010.Enabled = False
                    Else
                        btn001BRIVIVEL160F010.Enabled = True
                        btn002BRIVIVEL160F010.Enabled = True
                    End If
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
