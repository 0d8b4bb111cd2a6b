' Runs the lifecycle of the ZALVANO010F010 form. Load creates the helper objects, registers the
' start status and reads authority flags, environment settings and the lend item master. It also
' prepares combo boxes, sort criteria and cell styles. Shown restores the saved control values and
' initialises the controls; when piSearch_No is positive, it loads the selected rows into the grid
' of the tab chosen by peExeMode. FormClosing returns to the owner, saves the values, disposes the
' tables and forms and removes the start status. Form fields pbLocked and pbSetLastValue tie each
' closing step to the matching opening step.
Option Explicit On
Option Strict On

Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsConst
Imports TELREMEX.clsBmp
Imports BRIVIVEL.clsComboCom
Imports BRIVIVEL.clsGridStyle
Imports BRIVIVEL.clsMTM_LENDITEM
Imports BRIVIVEL.datMTM_LENDITEM
Imports BRIVIVEL.clsBarcode
Imports BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
Imports BRIVIVEL.clsMTM_LENDITEM_KEEPLCT
Imports BRIVIVEL.clsMTM_LENDITEM_ARG_STATUS

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "Private Sub ZALVANO010F010_Load(sender As Object, e As EventArgs) Handles MyBase.Load"
    ''' <summary>
    '''   画面がロードされた時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ZALVANO010F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs once when the form loads, before Shown. Any exception in the Try goes to ErrorProc,
        ' sets the owner's cancel flag when there is an owner, and ends the form through EndProc.
        log(logLevel.NRM, "ZALVANO010F010_Load", "画面が開くイベント")

        Try
            '--- クラスのインスタンス化 ---
            cliCom = New BRIVIVEL.clsCom
            ' Each helper below is kept in a form field for the other partial files to use, and
            ' FormClosing sets each one back to Nothing.
            cliBmp = New TELREMEX.clsBmp
            cliComboCom = New BRIVIVEL.clsComboCom
            cliGridStyle = New BRIVIVEL.clsGridStyle
            cliMTM_LendItem = New BRIVIVEL.clsMTM_LENDITEM
            cliBarcode = New BRIVIVEL.clsBarcode
            cliMTM_LendItem_MngStatus = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
            cliMTM_LendItem_KeepLct = New BRIVIVEL.clsMTM_LENDITEM_KEEPLCT
            cliMTM_LendItem_Arg_Status = New BRIVIVEL.clsMTM_LENDITEM_ARG_STATUS
            cliLORRIRIA_LendItm = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMain_Doctor = New BRIVIVEL.clsMAIN_DOCTOR
            cliGridSort = New BRIVIVEL.clsGridSort
            cliLorriria_Lend = New BRIVIVEL.clsLORRIRIA_LEND
            cliStaff = New BRIVIVEL.clsStaff
            cliXTM_User = New BRIVIVEL.clsXTM_USER


            ' This instance's nested Enum_SelType is what Shown passes to GetReceipt, GetLend,
            ' GetBack and GetUpdate.
            cliZALVANO020F020 = New clsZALVANO020F020


            '--- フレームワークの影響でコードで直接行の色を変えないとバグるため、色を示すリストを保持しておく。 ---
            csRowIndex = New ArrayList
            ' All three lists are set to Nothing again in the Finally block of FormClosing.
            csRowEnabled = New ArrayList
            csRowDisabled = New ArrayList

            '--- 初期処理 ---
            If setStartStatus(True) = False Then
                ' When setStartStatus(True) fails, the form ends at once. The owner's cancel flag
                ' is set only when piSearch_No is positive, that is, when the form was opened from
                ' a previous screen.
                If piSearch_No > 0 Then
                    CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                End If
                ' pbLocked stays False on this path, so FormClosing does not call delStartStatus
                ' for a start status that was never taken.
                pbLocked = False
                EndProc()
                Exit Sub
            Else
                ' From here on pbLocked is True, so every later exit, including the early exits
                ' below, makes FormClosing call delStartStatus.
                pbLocked = True
            End If

            ' ENV_00001 is kept as text. ENV_00028 is read here as text and again below as
            ' Enum_Required_Flg into peLct_Cd_Require.
            pstrByoreki_No_Title = CStr(ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001))
            pstrLct_Cd_Require = CStr(ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00028))

            '--- 権限の取得 ---
            If cliXTM_User.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Touroku) = True Then
                ' Write authority (PRD1_Touroku) also grants read.
                pbWrite = True
                pbRead = True
            Else
                ' Reference authority (PRD1_Sansyou) is checked only when write authority is
                ' missing and grants read only; with neither, both flags keep their current
                ' values.
                If cliXTM_User.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Sansyou) = True Then
                    pbRead = True
                End If
            End If

            '--- 貸出物マスタを取得 ---
            parLendItem = cliMTM_LendItem.getAll()

            '--- 患者に紐づく貸出物コードのリストを作成 ---
            parLendItem_Cd_Patient = New ArrayList
            ' Builds the list of lend item codes whose UNIT_CD equals the Each_Patient unit. CStr
            ' on an enum gives its numeric value as text, not its name, so UNIT_CD must hold that
            ' number as a string to match.
            For Each datLendItem As BRIVIVEL.datMTM_LENDITEM In parLendItem
                If datLendItem.UNIT_CD = CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Patient) Then
                    parLendItem_Cd_Patient.Add(datLendItem.LENDITEM_CD)
                End If
            Next

            '--- 貸出物が一件もない場合メッセージを出力し処理終了 ---
            If parLendItem.Count <= 0 OrElse chkLendItemAllEmpty() Then
                ' The master table name is passed as the first message argument.
                showMsg("E0015", {"貸出物マスタ", Nothing})
                If piSearch_No > 0 Then
                    ' The cancel flag is set only when there is a previous screen (piSearch_No >
                    ' 0); pbLocked is already True, so closing will still remove the start status.
                    CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                End If
                EndProc()
                Exit Sub
            End If

            '---- 職員情報の取得 ----
            pdtStaffInfo = getStaffInfo()

            '--- 環境マスタより設定値を取得 ---
            peBarcode_Use = CType(ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00103), Enum_YesNo)

            ' The barcode date type setting is kept as text in pstrBarcode_DateType.
            pstrBarcode_DateType = CStr(ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00125))

            ' This is the same ENV_00028 value read above, now typed as Enum_Required_Flg.
            peLct_Cd_Require = CType(ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00028), Enum_Required_Flg)

            ' ENV_00027 is kept as Enum_SummaryMakeRetDt in peSummaryTani.
            peSummaryTani = CType(ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00027), Enum_SummaryMakeRetDt)
            '貸出予定
            peLendPrepare_Use = CType(ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00102), TELREMEX.clsConst.Enum_UseLendPrepare)

            '------------------------------------------------------------
            '   コンボボックスの値設定
            '------------------------------------------------------------
            setComboItems()

            '------------------------------------------------------------
            '   ラジオボタンの値設定
            '------------------------------------------------------------
            Me.rdo069ZALVANO010F010.Checked = True
            ' Sets the starting state of two radio buttons; LoadLastValue in Shown may later
            ' restore other saved values.
            Me.rdo323ZALVANO010F010.Checked = True

            '------------------------------------------------------------
            '   ソート順の設定
            '------------------------------------------------------------
            setGridSortCriteria()

            '--- セルのスタイルを初期化 ---
            createCellStyles()

            '-- 検索なしの状態で起動の場合、チェックボックスを初期化 ---
            If piSearch_No > 0 Then
                ' With a previous screen, peExeMode picks one of the four tabs: Receipt, Lend,
                ' Back or Update. pbLendItem1 to pbLendItem5 are copied onto that tab's five item
                ' checkboxes, and the tab is selected.
                Select Case peExeMode
                    Case Enum_ExeMode.Receipt
                        ' Same order in every branch: pbLendItem1 goes to the first checkbox of
                        ' the tab and pbLendItem5 to the fifth.
                        chk003ZALVANO010F010.Checked = pbLendItem1
                        chk004ZALVANO010F010.Checked = pbLendItem2
                        chk005ZALVANO010F010.Checked = pbLendItem3
                        chk006ZALVANO010F010.Checked = pbLendItem4
                        chk007ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg002ZALVANO010F010
                        ' When none of the five items is checked, nothing can be searched. The
                        ' form shows E0014, sets the owner's cancel flag and ends. For example,
                        ' all five pbLendItem flags False gives this path.
                        If chk003ZALVANO010F010.Checked = False AndAlso _
                            chk004ZALVANO010F010.Checked = False AndAlso _
                               chk005ZALVANO010F010.Checked = False AndAlso _
                        chk006ZALVANO010F010.Checked = False AndAlso _
                        chk007ZALVANO010F010.Checked = False Then
                            showMsg("E0014", {"貸出物", Nothing})
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            Exit Sub
                        End If
                    ' Lend mode uses tab tpg127 and checkboxes chk128 to chk132, with the same
                    ' all-unchecked exit.
                    Case Enum_ExeMode.Lend
                        chk128ZALVANO010F010.Checked = pbLendItem1
                        chk129ZALVANO010F010.Checked = pbLendItem2
                        chk130ZALVANO010F010.Checked = pbLendItem3
                        chk131ZALVANO010F010.Checked = pbLendItem4
                        chk132ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg127ZALVANO010F010
                        If chk128ZALVANO010F010.Checked = False AndAlso _
                            chk129ZALVANO010F010.Checked = False AndAlso _
                               chk130ZALVANO010F010.Checked = False AndAlso _
                        chk131ZALVANO010F010.Checked = False AndAlso _
                        chk132ZALVANO010F010.Checked = False Then
                            showMsg("E0014", {"貸出物", Nothing})
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            Exit Sub
                        End If
                    ' Back mode uses tab tpg214 and checkboxes chk215 to chk219.
                    Case Enum_ExeMode.Back
                        chk215ZALVANO010F010.Checked = pbLendItem1
                        chk216ZALVANO010F010.Checked = pbLendItem2
                        chk217ZALVANO010F010.Checked = pbLendItem3
                        chk218ZALVANO010F010.Checked = pbLendItem4
                        chk219ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg214ZALVANO010F010
                        If chk215ZALVANO010F010.Checked = False AndAlso _
                            chk216ZALVANO010F010.Checked = False AndAlso _
                               chk217ZALVANO010F010.Checked = False AndAlso _
                        chk218ZALVANO010F010.Checked = False AndAlso _
                        chk219ZALVANO010F010.Checked = False Then
                            showMsg("E0014", {"貸出物", Nothing})
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            Exit Sub
                        End If
                    ' Update mode uses tab tpg260 and checkboxes chk261 to chk265. A peExeMode
                    ' outside these four cases leaves every tab unchanged.
                    Case Enum_ExeMode.Update
                        chk261ZALVANO010F010.Checked = pbLendItem1
                        chk262ZALVANO010F010.Checked = pbLendItem2
                        chk263ZALVANO010F010.Checked = pbLendItem3
                        chk264ZALVANO010F010.Checked = pbLendItem4
                        chk265ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg260ZALVANO010F010
                        If chk261ZALVANO010F010.Checked = False AndAlso _
                            chk262ZALVANO010F010.Checked = False AndAlso _
                               chk263ZALVANO010F010.Checked = False AndAlso _
                        chk264ZALVANO010F010.Checked = False AndAlso _
                        chk265ZALVANO010F010.Checked = False Then
                            showMsg("E0014", {"貸出物", Nothing})
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            Exit Sub
                        End If
                End Select
            End If


        Catch ex As Exception
            ' The Owner check lets the error path still reach EndProc when the form has no owner.
            ErrorProc(ex, True)
            If Me.Owner Is Nothing = False Then CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            EndProc()

        End Try

    End Sub
