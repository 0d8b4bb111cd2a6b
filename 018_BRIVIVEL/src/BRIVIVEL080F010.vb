Imports TELREMEX

''' <summary>
''' Shows one patient number's stay, given as a history number and a department number. It lists up
''' to five lendable item types with their receipt data and buttons, plus a grid of loans not yet
''' returned. Item and row buttons open BRIVIVEL080F020, BRIVIVEL080F030 or BRIVIVEL080F060 with the
''' keys of an item or of the selected loan. rcvData then reloads the data and rebuilds every
''' control through setControl. Records handed back by child screens are gathered in pclsLI and
''' passed to the owner form in FormClosing.
''' </summary>
Public Class BRIVIVEL080F010

#Region "定数宣言"

    ''' <summary>
    ''' {1:0} and {2:0} print the integer history and department numbers without decimals.
    ''' </summary>
    Private Const CST_LOAD_LOG As String = "患者番号：{0}　入退院歴番号：{1:0}　科歴番号：{2:0}"

    ''' <summary>項目定義</summary>
    ''' <remarks>入退院歴番号</remarks>
    Private Const C_ITM_HSP_HISTORY_NO As String = "c10059BRIVIVEL080F010"
    ''' <summary>
    ''' These must equal the Name of the hidden grid columns in the designer. The lend update and
    ''' return buttons read the selected loan's keys through them.
    ''' </summary>
    Private Const C_ITM_CH_NO As String = "c11059BRIVIVEL080F010"
    ''' <summary>
    ''' The cell under this column is cast to clsConst.Enum_Lenditem when a loan is reopened, so it
    ''' must hold a value that converts to that enum.
    ''' </summary>
    Private Const C_ITM_LENDITEM_CD As String = "c12059BRIVIVEL080F010"
    ''' <summary>
    ''' Converted with CInt and passed as the serial number of an existing loan, in contrast to the
    ''' 0 that the item lend buttons pass for a new one.
    ''' </summary>
    Private Const C_ITM_LENDSERIAL_NO As String = "c13059BRIVIVEL080F010"
    ''' <summary>フォームタイトル</summary>
    Private Const C_TITLE As String = "管理状況"
    ''' <summary>フォームID</summary>
    Private Const C_BRIVIVEL080F020_ID As String = "BRIVIVEL080F020"
    ''' <summary>
    ''' Compared with de.Key in rcvData to tell which child screen has closed.
    ''' </summary>
    Private Const C_BRIVIVEL080F030_ID As String = "BRIVIVEL080F030"
    ''' <summary>
    ''' Key of the loan history screen. Unlike the other two children it hands back a List(Of
    ''' datLENDITM), which rcvData adds as a range instead of a single record.
    ''' </summary>
    Private Const C_BRIVIVEL080F060_ID As String = "BRIVIVEL080F060"

    ''' <summary>コントロール</summary>
    Private ReadOnly C_BTN_CONTROLS As Object() = { _
                                                    "btn002BRIVIVEL080F010" _
                                                    , "btn003BRIVIVEL080F010" _
                                                    , "btn004BRIVIVEL080F010" _
                                                    , "btn016BRIVIVEL080F010" _
                                                    , "btn017BRIVIVEL080F010" _
                                                    , "btn018BRIVIVEL080F010" _
                                                    , "btn028BRIVIVEL080F010" _
                                                    , "btn029BRIVIVEL080F010" _
                                                    , "btn030BRIVIVEL080F010" _
                                                    , "btn036BRIVIVEL080F010" _
                                                    , "btn037BRIVIVEL080F010" _
                                                    , "btn038BRIVIVEL080F010" _
                                                    , "btn044BRIVIVEL080F010" _
                                                    , "btn045BRIVIVEL080F010" _
                                                    , "btn046BRIVIVEL080F010" _
                                                    }

#End Region

#Region "クラス変数宣言"

    ''' <summary>排他</summary>
    Private pbExclusive As Boolean = False
    ''' <summary>貸出情報データリスト</summary>
    Private pclsLI As List(Of datLENDITM)
    ''' <summary>貸出データモジュール</summary>
    Private pclsL As clsLORRIRIA_LEND
#End Region

#Region "変数宣言"

    ''' <summary>ビットマップクラス</summary>
    Private cliBmp As TELREMEX.clsBmp

    ''' <summary>貸出物マスタクラス</summary>
    Private cliMTM_LENDITEM As clsMTM_LENDITEM
    ''' <summary>グリッドスタイル設定クラス</summary>
    Private cliGridStyle As clsGridStyle

    ''' <summary>
    ''' Used by setLendItem, whose chkLending result locks an item's lend button while a loan of
    ''' that item is still open.
    ''' </summary>
    Private cliLORRIRIA_Lend As clsLORRIRIA_LEND
    ''' <summary>
    ''' Loads parLendInfo in Load and again in rcvData after each child screen. Every one of these
    ''' calls passes the screen-level patient, history and department numbers and the master list.
    ''' </summary>
    Private cliLORRIRIA_LendItm As clsLORRIRIA_LENDITM
    ''' <summary>
    ''' Its authority check in setControl decides, in read-only mode, whether the screen switches to
    ''' the reference layout with most editing controls hidden.
    ''' </summary>
    Private cliXTM_User As clsXTM_USER

    ''' <summary>
    ''' Master list from getAll. Every lookup of an item's history number, department number or
    ''' master record passes this list, so it must be loaded before setControl and before any item
    ''' button is used.
    ''' </summary>
    Private parLendItem As ArrayList
    ''' <summary>
    ''' Loan item records for this stay, each element cast to datLENDITM_INFO by
    ''' getLendItm_Info_Rec. It is replaced on every refresh, so the lookups made by setControl see
    ''' the data reloaded after a child screen.
    ''' </summary>
    Private parLendInfo As ArrayList
    ''' <summary>
    ''' Table of open loans bound to the grid. setLending assigns a new table on every call, and
    ''' FormClosing unbinds and disposes the last one.
    ''' </summary>
    Private pdtLending As DataTable

    ''' <summary>
    ''' Set once by the constructor and forwarded unchanged to every child screen. ReadOnlyMode also
    ''' locks lend buttons and hides update buttons in setControl.
    ''' </summary>
    Private penumUpdateMode As Enum_UpdateMode
    ''' <summary>
    ''' Decides two things. The start-status check in Load runs only for ZALVANOMode together with
    ''' UpdatableMode, and setLendItem can leave a lend button usable only in MENMode.
    ''' </summary>
    Private penumExecMode As Enum_ExecMode

    ''' <summary>
    ''' Used for the start-status registration and release as well as for every query, so the same
    ''' patient number reaches setStartStatus and delStartStatus.
    ''' </summary>
    Private pstrPatient_No As String
    ''' <summary>
    ''' Besides the patient lookup and the loan reload, the history and department numbers are the
    ''' last argument of every getHsp_History_No and getCh_No call, and they go unchanged to the
    ''' history screen.
    ''' </summary>
    Private piHsp_History_No As Integer
    Private piCh_No As Integer
    Private piupdatemode As Enum_UpdateMode

#End Region

#Region "画面設定プロパティ"

    ''' <summary>
    ''' UpdatableMode lets setLendItem show a receipt button for an item with no receipt date.
    ''' ReadOnlyMode makes setControl lock every lend button and hide every item update button.
    ''' </summary>
    Public Enum Enum_UpdateMode
        UpdatableMode = 1
        ReadOnlyMode = 2
    End Enum

    ''' <summary>
    ''' Only the ZALVANOMode path with an updatable screen registers a start status. Only the
    ''' MENMode path can leave a lend button accepting input.
    ''' </summary>
    Public Enum Enum_ExecMode
        MENMode = 1
        ZALVANOMode = 2
    End Enum

    ''' <summary>
    ''' Passed to BRIVIVEL080F020 and BRIVIVEL080F030. This screen itself uses RECEIPT, UPDATE, LEND, BACK and
    ''' LENDUPD.
    ''' </summary>
    Public Enum Enum_Mode
        RECEIPT = 1     'XXX受領
        UPDATE = 2      'XXX更新
        LEND = 3        'XXX貸出
        BACK = 4        'XXX返却
        LENDUPD = 5     '貸出更新
        CANCELBACK = 6  '返却取消
        BACKDTUPDATE = 7    '返却日更新
        DELLENDHISTORY = 8  '貸出履歴削除
    End Enum

#End Region

    ''' <summary>
    ''' Only stores the arguments. Data is loaded in the Load event, where the Owner needed for the
    ''' cancel flag and the return value is already set.
    ''' </summary>
    Public Sub New(ByVal enumUpdateMode As Enum_UpdateMode, ByVal enumExecMode As Enum_ExecMode, ByVal strPatient_No As String, ByVal iHsp_History_No As Integer, ByVal iCh_No As Integer)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        penumUpdateMode = enumUpdateMode
        penumExecMode = enumExecMode

        pstrPatient_No = strPatient_No
        piHsp_History_No = iHsp_History_No
        piCh_No = iCh_No

    End Sub

#Region "イベント処理"

    ''' <summary>
    ''' フォームロード時に行う処理を定義します。
    ''' </summary>
    Private Sub BRIVIVEL080F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(clsSysMst.logLevel.DBG, "BRIVIVEL080F010_Load", "フォームが開くイベント")

        Try

            ' With CST_LOAD_LOG, a patient number P01 with history 3 and department 2 is logged as
            ' P01 followed by 3 and 2, each printed as a whole number.
            log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                String.Format(CST_LOAD_LOG, pstrPatient_No, piHsp_History_No, piCh_No))

            ' A fresh list is made for each load before the start check. If the load stops early,
            ' FormClosing finds an empty list, not Nothing, and in either case it reports CANSEL.
            pclsLI = New List(Of datLENDITM)

            ' All helper objects are created before any early exit. FormClosing sets most of them
            ' back to Nothing whichever way the load ended.
            cliBmp = New TELREMEX.clsBmp
            cliMTM_LENDITEM = New clsMTM_LENDITEM
            cliGridStyle = New clsGridStyle

            cliLORRIRIA_Lend = New clsLORRIRIA_LEND
            cliLORRIRIA_LendItm = New clsLORRIRIA_LENDITM
            cliXTM_User = New clsXTM_USER

            '貸出物更新モードの時
            If (penumUpdateMode = Enum_UpdateMode.UpdatableMode) AndAlso (penumExecMode = Enum_ExecMode.ZALVANOMode) Then
                '起動チェック
                If setStartStatus(pstrPatient_No) = False Then
                    'キャンセルフラグON
                    CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                    '画面クローズ
                    Call EndProc()
                    ' Leaves before the patient data is read. pbExclusive is still False at this
                    ' point, so closing will not remove a start status.
                    Exit Sub
                End If
                ' Set only after setStartStatus succeeds. FormClosing removes the start status
                ' only when this flag is True, so a screen that failed the start check never
                ' deletes a status it did not register.
                pbExclusive = True
            End If

            '患者情報取得
            DataSource = getPatientInfo(pstrPatient_No, piHsp_History_No, piCh_No)

            '患者情報がない場合
            If DataSource Is Nothing OrElse DataSource.Rows.Count <= 0 Then
                '画面の操作を無効にする。
                Me.Enabled = False
                'メッセージ
                showMsg("E0004")
                'キャンセルフラグON
                CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                '画面クローズ（Mono は無効な画面を閉じない：Close の前に戻す）
                Me.Enabled = True
                Call EndProc()
                ' Returns before any button image, master list or loan data is loaded, so
                ' setControl has not run for this screen.
                Exit Sub
            End If

            '貸出票ボタン
            Me.btn053BRIVIVEL080F010.Image = cliBmp.getBmp(TELREMEX.clsBmp.Enum_BmpType.PrintPreview)
            ' The preview button gets the PrintPreview bitmap and the print button the Print
            ' bitmap. Both act on the loan row selected in the grid.
            Me.btn054BRIVIVEL080F010.Image = cliBmp.getBmp(TELREMEX.clsBmp.Enum_BmpType.Print)

            '貸出物マスタ一覧を取得する。
            parLendItem = cliMTM_LENDITEM.getAll()
            '貸出情報を取得する。
            parLendInfo = cliLORRIRIA_LendItm.getLendItem(pstrPatient_No, piHsp_History_No, piCh_No, parLendItem)

            ' Needs parLendItem and parLendInfo loaded first. setLendItem reads parLendInfo, and
            ' setLending resolves the numbers for each item type from parLendItem.
            Call setControl()

            ' Emptied after setControl, so the list handed back on close holds only records
            ' returned by child screens while this screen was open.
            pclsLI.Clear()
            pclsL = New clsLORRIRIA_LEND

            '------------------------------------------------------------------------------------------
            'グリッドの設定を行う
            '------------------------------------------------------------------------------------------
            cliGridStyle.setGridHeight(Me.dgv059BRIVIVEL080F010)

        Catch ex As Exception
            ' Any load failure closes the screen as cancelled, after ErrorProc has reported it.
            Call ErrorProc(ex, True)
            ' Sets the cancel flag after the error is reported, so the owner treats a failed load
            ' the same way as a missing patient or a failed start check.
            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            Call EndProc()

        End Try

    End Sub

    ''' <summary>
    ''' フォームが表示された後に行う処理を定義します。
    ''' </summary>
    Private Sub BRIVIVEL080F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        log(clsSysMst.logLevel.DBG, "BRIVIVEL080F010_Shown", "フォームが開いたイベント")
        Try

            Dim lctlControls As Control()
            ' Focus goes to the first button in C_BTN_CONTROLS that is visible. A BT_Button must
            ' also accept input. The array order is therefore the focus priority.
            For Each strbtnControlName As String In C_BTN_CONTROLS

                ' Find with True also searches inside child containers, so buttons placed in the
                ' item panels are found by name.
                lctlControls = Me.Controls.Find(strbtnControlName, True)

                ' A name with no matching control is skipped, and the next name in the array is
                ' tried.
                If lctlControls.Length > 0 Then

                    '画面中に存在するオブジェクトの場合

                    If lctlControls(0).Visible = True _
                    AndAlso ((TypeOf lctlControls(0) Is TELREMEX.BT_Button AndAlso CType(lctlControls(0), TELREMEX.BT_Button).CanInput) _
                             OrElse TypeOf lctlControls(0) Is Button) Then

                        ' Focus stops at the first match. If no button qualifies, focus is left
                        ' where the form placed it.
                        lctlControls(0).Focus()
                        Exit For

                    End If

                End If

            Next

        Catch ex As Exception
            ' A failure here closes the screen without the cancel flag that Load sets on its own
            ' errors.
            Call ErrorProc(ex, True)
            Call EndProc()

        End Try

    End Sub

    ''' <summary>
    ''' フォームが閉じる直前に行う処理を定義します。
    ''' </summary>
    Private Sub BRIVIVEL080F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.DBG, "BRIVIVEL080F010_FormClosing", "フォームが閉じるイベント")

        With Me

            Try

                Dim blnErr As Boolean = False

                Try

                    ' The start status is released before the close flag is set and the grid is
                    ' unbound. An error in these steps is reported, but it does not stop the
                    ' result from being sent back to the owner.
                    If pbExclusive = True Then
                        '起動情報の削除
                        Call delStartStatus(pstrPatient_No)
                    End If

                    'クローズフラグをたてる
                    Call setCloseFlg()
                    ' The grid is unbound before the table is disposed, so it never keeps a
                    ' reference to a disposed source.
                    .dgv059BRIVIVEL080F010.DataSource = Nothing
                    ' The table exists only after setLending has run. A screen that closed during
                    ' the start check or the patient check has nothing to dispose.
                    If pdtLending IsNot Nothing Then
                        pdtLending.Dispose()
                    End If

                Catch ex As Exception
                    Call ErrorProc(ex, True)
                    blnErr = True

                Finally
                    ' The owner always gets an answer, even if the cleanup above failed. It gets
                    ' OK with the list of changed records when any child screen returned one, and
                    ' CANCEL with Nothing otherwise. The key is this form's Name.
                    If pclsLI IsNot Nothing AndAlso pclsLI.Count > 0 Then
                        '呼び出し元フォームに値を返す。
                        CType(.Owner, TELREMEX.frmBase).backForm(False, TELREMEX.frmBase.Enum_FormReturn.OK, _
                                New System.Collections.DictionaryEntry(.Name, pclsLI))
                    Else
                        '呼び出し元フォームに値を返す。
                        CType(.Owner, TELREMEX.frmBase).backForm(False, TELREMEX.frmBase.Enum_FormReturn.CANSEL, _
                                New System.Collections.DictionaryEntry(.Name, Nothing))
                    End If

                End Try

            Catch ex As Exception
                ' An error raised by backForm itself lands here. The Finally below still returns
                ' focus to the owner and clears the references.
                Call ErrorProc(ex, True)
            Finally
                ' Hands focus back to the owner after it has received its result.
                CType(.Owner, TELREMEX.frmBase).Select()
                ' References are cleared last, after the result is sent, because the inner Finally
                ' still reads pclsLI.
                cliBmp = Nothing
                cliMTM_LENDITEM = Nothing
                cliLORRIRIA_Lend = Nothing
                parLendItem = Nothing
                parLendInfo = Nothing
                pdtLending = Nothing
                pclsLI = Nothing
                pclsL = Nothing
                cliGridStyle = Nothing
                cliXTM_User = Nothing

            End Try

        End With

    End Sub
    ''' <summary>
    ''' 閉じるボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn005BRIVIVEL000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F020.Click

        ' Closes through EndProc, the same call that F12KeyProc and the failed-load paths make.
        log(clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F020_Click", "閉じるボタンクリックイベント")

        Try

            Call EndProc()

        Catch ex As Exception
            Call Me.ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' プレビューボタン押下時に行う処理を定義します。
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btn053BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn053BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn053BRIVIVEL080F010_Click", "貸出票プレビューボタンクリックイベント")

        With Me

            Try

                ' The wait cursor is reset in Finally, whether the preview succeeds or fails.
                .Cursor = Cursors.WaitCursor

                ' The slip object is created and disposed by Using even when no row is selected.
                Using cls080F010E = New BRIVIVEL080E010(Me, True)

                    ' Without a selected row the button does nothing. setControl also disables it
                    ' when the grid holds no open loan.
                    If Me.dgv059BRIVIVEL080F010.CurrentRow IsNot Nothing Then

                        Dim lit085Data As List(Of datBRIVIVEL080E010)
                        Dim drRowData As DataRow

                        ' The loan keys come from the DataRow behind the selected row. Each must
                        ' hold a number, because CInt is applied to its text.
                        drRowData = CType(dgv059BRIVIVEL080F010.Rows(dgv059BRIVIVEL080F010.CurrentRow.Index).DataBoundItem, DataRowView).Row

                        ' One slip record is built, for the selected loan only. The patient number
                        ' comes from the screen, and the other four keys come from the row.
                        lit085Data = New List(Of datBRIVIVEL080E010)
                        lit085Data.Add(New datBRIVIVEL080E010 _
                                        (pstrPatient_No _
                                        , CInt(drRowData("HSP_HISTORY_NO").ToString) _
                                        , CInt(drRowData("CH_NO").ToString) _
                                        , drRowData("LENDITEM_CD").ToString _
                                        , CInt(drRowData("LENDSERIAL_NO").ToString) _
                                       ))
                        'プレビュー起動
                        cls080F010E.exePrint_KashidashiHyo(lit085Data, False, True)

                    End If
                End Using

            Catch ex As Exception
                Call Me.ErrorProc(ex, True)

            Finally
                .Cursor = Cursors.Default

            End Try

        End With

    End Sub

    ''' <summary>
    ''' プリントボタン押下時に行う処理を定義します。
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btn054BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn054BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn054BRIVIVEL080F010_Click", "貸出票プレビューボタンクリックイベント")

        With Me

            Try

                .Cursor = Cursors.WaitCursor

                ' Same steps as the preview handler, except that exePrint_KashidashiHyo receives
                ' True instead of False as its first flag.
                Using cls080F010E = New BRIVIVEL080E010(Me, True)

                    If Me.dgv059BRIVIVEL080F010.CurrentRow IsNot Nothing Then

                        Dim lit085Data As List(Of datBRIVIVEL080E010)
                        Dim drRowData As DataRow

                        ' Reads the same four keys from the bound DataRow as the preview button,
                        ' using the query's column names rather than the grid column names.
                        drRowData = CType(dgv059BRIVIVEL080F010.Rows(dgv059BRIVIVEL080F010.CurrentRow.Index).DataBoundItem, DataRowView).Row

                        lit085Data = New List(Of datBRIVIVEL080E010)

                        lit085Data.Add(New datBRIVIVEL080E010 _
                                        (pstrPatient_No _
                                        , CInt(drRowData("HSP_HISTORY_NO").ToString) _
                                        , CInt(drRowData("CH_NO").ToString) _
                                        , drRowData("LENDITEM_CD").ToString _
                                        , CInt(drRowData("LENDSERIAL_NO").ToString) _
                                       ))
                        '印刷起動
                        cls080F010E.exePrint_KashidashiHyo(lit085Data, True, True)

                    End If
                End Using

            Catch ex As Exception
                Call Me.ErrorProc(ex, True)

            Finally
                .Cursor = Cursors.Default

            End Try

        End With

    End Sub

    ''' <summary>
    ''' 貸出更新ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn055BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn055BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn055BRIVIVEL080F010_Click", "貸出更新処理起動")

        Try

            ' Nothing happens without a selected row. When there is one, the detail screen
            ' receives that row's own history number, department number, item code and serial
            ' number instead of the screen-level values.
            If dgv059BRIVIVEL080F010.CurrentRow Is Nothing Then
                Exit Sub
            End If
            ' Set after the row check. On an early exit Finally still resets the cursor to
            ' Default, so the cursor never stays waiting.
            Me.Cursor = Cursors.WaitCursor

            ' Each cell is read by its hidden column name. If a column of that name is missing
            ' from the grid, the lookup raises an error, which ErrorProc reports.
            Call nextForm(New BRIVIVEL080F030(penumUpdateMode, Enum_Mode.LENDUPD, _
                       pstrPatient_No, CInt(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_HSP_HISTORY_NO).Value), CInt(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_CH_NO).Value), _
                       CType(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_LENDITEM_CD).Value, clsConst.Enum_Lenditem), CInt(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_LENDSERIAL_NO).Value)))

        Catch ex As Exception
            Call Me.ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 返却ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn056BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn056BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn056BRIVIVEL080F010_Click", "返却処理起動")

        Try

            ' As with lend update, the return button needs a selected loan and passes that row's
            ' own keys.
            If dgv059BRIVIVEL080F010.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor

            ' Opens the same detail screen as lend update. The mode is the only argument that
            ' differs between the two handlers.
            Call nextForm(New BRIVIVEL080F030(penumUpdateMode, Enum_Mode.BACK, _
                       pstrPatient_No, CInt(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_HSP_HISTORY_NO).Value), CInt(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_CH_NO).Value), _
                       CType(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_LENDITEM_CD).Value, clsConst.Enum_Lenditem), CInt(dgv059BRIVIVEL080F010.CurrentRow.Cells(C_ITM_LENDSERIAL_NO).Value)))

        Catch ex As Exception
            Call Me.ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 貸出履歴ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn057BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn057BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn057BRIVIVEL080F010_Click", "貸出履歴処理起動")

        Try

            ' There is no row check here. setControl enables this button only when chkBacked finds
            ' a returned loan under the five item keys.
            Me.Cursor = Cursors.WaitCursor

            ' The history screen uses the screen-level numbers, not the selected row, so it covers
            ' every loan of this stay.
            Call nextForm(New BRIVIVEL080F060(penumUpdateMode, pstrPatient_No, piHsp_History_No, piCh_No))

        Catch ex As Exception
            Call Me.ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 受領ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn002BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn002BRIVIVEL080F010_Click", "受領処理起動（カルテ）")

        Try

            ' The history and department numbers resolved here are the same ones that setLending
            ' and chkBacked use for the MedicalRecord condition, so the child screen works under
            ' the keys the grid shows.
            Me.Cursor = Cursors.WaitCursor

            ' The numbers for each item type are resolved through cliMTM_LENDITEM from the loaded
            ' master list. The text shown on the item's lend button is passed along as the item
            ' name.
            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.RECEIPT, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piCh_No) _
                                    , clsConst.Enum_Lenditem.MedicalRecord _
                                    , btn003BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 貸出ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn003BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn003BRIVIVEL080F010.Click
        log(clsSysMst.logLevel.DBG, "btn003BRIVIVEL080F010_Click", "貸出処理起動（カルテ）")

        Try

            ' setLendItem decides, through CanInput, whether this button takes input. The detail
            ' screen gets Enum_Mode.LEND and serial 0 for the chart item.
            Me.Cursor = Cursors.WaitCursor

            ' A new loan is opened with serial number 0. The list buttons pass the existing
            ' LENDSERIAL_NO instead.
            Call nextForm(New BRIVIVEL080F030(penumUpdateMode, Enum_Mode.LEND, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piCh_No) _
                                    , clsConst.Enum_Lenditem.MedicalRecord, 0))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 更新ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn004BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn004BRIVIVEL080F010_Click", "更新処理起動（カルテ）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The item name comes from btn003's text. Unlike the summary receipt, the update
            ' passes empty strings for the maker code and the approval date.
            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.UPDATE, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piCh_No) _
                                    , clsConst.Enum_Lenditem.MedicalRecord, btn003BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 受領ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn016BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn016BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn016BRIVIVEL080F010_Click", "受領処理起動（サマリ）")
        Try
            ' Each of the two getLendItm_Info_Rec lookups below scans parLendInfo from the start
            ' and returns the first Summary record.
            Me.Cursor = Cursors.WaitCursor

            ' The summary receipt also passes the maker code and approval date from the summary
            ' record. The button's panel is hidden when that record is missing, so the lookup is
            ' expected to find it here.
            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.RECEIPT, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.Summary, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.Summary, piCh_No) _
                                    , clsConst.Enum_Lenditem.Summary _
                                    , btn017BRIVIVEL080F010.ButtonText, getLendItm_Info_Rec(clsConst.Enum_Lenditem.Summary).SUMMARY_MAKER_CD _
                                    , getLendItm_Info_Rec(clsConst.Enum_Lenditem.Summary).SUMMARY_APPROVAL_DT))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 貸出ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn017BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn017BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn017BRIVIVEL080F010_Click", "貸出処理起動（サマリ）")
        Try
            ' Summary counterpart of btn003: serial 0 and mode LEND, with numbers resolved for
            ' Summary from the master list.
            Me.Cursor = Cursors.WaitCursor

            Call nextForm(New BRIVIVEL080F030(penumUpdateMode, Enum_Mode.LEND, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.Summary, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.Summary, piCh_No) _
                                    , clsConst.Enum_Lenditem.Summary, 0))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' 更新ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn018BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn018BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn018BRIVIVEL080F010_Click", "更新処理起動（サマリ）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The item name comes from btn017's text. As with the chart update, the maker and
            ' approval fields go as empty strings.
            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.UPDATE, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.Summary, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.Summary, piCh_No) _
                                    , clsConst.Enum_Lenditem.Summary, btn017BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 受領ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn028BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn028BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn028BRIVIVEL080F010_Click", "受領処理起動（他１）")

        Try

            ' Belongs to the LendItem3 group of btn028, btn029 and btn030. setLendItem hides that
            ' group together with pnl027 when the item has no valid record.
            Me.Cursor = Cursors.WaitCursor

            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.RECEIPT, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem3 _
                                    , btn029BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 貸出ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn029BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn029BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn029BRIVIVEL080F010_Click", "貸出処理起動（他１）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' New LendItem3 loan with serial 0. setLendItem set btn029's CanInput from the receipt
            ' date, FIXED_CD2 and chkLending.
            Call nextForm(New BRIVIVEL080F030(penumUpdateMode, Enum_Mode.LEND, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem3, 0))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 更新ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn030BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn030BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn030BRIVIVEL080F010_Click", "更新処理起動（他１）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The name text comes from btn029, which setLendItem filled with LENDITEM_RNM on the
            ' last refresh.
            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.UPDATE, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem3, btn029BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 受領ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn036BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn036BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn036BRIVIVEL080F010_Click", "受領処理起動（他２）")

        Try

            ' Belongs to the LendItem4 group of btn036, btn037 and btn038, which setLendItem hides
            ' together with pnl035 when the item has no valid record.
            Me.Cursor = Cursors.WaitCursor

            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.RECEIPT, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem4 _
                                    , btn037BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 貸出ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn037BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn037BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn037BRIVIVEL080F010_Click", "貸出処理起動（他２）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' New LendItem4 loan with serial 0. Numbers are resolved for LendItem4 in the same way
            ' the grid query resolves them.
            Call nextForm(New BRIVIVEL080F030(penumUpdateMode, Enum_Mode.LEND, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem4, 0))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 更新ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn038BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn038BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn038BRIVIVEL080F010_Click", "更新処理起動（他２）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The name text comes from btn037, and the maker and approval arguments are empty
            ' strings.
            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.UPDATE, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem4, btn037BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 受領ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn044BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn044BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn044BRIVIVEL080F010_Click", "受領処理起動（他３）")

        Try

            ' Belongs to the LendItem5 group of btn044, btn045 and btn046, which setLendItem hides
            ' together with pnl043 when the item has no valid record.
            Me.Cursor = Cursors.WaitCursor

            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.RECEIPT, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem5 _
                                    , btn045BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 貸出ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn045BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn045BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn045BRIVIVEL080F010_Click", "貸出処理起動（他３）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' New LendItem5 loan with serial 0. btn045's CanInput was set by setLendItem on the
            ' last refresh.
            Call nextForm(New BRIVIVEL080F030(penumUpdateMode, Enum_Mode.LEND, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem5, 0))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' 更新ボタン押下時に行う処理を定義します。
    ''' </summary>
    Private Sub btn046BRIVIVEL080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn046BRIVIVEL080F010.Click

        log(clsSysMst.logLevel.DBG, "btn046BRIVIVEL080F010_Click", "更新処理起動（他３）")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The name text comes from btn045, and the maker and approval arguments are empty
            ' strings.
            Call nextForm(New BRIVIVEL080F020(penumUpdateMode, Enum_Mode.UPDATE, pstrPatient_No _
                                    , cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piHsp_History_No) _
                                    , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piCh_No) _
                                    , clsConst.Enum_Lenditem.LendItem5, btn045BRIVIVEL080F010.ButtonText, "", ""))

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "画面のデータ設定を行う内部処理を定義します。"

    ''' <summary>
    ''' 貸出情報レコードを取得します。
    ''' </summary>
    ''' <param name="enumLendItem_Cd">貸出物コード</param>
    Private Function getLendItm_Info_Rec(ByVal enumLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem) As datLENDITM_INFO

        log(clsSysMst.logLevel.NRM, "getLendItm_Info_Rec", "貸出物情報レコード取得処理")

        Dim datLendInfo As datLENDITM_INFO

        Try

            '貸出情報の一覧からレコードを取得する。
            For Each crecLendInfo As Object In parLendInfo

                ' Returns the first record whose code equals the enum's numeric value as text, or
                ' Nothing when no record matches.
                datLendInfo = CType(crecLendInfo, datLENDITM_INFO)
                ' The comparison is ordinary string equality. If the enum value were 3, only a
                ' LENDITEM_CD of exactly "3" would match, and "03" or "3 " would not.
                If datLendInfo.LENDITEM_CD = CStr(enumLendItem_Cd) Then
                    Return datLendInfo
                End If

            Next

            ' Callers must handle Nothing. setLendItem checks for it before it touches any field
            ' of the record.
            Return Nothing

        Catch ex As Exception
            ' Throw without an argument keeps the original stack, and the handler that started the
            ' chain reports the error.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 貸出情報DataTableを設定します。
    ''' </summary>
    Private Sub setLending()
        log(clsSysMst.logLevel.NRM, "setLending", "貸出情報取得設定処理")

        Try
            ' A new table is made per call, so rows from an earlier refresh never mix with the new
            ' ones.
            pdtLending = New DataTable
            ' The database object is disposed by Using before the table is bound to the grid.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Lists only loans with no BACK_DT, which are the ones still out. There is one
                ' condition group per item type, each with the history and department numbers for
                ' that type. Style 111 formats dates as yyyy/mm/dd, and a NULL date becomes an
                ' empty string so the grid shows a blank.
                db.setSQLDa( _
                            "SELECT " + _
                            " L.HSP_HISTORY_NO, " + _
                            " L.CH_NO, " + _
                            " L.LENDITEM_CD, " + _
                            " L.LENDSERIAL_NO, " + _
                            " L.SLIP_CD, " + _
                            " LIM.LENDITEM_NM, " + _
                            " LA.LENDAIM_NM, " + _
                            " LIL.LCT_NM, " + _
                            " CASE WHEN L.ISSUE_DT IS NULL " + _
                            "  THEN '' " + _
                            "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " + _
                            " END AS ISSUE_DT, " + _
                            " CASE WHEN L.EXPECTBACK_DT IS NULL " + _
                            "  THEN '' " + _
                            "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " + _
                            " END AS EXPECTBACK_DT, " + _
                            " CASE WHEN L.URGEDBACK_DT IS NULL " + _
                            "  THEN '' " + _
                            "  ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) " + _
                            " END AS URGEDBACK_DT, " + _
                            " STD.STAFFDIV_NM, " + _
                            " L.BORROWER_NM " + _
                            " FROM LORRIRIA_LEND L LEFT JOIN MTM_LENDITEM LIM ON L.LENDITEM_CD = LIM.LENDITEM_CD" + _
                            " LEFT JOIN MTM_LENDAIM" & vbTab & "LA ON L.LENDAIM_CD = LA.LENDAIM_CD " + _
                            " LEFT JOIN MTM_LENDITEM_LCT LIL ON L.LCT_CD = LIL.LCT_CD" + _
                            " LEFT JOIN XTM_STAFFDIV STD ON L.BORROWER_DIV = STD.STAFFDIV_CD " + _
                            " WHERE L.PATIENT_NO = @PATIENT_NO  " + _
                            " AND   ( " + _
                            "   ( " + _
                            "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO1  " + _
                            "   AND L.CH_NO = @CH_NO1  " + _
                            "   AND L.LENDITEM_CD = @LENDITEM_CD1 " + _
                            "   ) " + _
                            "   OR " + _
                            "   ( " + _
                            "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO2  " + _
                            "   AND L.CH_NO = @CH_NO2  " + _
                            "   AND L.LENDITEM_CD = @LENDITEM_CD2 " + _
                            "   ) " + _
                            "   OR " + _
                            "   ( " + _
                            "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO3  " + _
                            "   AND L.CH_NO = @CH_NO3  " + _
                            "   AND L.LENDITEM_CD = @LENDITEM_CD3 " + _
                            "   ) " + _
                            "   OR " + _
                            "   ( " + _
                            "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO4  " + _
                            "   AND L.CH_NO = @CH_NO4  " + _
                            "   AND L.LENDITEM_CD = @LENDITEM_CD4 " + _
                            "   ) " + _
                            "   OR " + _
                            "   ( " + _
                            "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO5  " + _
                            "   AND L.CH_NO = @CH_NO5  " + _
                            "   AND L.LENDITEM_CD = @LENDITEM_CD5 " + _
                            "   ) " + _
                            "  ) " + _
                            "  AND L.BACK_DT IS NULL" + _
                            " ORDER BY L.LENDITEM_CD, L.SLIP_CD" _
                        , False)

                ' Each parameter is first declared with its type and then given its value as text.
                ' The numeric values are converted with ToString.
                db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@PATIENT_NO", pstrPatient_No)
                ' Group 1 is the MedicalRecord item. Its numbers come from the same
                ' getHsp_History_No and getCh_No calls that the chart buttons use, so the grid and
                ' those buttons share the same keys.
                db.setParamDa("@HSP_HISTORY_NO1", clsDB.Enum_dbType.dbInt)
                db.setValDa("@HSP_HISTORY_NO1", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piHsp_History_No).ToString)
                db.setParamDa("@CH_NO1", clsDB.Enum_dbType.dbInt)
                db.setValDa("@CH_NO1", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piCh_No).ToString)
                db.setParamDa("@LENDITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@LENDITEM_CD1", CStr(clsConst.Enum_Lenditem.MedicalRecord))
                ' Groups 2 to 5 repeat the pattern for Summary, LendItem3, LendItem4 and
                ' LendItem5. The suffix number of each parameter must match the one in the SQL
                ' text.
                db.setParamDa("@HSP_HISTORY_NO2", clsDB.Enum_dbType.dbInt)
                db.setValDa("@HSP_HISTORY_NO2", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.Summary, piHsp_History_No).ToString)
                db.setParamDa("@CH_NO2", clsDB.Enum_dbType.dbInt)
                db.setValDa("@CH_NO2", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.Summary, piCh_No).ToString)
                db.setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@LENDITEM_CD2", CStr(clsConst.Enum_Lenditem.Summary))
                db.setParamDa("@HSP_HISTORY_NO3", clsDB.Enum_dbType.dbInt)
                db.setValDa("@HSP_HISTORY_NO3", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piHsp_History_No).ToString)
                db.setParamDa("@CH_NO3", clsDB.Enum_dbType.dbInt)
                db.setValDa("@CH_NO3", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piCh_No).ToString)
                db.setParamDa("@LENDITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@LENDITEM_CD3", CStr(clsConst.Enum_Lenditem.LendItem3))
                db.setParamDa("@HSP_HISTORY_NO4", clsDB.Enum_dbType.dbInt)
                db.setValDa("@HSP_HISTORY_NO4", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piHsp_History_No).ToString)
                db.setParamDa("@CH_NO4", clsDB.Enum_dbType.dbInt)
                db.setValDa("@CH_NO4", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piCh_No).ToString)
                db.setParamDa("@LENDITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@LENDITEM_CD4", CStr(clsConst.Enum_Lenditem.LendItem4))
                db.setParamDa("@HSP_HISTORY_NO5", clsDB.Enum_dbType.dbInt)
                db.setValDa("@HSP_HISTORY_NO5", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piHsp_History_No).ToString)
                db.setParamDa("@CH_NO5", clsDB.Enum_dbType.dbInt)
                db.setValDa("@CH_NO5", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piCh_No).ToString)
                db.setParamDa("@LENDITEM_CD5", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@LENDITEM_CD5", CStr(clsConst.Enum_Lenditem.LendItem5))

                ' An empty result leaves the table with zero rows, which setControl uses to
                ' disable the row buttons.
                db.execQueryDa(pdtLending)

            End Using

            ' Bound only after the query has filled the table, so the grid never shows a partly
            ' loaded result.
            dgv059BRIVIVEL080F010.DataSource = pdtLending

        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 返却済の貸出情報が存在するかチェックします。
    ''' </summary>
    Private Function chkBacked() As Boolean
        log(clsSysMst.logLevel.NRM, "chkBacked", "返却済貸出情報存在チェック")

        Try
            ' The table is disposed by Using once its row count has been read.
            Using dtLending As New DataTable
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' The five conditions must stay identical to those in setLending. This query
                    ' differs only in asking for returned loans (BACK_DT IS NOT NULL), and its
                    ' result decides whether the history button is enabled.
                    db.setSQLDa( _
                                "SELECT " + _
                                " L.HSP_HISTORY_NO" + _
                                " FROM LORRIRIA_LEND L" + _
                                " WHERE L.PATIENT_NO = @PATIENT_NO  " + _
                                " AND   ( " + _
                                "   ( " + _
                                "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO1  " + _
                                "   AND L.CH_NO = @CH_NO1  " + _
                                "   AND L.LENDITEM_CD = @LENDITEM_CD1 " + _
                                "   ) " + _
                                "   OR " + _
                                "   ( " + _
                                "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO2  " + _
                                "   AND L.CH_NO = @CH_NO2  " + _
                                "   AND L.LENDITEM_CD = @LENDITEM_CD2 " + _
                                "   ) " + _
                                "   OR " + _
                                "   ( " + _
                                "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO3  " + _
                                "   AND L.CH_NO = @CH_NO3  " + _
                                "   AND L.LENDITEM_CD = @LENDITEM_CD3 " + _
                                "   ) " + _
                                "   OR " + _
                                "   ( " + _
                                "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO4  " + _
                                "   AND L.CH_NO = @CH_NO4  " + _
                                "   AND L.LENDITEM_CD = @LENDITEM_CD4 " + _
                                "   ) " + _
                                "   OR " + _
                                "   ( " + _
                                "        L.HSP_HISTORY_NO = @HSP_HISTORY_NO5  " + _
                                "   AND L.CH_NO = @CH_NO5  " + _
                                "   AND L.LENDITEM_CD = @LENDITEM_CD5 " + _
                                "   ) " + _
                                "  ) " + _
                                "  AND L.BACK_DT IS NOT NULL" _
                            , False)

                    ' The parameters and values are identical to setLending's and come in the same
                    ' order, so both queries cover the same five item keys.
                    db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@PATIENT_NO", pstrPatient_No)
                    db.setParamDa("@HSP_HISTORY_NO1", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@HSP_HISTORY_NO1", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piHsp_History_No).ToString)
                    db.setParamDa("@CH_NO1", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@CH_NO1", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piCh_No).ToString)
                    db.setParamDa("@LENDITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@LENDITEM_CD1", CStr(clsConst.Enum_Lenditem.MedicalRecord))
                    db.setParamDa("@HSP_HISTORY_NO2", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@HSP_HISTORY_NO2", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.Summary, piHsp_History_No).ToString)
                    db.setParamDa("@CH_NO2", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@CH_NO2", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.Summary, piCh_No).ToString)
                    db.setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@LENDITEM_CD2", CStr(clsConst.Enum_Lenditem.Summary))
                    db.setParamDa("@HSP_HISTORY_NO3", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@HSP_HISTORY_NO3", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piHsp_History_No).ToString)
                    db.setParamDa("@CH_NO3", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@CH_NO3", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piCh_No).ToString)
                    db.setParamDa("@LENDITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@LENDITEM_CD3", CStr(clsConst.Enum_Lenditem.LendItem3))
                    db.setParamDa("@HSP_HISTORY_NO4", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@HSP_HISTORY_NO4", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piHsp_History_No).ToString)
                    db.setParamDa("@CH_NO4", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@CH_NO4", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piCh_No).ToString)
                    db.setParamDa("@LENDITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@LENDITEM_CD4", CStr(clsConst.Enum_Lenditem.LendItem4))
                    db.setParamDa("@HSP_HISTORY_NO5", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@HSP_HISTORY_NO5", cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piHsp_History_No).ToString)
                    db.setParamDa("@CH_NO5", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@CH_NO5", cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piCh_No).ToString)
                    db.setParamDa("@LENDITEM_CD5", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@LENDITEM_CD5", CStr(clsConst.Enum_Lenditem.LendItem5))

                    db.execQueryDa(dtLending)

                End Using

                ' Only the presence of a row matters. For example, one returned chart loan and
                ' nothing else gives True.
                If dtLending Is Nothing OrElse dtLending.Rows.Count <= 0 Then
                    Return False
                Else
                    Return True
                End If
            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' コントロールの設定を行います。
    ''' </summary>
    Private Sub setControl()
        log(clsSysMst.logLevel.NRM, "setControl", "コントロール設定処理")

        Try

            With Me
                ' Turned off before setLending binds the table, so the grid shows only the
                ' designer columns, matched through DataPropertyName. The hidden columns still
                ' carry the keys that the list buttons read.
                .dgv059BRIVIVEL080F010.AutoGenerateColumns = False
                ' All three optional panels start hidden on every call, because rcvData runs this
                ' method again after each child screen. A panel is shown only when the master
                ' gives its item a name.
                .pnl027BRIVIVEL080F010.Visible = False
                .pnl035BRIVIVEL080F010.Visible = False
                .pnl043BRIVIVEL080F010.Visible = False

                'カルテを取得
                Dim drLenditem As datMTM_LENDITEM = cliMTM_LENDITEM.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.MedicalRecord)
                'カルテの場合
                If drLenditem IsNot Nothing Then
                    'カルテ項目名が空の場合
                    If String.IsNullOrEmpty(drLenditem.LENDITEM_NM) = True Then
                        ' An empty master name hides the chart's receipt, lend and update buttons,
                        ' but the chart panel is left alone here. With no master record at all,
                        ' the buttons keep the visibility they had.
                        .btn002BRIVIVEL080F010.Visible = False
                        .btn003BRIVIVEL080F010.Visible = False
                        .btn004BRIVIVEL080F010.Visible = False
                    Else
                        ' Shown when the item is named. setLendItem then decides whether the
                        ' receipt button stays visible and whether the lend button takes input.
                        .btn002BRIVIVEL080F010.Visible = True
                        .btn003BRIVIVEL080F010.Visible = True
                        .btn004BRIVIVEL080F010.Visible = True
                    End If
                End If
                'サマリーを取得
                drLenditem = cliMTM_LENDITEM.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.Summary)
                'サマリーの場合
                If drLenditem IsNot Nothing Then
                    'サマリー項目名が空の場合
                    If String.IsNullOrEmpty(drLenditem.LENDITEM_NM) = True Then
                        ' Summary follows the chart rule. The buttons are toggled by the master
                        ' name, and the summary panel itself is not touched here.
                        .btn016BRIVIVEL080F010.Visible = False
                        .btn017BRIVIVEL080F010.Visible = False
                        .btn018BRIVIVEL080F010.Visible = False
                    Else
                        ' Unlike the three optional items, chart and summary keep their panels in
                        ' this method and only toggle their buttons.
                        .btn016BRIVIVEL080F010.Visible = True
                        .btn017BRIVIVEL080F010.Visible = True
                        .btn018BRIVIVEL080F010.Visible = True
                    End If
                End If
                'その他を取得
                drLenditem = cliMTM_LENDITEM.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.LendItem3)
                'その他の場合
                If drLenditem IsNot Nothing Then
                    'その他項目名が空の場合
                    If String.IsNullOrEmpty(drLenditem.LENDITEM_NM) = False Then
                        '貸出物（他1）を表示する
                        .pnl027BRIVIVEL080F010.Visible = True
                    Else
                        '貸出物（他1）を表示しない
                        .pnl027BRIVIVEL080F010.Visible = False
                    End If
                End If
                'その他を取得
                drLenditem = cliMTM_LENDITEM.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.LendItem4)
                'その他2の場合
                If drLenditem IsNot Nothing Then
                    'その他2項目名が空の場合
                    If String.IsNullOrEmpty(drLenditem.LENDITEM_NM) = False Then
                        '貸出物（他2）を表示する
                        .pnl035BRIVIVEL080F010.Visible = True
                    Else
                        '貸出物（他2）を表示しない
                        .pnl035BRIVIVEL080F010.Visible = False
                    End If
                End If
                'その他を取得
                drLenditem = cliMTM_LENDITEM.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.LendItem5)
                'その他3の場合
                If drLenditem IsNot Nothing Then
                    'その他3項目名が空の場合
                    If String.IsNullOrEmpty(drLenditem.LENDITEM_NM) = False Then
                        '貸出物（他3）を表示する
                        .pnl043BRIVIVEL080F010.Visible = True
                    Else
                        '貸出物（他3）を表示しない
                        .pnl043BRIVIVEL080F010.Visible = False
                    End If
                End If

                '「貸出」ボタンの後ろに項目名を表示する
                setLendItem()

                '貸出情報を設定する。
                setLending()

                ' Preview, print, lend update and return all act on the selected row, so they are
                ' disabled when no loan is still out.
                If .dgv059BRIVIVEL080F010.Rows Is Nothing OrElse .dgv059BRIVIVEL080F010.Rows.Count <= 0 Then
                    ' The grid rows come from setLending just above, so this reflects the loans
                    ' still out after the latest reload.
                    Me.btn053BRIVIVEL080F010.Enabled = False
                    Me.btn054BRIVIVEL080F010.Enabled = False
                    Me.btn055BRIVIVEL080F010.Enabled = False
                    Me.btn056BRIVIVEL080F010.Enabled = False
                Else
                    Me.btn053BRIVIVEL080F010.Enabled = True
                    Me.btn054BRIVIVEL080F010.Enabled = True
                    Me.btn055BRIVIVEL080F010.Enabled = True
                    Me.btn056BRIVIVEL080F010.Enabled = True
                End If

                ' Run after setLending with the same keys. The history button is usable only when
                ' at least one of those loans has a BACK_DT.
                If chkBacked() = True Then
                    btn057BRIVIVEL080F010.Enabled = True
                Else
                    btn057BRIVIVEL080F010.Enabled = False
                End If

                ' The read-only settings are applied last so they override whatever setLendItem
                ' enabled from the data.
                If penumUpdateMode = Enum_UpdateMode.ReadOnlyMode Then
                    ' Lend buttons stay visible but cannot take input, while update buttons
                    ' disappear. For items with a valid record, setLendItem has already hidden the
                    ' receipt buttons, because it shows them only in UpdatableMode.
                    btn003BRIVIVEL080F010.CanInput = False
                    btn004BRIVIVEL080F010.Visible = False
                    btn017BRIVIVEL080F010.CanInput = False
                    btn018BRIVIVEL080F010.Visible = False
                    btn029BRIVIVEL080F010.CanInput = False
                    btn030BRIVIVEL080F010.Visible = False
                    btn037BRIVIVEL080F010.CanInput = False
                    btn038BRIVIVEL080F010.Visible = False
                    btn045BRIVIVEL080F010.CanInput = False
                    btn046BRIVIVEL080F010.Visible = False

                End If

                ' CBool(0) is False, so this branch runs only in read-only mode when the authority
                ' check returns False. It then hides or locks every editing control, including the
                ' slip preview and print panels and the return button, and adds the reference
                ' marker to the title.
                If (penumUpdateMode = Enum_UpdateMode.ReadOnlyMode) _
                AndAlso (cliXTM_User.getAuthority(clsXTM_USER.Enum_Authority.DETI_SansyouKousinKa) = CBool(0)) Then
                    ' 権限設定  DETI_参照：更新可・項目表示有り（0かNull）
                    Me.Text = "【参照】管理状況"
                    ' Receipt buttons are hidden here as well, so no receipt button shows in the
                    ' reference layout.
                    btn002BRIVIVEL080F010.Visible = False
                    btn003BRIVIVEL080F010.CanInput = False
                    btn004BRIVIVEL080F010.Visible = False

                    btn016BRIVIVEL080F010.Visible = False
                    btn017BRIVIVEL080F010.CanInput = False
                    btn018BRIVIVEL080F010.Visible = False

                    btn028BRIVIVEL080F010.Visible = False
                    btn029BRIVIVEL080F010.CanInput = False
                    btn030BRIVIVEL080F010.Visible = False

                    btn036BRIVIVEL080F010.Visible = False
                    btn037BRIVIVEL080F010.CanInput = False
                    btn038BRIVIVEL080F010.Visible = False

                    btn044BRIVIVEL080F010.Visible = False
                    btn045BRIVIVEL080F010.CanInput = False
                    btn046BRIVIVEL080F010.Visible = False

                    ' The slip preview and print panels are hidden, while the lend update and
                    ' history buttons stay visible. The history button keeps the Enabled state
                    ' that chkBacked gave it.
                    pnl062BRIVIVEL080F010.Visible = False
                    pnl051BRIVIVEL080F010.Visible = False
                    btn055BRIVIVEL080F010.Visible = True
                    btn056BRIVIVEL080F010.Visible = False
                    btn057BRIVIVEL080F010.Visible = True
                End If
            End With
        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 「貸出」ボタンの後ろに項目名を表示する
    ''' </summary>
    ''' <remarks>UI項目:１つのデータベースの項目で系統の異なる項目を表示する場合、
    '''          表示する系統の項目から項目名取得</remarks>
    Private Sub setLendItem()

        log(clsSysMst.logLevel.NRM, "setLendItem", "貸出情報設定処理")

        Try

            Dim datLendInfo As datLENDITM_INFO

            With Me

                '------------------------------------------------------------------------------------------
                '貸出物情報がない場合、処理をとびこす
                '------------------------------------------------------------------------------------------
                datLendInfo = getLendItm_Info_Rec(clsConst.Enum_Lenditem.MedicalRecord)
                ' A record counts only if it exists and its unit code agrees with its numbers.
                ' Otherwise the chart panel is hidden and none of its labels or buttons are
                ' filled.
                If datLendInfo IsNot Nothing AndAlso chkUnMatch(datLendInfo.UNIT_CD, datLendInfo.HSP_HISTORY_NO, datLendInfo.CH_NO) = False Then

                    ' Both flags are local to this item's block. Each of the five blocks
                    ' recomputes them from its own record.
                    Dim bln受領ボタン使用可能フラグ As Boolean
                    Dim bln貸出ボタン使用可能フラグ As Boolean

                    ' The receipt button shows only while the item has no receipt date and the
                    ' screen is updatable. Once received, the item is changed through the update
                    ' button instead.
                    bln受領ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) AndAlso penumUpdateMode = Enum_UpdateMode.UpdatableMode)
                    ' For example, an empty RECEIPT_DT in UpdatableMode shows btn002, and a filled
                    ' receipt date or ReadOnlyMode hides it.
                    If bln受領ボタン使用可能フラグ Then
                        .btn002BRIVIVEL080F010.Visible = True
                    Else
                        .btn002BRIVIVEL080F010.Visible = False
                    End If
                    ' Outside MENMode the lend button never takes input, whatever the record
                    ' holds.
                    If penumExecMode = Enum_ExecMode.MENMode Then
                        ' The lend button can be used only in MENMode, only after receipt, and
                        ' only when FIXED_CD2 is not "1". Even then it stays disabled while
                        ' chkLending reports an open loan for this item, so one item cannot be
                        ' lent twice.
                        bln貸出ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) = False AndAlso datLendInfo.FIXED_CD2 <> CStr(1))
                        ' Example: RECEIPT_DT filled, FIXED_CD2 "0" and chkLending False give
                        ' CanInput True. The same record with chkLending True, or with FIXED_CD2
                        ' "1", gives False.
                        If bln貸出ボタン使用可能フラグ Then

                            '返却日がない場合、貸出可能
                            If cliLORRIRIA_Lend.chkLending(pstrPatient_No, cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piHsp_History_No) _
                                                            , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.MedicalRecord, piCh_No) _
                                                            , clsConst.Enum_Lenditem.MedicalRecord) = True Then

                                .btn003BRIVIVEL080F010.CanInput = False
                            Else
                                .btn003BRIVIVEL080F010.CanInput = True
                            End If
                        Else
                            .btn003BRIVIVEL080F010.CanInput = False
                        End If
                    Else
                        .btn003BRIVIVEL080F010.CanInput = False
                    End If
                    ' UNIT_CD must be numeric text for the conversion to the unit enum that picks
                    ' the button color.
                    .btn003BRIVIVEL080F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(CInt(datLendInfo.UNIT_CD), clsConst.Enum_LendUnit))
                    ' The receipt and update buttons later pass this text to BRIVIVEL080F020 as the
                    ' item name.
                    .btn003BRIVIVEL080F010.ButtonText = datLendInfo.LENDITEM_RNM
                    ' The labels are refilled on every refresh that finds a valid record, so they
                    ' follow the reloaded parLendInfo.
                    .lbl006BRIVIVEL080F010.Text = datLendInfo.RECEIPT_DT
                    .lbl007BRIVIVEL080F010.Text = CStr(datLendInfo.CNT)
                    .lbl009BRIVIVEL080F010.Text = datLendInfo.MNGSTATUS_NM
                    .lbl011BRIVIVEL080F010.Text = datLendInfo.KEEPLCT_NM
                    .lbl013BRIVIVEL080F010.Text = datLendInfo.ARG_STATUS_NM
                    .lbl015BRIVIVEL080F010.Text = datLendInfo.RECIPIENT_NM
                Else
                    .pnl060BRIVIVEL080F010.Visible = False
                End If

                '------------------------------------------------------------------------------------------
                'サマリーの場合
                '------------------------------------------------------------------------------------------
                datLendInfo = getLendItm_Info_Rec(clsConst.Enum_Lenditem.Summary)
                ' Applies the same rules as the chart block to the Summary record, using btn016
                ' for receipt and btn017 for lend.
                If datLendInfo IsNot Nothing AndAlso chkUnMatch(datLendInfo.UNIT_CD, datLendInfo.HSP_HISTORY_NO, datLendInfo.CH_NO) = False Then

                    Dim bln受領ボタン使用可能フラグ As Boolean
                    Dim bln貸出ボタン使用可能フラグ As Boolean

                    bln受領ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) AndAlso penumUpdateMode = Enum_UpdateMode.UpdatableMode)
                    If bln受領ボタン使用可能フラグ Then
                        .btn016BRIVIVEL080F010.Visible = True
                    Else
                        .btn016BRIVIVEL080F010.Visible = False
                    End If
                    If penumExecMode = Enum_ExecMode.MENMode Then
                        bln貸出ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) = False AndAlso datLendInfo.FIXED_CD2 <> CStr(1))
                        If bln貸出ボタン使用可能フラグ Then

                            '返却日がない場合、貸出可能
                            If cliLORRIRIA_Lend.chkLending(pstrPatient_No, cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.Summary, piHsp_History_No) _
                                                            , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.Summary, piCh_No) _
                                                    , clsConst.Enum_Lenditem.Summary) = True Then

                                .btn017BRIVIVEL080F010.CanInput = False
                            Else
                                .btn017BRIVIVEL080F010.CanInput = True
                            End If
                        Else
                            .btn017BRIVIVEL080F010.CanInput = False
                        End If
                    Else
                        .btn017BRIVIVEL080F010.CanInput = False
                    End If

                    .btn017BRIVIVEL080F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(CInt(datLendInfo.UNIT_CD), clsConst.Enum_LendUnit))
                    .btn017BRIVIVEL080F010.ButtonText = datLendInfo.LENDITEM_RNM
                    .lbl019BRIVIVEL080F010.Text = datLendInfo.RECEIPT_DT
                    .lbl020BRIVIVEL080F010.Text = CStr(datLendInfo.CNT)
                    .lbl021BRIVIVEL080F010.Text = datLendInfo.MNGSTATUS_NM
                    .lbl022BRIVIVEL080F010.Text = datLendInfo.KEEPLCT_NM
                    ' Only the summary block fills the maker name and the approval date. btn016
                    ' also passes the approval date on to the receipt screen.
                    .lbl024BRIVIVEL080F010.Text = datLendInfo.SUMMARY_MAKER_NM
                    .lbl026BRIVIVEL080F010.Text = datLendInfo.SUMMARY_APPROVAL_DT
                Else
                    .pnl061BRIVIVEL080F010.Visible = False
                End If
                '------------------------------------------------------------------------------------------
                'その他の場合
                '------------------------------------------------------------------------------------------
                datLendInfo = getLendItm_Info_Rec(clsConst.Enum_Lenditem.LendItem3)
                ' This block runs after setControl has shown or hidden pnl027. The panel therefore
                ' stays visible only when the master names the item and a valid record exists.
                If datLendInfo IsNot Nothing AndAlso chkUnMatch(datLendInfo.UNIT_CD, datLendInfo.HSP_HISTORY_NO, datLendInfo.CH_NO) = False Then

                    Dim bln受領ボタン使用可能フラグ As Boolean
                    Dim bln貸出ボタン使用可能フラグ As Boolean

                    bln受領ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) AndAlso penumUpdateMode = Enum_UpdateMode.UpdatableMode)
                    If bln受領ボタン使用可能フラグ Then
                        .btn028BRIVIVEL080F010.Visible = True
                    Else
                        .btn028BRIVIVEL080F010.Visible = False
                    End If
                    If penumExecMode = Enum_ExecMode.MENMode Then
                        bln貸出ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) = False AndAlso datLendInfo.FIXED_CD2 <> CStr(1))
                        If bln貸出ボタン使用可能フラグ Then

                            '返却日がない場合、貸出可能
                            If cliLORRIRIA_Lend.chkLending(pstrPatient_No, cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piHsp_History_No) _
                                                            , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem3, piCh_No) _
                                                    , clsConst.Enum_Lenditem.LendItem3) = True Then

                                .btn029BRIVIVEL080F010.CanInput = False
                            Else
                                .btn029BRIVIVEL080F010.CanInput = True
                            End If
                        Else
                            .btn029BRIVIVEL080F010.CanInput = False
                        End If
                    Else
                        .btn029BRIVIVEL080F010.CanInput = False
                    End If
                    .btn029BRIVIVEL080F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(CInt(datLendInfo.UNIT_CD), clsConst.Enum_LendUnit))
                    .btn029BRIVIVEL080F010.ButtonText = datLendInfo.LENDITEM_RNM
                    .lbl031BRIVIVEL080F010.Text = datLendInfo.RECEIPT_DT
                    .lbl032BRIVIVEL080F010.Text = CStr(datLendInfo.CNT)
                    .lbl033BRIVIVEL080F010.Text = datLendInfo.MNGSTATUS_NM
                    .lbl034BRIVIVEL080F010.Text = datLendInfo.KEEPLCT_NM
                Else
                    ' The buttons are hidden as well as the panel. This sets the optional items
                    ' apart from chart and summary.
                    .pnl027BRIVIVEL080F010.Visible = False
                    .btn028BRIVIVEL080F010.Visible = False
                    .btn029BRIVIVEL080F010.Visible = False
                    .btn030BRIVIVEL080F010.Visible = False

                    ' Clearing the labels keeps values from an earlier refresh from showing when
                    ' the item no longer applies.
                    .lbl031BRIVIVEL080F010.Text = Nothing
                    .lbl032BRIVIVEL080F010.Text = Nothing
                    .lbl033BRIVIVEL080F010.Text = Nothing
                    .lbl034BRIVIVEL080F010.Text = Nothing
                End If

                '------------------------------------------------------------------------------------------
                ' その他2の場合
                '------------------------------------------------------------------------------------------
                datLendInfo = getLendItm_Info_Rec(clsConst.Enum_Lenditem.LendItem4)
                ' LendItem4 follows the LendItem3 rules, with pnl035, btn036 to btn038 and lbl039
                ' to lbl042.
                If datLendInfo IsNot Nothing AndAlso chkUnMatch(datLendInfo.UNIT_CD, datLendInfo.HSP_HISTORY_NO, datLendInfo.CH_NO) = False Then

                    Dim bln受領ボタン使用可能フラグ As Boolean
                    Dim bln貸出ボタン使用可能フラグ As Boolean

                    bln受領ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) AndAlso penumUpdateMode = Enum_UpdateMode.UpdatableMode)
                    If bln受領ボタン使用可能フラグ Then
                        .btn036BRIVIVEL080F010.Visible = True
                    Else
                        .btn036BRIVIVEL080F010.Visible = False
                    End If
                    If penumExecMode = Enum_ExecMode.MENMode Then
                        bln貸出ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) = False AndAlso datLendInfo.FIXED_CD2 <> CStr(1))
                        If bln貸出ボタン使用可能フラグ Then

                            '返却日がない場合、貸出可能
                            If cliLORRIRIA_Lend.chkLending(pstrPatient_No, cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piHsp_History_No) _
                                                            , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem4, piCh_No) _
                                                    , clsConst.Enum_Lenditem.LendItem4) = True Then

                                .btn037BRIVIVEL080F010.CanInput = False
                            Else
                                .btn037BRIVIVEL080F010.CanInput = True
                            End If
                        Else
                            .btn037BRIVIVEL080F010.CanInput = False
                        End If
                    Else
                        .btn037BRIVIVEL080F010.CanInput = False
                    End If
                    .btn037BRIVIVEL080F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(CInt(datLendInfo.UNIT_CD), clsConst.Enum_LendUnit))
                    .btn037BRIVIVEL080F010.ButtonText = datLendInfo.LENDITEM_RNM
                    .lbl039BRIVIVEL080F010.Text = datLendInfo.RECEIPT_DT
                    .lbl040BRIVIVEL080F010.Text = CStr(datLendInfo.CNT)
                    .lbl041BRIVIVEL080F010.Text = datLendInfo.MNGSTATUS_NM
                    .lbl042BRIVIVEL080F010.Text = datLendInfo.KEEPLCT_NM
                Else
                    .pnl035BRIVIVEL080F010.Visible = False
                    .btn036BRIVIVEL080F010.Visible = False
                    .btn037BRIVIVEL080F010.Visible = False
                    .btn038BRIVIVEL080F010.Visible = False

                    .lbl039BRIVIVEL080F010.Text = Nothing
                    .lbl040BRIVIVEL080F010.Text = Nothing
                    .lbl041BRIVIVEL080F010.Text = Nothing
                    .lbl042BRIVIVEL080F010.Text = Nothing
                End If

                '------------------------------------------------------------------------------------------
                ' その他3の場合
                '------------------------------------------------------------------------------------------
                datLendInfo = getLendItm_Info_Rec(clsConst.Enum_Lenditem.LendItem5)
                ' LendItem5 follows the same rules, with pnl043, btn044 to btn046 and lbl047 to
                ' lbl050.
                If datLendInfo IsNot Nothing AndAlso chkUnMatch(datLendInfo.UNIT_CD, datLendInfo.HSP_HISTORY_NO, datLendInfo.CH_NO) = False Then

                    Dim bln受領ボタン使用可能フラグ As Boolean
                    Dim bln貸出ボタン使用可能フラグ As Boolean

                    bln受領ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) AndAlso penumUpdateMode = Enum_UpdateMode.UpdatableMode)
                    If bln受領ボタン使用可能フラグ Then
                        .btn044BRIVIVEL080F010.Visible = True
                    Else
                        .btn044BRIVIVEL080F010.Visible = False
                    End If
                    If penumExecMode = Enum_ExecMode.MENMode Then
                        bln貸出ボタン使用可能フラグ = (String.IsNullOrEmpty(datLendInfo.RECEIPT_DT) = False AndAlso datLendInfo.FIXED_CD2 <> CStr(1))
                        If bln貸出ボタン使用可能フラグ Then

                            '返却日がない場合、貸出可能
                            If cliLORRIRIA_Lend.chkLending(pstrPatient_No, cliMTM_LENDITEM.getHsp_History_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piHsp_History_No) _
                                                            , cliMTM_LENDITEM.getCh_No(parLendItem, clsConst.Enum_Lenditem.LendItem5, piCh_No) _
                                                    , clsConst.Enum_Lenditem.LendItem5) = True Then

                                .btn045BRIVIVEL080F010.CanInput = False
                            Else
                                .btn045BRIVIVEL080F010.CanInput = True
                            End If
                        Else
                            .btn045BRIVIVEL080F010.CanInput = False
                        End If
                    Else
                        .btn045BRIVIVEL080F010.CanInput = False
                    End If
                    .btn045BRIVIVEL080F010.ForeColor = cliMTM_LENDITEM.getUNITColor(CType(CInt(datLendInfo.UNIT_CD), clsConst.Enum_LendUnit))
                    .btn045BRIVIVEL080F010.ButtonText = datLendInfo.LENDITEM_RNM
                    .lbl047BRIVIVEL080F010.Text = datLendInfo.RECEIPT_DT
                    .lbl048BRIVIVEL080F010.Text = CStr(datLendInfo.CNT)
                    .lbl049BRIVIVEL080F010.Text = datLendInfo.MNGSTATUS_NM
                    .lbl050BRIVIVEL080F010.Text = datLendInfo.KEEPLCT_NM
                Else
                    .pnl043BRIVIVEL080F010.Visible = False
                    .btn044BRIVIVEL080F010.Visible = False
                    .btn045BRIVIVEL080F010.Visible = False
                    .btn046BRIVIVEL080F010.Visible = False

                    .lbl047BRIVIVEL080F010.Text = Nothing
                    .lbl048BRIVIVEL080F010.Text = Nothing
                    .lbl049BRIVIVEL080F010.Text = Nothing
                    .lbl050BRIVIVEL080F010.Text = Nothing
                End If
            End With

        Catch ex As Exception
            Throw

        End Try
    End Sub
    ''' <summary>
    ''' データ整合性チェック処理
    ''' </summary>
    Private Function chkUnMatch(ByVal strUnit_Cd As String _
                              , ByVal iHsp_History_No As Integer _
                              , ByVal iCh_No As Integer _
                              ) As Boolean

        log(clsSysMst.logLevel.NRM, "chkUnMatch", "データ整合性チェック処理")

        Try

            ' A unit of KARTE needs a non-zero CH_NO, and a unit of HSP_HISTORY needs a non-zero
            ' HSP_HISTORY_NO. Any other unit code never counts as a mismatch. For example, UNIT_CD
            ' of KARTE with CH_NO 0 returns True, and setLendItem then hides that item's panel.
            If strUnit_Cd = CStr(clsConst.Enum_LendUnit.Each_Dept) Then
                ' Only CH_NO is checked for Each_Dept. A zero HSP_HISTORY_NO does not count as a
                ' mismatch for that unit.
                If iCh_No = 0 Then
                    Return True
                End If

            ElseIf strUnit_Cd = CStr(clsConst.Enum_LendUnit.Each_Hosp) Then
                ' Example: UNIT_CD equal to CStr(Each_Hosp), with HSP_HISTORY_NO 0 and CH_NO 5,
                ' returns True. CH_NO is not looked at for this unit.
                If iHsp_History_No = 0 Then
                    Return True
                End If

            End If
            ' Every other case is a match, including non-zero numbers and any unit code outside
            ' the two checked.
            Return False


        Catch ex As Exception
            Throw

        End Try

    End Function

#End Region

#Region "復帰処理"

    ''' <summary>
    ''' 子画面からの戻り時に行う処理を定義します。
    ''' </summary>
    ''' <param name="ret">戻り値</param>
    ''' <param name="de">キーと戻り値のDictionaryEntry</param>
    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        log(clsSysMst.logLevel.NRM, "rcvData", "子画面処理後の処理")

        With Me

            Try

                ' Chooses the refresh by which child closed. ret decides only whether a returned
                ' record is kept, and the reload runs after OK and cancel alike.
                Select Case de.Key.ToString

                    '一覧画面が閉じられたときの処理
                    Case C_BRIVIVEL080F020_ID

                        ' A record returned with OK is kept for the owner. The patient data is
                        ' then reread as well, because receipt or update can change what the
                        ' header shows.
                        If ret = TELREMEX.frmBase.Enum_FormReturn.OK AndAlso Not de.Value Is Nothing Then
                            ' DirectCast needs de.Value to be a datLENDITM. A value of any other
                            ' type raises an error that ErrorProc reports, and the reload below is
                            ' skipped.
                            pclsLI.Add(DirectCast(de.Value, datLENDITM))
                        End If

                        DataSource = getPatientInfo(pstrPatient_No, piHsp_History_No, piCh_No)
                        ' parLendInfo must be reloaded before setControl, because setLendItem
                        ' reads it. parLendItem is not reloaded, so the master list stays as it
                        ' was at load.
                        parLendInfo = cliLORRIRIA_LendItm.getLendItem(pstrPatient_No, piHsp_History_No, piCh_No, parLendItem)
                        Call setControl()

                        '明細画面が閉じられたときの処理
                    Case C_BRIVIVEL080F030_ID

                        If ret = TELREMEX.frmBase.Enum_FormReturn.OK AndAlso Not de.Value Is Nothing Then
                            pclsLI.Add(DirectCast(de.Value, datLENDITM))
                        End If

                        ' After the detail screen only the loan records are reloaded. The patient
                        ' data is left as it was.
                        parLendInfo = cliLORRIRIA_LendItm.getLendItem(pstrPatient_No, piHsp_History_No, piCh_No, parLendItem)
                        Call setControl()

                        '貸出履歴画面が閉じられたときの処理
                    Case C_BRIVIVEL080F060_ID

                        ' Only OK with a non-empty list adds records. The reload below runs for
                        ' any ret.
                        If ret = TELREMEX.frmBase.Enum_FormReturn.OK Then

                            ' The history screen returns a list, not a single record, so all of
                            ' its items are added at once.
                            If Not de.Value Is Nothing AndAlso DirectCast(de.Value, List(Of datLENDITM)).Count > 0 Then
                                ' CType performs the same cast as the DirectCast above. A value of
                                ' another type raises an error, and the reload is skipped.
                                pclsLI.AddRange(CType(de.Value, List(Of datLENDITM)))
                            End If

                        End If

                        parLendInfo = cliLORRIRIA_LendItm.getLendItem(pstrPatient_No, piHsp_History_No, piCh_No, parLendItem)
                        Call setControl()

                    ' Keys from other screens are ignored.
                    Case Else


                End Select

            Catch ex As Exception
                ' Errors are reported without closing the screen, so a refresh that fails partway
                ' may leave some controls as they were before it.
                Call Me.ErrorProc(ex, True)

            Finally
                ' The cursor is reset here because the calling button may have set the wait cursor
                ' before the child screen opened.
                Me.Cursor = Cursors.Default
            End Try

        End With

    End Sub

#End Region

#Region "ファンクションキー制御処理"

    ''' <summary>
    ''' F12キーが押された時に処理を実行する内容を記述します。
    ''' </summary>
    ''' <returns>ファンクションキーの処理を実行しない場合はTrue、それ以外はFalseを返却します。</returns>
    Public Overrides Function F12KeyProc() As Boolean

        log(clsSysMst.logLevel.DBG, "F12KeyProc", "F12キー処理")

        Try

            ' Shares EndProc with the close button and with the failed-load paths.
            Call EndProc()

            ' EndProc has already closed the screen. False is returned as the function's contract
            ' requires for a key whose processing ran.
            Return False

        Catch ex As Exception
            ' Rethrown to the caller of F12KeyProc, which handles the error itself.
            Throw
        End Try

    End Function


#End Region

End Class
