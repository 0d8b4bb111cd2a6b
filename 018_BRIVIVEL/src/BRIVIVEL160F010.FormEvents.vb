' Runs the life cycle of a form that steps through the entries in pdatIN_Inspect one at a time.
' Load creates the helper objects and fetches the combo and master data. It stops with a cancel
' when the input list or a required master result is empty. Shown restores the last used screen
' values and loads entry 0 through setAllData. The previous and next buttons move piCurrentIdx and
' copy PATIENT_NO, HSP_HISTORY_NO and CH_NO into shared fields, and some setAllData failures undo
' the move. FormClosing releases the exclusive hold, disposes every DataTable the form owns and
' passes pRetData back to the owner.
Imports TELREMEX

Partial Public Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

#Region "BRIVIVEL160F010_Load:フォームが開く時のイベント"
    ''' <summary>
    ''' フォームが開く時のイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL160F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every handler in this class logs its own name at NRM level before any other work, so the
        ' log shows the order in which the events fired.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL160F010_Load", "フォームが開く時のイベント")
        ' Every exit from Load on failure follows the same pattern: report the problem, set the
        ' owner's cancel flag, call EndProc and leave the handler. The casts of Me.Owner assume
        ' the owner is a frmBase.
        Try
            '-- インスタンス ---------------------------------------------------------------------------
            pRetData = New List(Of clsOUT_Inspect)
            '***コンボ***
            cliComboCom = New clsComboCom
            '***画像***
            cliBmp = New clsBmp

            ' The helpers are created before any check runs, so each one exists even on an early
            ' exit. FormClosing sets all of them back to Nothing in its Finally block.
            cliMTM_LENDITEM = New clsMTM_LENDITEM
            cliMTM_INSPECT = New clsMTM_INSPECT
            cliLORRIRIA_LendItm = New clsLORRIRIA_LENDITM
            cliStaff = New clsStaff
            cliMain_Doctor = New clsMAIN_DOCTOR
            '***XTM_USER
            cliXTM_User = New clsXTM_USER

            cliLendItem_KeepLct = New clsMTM_LENDITEM_KEEPLCT

            cliMTM_LendItem_KeepLct = New clsMTM_LENDITEM_KEEPLCT

            cliLendItem_MngStatus = New clsMTM_LENDITEM_MNGSTATUS
            cliLendItem_ArgStatus = New clsMTM_LENDITEM_ARG_STATUS

            cliCom = New clsCom

            '-- 引数チェック ---------------------------------------------------------------------------
            If Not pdatIN_Inspect Is Nothing AndAlso _
               0 < pdatIN_Inspect.Count Then
            Else
                ' At least one input entry is required, because Shown reads entry 0 with no
                ' further check and the navigation buttons index into the same list.
                showMsg("E0015", C_MSG_MTM_ARG, Nothing)
                CType(Me.Owner, frmBase).setCancelFlg(True)
                Call EndProc()
                Exit Sub
            End If

            ' These five buttons all show the same Copy image from cliBmp.
            btn037BRIVIVEL160F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Copy)
            btn062BRIVIVEL160F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Copy)
            btn064BRIVIVEL160F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Copy)
            btn320BRIVIVEL160F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Copy)
            btn322BRIVIVEL160F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Copy)


            '-- コンボの取得
            Using dbConn As New clsDB(clsSysMst.ctlConfigData, False)
                ' All five combo lists are read over one clsDB connection. The Using block closes
                ' that connection before binding starts, even if one of the getCombo calls throws.
                pdtRecord_MngStatus = cliComboCom.getCombo(dbConn, clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_1)
                pdtSummary_MngStatus = cliComboCom.getCombo(dbConn, clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_2)
                pdtRecord_Arg_Status = cliComboCom.getCombo(dbConn, clsComboCom.Enum_ComboType.Enum_M_LendItemArgStatus_1)
                pdtSummaryDoctor = cliComboCom.getCombo(dbConn, clsComboCom.Enum_ComboType.Enum_X_StaffXOpk)
                pdtStaff = cliComboCom.getCombo(dbConn, clsComboCom.Enum_ComboType.Enum_X_Staff)
            End Using 'dbConn
            ' The combos are bound only after the connection is closed. The DataTables stay owned
            ' by the form and are disposed in FormClosing.
            cmb019BRIVIVEL160F010.DataSource = pdtRecord_MngStatus
            cmb024BRIVIVEL160F010.DataSource = pdtRecord_Arg_Status
            cmb029BRIVIVEL160F010.DataSource = pdtSummary_MngStatus
            cmb034BRIVIVEL160F010.DataSource = pdtSummaryDoctor
            cmb048BRIVIVEL160F010.DataSource = pdtStaff

            '-- MTM_LENDITEM取得
            parLendItem = cliMTM_LENDITEM.getAll

            '-- マスタデータ検体状態を取得
            pdtLendItem_MngStatus = cliLendItem_MngStatus.getAll
            '-- マスタデータの引数状態を取得(DataTable)
            pdtLendItem_Arg_Status = cliLendItem_ArgStatus.getAll

            '-- 検体部位テーブルを取得
            pdtLendItem_KeepLct = cliLendItem_KeepLct.getAll
            '-- 引数チェック　マスタデータがnullの時にエラーメッセージを表示するように
            If Not parLendItem Is Nothing AndAlso _
               0 < parLendItem.Count Then
            Else
                ' The check tests Count, so an empty parLendItem ends the load the same way a null
                ' one does. Only the message constant differs from the input-list check.
                showMsg("E0015", C_MSG_MTM_LENDITEM, Nothing)
                CType(Me.Owner, frmBase).setCancelFlg(True)
                Call EndProc()
                Exit Sub
            End If
            '-- 実行 ---------------------------------------------------------------------------
            'M_Inspect_Tab
            pdtMTM_Inspect_Tab = getInspect_Tab()

            ' pdtMTM_Inspect is checked by its row count. That count also sets the size of the
            ' four arrays below, so it must not be empty.
            pdtMTM_Inspect = cliMTM_INSPECT.getAll
            '-- 引数チェック
            If Not pdtMTM_Inspect Is Nothing AndAlso _
               0 < pdtMTM_Inspect.Rows.Count Then
            Else
                ' Same abort path as the other checks, with the C_MSG_MTM_INSPECT message.
                showMsg("E0015", C_MSG_MTM_INSPECT, Nothing)
                CType(Me.Owner, frmBase).setCancelFlg(True)
                Call EndProc()
                Exit Sub
            End If
            'AllDataの初期化
            ReDim pdtInspect1(pdtMTM_Inspect.Rows.Count - 1)
            ' pdtInspect1, pdtInspect2, pdtInspect3 and pdtDoctor each get one slot per row of
            ' pdtMTM_Inspect. For example, 12 rows give ReDim(11), which is indices 0 to 11. The
            ' slots start as Nothing, which is why FormClosing checks each slot before it calls
            ' Dispose.
            ReDim pdtInspect2(pdtMTM_Inspect.Rows.Count - 1)
            ReDim pdtInspect3(pdtMTM_Inspect.Rows.Count - 1)
            ReDim pdtDoctor(pdtMTM_Inspect.Rows.Count - 1)

            ' pdtInspect comes from clsConst.getExist and is disposed on closing along with the
            ' other tables.
            pdtInspect = clsConst.getExist
            ' pRetData starts empty for this opening. FormClosing returns OK only when entries
            ' were added to it after this point.
            pRetData.Clear()

            'コントロールの値を設定
            setControlsStyle()

            '-- コンボボックスのドロップダウン幅設定
            cmb019BRIVIVEL160F010.setDropDownWidth()
            ' Each combo on the form gets its drop-down width set once here. A combo added to the
            ' form gets no width setting unless a line is added to this list.
            cmb024BRIVIVEL160F010.setDropDownWidth()
            cmb029BRIVIVEL160F010.setDropDownWidth()
            cmb034BRIVIVEL160F010.setDropDownWidth()
            cmb048BRIVIVEL160F010.setDropDownWidth()
            cmb091BRIVIVEL160F010.setDropDownWidth()
            cmb093BRIVIVEL160F010.setDropDownWidth()
            cmb095BRIVIVEL160F010.setDropDownWidth()
            cmb098BRIVIVEL160F010.setDropDownWidth()
            cmb102BRIVIVEL160F010.setDropDownWidth()
            cmb104BRIVIVEL160F010.setDropDownWidth()
            cmb106BRIVIVEL160F010.setDropDownWidth()
            cmb109BRIVIVEL160F010.setDropDownWidth()
            cmb113BRIVIVEL160F010.setDropDownWidth()
            cmb115BRIVIVEL160F010.setDropDownWidth()
            cmb117BRIVIVEL160F010.setDropDownWidth()
            cmb120BRIVIVEL160F010.setDropDownWidth()
            cmb124BRIVIVEL160F010.setDropDownWidth()
            cmb126BRIVIVEL160F010.setDropDownWidth()
            cmb128BRIVIVEL160F010.setDropDownWidth()
            cmb131BRIVIVEL160F010.setDropDownWidth()
            cmb135BRIVIVEL160F010.setDropDownWidth()
            cmb137BRIVIVEL160F010.setDropDownWidth()
            cmb139BRIVIVEL160F010.setDropDownWidth()
            cmb142BRIVIVEL160F010.setDropDownWidth()
            cmb146BRIVIVEL160F010.setDropDownWidth()
            cmb148BRIVIVEL160F010.setDropDownWidth()
            cmb150BRIVIVEL160F010.setDropDownWidth()
            cmb153BRIVIVEL160F010.setDropDownWidth()
            cmb157BRIVIVEL160F010.setDropDownWidth()
            cmb159BRIVIVEL160F010.setDropDownWidth()
            cmb161BRIVIVEL160F010.setDropDownWidth()
            cmb164BRIVIVEL160F010.setDropDownWidth()
            cmb168BRIVIVEL160F010.setDropDownWidth()
            cmb170BRIVIVEL160F010.setDropDownWidth()
            cmb172BRIVIVEL160F010.setDropDownWidth()
            cmb175BRIVIVEL160F010.setDropDownWidth()
            cmb179BRIVIVEL160F010.setDropDownWidth()
            cmb181BRIVIVEL160F010.setDropDownWidth()
            cmb183BRIVIVEL160F010.setDropDownWidth()
            cmb186BRIVIVEL160F010.setDropDownWidth()
            cmb190BRIVIVEL160F010.setDropDownWidth()
            cmb192BRIVIVEL160F010.setDropDownWidth()
            cmb194BRIVIVEL160F010.setDropDownWidth()
            cmb197BRIVIVEL160F010.setDropDownWidth()
            cmb201BRIVIVEL160F010.setDropDownWidth()
            cmb203BRIVIVEL160F010.setDropDownWidth()
            cmb205BRIVIVEL160F010.setDropDownWidth()
            cmb208BRIVIVEL160F010.setDropDownWidth()
            cmb212BRIVIVEL160F010.setDropDownWidth()
            cmb214BRIVIVEL160F010.setDropDownWidth()
            cmb216BRIVIVEL160F010.setDropDownWidth()
            cmb219BRIVIVEL160F010.setDropDownWidth()
            cmb223BRIVIVEL160F010.setDropDownWidth()
            cmb225BRIVIVEL160F010.setDropDownWidth()
            cmb227BRIVIVEL160F010.setDropDownWidth()
            cmb230BRIVIVEL160F010.setDropDownWidth()
            cmb234BRIVIVEL160F010.setDropDownWidth()
            cmb236BRIVIVEL160F010.setDropDownWidth()
            cmb238BRIVIVEL160F010.setDropDownWidth()
            cmb241BRIVIVEL160F010.setDropDownWidth()
            cmb245BRIVIVEL160F010.setDropDownWidth()
            cmb247BRIVIVEL160F010.setDropDownWidth()
            cmb249BRIVIVEL160F010.setDropDownWidth()
            cmb252BRIVIVEL160F010.setDropDownWidth()
            cmb256BRIVIVEL160F010.setDropDownWidth()
            cmb258BRIVIVEL160F010.setDropDownWidth()
            cmb260BRIVIVEL160F010.setDropDownWidth()
            cmb263BRIVIVEL160F010.setDropDownWidth()
            cmb267BRIVIVEL160F010.setDropDownWidth()
            cmb269BRIVIVEL160F010.setDropDownWidth()
            cmb271BRIVIVEL160F010.setDropDownWidth()
            cmb274BRIVIVEL160F010.setDropDownWidth()
            cmb278BRIVIVEL160F010.setDropDownWidth()
            cmb280BRIVIVEL160F010.setDropDownWidth()
            cmb282BRIVIVEL160F010.setDropDownWidth()
            cmb285BRIVIVEL160F010.setDropDownWidth()
            cmb289BRIVIVEL160F010.setDropDownWidth()
            cmb291BRIVIVEL160F010.setDropDownWidth()
            cmb293BRIVIVEL160F010.setDropDownWidth()
            cmb296BRIVIVEL160F010.setDropDownWidth()
            cmb300BRIVIVEL160F010.setDropDownWidth()
            cmb302BRIVIVEL160F010.setDropDownWidth()
            cmb304BRIVIVEL160F010.setDropDownWidth()
            cmb307BRIVIVEL160F010.setDropDownWidth()
            ' The calls go on in the same pattern for the rest of the combos, in order of their
            ' numbers.
            cmb349BRIVIVEL160F010.setDropDownWidth()
            cmb351BRIVIVEL160F010.setDropDownWidth()
            cmb353BRIVIVEL160F010.setDropDownWidth()
            cmb356BRIVIVEL160F010.setDropDownWidth()
            cmb360BRIVIVEL160F010.setDropDownWidth()
            cmb362BRIVIVEL160F010.setDropDownWidth()
            cmb364BRIVIVEL160F010.setDropDownWidth()
            cmb367BRIVIVEL160F010.setDropDownWidth()
            cmb371BRIVIVEL160F010.setDropDownWidth()
            cmb373BRIVIVEL160F010.setDropDownWidth()
            cmb375BRIVIVEL160F010.setDropDownWidth()
            cmb378BRIVIVEL160F010.setDropDownWidth()
            cmb382BRIVIVEL160F010.setDropDownWidth()
            cmb384BRIVIVEL160F010.setDropDownWidth()
            cmb386BRIVIVEL160F010.setDropDownWidth()
            cmb389BRIVIVEL160F010.setDropDownWidth()
            cmb393BRIVIVEL160F010.setDropDownWidth()
            cmb395BRIVIVEL160F010.setDropDownWidth()
            cmb397BRIVIVEL160F010.setDropDownWidth()
            cmb400BRIVIVEL160F010.setDropDownWidth()
            cmb404BRIVIVEL160F010.setDropDownWidth()
            cmb406BRIVIVEL160F010.setDropDownWidth()
            cmb408BRIVIVEL160F010.setDropDownWidth()
            cmb411BRIVIVEL160F010.setDropDownWidth()
            cmb415BRIVIVEL160F010.setDropDownWidth()
            cmb417BRIVIVEL160F010.setDropDownWidth()
            cmb419BRIVIVEL160F010.setDropDownWidth()
            cmb422BRIVIVEL160F010.setDropDownWidth()
            cmb426BRIVIVEL160F010.setDropDownWidth()
            cmb428BRIVIVEL160F010.setDropDownWidth()
            cmb430BRIVIVEL160F010.setDropDownWidth()
            cmb433BRIVIVEL160F010.setDropDownWidth()
            cmb437BRIVIVEL160F010.setDropDownWidth()
            cmb439BRIVIVEL160F010.setDropDownWidth()
            cmb441BRIVIVEL160F010.setDropDownWidth()
            cmb444BRIVIVEL160F010.setDropDownWidth()
            cmb448BRIVIVEL160F010.setDropDownWidth()
            cmb450BRIVIVEL160F010.setDropDownWidth()
            cmb452BRIVIVEL160F010.setDropDownWidth()
            cmb455BRIVIVEL160F010.setDropDownWidth()
            cmb459BRIVIVEL160F010.setDropDownWidth()
            cmb461BRIVIVEL160F010.setDropDownWidth()
            cmb463BRIVIVEL160F010.setDropDownWidth()
            cmb466BRIVIVEL160F010.setDropDownWidth()
            cmb470BRIVIVEL160F010.setDropDownWidth()
            cmb472BRIVIVEL160F010.setDropDownWidth()
            cmb474BRIVIVEL160F010.setDropDownWidth()
            cmb477BRIVIVEL160F010.setDropDownWidth()
            cmb481BRIVIVEL160F010.setDropDownWidth()
            cmb483BRIVIVEL160F010.setDropDownWidth()
            cmb485BRIVIVEL160F010.setDropDownWidth()
            cmb488BRIVIVEL160F010.setDropDownWidth()
            cmb492BRIVIVEL160F010.setDropDownWidth()
            cmb494BRIVIVEL160F010.setDropDownWidth()
            cmb496BRIVIVEL160F010.setDropDownWidth()
            cmb499BRIVIVEL160F010.setDropDownWidth()
            cmb503BRIVIVEL160F010.setDropDownWidth()
            cmb505BRIVIVEL160F010.setDropDownWidth()
            cmb507BRIVIVEL160F010.setDropDownWidth()
            cmb510BRIVIVEL160F010.setDropDownWidth()
            cmb514BRIVIVEL160F010.setDropDownWidth()
            cmb516BRIVIVEL160F010.setDropDownWidth()
            cmb518BRIVIVEL160F010.setDropDownWidth()
            cmb521BRIVIVEL160F010.setDropDownWidth()
            cmb525BRIVIVEL160F010.setDropDownWidth()
            cmb527BRIVIVEL160F010.setDropDownWidth()
            cmb529BRIVIVEL160F010.setDropDownWidth()
            cmb532BRIVIVEL160F010.setDropDownWidth()
            cmb536BRIVIVEL160F010.setDropDownWidth()
            cmb538BRIVIVEL160F010.setDropDownWidth()
            cmb540BRIVIVEL160F010.setDropDownWidth()
            cmb543BRIVIVEL160F010.setDropDownWidth()
            cmb547BRIVIVEL160F010.setDropDownWidth()
            cmb549BRIVIVEL160F010.setDropDownWidth()
            cmb551BRIVIVEL160F010.setDropDownWidth()
            cmb554BRIVIVEL160F010.setDropDownWidth()
            cmb558BRIVIVEL160F010.setDropDownWidth()
            cmb560BRIVIVEL160F010.setDropDownWidth()
            cmb562BRIVIVEL160F010.setDropDownWidth()
            ' This is the last width setting. Load ends here with the data, the bindings and the
            ' control styles in place, and Shown then loads the first entry.
            cmb565BRIVIVEL160F010.setDropDownWidth()

        Catch ex As Exception
            ' An exception in any step above is reported through ErrorProc first, and then takes
            ' the same cancel and EndProc path as a failed check.
            Call ErrorProc(ex, True)
            CType(Me.Owner, frmBase).setCancelFlg(True)
            Call EndProc()
        End Try
    End Sub