#End Region

#Region "Private Sub ZALVANO010F010_Shown(sender As Object, e As EventArgs) Handles Me.Shown"
    ''' <summary>
    '''   画面が開いた時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ZALVANO010F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Runs after Load when the form is first displayed. Order matters: saved values are
        ' restored first, then setControl and setInitValue, and only then the data from the
        ' previous screen, so that data is what remains.
        log(logLevel.NRM, "ZALVANO010F010_Shown", "画面が開いたイベント")

        Try

            '------------------------------------------------------------
            '   画面の前回値を取得
            '------------------------------------------------------------
            LoadLastValue(LastValueCtl, Nothing)

            ' FormClosing saves values only when this flag is True. An exception in LoadLastValue
            ' skips this line, and closing then saves nothing.
            pbSetLastValue = True

            '------------------------------------------------------------
            '   コンボボックスの初期選択
            '------------------------------------------------------------
            If cmb478ZALVANO010F010.DataSource IsNot Nothing AndAlso CType(cmb478ZALVANO010F010.DataSource, DataTable).Rows.Count > 0 Then
                ' Selects the first row only when the combo has a non-empty DataTable and no
                ' current selection, so an existing selection is kept.
                If cmb478ZALVANO010F010.SelectedIndex <= -1 Then
                    cmb478ZALVANO010F010.SelectedIndex = 0
                End If
            End If

            '------------------------------------------------------------
            '   コントロール内容設定
            '------------------------------------------------------------
            setControl()

            '------------------------------------------------------------
            '   コントロール初期化設定
            '------------------------------------------------------------
            setInitValue()

            '-- 検索なしの状態で起動している場合、前画面のデータを引き継ぐ
            If piSearch_No > 0 Then
                ' With a previous screen, the checkbox copy done in Load is repeated after
                ' setControl and setInitValue, so those calls cannot leave other values. Then the
                ' selected rows for the mode are fetched.
                Select Case peExeMode
                    '--- 受領 ----
                    Case Enum_ExeMode.Receipt
                        chk003ZALVANO010F010.Checked = pbLendItem1
                        chk004ZALVANO010F010.Checked = pbLendItem2
                        chk005ZALVANO010F010.Checked = pbLendItem3
                        chk006ZALVANO010F010.Checked = pbLendItem4
                        chk007ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg002ZALVANO010F010


                        ' SearchSelect asks for the rows chosen on the previous screen. Nothing
                        ' means no row was selected.
                        Dim dtReceipt As DataTable = GetReceipt(clsZALVANO020F020.Enum_SelType.SearchSelect)
                        If dtReceipt Is Nothing Then
                            '-- 選択したデータがない場合、Indexの画面を表示する
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            ' Exit Try leaves the handler after EndProc and skips the count,
                            ' style, mask and focus steps below.
                            Exit Try
                        End If

                        ' The fetched rows are combined with the existing pdtReceipt through
                        ' mergeDataTableMngInfo. The result replaces the field and becomes the
                        ' grid's DataSource, so later code and the Dispose in FormClosing use that
                        ' table.
                        pdtReceipt = mergeDataTableMngInfo(pdtReceipt, dtReceipt)
                        dgv038ZALVANO010F010.DataSource = pdtReceipt

                        '-- グリッドコントロールの設定を行う
                        setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)

                        '-- コントロールの初期化
                        setControlStyleReceipt()


                    '--- 貸出 ----
                    Case Enum_ExeMode.Lend
                        chk128ZALVANO010F010.Checked = pbLendItem1
                        chk129ZALVANO010F010.Checked = pbLendItem2
                        chk130ZALVANO010F010.Checked = pbLendItem3
                        chk131ZALVANO010F010.Checked = pbLendItem4
                        chk132ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg127ZALVANO010F010

                        ' Same flow as Receipt: fetch the selected rows, cancel back to the owner
                        ' when there are none, merge them into pdtLend and bind the lend grid.
                        Dim dtLend As DataTable = GetLend(clsZALVANO020F020.Enum_SelType.SearchSelect)
                        If dtLend Is Nothing Then
                            '-- 選択したデータがない場合、Indexの画面を表示する
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            Exit Try
                        End If

                        ' The lend style call receives Enum_ExecStatusLend.eNone as its starting
                        ' status.
                        pdtLend = mergeDataTableMngInfo(pdtLend, dtLend)
                        dgv162ZALVANO010F010.DataSource = pdtLend

                        '-- グリッドコントロールの設定を行う
                        setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)

                        '-- コントロールの初期化
                        setControlStyleLend(Enum_ExecStatusLend.eNone)

                    '--- 返却 ----
                    Case Enum_ExeMode.Back
                        chk215ZALVANO010F010.Checked = pbLendItem1
                        chk216ZALVANO010F010.Checked = pbLendItem2
                        chk217ZALVANO010F010.Checked = pbLendItem3
                        chk218ZALVANO010F010.Checked = pbLendItem4
                        chk219ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg214ZALVANO010F010

                        ' Back mode fetches, merges and binds into pdtBack and grid dgv241 in the
                        ' same way.
                        Dim dtBack As DataTable = GetBack(clsZALVANO020F020.Enum_SelType.SearchSelect)
                        If dtBack Is Nothing Then
                            '-- 選択したデータがない場合、Indexの画面を表示する
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            Exit Try
                        End If

                        pdtBack = mergeDataTableMngInfo(pdtBack, dtBack)
                        dgv241ZALVANO010F010.DataSource = pdtBack

                        '-- グリッドコントロールの設定を行う
                        setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)

                        '-- コントロールの初期化
                        setControlStyleBack()

                    '--- 更新 ----
                    Case Enum_ExeMode.Update
                        chk261ZALVANO010F010.Checked = pbLendItem1
                        chk262ZALVANO010F010.Checked = pbLendItem2
                        chk263ZALVANO010F010.Checked = pbLendItem3
                        chk264ZALVANO010F010.Checked = pbLendItem4
                        chk265ZALVANO010F010.Checked = pbLendItem5
                        tab001ZALVANO010F010.SelectedTab = tpg260ZALVANO010F010

                        ' GetUpdate takes an extra Boolean, passed as False here. The merge and
                        ' binding follow the Receipt pattern with pdtUpdate and grid dgv292.
                        Dim dtUpdate As DataTable = GetUpdate(clsZALVANO020F020.Enum_SelType.SearchSelect, False)
                        If dtUpdate Is Nothing Then
                            '-- 選択したデータがない場合、Indexの画面を表示する
                            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                            EndProc()
                            Exit Try
                        End If

                        pdtUpdate = mergeDataTableMngInfo(pdtUpdate, dtUpdate)
                        dgv292ZALVANO010F010.DataSource = pdtUpdate

                        '-- グリッドコントロールの設定を行う
                        setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)

                        '-- コントロールの初期化
                        setControlStyleUpdate()


                End Select
            End If

            ' Runs for all six grids, including LendUpdate and Inspect, which are not loaded here.
            ' Each call pairs a grid with its selection-column constant and its two count labels.
            updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)
            updDisplayCount(C_COL_LEND_SELECTED, dgv162ZALVANO010F010, lbl158ZALVANO010F010, lbl160ZALVANO010F010)
            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)
            updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)
            updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)
            updDisplayCount(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010, lbl470ZALVANO010F010, lbl472ZALVANO010F010)


            '-- コントロールの初期化
            setControlStyleReceipt()
            ' The control styles are applied again for every tab, including the tab already styled
            ' in the Select Case, so all six tabs start in a consistent state.
            setControlStyleLend(Enum_ExecStatusLend.eNone)
            setControlStyleBack()
            setControlStyleUpdate()
            setControlStyleLendUpdate()
            setControlStyleInspect()


            ' マスク制御
            setMaskMode_Receipt()
            ' The mask settings are applied for every tab in the same order as the style calls.
            setMaskMode_Lend()
            setMaskMode_Back()
            setMaskMode_Update()
            setMaskMode_LendUpdate()
            setMaskMode_Inspect()


            '-- 最初のフォーカスをセット
            msk023ZALVANO010F010.Focus()


        Catch ex As Exception
            ' Unlike Load, this error path does not set the owner's cancel flag before ending.
            ErrorProc(ex, True)
            EndProc()

        End Try

    End Sub
