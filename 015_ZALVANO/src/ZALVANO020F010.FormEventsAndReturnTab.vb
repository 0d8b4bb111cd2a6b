' Runs the opening, showing and closing of this reminder screen, along with the event handlers of
' its first tab for return reminders. Load creates the helper objects and column-name tables,
' fills the combos, sets default choices on every tab and reads environment values and masters. If
' any step fails, it cancels through setCancelFlg and EndProc. pbExclusive becomes True only when
' Load reaches its end, and FormClosing checks it before deleting work-table data and saving last
' values. Shown restores saved values and, when pSearch_No is above zero, searches at once in the
' tab that peExeMode selects. The remaining handlers re-set controls, re-search, re-sort, delete
' grid rows or open the lending detail screen for the return-reminder grid.
Imports TELREMEX
Imports BRIVIVEL
Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

    ''' <summary>
    ''' The order matters here: every helper, list and column-name table is created first, because
    ''' the later calls and the handlers rely on them. pByorekiNoTitle is read before SetLendItem,
    ''' and masters and authority are set before SetControlReturn and the ClearData calls.
    ''' </summary>
    Private Sub ZALVANO020F010_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.DBG, "ZALVANO020F010_Load", "画面ロード Start")
        Try
            '******************************
            ' オーナーフォーム設定
            '******************************
            pFrm = DirectCast(Owner, TELREMEX.frmBase)
            '******************************
            ' インスタンス生成
            '******************************
            cliCom = New clsCom
            cliCombo = New clsComboCom
            cliStaff = New clsStaff
            cliBmp = New clsBmp
            cliMTM_LENDITEM = New clsMTM_LENDITEM
            cliLORRIRIA_LEND = New clsLORRIRIA_LEND
            cliLORRIRIA_LENDITM = New clsLORRIRIA_LENDITM
            cliMTM_LENDAIM = New clsMTM_LENDAIM
            cliMTM_LENDITEM_MNGSTATUS = New clsMTM_LENDITEM_MNGSTATUS
            cliMTM_LENDITEM_LCT = New clsMTM_LENDITEM_LCT
            cliXTM_STAFFDIV = New clsXTM_STAFFDIV
            cliGridStyle = New clsGridStyle
            cliGridSort = New clsGridSort
            cliZALVANO020F020 = New clsZALVANO020F020
            ' These row lists and the three column-name tables live for the life of the form, and
            ' FormClosing sets them back to Nothing.
            csRowIndex = New ArrayList
            csRowEnabled = New ArrayList
            csRowDisabled = New ArrayList
            htDgvColNmReturn = New Hashtable
            htDgvColNmBack = New Hashtable
            htDgvColNmPrepare = New Hashtable

            '******************************
            ' ボタン画像設定
            '******************************
            btn057ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)       'プレビュー
            btn061ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)       'プレビュー
            btn062ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)            '印刷
            btn068ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)      '頭書き
            btn069ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)       'プレビュー
            btn070ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)            '印刷
            btn129ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)      '頭書き
            btn130ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)       'プレビュー
            btn131ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)            '印刷
            btn174ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)      '頭書き
            btn175ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)       'プレビュー
            btn176ZALVANO020F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)            '印刷

            '******************************
            ' コンボボックス設定
            '******************************
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                '******************
                '診療科
                cmb021ZALVANO020F010.DataSource = cliCombo.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_M_Dept)
                '病棟
                cmb025ZALVANO020F010.DataSource = cliCombo.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_M_Ward)
                '監査画面の医師
                cmb042ZALVANO020F010.DataSource = cliCombo.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_M_Inspect)
            End Using

            '******************
            '不一致区分
            Using dtNotMath As DataTable = clsConst.getNotMatch()
                ' Each combo gets its own Copy. Two controls bound to the same DataTable would
                ' share one binding position, so choosing in one would move the other. The copies
                ' also stay valid after the Using block disposes dtNotMath.
                cmb023ZALVANO020F010.DataSource = dtNotMath.Copy
                cmb027ZALVANO020F010.DataSource = dtNotMath.Copy
                pNotMatchText = Nothing
                ' The Replace gives the filter "NOT_CD = '1'". pNotMatchText takes NOT_NM from the
                ' first matching row, and stays Nothing when no row has code 1.
                Dim arr As DataRow() = dtNotMath.Select("NOT_CD = '不一致コード' ".Replace("不一致コード", "1"))
                If (arr IsNot Nothing) AndAlso (arr.Length > 0) Then
                    pNotMatchText = arr(0).Item("NOT_NM").ToString
                End If
                arr = Nothing
            End Using

            '幅の調整
            cmb021ZALVANO020F010.setDropDownWidth()
            ' Drop-down widths are adjusted only after the DataSource of each combo is assigned,
            ' so the width can follow the loaded items.
            cmb025ZALVANO020F010.setDropDownWidth()
            cmb042ZALVANO020F010.setDropDownWidth()
            cmb023ZALVANO020F010.setDropDownWidth()
            cmb027ZALVANO020F010.setDropDownWidth()

            '******************************
            ' ラジオボタン設定
            '******************************
            '（返納督促）督促物
            rdo006ZALVANO020F010.Checked = True

            '******************************
            ' ヌメリックアップダウン設定
            '******************************
            '日数
            nud014ZALVANO020F010.Text = "1"

            '******************************
            ' （返納督促）出力形式
            '******************************
            'ﾚﾎﾟｰﾄ
            rdo066ZALVANO020F010.Checked = True

            '******************************
            ' （返納督促）宛先
            '******************************
            '有り
            rdo073ZALVANO020F010.Checked = True

            '******************************
            ' （返納督促）病歴番号
            '******************************
            '有り
            rdo077ZALVANO020F010.Checked = True

            '******************************
            ' （返納督促）氏名
            '******************************
            '有り
            rdo081ZALVANO020F010.Checked = True
            '（返却督促）診療録
            chk084ZALVANO020F010.Checked = True

            '******************************
            ' （返却督促）検索条件
            '******************************
            'ヌメリックアップダウン設定
            '日数
            nud092ZALVANO020F010.Text = "1"
            '患者番号
            rdo100ZALVANO020F010.Checked = True

            '******************************
            ' （返却督促）督促先
            '******************************
            '借用者部門
            rdo107ZALVANO020F010.Checked = True

            '******************************
            '*** 返却督促 ***
            '返却督促日
            dte122ZALVANO020F010.DateValue = Now
            'ﾚﾎﾟｰﾄ
            rdo127ZALVANO020F010.Checked = True

            '******************************
            '*** 返却督促 ***
            '宛先
            rdo134ZALVANO020F010.Checked = True
            '病歴番号
            rdo138ZALVANO020F010.Checked = True
            '氏名
            rdo142ZALVANO020F010.Checked = True

            '******************************
            nud160ZALVANO020F010.Text = "0"
            ' These reminder date pickers default to the current date and time at load, while the
            ' numeric fields beside them start at "0".
            dte163ZALVANO020F010.DateValue = Now
            nud165ZALVANO020F010.Text = "0"
            rdo164ZALVANO020F010.Checked = True
            rdo162ZALVANO020F010.Checked = True
            rdo159ZALVANO020F010.Checked = True

            '******************************
            '*** 返却督促準備 ***
            'ﾚﾎﾟｰﾄ
            rdo172ZALVANO020F010.Checked = True
            '病歴番号
            rdo179ZALVANO020F010.Checked = True
            '氏名
            rdo183ZALVANO020F010.Checked = True

            '******************************
            ' 日付設定
            '******************************
            pReturnBaseDay_Summary = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00191)
            ' These three settings come from the environment master. Only pReturnLimitDays gets a
            ' fallback: an empty or missing value becomes "0", while the two base-day values are
            ' kept as returned.
            pReturnBaseDay_Medical = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00192)
            pReturnLimitDays = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00193)
            If String.IsNullOrEmpty(pReturnLimitDays) Then pReturnLimitDays = "0"

            '******************************
            ' MTM_LENDITEM からマスタ情報取得
            '******************************
            pByorekiNoTitle = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
            ' Without lend item master data the screen cannot work. The user is shown message
            ' E0009, the form is cancelled and Load returns early. pbExclusive then stays False,
            ' so FormClosing skips work-table deletion and status saving.
            If SetLendItem() = False Then
                '貸出物マスタの登録を依頼してください
                showMsg("E0009", New String() {"貸出物マスタ", "貸出物マスタの登録", Nothing})
                '強制終了する
                setCancelFlg(True)
                EndProc()
                Return
            End If

            '******************************
            ' MTM_LENDAIM からマスタ情報取得
            '******************************
            SetLendAim()

            '******************************
            ' MTM_LENDITEM_LCT からマスタ情報取得
            '******************************
            SetLendLct()

            '******************************
            ' XTM_STAFFDIV からマスタ情報取得
            '******************************
            SetStaffDiv()

            '******************************
            ' 各画面の権限設定
            '******************************
            '病歴番号タイトル設定
            lbl075ZALVANO020F010.Text = pByorekiNoTitle
            ' The same configured title is written to a label, a grid column header and, for one
            ' tab, a radio button, so all tabs show the same wording for the history number.
            c04053ZALVANO020F010.HeaderText = pByorekiNoTitle

            lbl136ZALVANO020F010.Text = pByorekiNoTitle
            c04120ZALVANO020F010.HeaderText = pByorekiNoTitle

            rdo101ZALVANO020F010.Text = pByorekiNoTitle


            lbl177ZALVANO020F010.Text = pByorekiNoTitle
            c04156ZALVANO020F010.HeaderText = pByorekiNoTitle

            '画面項目のアクセス権限を設定する
            SetAuthorityFlg()

            ' グリッドの外観を設定する（削除アイコンは画面オープン後に選択状態が解除されてしまう為）
            CreateCellStyles()
            ' グリッドのカラムタイトル設定
            SetGridColumnNm()

            ' コントロール初期化
            SetControlCommon()
            ' This call fits the return tab's controls to the medical-record item, the default
            ' choice of rdo006. It runs only after the masters and authority flags are loaded.
            SetControlReturn(clsConst.Enum_Lenditem.MedicalRecord)

            ' スタッフ情報
            pdtStaffInfo = GetStaffInfo()

            '==============================
            '検索条件初期化
            ClearDataReturn()
            '==============================
            '検索条件初期化
            ClearDataBack()
            '検索条件初期化
            ClearDataPrepare()

            ' 起動ステータスの設定
            If setStartStatus(True) = False Then
                ' A False from setStartStatus cancels the form the same way a missing master does,
                ' again before pbExclusive is set.
                setCancelFlg(True)
                EndProc()
                Return
            End If

            ' Reached only when every step above succeeded. This flag decides whether FormClosing
            ' cleans up the work table and start status.
            pbExclusive = True

        Catch ex As Exception
            ' The cancel flag goes to Owner directly rather than through pFrm, because the
            ' exception may have come from the cast that assigns pFrm.
            ErrorProc(ex, True)
            If Owner IsNot Nothing Then
                DirectCast(Owner, TELREMEX.frmBase).setCancelFlg(True)
            End If
            EndProc()
        End Try

    End Sub

    ''' <summary>
    ''' Shown runs after Load succeeded and the form is visible, so searches launched from another
    ''' screen run here with all masters and defaults in place.
    ''' </summary>
    Private Sub ZALVANO020F010_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        log(clsSysMst.logLevel.DBG, "ZALVANO020F010_Shown", "フォームが開いた時 Start")
        Try
            '★画面起動ステータス保存
            LoadLastValue(LastValueCtl, Nothing)

            '病歴番号が与えられた時は画面遷移前の検索を行う
            If pSearch_No > 0 Then

                ' peExeMode picks which tab a caller-supplied search number opens: eUrgedReturn
                ' searches on the return-reminder tab, and eUrgedBack searches on the back tab.
                Select Case peExeMode
                    Case ZALVANO000F010.Enum_ExeMode.eUrgedReturn
                        'タブ設定
                        tab001ZALVANO020F010.SelectedTab = tpg002ZALVANO020F010

                        ' The tab controls are fitted to the lend item code from the incoming
                        ' search before the data is fetched, so the grid and options match that
                        ' item.
                        SetControlReturn(GetLendItemCdFromSearch())

                        Dim bRes As Boolean = GetDataReturnFromSearch()
                        ' If the return search fails, the form closes with CANSEL. FormClosing
                        ' then hands this value to pFrm.backForm, because pSearch_No is above
                        ' zero.
                        If bRes = False Then
                            setCancelFlg(True)
                            rFormReturn = TELREMEX.frmBase.Enum_FormReturn.CANSEL
                            EndProc()
                            Return
                        End If

                        '一覧の書式設定
                        SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)
                        SetControlPrintReturn()
                        '件数設定
                        SetCount(pdtReturn, lbl049ZALVANO020F010, lbl051ZALVANO020F010)

                    Case ZALVANO000F010.Enum_ExeMode.eUrgedBack
                        'タブ設定
                        tab001ZALVANO020F010.SelectedTab = tpg083ZALVANO020F010

                        SetControlBack()

                        ' After the back search, the grid formatting, print controls and count
                        ' follow, in the same order as in the return path.
                        Dim bRes As Boolean = GetDataBackFromSearch()

                        '一覧の書式設定
                        SetFormatGridRow(dgv120ZALVANO020F010, htDgvColNmBack)
                        SetControlPrintBack()
                        '件数設定
                        SetCount(pdtBack, lbl116ZALVANO020F010, lbl118ZALVANO020F010)

                End Select

            Else
                ' With no incoming search number, the screen always opens on the return-reminder
                ' tab.
                tab001ZALVANO020F010.SelectedTab = tpg002ZALVANO020F010

            End If

            '★タブ変更
            chgTabPage()

            ' OK is set only once Shown has finished without an exception, and FormClosing passes
            ' it to the caller.
            rFormReturn = TELREMEX.frmBase.Enum_FormReturn.OK

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try

    End Sub

    ''' <summary>
    ''' The nested Try keeps its Finally running even if cleanup throws, so a caller that passed a
    ''' search number always gets backForm. The outer Finally then releases every reference,
    ''' whatever happened before.
    ''' </summary>
    Private Sub ZALVANO020F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.DBG, "ZALVANO020F010_FormClosing", "フォームを閉じる時 Start")
        Try
            Try
                ' setCloseFlg runs first, before any cleanup work.
                setCloseFlg()

                ' Cleanup runs only for a form whose Load finished. For a cancelled load, no work
                ' table, last values or start status are touched.
                If pbExclusive = True Then
                    '*****************************
                    'ワークテーブルデータの削除
                    '*****************************
                    Using cliZALVANO020F010 As New clsZALVANO020F010
                        ' The work-table helper is created just for this call and disposed by the
                        ' Using block. It is given the form itself.
                        cliZALVANO020F010.DelWorkTbl(Me)
                    End Using

                    '★画面起動ステータス保存
                    SaveLastValue(LastValueCtl, Nothing)

                    ' The start status registered by setStartStatus at load is removed here, after
                    ' last values are saved.
                    delStartStatus()

                End If

            Catch ex As Exception
                ErrorProc(ex, True)
            Finally
                '画面遷移前の検索条件を保持する
                If pFrm IsNot Nothing AndAlso pSearch_No > 0 Then
                    ' The caller gets back the rFormReturn result (OK from Shown, or CANSEL from a
                    ' failed search), and only when this screen was opened with a search number.
                    pFrm.backForm(False, rFormReturn, Nothing)
                End If
            End Try

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Every helper and table reference is cleared in the Finally, so it happens even when
            ' the cleanup above throws.
            cliCom = Nothing
            cliCombo = Nothing
            cliStaff = Nothing
            cliBmp = Nothing
            cliMTM_LENDITEM = Nothing
            cliLORRIRIA_LEND = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDAIM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing
            cliMTM_LENDITEM_LCT = Nothing
            cliXTM_STAFFDIV = Nothing
            cliGridStyle = Nothing
            cliGridSort = Nothing
            cliZALVANO020F020 = Nothing

            If pdtStaffInfo IsNot Nothing Then

                ' The staff info table is disposed before its reference is cleared.
                pdtStaffInfo.Dispose()
            End If
            pdtStaffInfo = Nothing

            ' The grids are unbound before the lists and tables behind them are dropped.
            dgv053ZALVANO020F010.DataSource = Nothing
            dgv120ZALVANO020F010.DataSource = Nothing
            dgv156ZALVANO020F010.DataSource = Nothing

            csRowIndex = Nothing
            csRowEnabled = Nothing
            csRowDisabled = Nothing

            csSelected = Nothing

            csTextColStatus = Nothing
            csTextColPatientNo = Nothing

            htDgvColNmReturn = Nothing
            htDgvColNmBack = Nothing
            htDgvColNmPrepare = Nothing

            phtLendItem = Nothing
            phtLendAim = Nothing
            phtLendLct = Nothing

            phtStaffDiv = Nothing

            If frmZALVANO020F020 IsNot Nothing Then
                ' The child form is disposed only if one was created.
                frmZALVANO020F020.Dispose()
            End If
            frmZALVANO020F020 = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' The end button only calls EndProc, and the closing work runs in FormClosing.
    ''' </summary>
    Private Sub btn005ZALVANO000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn005ZALVANO000F010.Click
        log(clsSysMst.logLevel.DBG, "btn005ZALVANO000F010_Click", "終了ボタンクリック時 Start")
        Try

            EndProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Changing tabs calls chgTabPage. Shown also calls it directly, because assigning SelectedTab
    ''' to the page already selected raises no SelectedIndexChanged.
    ''' </summary>
    Private Sub tab001ZALVANO020F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tab001ZALVANO020F010.SelectedIndexChanged
        log(clsSysMst.logLevel.DBG, "tab001ZALVANO020F010_SelectedIndexChanged", "タブページ切り替え時 Start")
        Try

            chgTabPage()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button losing the check as well as the one gaining it. For
    ''' example, moving from rdo006 to rdo007 fires this handler with Checked False, which is
    ''' ignored, and rdo007's handler with True, which applies Summary.
    ''' </summary>
    Private Sub rdo006ZALVANO020F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo006ZALVANO020F010.CheckedChanged
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)

        If rdo.Focused = True Then
            log(clsSysMst.logLevel.DBG, "rdo006ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（診療録） Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo006ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（診療録） Start")
        End If

        Try
            If rdo.Checked = True Then
                SetControlReturn(clsConst.Enum_Lenditem.MedicalRecord)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo007ZALVANO020F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo007ZALVANO020F010.CheckedChanged
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)

        If rdo.Focused = True Then
            log(clsSysMst.logLevel.DBG, "rdo007ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（サマリ受領日） Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo007ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（サマリ受領日） Start")
        End If

        Try
            ' Both summary options, received date here and approved date in rdo008, set up the
            ' controls for Summary.
            If rdo.Checked = True Then
                SetControlReturn(clsConst.Enum_Lenditem.Summary)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo008ZALVANO020F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo008ZALVANO020F010.CheckedChanged
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)

        If rdo.Focused = True Then
            log(clsSysMst.logLevel.DBG, "rdo008ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（サマリ承認日） Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo008ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（サマリ承認日） Start")
        End If

        Try
            ' Same item type as rdo007, so both summary choices share one control layout.
            If rdo.Checked = True Then
                SetControlReturn(clsConst.Enum_Lenditem.Summary)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo009ZALVANO020F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo009ZALVANO020F010.CheckedChanged
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)

        If rdo.Focused = True Then
            log(clsSysMst.logLevel.DBG, "rdo009ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（他３） Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo009ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（他３） Start")
        End If

        Try
            If rdo.Checked = True Then
                ' The "other" item options map one-to-one to LendItem3, LendItem4 and LendItem5.
                SetControlReturn(clsConst.Enum_Lenditem.LendItem3)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo010ZALVANO020F010_CheckedChanged(sender As Object, e As EventArgs) Handles rdo010ZALVANO020F010.CheckedChanged
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)
        If rdo.Focused = True Then
            log(clsSysMst.logLevel.DBG, "rdo010ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（他４） Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo010ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（他４） Start")
        End If

        Try
            If rdo.Checked = True Then
                ' Only the newly checked button applies its item, as in the handlers above.
                SetControlReturn(clsConst.Enum_Lenditem.LendItem4)
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub rdo011ZALVANO020F010_CheckedChanged(sender As Object, e As EventArgs) Handles rdo011ZALVANO020F010.CheckedChanged
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)
        If rdo.Focused = True Then
            log(clsSysMst.logLevel.DBG, "rdo011ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（他５） Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo011ZALVANO020F010_CheckedChanged", "（返納督促）管理物選択変更時（他５） Start")
        End If

        Try
            If rdo.Checked = True Then
                ' Last of the item options. Each one calls SetControlReturn only from the checked
                ' state.
                SetControlReturn(clsConst.Enum_Lenditem.LendItem5)
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Search on the return tab. Validation runs first: child control validation, then the
    ''' inspecting doctor (only when rdo041 is checked), then the search conditions. A failed
    ''' condition check moves focus through nextErrForm.
    ''' </summary>
    Private Sub btn028ZALVANO020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn028ZALVANO020F010.Click
        log(clsSysMst.logLevel.DBG, "btn028ZALVANO020F010_Click", "（返納督促）検索ボタンクリック時 Start")
        Try
            ' Exits leave the previous results shown, because ClearDataReturn is not reached.
            If Not ValidateChildren() Then Return
            If rdo041ZALVANO020F010.Checked AndAlso Not ChkInspectDoctor() Then Return
            '入力チェック
            If Not ChkConditionReturn() Then
                nextErrForm()
                Return
            End If
            Cursor = Cursors.WaitCursor

            '===============================
            '検索条件再読込
            ClearDataReturn()
            ' The previous results are cleared before fetching. The grid format, print buttons and
            ' count are then refreshed even when the fetch fails, so the display matches the data
            ' now held.
            Dim bRes As Boolean = GetDataReturn()

            '一覧の書式設定
            SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)
            SetControlPrintReturn()
            '件数設定
            SetCount(pdtReturn, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
            If Not bRes Then Return

        Catch ex As Exception
            '例外エラー
            ErrorProc(ex, True)
        Finally
            ' The cursor is reset in Finally, so it also covers exceptions.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all the reminder-target radios of the return tab. A change of target only
    ''' re-sorts rows already in the grid and never searches again.
    ''' </summary>
    Private Sub rdo031ZALVANO020F010_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles rdo032ZALVANO020F010.CheckedChanged _
              , rdo033ZALVANO020F010.CheckedChanged _
              , rdo034ZALVANO020F010.CheckedChanged _
              , rdo031ZALVANO020F010.CheckedChanged _
              , rdo035ZALVANO020F010.CheckedChanged _
              , rdo041ZALVANO020F010.CheckedChanged _
              , rdo037ZALVANO020F010.CheckedChanged _
              , rdo038ZALVANO020F010.CheckedChanged _
              , rdo039ZALVANO020F010.CheckedChanged _
              , rdo036ZALVANO020F010.CheckedChanged _
              , rdo040ZALVANO020F010.CheckedChanged

        ' Events raised before the window handle exists, such as those from setting radios during
        ' construction or Load, are ignored.
        If Me.IsHandleCreated = False Then Return

        Dim rdo As RadioButton = DirectCast(sender, RadioButton)

        If rdo.Focused = True Then
            log(clsSysMst.logLevel.DBG, "rdo031ZALVANO020F010_CheckedChanged", "（返納督促）督促先選択変更時 Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo031ZALVANO020F010_CheckedChanged", "（返納督促）督促先選択変更時 Start")
        End If
        Cursor = Cursors.WaitCursor
        Try

            ' Only the newly checked radio re-sorts, and only when the grid has rows. Switching
            ' target therefore sorts once, and an empty grid is left alone.
            If rdo.Checked AndAlso dgv053ZALVANO020F010 IsNot Nothing AndAlso dgv053ZALVANO020F010.Rows.Count > 0 Then
                SetReSortReturn()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Typed doctor text is handled on validation, and picking from the list is handled by
    ''' SelectedIndexChanged. Both re-sort only when doctor sorting (rdo041) is active, text is
    ''' present and the grid has rows.
    ''' </summary>
    Private Sub cmb042ZALVANO020F010_Validated(sender As Object, e As System.EventArgs) Handles cmb042ZALVANO020F010.Validated
        Dim cmb As BT_MultiComboBox = DirectCast(sender, BT_MultiComboBox)

        If cmb.Focused = True Then
            log(clsSysMst.logLevel.DBG, "cmb042ZALVANO020F010_Validated", "（返納督促）監査医師コード変更時 Start")
        Else
            log(clsSysMst.logLevel.DBG, "cmb042ZALVANO020F010_Validated", "（返納督促）監査医師コード変更時 Start")
        End If

        Me.Cursor = Cursors.WaitCursor
        Try

            If Not String.IsNullOrEmpty(cmb.Text) AndAlso rdo041ZALVANO020F010.Checked AndAlso dgv053ZALVANO020F010 IsNot Nothing AndAlso dgv053ZALVANO020F010.Rows.Count > 0 Then
                SetReSortReturn()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same conditions as the Validated handler, so a selection made from the list re-sorts at
    ''' once.
    ''' </summary>
    Private Sub cmb042ZALVANO020F010_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb042ZALVANO020F010.SelectedIndexChanged
        Dim cmb As BT_MultiComboBox = DirectCast(sender, BT_MultiComboBox)

        If cmb.Focused = True Then
            log(clsSysMst.logLevel.DBG, "cmb042ZALVANO020F010_SelectedIndexChanged", "（返納督促）監査医師コード選択変更時 Start")
        Else
            log(clsSysMst.logLevel.DBG, "cmb042ZALVANO020F010_SelectedIndexChanged", "（返納督促）監査医師コード選択変更時 Start")
        End If

        Me.Cursor = Cursors.WaitCursor
        Try

            If Not String.IsNullOrEmpty(cmb.Text) AndAlso rdo041ZALVANO020F010.Checked AndAlso dgv053ZALVANO020F010 IsNot Nothing AndAlso dgv053ZALVANO020F010.Rows.Count > 0 Then
                SetReSortReturn()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A cell click either deletes a row or opens the lending record, depending on the column that
    ''' was clicked.
    ''' </summary>
    Private Sub dgv053ZALVANO020F010_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv053ZALVANO020F010.CellClick
        log(clsSysMst.logLevel.DBG, "dgv053ZALVANO020F010_CellClick", "（返納督促）一覧セルクリック時 Start")
        Try
            ' Clicks on headers give an index of -1, so they are ignored before the cursor
            ' changes.
            If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then Return
            Cursor = Cursors.WaitCursor

            '********************************************************************
            'e は、クリックされたセルの座標(インデックス）
            '例）３行４列目をクリックした場合、e.RowIndex = 2 / e.ColumnIndex = 3 となる
            '********************************************************************
            'コントロールタグ参照
            Dim strCtlTag As String = dgv053ZALVANO020F010.Columns(e.ColumnIndex).Name

            '削除ボタンクリック時
            If strCtlTag = c15053ZALVANO020F010.Name Then
                ' Removing a bound grid row deletes its data row. AcceptChanges then drops rows
                ' marked deleted from pdtReturn, so the following count reflects the removal.
                dgv053ZALVANO020F010.Rows.RemoveAt(e.RowIndex)
                pdtReturn.AcceptChanges()
                '一覧の書式設定
                SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)
                SetControlPrintReturn()
                '件数設定
                SetCount(pdtReturn, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
            ElseIf strCtlTag = c13053ZALVANO020F010.Name Then
                '選択患者表示

                If pAuthorized_M_Lend Then
                    ' Opening the lending record needs pAuthorized_M_Lend. Without it, clicking
                    ' this column does nothing.
                    Dim row As DataGridViewRow = Nothing
                    Dim drv As DataRowView = Nothing
                    Dim dr As DataRow = Nothing

                    '選択行を取得する
                    row = dgv053ZALVANO020F010.CurrentRow

                    ' No current row means nothing to show, and the cursor is still reset in
                    ' Finally.
                    If row Is Nothing = True Then
                        Exit Sub
                    End If

                    ' The cast expects the grid to be bound to DataRowView items, for example
                    ' through a DataView.
                    dr = DirectCast(row.DataBoundItem, DataRowView).Row
                    '==============================
                    '貸出テーブルの表示
                    nextForm(New BRIVIVEL080F010(BRIVIVEL080F010.Enum_UpdateMode.ReadOnlyMode, BRIVIVEL080F010.Enum_ExecMode.ZALVANOMode, _
                                            dgv053ZALVANO020F010.CurrentRow.Cells.Item(c02053ZALVANO020F010.Name).Value.ToString, _
                                                CInt(dr.Item("HSP_HISTORY_NO").ToString), _
                                                CInt(dr.Item("CH_NO").ToString)))

                End If

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