#End Region

#Region "BRIVIVEL160F010_Shown:フォームが開いた時のイベント"
    ''' <summary>
    ''' フォームが開いた時のイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL160F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown runs after Load, so it relies on the state Load prepared: the helpers, the combo
        ' data and a non-empty pdatIN_Inspect.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL160F010_Shown", "フォームが開いた時のイベント")
        Try

            '-- 最終画面項目値の設定
            LoadLastValue(LastValueCtl, Nothing)
            ' The flag is set only after LoadLastValue returns. FormClosing saves the last values
            ' only when this flag is True, so a form that never got this far does not overwrite
            ' the stored values.
            pbSetLastValue = True

            '-- 先頭の行へ移動
            piCurrentIdx = 0
            '-- パラメータ設定
            If Not pdatIN_Inspect Is Nothing Then
                ' Index 0 is always valid here because Load requires at least one input entry.
                ' These three fields are the keys that setAllData works from.
                pstrPatient_No = pdatIN_Inspect(piCurrentIdx).PATIENT_NO
                piHsp_History_No = pdatIN_Inspect(piCurrentIdx).HSP_HISTORY_NO
                piCh_No = pdatIN_Inspect(piCurrentIdx).CH_NO
            End If
            ' The move buttons are set for the new index before the data load.
            setMoveButton()

            '-- データ設定
            If setAllData() = False Then
                ' When pbExError is True, no message is shown at this point, and only the generic
                ' E0004 message is left out. Either way the owner is told to cancel and the form
                ' ends.
                If pbExError = False Then
                    showMsg("E0004")
                End If
                CType(Me.Owner, frmBase).setCancelFlg(True)
                Call EndProc()
                Exit Sub
            End If

            ' Focus is moved to the top only after the data has loaded.
            setFocusToTop()

        Catch ex As Exception
            ' Unlike Load's handler, this catch does not set the owner's cancel flag before
            ' EndProc.
            Call ErrorProc(ex, True)
            Call EndProc()
        End Try
    End Sub