#End Region

#Region "Private Sub ZALVANO010F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing"
    ''' <summary>
    ''' Windowsコントロールボックスの×ボタンで終了するための処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ZALVANO010F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Runs for every close, including the window's close box. Any exception in the Try goes to
        ' ErrorProc and skips the steps after it, but the Finally block still clears every
        ' reference.
        log(logLevel.NRM, "ZALVANO010F010_FormClosing", "画面が閉じるイベント")

        Try

            '検索なしの状態でないときは戻る
            If piSearch_No > 0 Then
                ' With a previous screen, the owner is told to return through backForm(False)
                ' before anything is released.
                CType(Me.Owner, TELREMEX.frmBase).backForm(False)
            End If

            '------------------------------------------------------------
            '   画面の前回値を保存
            '------------------------------------------------------------
            If pbSetLastValue Then
                ' Saving depends on pbSetLastValue, so a form that ended before Shown finished
                ' does not save its control values.
                SaveLastValue(LastValueCtl, Nothing)
            End If

            'DataTebleの破棄
            If pdtReceipt Is Nothing = False Then pdtReceipt.Dispose()
            ' Each table is disposed only when it was created; tables for tabs that were never
            ' used remain Nothing and are skipped.
            If pdtLend Is Nothing = False Then pdtLend.Dispose()
            If pdtBack Is Nothing = False Then pdtBack.Dispose()
            If pdtUpdate Is Nothing = False Then pdtUpdate.Dispose()
            If pdtLendUpdate Is Nothing = False Then pdtLendUpdate.Dispose()
            If pdtInspect Is Nothing = False Then pdtInspect.Dispose()
            If pdtStaffInfo Is Nothing = False Then pdtStaffInfo.Dispose()
            If pdtMTM_LendItem_MngStatus Is Nothing = False Then pdtMTM_LendItem_MngStatus.Dispose()
            If pdtMTM_LendItem_Arg_Status Is Nothing = False Then pdtMTM_LendItem_Arg_Status.Dispose()
            If pdtMTM_LendItem_KeepLct Is Nothing = False Then pdtMTM_LendItem_KeepLct.Dispose()

            ' Department tables exist for the Receipt, Lend, Update and Inspect tabs.
            If pdtDept_Receipt Is Nothing = False Then pdtDept_Receipt.Dispose()
            If pdtDept_Lend Is Nothing = False Then pdtDept_Lend.Dispose()
            If pdtDept_Update Is Nothing = False Then pdtDept_Update.Dispose()
            If pdtDept_Inspect Is Nothing = False Then pdtDept_Inspect.Dispose()

            ' Management status tables exist in five numbered copies for each of Receipt and
            ' Update, one per item number, matching the five item checkboxes.
            If pdtMngStatus1_Receipt Is Nothing = False Then pdtMngStatus1_Receipt.Dispose()
            If pdtMngStatus2_Receipt Is Nothing = False Then pdtMngStatus2_Receipt.Dispose()
            If pdtMngStatus3_Receipt Is Nothing = False Then pdtMngStatus3_Receipt.Dispose()
            If pdtMngStatus4_Receipt Is Nothing = False Then pdtMngStatus4_Receipt.Dispose()
            If pdtMngStatus5_Receipt Is Nothing = False Then pdtMngStatus5_Receipt.Dispose()
            If pdtMngStatus1_Update Is Nothing = False Then pdtMngStatus1_Update.Dispose()
            If pdtMngStatus2_Update Is Nothing = False Then pdtMngStatus2_Update.Dispose()
            If pdtMngStatus3_Update Is Nothing = False Then pdtMngStatus3_Update.Dispose()
            If pdtMngStatus4_Update Is Nothing = False Then pdtMngStatus4_Update.Dispose()
            If pdtMngStatus5_Update Is Nothing = False Then pdtMngStatus5_Update.Dispose()

            ' Keep location tables follow the same five-per-tab pattern for Receipt and Update.
            If pdtKeepLct1_Receipt Is Nothing = False Then pdtKeepLct1_Receipt.Dispose()
            If pdtKeepLct2_Receipt Is Nothing = False Then pdtKeepLct2_Receipt.Dispose()
            If pdtKeepLct3_Receipt Is Nothing = False Then pdtKeepLct3_Receipt.Dispose()
            If pdtKeepLct4_Receipt Is Nothing = False Then pdtKeepLct4_Receipt.Dispose()
            If pdtKeepLct5_Receipt Is Nothing = False Then pdtKeepLct5_Receipt.Dispose()
            If pdtKeepLct1_Update Is Nothing = False Then pdtKeepLct1_Update.Dispose()
            If pdtKeepLct2_Update Is Nothing = False Then pdtKeepLct2_Update.Dispose()
            If pdtKeepLct3_Update Is Nothing = False Then pdtKeepLct3_Update.Dispose()
            If pdtKeepLct4_Update Is Nothing = False Then pdtKeepLct4_Update.Dispose()
            If pdtKeepLct5_Update Is Nothing = False Then pdtKeepLct5_Update.Dispose()

            ' The argument status, lend aim and location tables come in pairs: one for Receipt or
            ' Lend and one for the matching update tab.
            If pdtArg_Status_Receipt Is Nothing = False Then pdtArg_Status_Receipt.Dispose()
            If pdtArg_Status_Update Is Nothing = False Then pdtArg_Status_Update.Dispose()

            If pdtLendAim_Lend Is Nothing = False Then pdtLendAim_Lend.Dispose()
            If pdtLendAim_LendUpdate Is Nothing = False Then pdtLendAim_LendUpdate.Dispose()

            If pdtLct_Lend Is Nothing = False Then pdtLct_Lend.Dispose()
            If pdtLct_LendUpdate Is Nothing = False Then pdtLct_LendUpdate.Dispose()

            ' Staff tables are split by role (recipient, maker, lend clerk, back clerk, taker,
            ' borrower) and by tab.
            If pdtStaff Is Nothing = False Then pdtStaff.Dispose()

            If pdtStaff_Recipient_Receipt Is Nothing = False Then pdtStaff_Recipient_Receipt.Dispose()
            If pdtStaff_Recipient_Update Is Nothing = False Then pdtStaff_Recipient_Update.Dispose()
            If pdtDoctor_Maker_Receipt Is Nothing = False Then pdtDoctor_Maker_Receipt.Dispose()
            If pdtDoctor_Maker_Update Is Nothing = False Then pdtDoctor_Maker_Update.Dispose()

            If pdtStaff_LendClerk_Lend Is Nothing = False Then pdtStaff_LendClerk_Lend.Dispose()
            If pdtStaff_BackClerk Is Nothing = False Then pdtStaff_BackClerk.Dispose()
            If pdtStaff_LendClerk_LendUpdate Is Nothing = False Then pdtStaff_LendClerk_LendUpdate.Dispose()
            If pdtStaff_Taker_Lend Is Nothing = False Then pdtStaff_Taker_Lend.Dispose()
            If pdtStaff_Taker_LendUpdate Is Nothing = False Then pdtStaff_Taker_LendUpdate.Dispose()
            If pdtStaff_Borrower_Lend Is Nothing = False Then pdtStaff_Borrower_Lend.Dispose()
            If pdtStaff_Borrower_LendUpdate Is Nothing = False Then pdtStaff_Borrower_LendUpdate.Dispose()

            ' Staff division tables are split by taker or borrower and by Lend or LendUpdate.
            If pdtStaffDiv Is Nothing = False Then pdtStaffDiv.Dispose()
            If pdtStaffDiv_Taker_Lend Is Nothing = False Then pdtStaffDiv_Taker_Lend.Dispose()
            If pdtStaffDiv_Taker_LendUpdate Is Nothing = False Then pdtStaffDiv_Taker_LendUpdate.Dispose()
            If pdtStaffDiv_Borrower_Lend Is Nothing = False Then pdtStaffDiv_Borrower_Lend.Dispose()
            If pdtStaffDiv_Borrower_LendUpdate Is Nothing = False Then pdtStaffDiv_Borrower_LendUpdate.Dispose()

            'クラスの破棄
            If frmZALVANO020F020 Is Nothing = False Then frmZALVANO020F020.Dispose()
            If frmBCP010F010 Is Nothing = False Then frmBCP010F010.Dispose()


            'ロック解除
            If pbLocked Then
                ' Removes the start status only when Load registered it, keeping setStartStatus
                ' and delStartStatus paired.
                delStartStatus()
            End If


        Catch ex As Exception
            ' The error is reported but not rethrown, so the close goes ahead.
            ErrorProc(ex, True)
        Finally
            ' クラスの破棄
            cliCom = Nothing
            ' Finally clears every helper reference even when a step in the Try threw.
            cliBmp = Nothing
            cliComboCom = Nothing
            cliGridStyle = Nothing
            cliMTM_LendItem = Nothing
            cliBarcode = Nothing
            cliMTM_LendItem_MngStatus = Nothing
            cliMTM_LendItem_KeepLct = Nothing
            cliMTM_LendItem_Arg_Status = Nothing
            cliLORRIRIA_LendItm = Nothing
            cliMain_Doctor = Nothing
            cliGridSort = Nothing
            cliLorriria_Lend = Nothing
            cliStaff = Nothing
            cliXTM_User = Nothing

            cliZALVANO020F020 = Nothing
            ' frmBCP010F010 is cleared together with the helper classes, while frmZALVANO020F020 is
            ' cleared at the end.
            frmBCP010F010 = Nothing

            ' データテーブルの破棄
            pdtReceipt = Nothing
            ' The table references are cleared after their Dispose calls above, so no field still
            ' points to a disposed table.
            pdtLend = Nothing
            pdtBack = Nothing
            pdtUpdate = Nothing
            pdtLendUpdate = Nothing
            pdtInspect = Nothing
            pdtStaffInfo = Nothing
            pdtMTM_LendItem_MngStatus = Nothing
            pdtMTM_LendItem_Arg_Status = Nothing
            pdtMTM_LendItem_KeepLct = Nothing
            pdtDept_Receipt = Nothing
            pdtDept_Lend = Nothing
            pdtDept_Update = Nothing
            pdtDept_Inspect = Nothing
            pdtMngStatus1_Receipt = Nothing
            pdtMngStatus2_Receipt = Nothing
            pdtMngStatus3_Receipt = Nothing
            pdtMngStatus4_Receipt = Nothing
            pdtMngStatus5_Receipt = Nothing
            pdtMngStatus1_Update = Nothing
            pdtMngStatus2_Update = Nothing
            pdtMngStatus3_Update = Nothing
            pdtMngStatus4_Update = Nothing
            pdtMngStatus5_Update = Nothing
            pdtKeepLct1_Receipt = Nothing
            pdtKeepLct2_Receipt = Nothing
            pdtKeepLct3_Receipt = Nothing
            pdtKeepLct4_Receipt = Nothing
            pdtKeepLct5_Receipt = Nothing
            pdtKeepLct1_Update = Nothing
            pdtKeepLct2_Update = Nothing
            pdtKeepLct3_Update = Nothing
            pdtKeepLct4_Update = Nothing
            pdtKeepLct5_Update = Nothing
            pdtArg_Status_Receipt = Nothing
            pdtArg_Status_Update = Nothing
            pdtLendAim_Lend = Nothing
            pdtLendAim_LendUpdate = Nothing
            pdtLct_Lend = Nothing
            pdtLct_LendUpdate = Nothing

            pdtStaff = Nothing
            pdtStaff_Recipient_Receipt = Nothing
            pdtStaff_Recipient_Update = Nothing
            pdtDoctor_Maker_Receipt = Nothing
            pdtDoctor_Maker_Update = Nothing
            pdtStaff_LendClerk_Lend = Nothing
            pdtStaff_BackClerk = Nothing
            pdtStaff_LendClerk_LendUpdate = Nothing
            pdtStaff_Taker_Lend = Nothing
            pdtStaff_Taker_LendUpdate = Nothing
            pdtStaff_Borrower_Lend = Nothing
            pdtStaff_Borrower_LendUpdate = Nothing
            pdtStaffDiv = Nothing
            pdtStaffDiv_Taker_Lend = Nothing
            pdtStaffDiv_Taker_LendUpdate = Nothing
            pdtStaffDiv_Borrower_Lend = Nothing
            pdtStaffDiv_Borrower_LendUpdate = Nothing

            '-- 全てのRowIndex/色を保持しているリストを初期化
            csRowIndex = Nothing
            ' The row lists created in Load are released here.
            csRowEnabled = Nothing
            csRowDisabled = Nothing

            frmZALVANO020F020 = Nothing

        End Try

    End Sub
#End Region

#Region "Private Sub btn005ZALVANO000F010_Click(sender As Object, e As EventArgs) Handles btn005ZALVANO000F010.Click"
    ''' <summary>
    '''   終了ボタンが押された時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005ZALVANO000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005ZALVANO000F010.Click


        ' The end button hands the close to EndProc.
        log(logLevel.NRM, "btn005ZALVANO000F010_Click", "終了ボタンクリック")

        Try
            ' The wait cursor is shown while EndProc runs, and Finally restores the default cursor
            ' even when EndProc throws.
            Me.Cursor = Cursors.WaitCursor
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

End Class
