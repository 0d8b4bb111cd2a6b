' Sets up a search-condition screen and handles its staff buttons. On load it registers three
' search-item lists, then fills each combo box from one of three sources: the shared not-match and
' exist tables, master lookups made over a single clsDB connection, or a fixed audit-state table
' built in getStateAudit. It then runs the common load-time control setup and places the initial
' focus. Each staff button passes its paired combo to StaffFormProc. The event handlers report
' failures through the top-level frmBase's ErrorProc, while the helper methods rethrow so their
' caller does the reporting.
Imports TELREMEX
Imports XSM
Imports MSM
Imports BRIVIVEL
Imports MSP
Imports XCM.clsSetCombo
Imports MST.clsCom
Imports System.Windows.Forms.ComboBox
Imports MTB
Imports XSM.clsCom
Imports TELREMEX.clsConst
Imports BRIVIVEL.clsComboCom
Imports MSR.MSR000C010
Imports BRIVIVEL.clsOrcCom
Imports BRIVIVEL.clsQueryCom
Imports TELREMEX.clsConfig

Partial Public Class MSR010C080
    Inherits MSR000C030

    '検索項目定義(検索項目,入力項目,不一致項目)

    ''' <summary>[Load]Formロード時の処理</summary>
    Private Sub MSR010C080_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A single clsComboCom instance serves every getCombo call below, while dtb holds each
        ' source table in turn until its copies are bound.
        Dim cmb As clsComboCom
        Dim dtb As DataTable

        'Windows Formデザイナで表示した時に実行しない
        If Me.DesignMode Then Exit Sub

        ' The log call sits before the Try, so this control must be hosted under a frmBase; a
        ' failed cast here escapes the handler instead of reaching ErrorProc.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "MSR010C080_Load", "コントロールロード START")
        Try
            ''検索項目の設定
            'CONTROLS_001
            setSearchList(CONTROLS_001)
            'CONTROLS_002
            setSearchList(CONTROLS_002)
            'CONTROLS_003
            setSearchList(CONTROLS_003)

            ' The inner Finally only drops references; any exception still propagates to the outer
            ' Catch, which skips setControl and setFocus.
            cmb = New clsComboCom
            Try
                ' 不一致検索
                dtb = getNotMatch()
                ' Each combo gets its own Copy because WinForms combos bound to the same DataTable
                ' share one currency position, so choosing in one would change the others; the
                ' copies also let the source be disposed right after.
                cmb013MSR010C080.DataSource = dtb.Copy
                cmb017MSR010C080.DataSource = dtb.Copy
                cmb021MSR010C080.DataSource = dtb.Copy
                cmb031MSR010C080.DataSource = dtb.Copy
                cmb102MSR010C080.DataSource = dtb.Copy
                cmb106MSR010C080.DataSource = dtb.Copy
                cmb120MSR010C080.DataSource = dtb.Copy
                dtb.Dispose()
                dtb = Nothing
                '存在検索
                dtb = getExist()
                ' The same exist table is copied into fifteen combos, each with an independent
                ' selection.
                cmb203MSR010C080.DataSource = dtb.Copy
                cmb205MSR010C080.DataSource = dtb.Copy
                cmb207MSR010C080.DataSource = dtb.Copy
                cmb217MSR010C080.DataSource = dtb.Copy
                cmb219MSR010C080.DataSource = dtb.Copy
                cmb221MSR010C080.DataSource = dtb.Copy
                cmb231MSR010C080.DataSource = dtb.Copy
                cmb233MSR010C080.DataSource = dtb.Copy
                cmb235MSR010C080.DataSource = dtb.Copy
                cmb245MSR010C080.DataSource = dtb.Copy
                cmb247MSR010C080.DataSource = dtb.Copy
                cmb249MSR010C080.DataSource = dtb.Copy
                cmb259MSR010C080.DataSource = dtb.Copy
                cmb261MSR010C080.DataSource = dtb.Copy
                cmb263MSR010C080.DataSource = dtb.Copy
                dtb.Dispose()
                dtb = Nothing
                '主治医設定
                Using ctlMed As New clsDB(clsSysMst.ctlConfigData, False)
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_1)
                    cmb011MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing
                    '主治医科設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_1)
                    cmb015MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing
                    '病棟設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_LendItemArgStatus_1)
                    cmb019MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing
                    '保険種別設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_X_Staff)
                    ' These combos, together with the second staff set below, are exactly the
                    ' sixteen combos that btnStaff_Click passes to StaffFormProc.
                    cmb024MSR010C080.DataSource = dtb.Copy
                    cmb056MSR010C080.DataSource = dtb.Copy
                    cmb066MSR010C080.DataSource = dtb.Copy
                    cmb077MSR010C080.DataSource = dtb.Copy
                    cmb081MSR010C080.DataSource = dtb.Copy
                    cmb109MSR010C080.DataSource = dtb.Copy
                    cmb145MSR010C080.DataSource = dtb.Copy
                    cmb155MSR010C080.DataSource = dtb.Copy
                    cmb166MSR010C080.DataSource = dtb.Copy
                    cmb170MSR010C080.DataSource = dtb.Copy
                    cmb196MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing
                    ' 組織機関設定コンボボックスマスタを参照
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_X_Staff)
                    cmb210MSR010C080.DataSource = dtb.Copy
                    cmb224MSR010C080.DataSource = dtb.Copy
                    cmb238MSR010C080.DataSource = dtb.Copy
                    cmb252MSR010C080.DataSource = dtb.Copy
                    cmb266MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing

                    '診療科設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_LendAim)
                    cmb029MSR010C080.DataSource = dtb.Copy
                    cmb118MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing
                    '診療内容コンボボックス設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_LendItemLct)
                    cmb033MSR010C080.DataSource = dtb.Copy
                    cmb122MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing

                    '状態コンボボックス設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_X_StaffDiv)
                    cmb052MSR010C080.DataSource = dtb.Copy
                    cmb062MSR010C080.DataSource = dtb.Copy
                    cmb141MSR010C080.DataSource = dtb.Copy
                    cmb151MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing

                    '請求先設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_2)
                    cmb100MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing

                    'カルテ倉庫設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_2)
                    cmb104MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing

                    '審査状況コンボボックス設定
                    dtb = getStateAudit()
                    cmb181MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing

                    '現在回数状態設定
                    dtb = cmb.getCombo(ctlMed, clsComboCom.Enum_ComboType.Enum_M_Inspect)
                    cmb199MSR010C080.DataSource = dtb.Copy
                    cmb213MSR010C080.DataSource = dtb.Copy
                    cmb227MSR010C080.DataSource = dtb.Copy
                    cmb241MSR010C080.DataSource = dtb.Copy
                    cmb255MSR010C080.DataSource = dtb.Copy
                    dtb.Dispose()
                    dtb = Nothing
                End Using
            Finally
                cmb = Nothing
                dtb = Nothing
            End Try

            'コントロール制御共通処理をコールする。
            setControl(Me, ENUM_SET_CONTROL.ENUM_LOAD)

            ' This must run after setControl so that the load-time control state is in place
            ' before the first tab page and check box are selected.
            setFocus()

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    '''<summary>職員ボタンをクリック時の処理</summary>
    Private Sub btnStaff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn023MSR010C080.Click, btn055MSR010C080.Click, btn065MSR010C080.Click, btn076MSR010C080.Click, btn080MSR010C080.Click, btn108MSR010C080.Click, btn169MSR010C080.Click, btn165MSR010C080.Click, btn154MSR010C080.Click, btn144MSR010C080.Click, btn195MSR010C080.Click, btn209MSR010C080.Click, btn223MSR010C080.Click, btn251MSR010C080.Click, btn237MSR010C080.Click, btn265MSR010C080.Click
        ' As in Load, this log call is outside the Try, so a failed frmBase cast is not routed to
        ' ErrorProc.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "btnStaff_Click", "職員ボタンクリック START")

        Try

            'コントロールごとの処理
            Select Case sender.name
                ' Because sender is typed Object, its name is looked up late-bound at run time.
                ' Each button opens the selection screen for the combo numbered one above it, for
                ' example btn023 to cmb024 or btn251 to cmb252. A sender that matches no case does
                ' nothing.
                Case btn023MSR010C080.Name
                    '選択画面表示処理を呼ぶ
                    StaffFormProc(cmb024MSR010C080)
                Case btn055MSR010C080.Name
                    StaffFormProc(cmb056MSR010C080)
                Case btn065MSR010C080.Name
                    StaffFormProc(cmb066MSR010C080)
                Case btn076MSR010C080.Name
                    StaffFormProc(cmb077MSR010C080)
                Case btn080MSR010C080.Name
                    StaffFormProc(cmb081MSR010C080)
                Case btn108MSR010C080.Name
                    StaffFormProc(cmb109MSR010C080)
                Case btn144MSR010C080.Name
                    StaffFormProc(cmb145MSR010C080)
                Case btn154MSR010C080.Name
                    StaffFormProc(cmb155MSR010C080)
                Case btn165MSR010C080.Name
                    StaffFormProc(cmb166MSR010C080)
                Case btn169MSR010C080.Name
                    StaffFormProc(cmb170MSR010C080)
                Case btn195MSR010C080.Name
                    StaffFormProc(cmb196MSR010C080)
                Case btn209MSR010C080.Name
                    StaffFormProc(cmb210MSR010C080)
                Case btn223MSR010C080.Name
                    StaffFormProc(cmb224MSR010C080)
                Case btn237MSR010C080.Name
                    StaffFormProc(cmb238MSR010C080)
                Case btn251MSR010C080.Name
                    StaffFormProc(cmb252MSR010C080)
                Case btn265MSR010C080.Name
                    StaffFormProc(cmb266MSR010C080)
            End Select

        Catch ex As Exception
            ' Exceptions from StaffFormProc are reported here, so a failed selection screen never
            ' escapes the click event.
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>審査状況コンボボックスを設定する</summary>
    ''' <returns>審査状況コンボボックス</returns>
    Private Function getStateAudit() As DataTable
        ' Returns a three-row table whose columns are CD for the code, RM for the short mark and
        ' NM for the description; the rows appear in the combo in the order they are added.
        Dim dtb As DataTable
        Dim rw As DataRow
        Try
            dtb = New DataTable
            With dtb
                ' Columns added by name only default to String, so the codes -1, 0 and 9 are
                ' stored as the strings "-1", "0" and "9".
                .Columns.Add("CD")
                .Columns.Add("RM")
                .Columns.Add("NM")
                rw = .NewRow
                ' -1 marks audit complete, 0 marks audit in progress without the completion check,
                ' and 9 marks not yet audited.
                rw(0) = -1
                rw(1) = "済"
                rw(2) = "監査完了チェック済"
                .Rows.Add(rw)

                rw = .NewRow
                rw(0) = 0
                rw(1) = "中"
                rw(2) = "監査中で監査完了チェックなし"
                .Rows.Add(rw)

                rw = .NewRow
                rw(0) = 9
                rw(1) = "未"
                rw(2) = "未監査"
                .Rows.Add(rw)
            End With

            Return dtb
        Catch ex As Exception
            ' The rethrow keeps the original stack trace; Load catches the exception and reports
            ' it through ErrorProc.
            Throw
        Finally
            ' The table itself is returned to the caller, which disposes it after copying; only
            ' the row reference is cleared here.
            rw = Nothing
        End Try
    End Function

    ''' <summary>フォーカス設定</summary>
    Protected Overrides Sub setFocus()
        ' Logged at DBG level, unlike the NRM START entries in the event handlers.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setFocus", "フォーカス設定 START")

        Try

            ' The page is selected first because a control on a hidden tab page cannot take focus,
            ' so Select on the check box would have no effect.
            tab001MSR000C020.SelectedTab = tpg001MSR010C080
            chk002MSR010C080.Select()

        Catch ex As Exception
            ' The exception is passed up unhandled; when called from Load it is reported by that
            ' handler's ErrorProc.
            Throw
        End Try

    End Sub

End Class