#End Region

#Region "BRIVIVEL160F010_FormClosing:フォームが閉じる時のイベント"
    ''' <summary>
    ''' フォームが閉じる時のイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL160F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing has three layers. The inner Try releases the hold and disposes the tables. Its
        ' Finally always returns control and the result to the owner. The outer Finally clears the
        ' fields even if backForm throws.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL160F010_FormClosing", "フォームが閉じる時のイベント")

        Try
            Try
                ' When pbForceTerm is set, the hold release and the last-value save are skipped,
                ' but the tables are still disposed and the owner is still called.
                If Not pbForceTerm Then
                    '-- 排他制御を解除 ---------------------------------------------------------------------------
                    If pbExclusive Then
                        ' The hold is keyed by pstrPatient_No, so this releases the hold for the
                        ' entry now shown. The flag is reset so that the hold is not released a
                        ' second time.
                        delStartStatus(pstrPatient_No)
                        pbExclusive = False
                    End If

                    '-- 最終画面項目値の保存
                    If pbSetLastValue Then
                        ' Values are saved only if Shown restored them first.
                        SaveLastValue(LastValueCtl, Nothing)
                    End If
                End If

                '-- リソースの解放 ---------------------------------------------------------------------------
                If Not pdtInspect Is Nothing Then
                    ' Every table is checked for Nothing before Dispose, because Load can end
                    ' before some of them are assigned.
                    pdtInspect.Dispose()
                End If
                If Not pdtInspect1 Is Nothing Then
                    ' Each array slot is checked on its own, since slots that were never filled
                    ' are still Nothing.
                    For intLoopCnt As Integer = 0 To pdtInspect1.Length - 1
                        If Not pdtInspect1(intLoopCnt) Is Nothing Then
                            pdtInspect1(intLoopCnt).Dispose()
                        End If
                    Next intLoopCnt
                End If

                If Not pdtInspect2 Is Nothing Then
                    For intLoopCnt As Integer = 0 To pdtInspect2.Length - 1
                        If Not pdtInspect2(intLoopCnt) Is Nothing Then
                            pdtInspect2(intLoopCnt).Dispose()
                        End If
                    Next intLoopCnt
                End If

                If Not pdtInspect3 Is Nothing Then
                    For intLoopCnt As Integer = 0 To pdtInspect3.Length - 1
                        If Not pdtInspect3(intLoopCnt) Is Nothing Then
                            pdtInspect3(intLoopCnt).Dispose()
                        End If
                    Next intLoopCnt
                End If
                If Not pdtDoctor Is Nothing Then
                    For intLoopCnt As Integer = 0 To pdtDoctor.Length - 1
                        If Not pdtDoctor(intLoopCnt) Is Nothing Then
                            pdtDoctor(intLoopCnt).Dispose()
                        End If
                    Next intLoopCnt
                End If

                ' These five are the tables bound to combos in Load.
                If Not pdtRecord_MngStatus Is Nothing Then
                    pdtRecord_MngStatus.Dispose()
                End If
                If Not pdtSummary_MngStatus Is Nothing Then
                    pdtSummary_MngStatus.Dispose()
                End If
                If Not pdtRecord_Arg_Status Is Nothing Then
                    pdtRecord_Arg_Status.Dispose()
                End If
                If Not pdtSummaryDoctor Is Nothing Then
                    pdtSummaryDoctor.Dispose()
                End If
                If Not pdtStaff Is Nothing Then
                    pdtStaff.Dispose()
                End If
                ' pdtPatientInfo and pdtInspectInfo are not assigned in this file, so they are
                ' disposed only when something else has set them.
                If Not pdtPatientInfo Is Nothing Then
                    pdtPatientInfo.Dispose()
                End If
                If Not pdtInspectInfo Is Nothing Then
                    pdtInspectInfo.Dispose()
                End If
                If Not pdtMTM_Inspect Is Nothing Then
                    pdtMTM_Inspect.Dispose()
                End If
                If Not pdtMTM_Inspect_Tab Is Nothing Then
                    pdtMTM_Inspect_Tab.Dispose()
                End If
                If Not pdtLendItem_KeepLct Is Nothing Then
                    pdtLendItem_KeepLct.Dispose()
                End If

                If Not pdtLendItem_MngStatus Is Nothing Then
                    pdtLendItem_MngStatus.Dispose()
                End If

                If Not pdtLendItem_Arg_Status Is Nothing Then
                    pdtLendItem_Arg_Status.Dispose()
                End If
            Catch ex As Exception
                Call ErrorProc(ex, True)
            Finally
                ' The owner is selected before backForm, so the owner is already active when it
                ' receives the result.
                CType(Me.Owner, frmBase).Select()
                ' The owner reloads only when pRetData holds results, passed as OK and
                ' keyed by this form's Name. Load clears the list, so an opening that adds nothing
                ' returns CANSEL with Nothing.
                If Not pRetData Is Nothing AndAlso 0 < pRetData.Count Then
                    CType(Me.Owner, frmBase).backForm(False, frmBase.Enum_FormReturn.OK, _
                                                      New DictionaryEntry(Me.Name, pRetData))
                Else
                    CType(Me.Owner, frmBase).backForm(False, frmBase.Enum_FormReturn.CANSEL, _
                                                      New DictionaryEntry(Me.Name, Nothing))
                End If
            End Try
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            ' The references are cleared on every path, including when disposal or backForm
            ' throws.
            pdtInspect = Nothing

            pdtInspect1 = Nothing
            pdtInspect2 = Nothing
            pdtInspect3 = Nothing
            pdtDoctor = Nothing
            pdtRecord_MngStatus = Nothing
            pdtSummary_MngStatus = Nothing
            pdtRecord_Arg_Status = Nothing
            pdtSummaryDoctor = Nothing
            pdtStaff = Nothing
            pdtInspectInfo = Nothing

            pdtMTM_Inspect = Nothing
            pdtMTM_Inspect_Tab = Nothing
            pdtLendItem_KeepLct = Nothing
            pdtPatientInfo = Nothing

            pdtLendItem_MngStatus = Nothing
            pdtLendItem_Arg_Status = Nothing

            ' The helper objects created at the start of Load are cleared the same way.
            cliCom = Nothing
            cliComboCom = Nothing
            cliBmp = Nothing

            cliMTM_INSPECT = Nothing
            cliLORRIRIA_LendItm = Nothing
            cliStaff = Nothing
            cliMain_Doctor = Nothing

            '***XTM_USER
            cliXTM_User = Nothing

            cliLendItem_KeepLct = Nothing

            cliMTM_LendItem_KeepLct = Nothing

            cliMTM_LENDITEM = Nothing

            cliLendItem_MngStatus = Nothing
            cliLendItem_ArgStatus = Nothing

            ' pdatOutIns is cleared along with the other fields.
            pdatOutIns = Nothing

        End Try
    End Sub
#End Region

#Region "btn001BRIVIVEL160F010_Click:前へボタンクリックイベント"
    ''' <summary>
    ''' 前へボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn001BRIVIVEL160F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL160F010.Click
        ' Moves to the previous input entry.
        log(clsSysMst.logLevel.NRM, "btn001BRIVIVEL160F010_Click", "前へボタンクリックイベント")
        Try
            ' The Finally block restores the default cursor on every path, including the early
            ' Exit Sub lines.
            Me.Cursor = Cursors.WaitCursor

            '-- データの登録  
            'BindingSource（患者データ）のSaveチェック以降前の画面へ
            If Me.updData <> Enum_UpdateStatus.UpdateNormal Then
                ' Moving on requires updData to return UpdateNormal. Any other status releases the
                ' hold and leaves piCurrentIdx and the shown entry unchanged.
                If pbExclusive Then
                    delStartStatus(pstrPatient_No)
                    pbExclusive = False
                End If
                Exit Sub
            End If

            '-- パラメータ設定
            piCurrentIdx -= 1
            ' The three key fields are reloaded from the entry at the new index before setAllData
            ' uses them. For example, going from index 2 to index 1 loads entry 1's PATIENT_NO,
            ' HSP_HISTORY_NO and CH_NO.
            pstrPatient_No = pdatIN_Inspect(piCurrentIdx).PATIENT_NO
            piHsp_History_No = pdatIN_Inspect(piCurrentIdx).HSP_HISTORY_NO
            piCh_No = pdatIN_Inspect(piCurrentIdx).CH_NO
            '-- 処理済みボタンの設定
            setMoveButton()

            '-- データ設定
            If setAllData() = False Then
                ' When pbExError is False, only E0004 is shown, and the index and fields stay at
                ' the new entry. When it is True, the move is undone.
                If pbExError = False Then
                    showMsg("E0004")
                    Exit Sub
                Else
                    ' Example: the form is at index 3, and "previous" moves it to 2. If setAllData
                    ' then fails with pbExError True, the index goes back to 3 and entry 3's keys
                    ' and buttons are restored.
                    piCurrentIdx += 1
                    '-- パラメータ設定
                    pstrPatient_No = pdatIN_Inspect(piCurrentIdx).PATIENT_NO
                    piHsp_History_No = pdatIN_Inspect(piCurrentIdx).HSP_HISTORY_NO
                    piCh_No = pdatIN_Inspect(piCurrentIdx).CH_NO
                    '-- 処理済みボタンの設定
                    setMoveButton()
                End If
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            ' The cursor is reset here whatever path the handler took.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "btn002BRIVIVEL160F010_Click:後ろへボタンクリックイベント"
    ''' <summary>
    ''' 後ろへボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn002BRIVIVEL160F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn002BRIVIVEL160F010.Click
        ' Moves to the next input entry. It mirrors the previous button, with the direction
        ' reversed.
        log(clsSysMst.logLevel.NRM, "btn002BRIVIVEL160F010_Click", "後ろへボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor

            '-- データの登録
            'BindingSource（患者データ）のSaveチェック以降前の画面へ
            If Me.updData <> Enum_UpdateStatus.UpdateNormal Then
                ' Same rule as the previous button: a status other than UpdateNormal releases the
                ' hold and stops the move.
                If pbExclusive Then
                    delStartStatus(pstrPatient_No)
                    pbExclusive = False
                End If
                Exit Sub
            End If

            '-- パラメータ設定
            piCurrentIdx += 1
            ' Example: going from index 0 to index 1 copies entry 1's keys into the shared fields
            ' before setAllData runs.
            pstrPatient_No = pdatIN_Inspect(piCurrentIdx).PATIENT_NO
            piHsp_History_No = pdatIN_Inspect(piCurrentIdx).HSP_HISTORY_NO
            piCh_No = pdatIN_Inspect(piCurrentIdx).CH_NO
            '-- 処理済みボタンの設定
            setMoveButton()

            '-- データ設定
            If setAllData() = False Then
                If pbExError = False Then
                    showMsg("E0004")
                Else
                    ' This undoes the move. For example, index 1 goes back to 0 and entry 0's keys
                    ' and buttons are restored.
                    piCurrentIdx -= 1
                    '-- パラメータ設定
                    pstrPatient_No = pdatIN_Inspect(piCurrentIdx).PATIENT_NO
                    piHsp_History_No = pdatIN_Inspect(piCurrentIdx).HSP_HISTORY_NO
                    piCh_No = pdatIN_Inspect(piCurrentIdx).CH_NO
                    '-- 処理済みボタンの設定
                    setMoveButton()
                End If
                ' Both failure branches leave the handler here. On success the handler simply
                ' finishes with the new entry shown.
                Exit Sub
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "btn005BRIVIVEL000F010_Click:終了ボタンクリックイベント"
    ''' <summary>
    ''' 終了ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        ' Closes the form after saving.
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "終了ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor
            '-- データの登録
            If Me.UpdateProc = False Then
                ' When UpdateProc returns False, the form stays open and EndProc is not called, so
                ' the user can correct the data and try again.
                Exit Sub
            End If

            '-- リソース解放
            EndProc()
        Catch ex As Exception
            ' An exception in UpdateProc or EndProc is reported, and the form stays as it is.
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "btn031BRIVIVEL160F010_Click:作成者ボタンクリックイベント"
    ''' <summary>
    ''' 作成者ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn031BRIVIVEL160F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn031BRIVIVEL160F010.Click
        ' Opens staff selection for the author field.
        log(clsSysMst.logLevel.NRM, "btn031BRIVIVEL160F010_Click", "作成者ボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The combo and the label are passed by their Name strings, not as control objects.
            ' The combo's DoctorFlg and the eIns mode are passed too. cmb034 is the combo bound to
            ' pdtSummaryDoctor in Load.
            cliStaff.dspStaffForm(Me, cmb034BRIVIVEL160F010.Name, lbl035BRIVIVEL160F010.Name, clsStaff.Enum_DspMode.eIns, cmb034BRIVIVEL160F010.DoctorFlg)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

End Class
