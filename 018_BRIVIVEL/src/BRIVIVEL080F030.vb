' Runs one dialog that records a new loan, a return, or an edit of an existing loan for one
' patient lend item. The mode passed to the constructor decides which. Load creates the helper
' objects and builds the staff, division, aim and location combo tables. It calls setControl to
' shape the screen for the mode and the user's permission, and in return and update modes fills
' the fields through setData. The action button and F7 both go through exeUpdate, which validates
' with chkLend or chkBack and then runs addLend, updBack or updLendUpd, each inside its own
' database transaction. The outcome is kept in pRetFormValue and pRetData and handed to the owner
' form in FormClosing.
Imports TELREMEX

'****************************************************************************
'*   System      : BRIVIVEL 
'*   File name   : BRIVIVEL080F030
'*   Outline     : 貸出処理画面
'****************************************************************************

Public Class BRIVIVEL080F030
    Inherits BRIVIVEL000F010

    ''' <summary>
    ''' The update mode and screen mode drive setControl and the mode checks in Load; they are fixed
    ''' for the life of the form.
    ''' </summary>
    Private penumUpdateMode As BRIVIVEL080F010.Enum_UpdateMode
    Private penumMode As BRIVIVEL080F010.Enum_Mode
    ''' <summary>
    ''' The patient number, piHsp_History_No, piCh_No and the lend item code together form the key
    ''' that every read and write in this form uses, after getHsp_History_No and getCh_No derive the
    ''' values actually sent.
    ''' </summary>
    Private pstrPatient_No As String
    Private piHsp_History_No As Integer
    Private piCh_No As Integer
    Private penumLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem
    ''' <summary>
    ''' The serial of the loan to show or edit. It defaults to 0 for a new loan, because addLend
    ''' computes its own serial. Only setData and updLendUpd read it; updBack takes the latest
    ''' serial from the database instead.
    ''' </summary>
    Private piLendSerial_No As Integer
    '' 共通クラス用
    Private cliCom As clsCom
    '' 職員情報用
    Private cliStaff As clsStaff
    '' コンボボックス用
    Private cliComboCom As clsComboCom
    '' 主治医クラス用
    Private cliMain_Doctor As clsMAIN_DOCTOR
    '' 貸出物マスタクラス用
    Private cliMtm_LendItem As clsMTM_LENDITEM
    '' 貸出情報テーブルクラス用
    Private cliLorriria_Lend As clsLORRIRIA_LEND
    '' 貸出物情報テーブルクラス用
    Private cliLorriria_LendItm As clsLORRIRIA_LENDITM
    '' 貸出物管理状況マスタクラス用
    Private cliMtm_LendItem_MngStatus As clsMTM_LENDITEM_MNGSTATUS
    '' 貸出目的マスタクラス用
    Private cliMtm_LendAim As clsMTM_LENDAIM
    ''' <summary>
    ''' Answers the authority question in setControl that decides between the editable and the
    ''' reference-only layout.
    ''' </summary>
    Private cliXTM_User As clsXTM_USER

    '' 全てのコンボボックスのデータを保持する
    Private pdtStaff As Data.DataTable
    ''' <summary>
    ''' pdtStaffXDiv stays unfiltered because setBorrower_Cd and setTaker_Cd rebuild the borrower
    ''' and taker lists from it. pdtStaff feeds the two clerk combos, and pdtStaffDiv feeds the two
    ''' division combos.
    ''' </summary>
    Private pdtStaffXDiv As Data.DataTable
    Private pdtStaff_Taker_Cd As Data.DataTable
    ''' <summary>
    ''' Each combo is bound to its own Copy of a source table, so filtering or rebinding one combo
    ''' never changes the rows shown by another.
    ''' </summary>
    Private pdtStaff_Borrower_Cd As Data.DataTable
    Private pdtStaff_LendClerk_Cd As Data.DataTable
    Private pdtStaff_BackClerk_Cd As Data.DataTable
    Private pdtStaffDiv As Data.DataTable
    Private pdtStaffDiv_Taker_Cd As Data.DataTable
    Private pdtStaffDiv_Borrower_Cd As Data.DataTable
    Private pdtLendAim_Cd As Data.DataTable
    Private pdtLct_Cd As Data.DataTable
    Private pdtLendItem_MngStatus As Data.DataTable
    ''' <summary>
    ''' Lend item master records. getLendItem_Rec, getCh_No and getHsp_History_No look the current
    ''' item up in this list, so it must be loaded before setControl and every later lookup.
    ''' </summary>
    Private parLendItem As ArrayList

    '' 環境設定値
    Private pstrLct_Cd_Require As String    'XCM028:場所（貸出物）必須(0:任意入力、1:必須入力)

    '' クラス内共通フィールド
    Private pRetFormValue As Enum_FormReturn
    ''' <summary>
    ''' The result handed to the owner in FormClosing. It stays Nothing unless addLend, updBack or
    ''' updLendUpd reaches its commit, so closing after a cancel or an error sends Nothing.
    ''' </summary>
    Private pRetData As datLENDITM = Nothing
    ''' <summary>
    ''' While a flag is True, the matching staff combo SelectedIndexChanged handler exits at once.
    ''' The flags are raised around setBorrower_Cd and setTaker_Cd so that replacing the DataSource
    ''' does not rewrite the division combo.
    ''' </summary>
    Private pbStaff_Borrower_Cd_Bind As Boolean = False
    Private pbStaff_Taker_Cd_Bind As Boolean = False
    ''' <summary>
    ''' The staff code and name are saved before the staff combo is refiltered and written back
    ''' afterwards, so the user's entry is what remains once the new DataSource is bound.
    ''' </summary>
    Private pstrStaff_Borrower_Cd As String = Nothing
    Private pstrStaff_Taker_Cd As String = Nothing
    Private pstrStaff_Borrower_Nm As String = Nothing
    Private pstrStaff_Taker_Nm As String = Nothing
    ''' <summary>
    ''' The division text captured on Enter. The Validated handlers compare against it so the staff
    ''' list is refiltered only when the division actually changed.
    ''' </summary>
    Private pstrBorrowerDiv_CD As String = Nothing
    Private pstrTakerDiv_CD As String = Nothing
    ''' <summary>
    ''' addLend clears this only when the end-date check or the in-use check fails. exeUpdate then
    ''' leaves the dialog open so the user can correct the input; exeUpdate sets it back to True
    ''' before each lend.
    ''' </summary>
    Private bClose As Boolean = True
    ''' <summary>
    ''' The lend aim and lend date last used to compute the expected return date. The two Validated
    ''' handlers compare with these, so leaving a field unchanged does not recompute and overwrite
    ''' an expected date the user edited.
    ''' </summary>
    Private pstrLENDAIM_CD As String = Nothing
    Private pstrISSUE_DT As String = Nothing

    '' ボタン設定用定数
    Private Const C_TEXT_LEND As String = "貸出処理"
    ''' <summary>
    ''' These captions also act as dispatch keys. setControl writes one C_BTN_ value into the action
    ''' button, and exeUpdate picks the operation by comparing the button text with the same
    ''' constants, so a caption and its Case must stay identical.
    ''' </summary>
    Private Const C_TITLE_LEND As String = "貸 出 処 理"
    Private Const C_BTN_LEND As String = "貸出" & vbCrLf & "(F7)"

    Private Const C_TEXT_BACK As String = "返却処理"
    Private Const C_TITLE_BACK As String = "返 却 処 理"
    Private Const C_BTN_BACK As String = "返却" & vbCrLf & "(F7)"

    Private Const C_TEXT_LENDUPD As String = "貸出更新処理"
    Private Const C_TITLE_LENDUPD As String = "貸 出 更 新 処 理"
    Private Const C_BTN_LENDUPD As String = "貸出更新" & vbCrLf & "(F7)"

    '' メッセージ引数用定数 
    Private Const C_MSG_SLIP_CD_MAXOVER1 As String = "当月は貸出最大数(9999)に達した"
    ''' <summary>
    ''' Together with C_MSG_SLIP_CD_MAXOVER1 and 3, these form the three arguments of the E0003
    ''' message that addLend shows when getSlip_Cd returns its limit pattern.
    ''' </summary>
    Private Const C_MSG_SLIP_CD_MAXOVER2 As String = "これ以上貸出"
    Private Const C_MSG_SLIP_CD_MAXOVER3 As String = "開発元にお問い合わせください。"
    Private Const C_MSG_LORRIRIA_LENDITM As String = "貸出物情報"
    Private Const C_MSG_LORRIRIA_LEND As String = "貸出情報"
    Private Const C_MSG_MTM_LENDITEM As String = "貸出物マスタ"
    Private Const C_MSG_LENDITEM_MNGSTATUS As String = "貸出物管理状況マスタ"
    Private Const C_MSG_MNGSTATUS_LEND_ERR As String = "貸出物管理状況マスタに貸出時のデータ存在しない"
    Private Const C_MSG_MNGSTATUS_LENDABLE_ERR As String = "管理状況が貸出禁止かまたは管理状況が設定されていない"
    Private Const C_MSG_MNGSTATUS_BACK_ERR As String = "貸出物管理状況マスタに返却時、または受領時のデータが存在しない"
    Private Const C_MSG_LNED_DATE_ERR As String = "貸出日＜退院(終了)日の"
    Private Const C_MSG_BACK_DATE_ERR As String = "返却日＜貸出日(終了)日の"
    Private Const C_MSG_LEND As String = "貸出"
    Private Const C_MSG_BACK As String = "返却"
    Private Const C_MSG_CODE As String = "コード"

#Region " コンストラクタ "
    ''' <summary>
    ''' The constructor only stores its arguments after InitializeComponent. Helper objects and
    ''' combo data are created in Load, so nothing besides these fields is ready before the form
    ''' loads.
    ''' </summary>
    Public Sub New(ByVal enumUpdateMode As BRIVIVEL080F010.Enum_UpdateMode, _
                   ByVal enumMode As BRIVIVEL080F010.Enum_Mode, _
                   ByVal strPatient_No As String, _
                   ByVal iHsp_History_No As Integer, _
                   ByVal iCh_No As Integer, _
                   ByVal enumLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem, _
                   Optional ByVal iLendSerial_No As Integer = 0)

        InitializeComponent()

        Me.penumUpdateMode = enumUpdateMode
        Me.penumMode = enumMode
        Me.pstrPatient_No = strPatient_No
        Me.piHsp_History_No = iHsp_History_No
        Me.piCh_No = iCh_No
        Me.penumLendItem_Cd = enumLendItem_Cd
        Me.piLendSerial_No = iLendSerial_No

    End Sub
#End Region

#Region " イベントプロシージャ "
    ''' <summary>
    ''' フォームが開くイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL080F030_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order in Load matters. The helpers, the environment setting and parLendItem are
        ' needed by setControl; the combos are bound next; setData runs last because it selects
        ' values in the bound combos. Every failure path cancels through the owner's cancel flag
        ' and closes, which assumes Owner is a frmBase.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL080F030_Load", "フォームが開くイベント")

        Try
            '' インスタンス作成
            cliCom = New clsCom()
            cliStaff = New clsStaff()
            cliComboCom = New clsComboCom()
            cliMain_Doctor = New clsMAIN_DOCTOR()
            cliMtm_LendItem = New clsMTM_LENDITEM()
            cliLorriria_Lend = New clsLORRIRIA_LEND()
            cliLorriria_LendItm = New clsLORRIRIA_LENDITM()
            cliMtm_LendItem_MngStatus = New clsMTM_LENDITEM_MNGSTATUS()
            cliMtm_LendAim = New clsMTM_LENDAIM()
            cliXTM_User = New clsXTM_USER()

            '' 環境設定項目取得
            pstrLct_Cd_Require = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00028)

            '' 場所コードデータ取得
            parLendItem = cliMtm_LendItem.getAll()

            '' コントロール設定処理
            setControl()

            ' One connection serves all five combo queries and is released by Using before the
            ' tables are bound to the controls.
            Using cliDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                '' コンボボックスデータ取得
                pdtStaff = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_X_Staff_Dsp)
                pdtStaffXDiv = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_X_StaffXDiv_Dsp)
                pdtStaffDiv = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_X_StaffDiv_Dsp)
                pdtLendAim_Cd = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_M_LendAimXDays)
                pdtLct_Cd = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_M_LendItemLct)
            End Using

            '' コンボデータ設定
            cmb009BRIVIVEL080F030.DataSource = pdtLendAim_Cd
            cmb012BRIVIVEL080F030.DataSource = pdtLct_Cd
            pdtStaff_Borrower_Cd = pdtStaffXDiv.Copy
            cmb020BRIVIVEL080F030.DataSource = pdtStaff_Borrower_Cd
            pdtStaff_Taker_Cd = pdtStaffXDiv.Copy
            cmb026BRIVIVEL080F030.DataSource = pdtStaff_Taker_Cd
            pdtStaff_LendClerk_Cd = pdtStaff.Copy
            cmb034BRIVIVEL080F030.DataSource = pdtStaff_LendClerk_Cd
            ' The return clerk combo gets a DataSource only in BACK mode; in the other modes
            ' cmb040 is left without data, although its setDropDownWidth call below still runs.
            If penumMode = BRIVIVEL080F010.Enum_Mode.BACK Then
                pdtStaff_BackClerk_Cd = pdtStaff.Copy
                cmb040BRIVIVEL080F030.DataSource = pdtStaff_BackClerk_Cd
            End If
            pdtStaffDiv_Borrower_Cd = pdtStaffDiv.Copy
            cmb023BRIVIVEL080F030.DataSource = pdtStaffDiv_Borrower_Cd
            pdtStaffDiv_Taker_Cd = pdtStaffDiv.Copy
            cmb029BRIVIVEL080F030.DataSource = pdtStaffDiv_Taker_Cd

            '' ドロップダウンリスト幅設定
            cmb009BRIVIVEL080F030.setDropDownWidth()
            cmb012BRIVIVEL080F030.setDropDownWidth()
            cmb020BRIVIVEL080F030.setDropDownWidth()
            cmb023BRIVIVEL080F030.setDropDownWidth()
            cmb026BRIVIVEL080F030.setDropDownWidth()
            cmb029BRIVIVEL080F030.setDropDownWidth()
            cmb034BRIVIVEL080F030.setDropDownWidth()
            cmb040BRIVIVEL080F030.setDropDownWidth()

            '' 貸出物名称を設定
            Dim rowLendItem As datMTM_LENDITEM = cliMtm_LendItem.getLendItem_Rec(parLendItem, Me.penumLendItem_Cd)
            ' A lend item code missing from the master ends the form before anything is shown:
            ' message E0004, a CANSEL result and the owner's cancel flag.
            If rowLendItem Is Nothing Then
                showMsg("E0004")

                pRetFormValue = Enum_FormReturn.CANSEL
                CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                Call EndProc()
                Exit Sub
            End If
            '' 貸出物コードは文献等の表示に統一する
            lbl004BRIVIVEL080F030.Text = Me.penumLendItem_Cd
            lbl005BRIVIVEL080F030.Text = rowLendItem.LENDITEM_NM

            ' The handling clerk defaults to the signed-in user: the return clerk in BACK mode and
            ' the lend clerk in LEND mode. In LENDUPD the lend clerk comes only from the record
            ' through setData.
            Select Case penumMode
                Case BRIVIVEL080F010.Enum_Mode.BACK   ' 返却処理判定

                    '' 返却時は自分のコードを取扱者の初期表示値とする
                    cliCom.setComboValue(cmb040BRIVIVEL080F030, _userID)
                Case BRIVIVEL080F010.Enum_Mode.LEND   ' 貸出処理判定

                    '' 貸出時は自分のコードを取扱者の初期表示値とする
                    cliCom.setComboValue(cmb034BRIVIVEL080F030, _userID)
            End Select

            '' 貸出情報取得処理
            Select Case penumMode
                ' LEND starts with empty fields. Return and update need the stored loan, so
                ' setData returning False (no record for the key and piLendSerial_No) cancels the
                ' form in the same way as a missing lend item.
                Case BRIVIVEL080F010.Enum_Mode.BACK, BRIVIVEL080F010.Enum_Mode.LENDUPD

                    '' 貸出情報表示設定
                    If setData() = False Then
                        pRetFormValue = Enum_FormReturn.CANSEL
                        showMsg("E0004")
                        CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                        Call EndProc()
                        Exit Sub
                    End If
            End Select

        Catch ex As Exception
            ' ErrorProc reports the error and the form then closes with the cancel flag set.
            ' pRetFormValue is not assigned here, so it keeps whatever value it already holds.
            ErrorProc(ex, True)

            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            Call EndProc()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' フォームが開いたイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL080F030_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        log(clsSysMst.logLevel.NRM, "BRIVIVEL080F030_Shown", "フォームが開いたイベント")
        ' The Try block is empty, so Shown does nothing beyond logging.
        Try
        Catch ex As Exception
            ErrorProc(ex, True)
            Call EndProc()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' フォームが閉じるイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL080F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The result is handed to the owner before the tables are disposed. The Finally block
        ' drops every table and helper reference even if the hand-off or a disposal throws.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL080F030_FormClosing", "フォームが閉じるイベント")

        Try
            '' ステータスバー用のラベルコントロール
            setCloseFlg()

            '' フォーカスが実行元画面に遷移しない為 追加
            CType(Me.Owner, TELREMEX.frmBase).Select()

            ' The owner receives pRetFormValue and a DictionaryEntry keyed by this form's Name,
            ' with pRetData as its value.
            CType(Me.Owner, TELREMEX.frmBase).backForm(False, pRetFormValue, New DictionaryEntry(Me.Name, pRetData))

            If pdtStaff IsNot Nothing Then pdtStaff.Dispose()
            If pdtStaffXDiv IsNot Nothing Then pdtStaffXDiv.Dispose()
            If pdtStaff_Borrower_Cd IsNot Nothing Then pdtStaff_Borrower_Cd.Dispose()
            If pdtStaff_Taker_Cd IsNot Nothing Then pdtStaff_Taker_Cd.Dispose()
            If pdtStaff_LendClerk_Cd IsNot Nothing Then pdtStaff_LendClerk_Cd.Dispose()
            If pdtStaff_BackClerk_Cd IsNot Nothing Then pdtStaff_BackClerk_Cd.Dispose()
            If pdtStaffDiv IsNot Nothing Then pdtStaffDiv.Dispose()
            If pdtStaffDiv_Taker_Cd IsNot Nothing Then pdtStaffDiv_Taker_Cd.Dispose()
            If pdtStaffDiv_Borrower_Cd IsNot Nothing Then pdtStaffDiv_Borrower_Cd.Dispose()
            If pdtLendAim_Cd IsNot Nothing Then pdtLendAim_Cd.Dispose()
            If pdtLct_Cd IsNot Nothing Then pdtLct_Cd.Dispose()
            If pdtLendItem_MngStatus IsNot Nothing Then pdtLendItem_MngStatus.Dispose()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            '' 一覧データ開放

            pdtStaff = Nothing
            pdtStaffXDiv = Nothing
            pdtStaff_Borrower_Cd = Nothing
            pdtStaff_Taker_Cd = Nothing
            pdtStaff_LendClerk_Cd = Nothing
            pdtStaff_BackClerk_Cd = Nothing
            pdtStaffDiv = Nothing
            pdtStaffDiv_Taker_Cd = Nothing
            pdtStaffDiv_Borrower_Cd = Nothing
            pdtLendAim_Cd = Nothing
            pdtLct_Cd = Nothing
            pdtLendItem_MngStatus = Nothing
            parLendItem = Nothing

            '' クラスインスタンス開放

            cliCom = Nothing
            cliStaff = Nothing
            cliComboCom = Nothing
            cliMain_Doctor = Nothing
            cliMtm_LendItem = Nothing
            cliLorriria_Lend = Nothing
            cliLorriria_LendItm = Nothing
            cliMtm_LendItem_MngStatus = Nothing
            cliMtm_LendAim = Nothing
            cliXTM_User = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリックイベント")
        Try
            ' EndProc closes without setting pRetFormValue, so the owner receives whatever result
            ' is already held.
            Call EndProc()
            Exit Sub
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 貸出中一覧起動処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn001BRIVIVEL080F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL080F030.Click
        log(clsSysMst.logLevel.NRM, "btn001BRIVIVEL080F030_Click", "貸出中一覧起動処理")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Opens the on-loan list, seeded with the borrower code, borrower name and borrower
            ' division text currently on screen.
            nextForm(New BRIVIVEL080F070(Me.cmb020BRIVIVEL080F030.Text, Me.txt021BRIVIVEL080F030.Text, Me.cmb023BRIVIVEL080F030.Text))

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' 借用者ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn019BRIVIVEL080F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn019BRIVIVEL080F030.Click
        log(clsSysMst.logLevel.NRM, "btn019BRIVIVEL080F030_Click", "借用者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Opens the staff search for the borrower, passing the names of the borrower combo and
            ' its name box together with the combo's DoctorFlg.
            cliStaff.dspStaffForm(Me, _
                                  Me.cmb020BRIVIVEL080F030.Name, _
                                  Me.txt021BRIVIVEL080F030.Name, _
                                  clsStaff.Enum_DspMode.eIns, _
                                  Me.cmb020BRIVIVEL080F030.DoctorFlg)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 帯出者ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn025BRIVIVEL080F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn025BRIVIVEL080F030.Click
        log(clsSysMst.logLevel.NRM, "btn025BRIVIVEL080F030_Click", "帯出者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Same staff search as the borrower button, here targeting the taker combo and the
            ' taker name box.
            cliStaff.dspStaffForm(Me, _
                                  Me.cmb026BRIVIVEL080F030.Name, _
                                  Me.txt027BRIVIVEL080F030.Name, _
                                  clsStaff.Enum_DspMode.eIns, _
                                  Me.cmb026BRIVIVEL080F030.DoctorFlg)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 貸出取扱者ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn033BRIVIVEL080F030_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn033BRIVIVEL080F030.Click
        log(clsSysMst.logLevel.NRM, "btn033BRIVIVEL080F030_click", "貸出取扱者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Staff search for the lend clerk; the name target is a label rather than a text box.
            cliStaff.dspStaffForm(Me, _
                                  Me.cmb034BRIVIVEL080F030.Name, _
                                  Me.lbl035BRIVIVEL080F030.Name, _
                                  clsStaff.Enum_DspMode.eIns, _
                                  Me.cmb034BRIVIVEL080F030.DoctorFlg)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 返却取扱者ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn039BRIVIVEL080F030_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn039BRIVIVEL080F030.Click
        log(clsSysMst.logLevel.NRM, "btn039BRIVIVEL080F030_click", "返却取扱者ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Staff search for the return clerk, whose combo has data only in BACK mode.
            cliStaff.dspStaffForm(Me, _
                                  Me.cmb040BRIVIVEL080F030.Name, _
                                  Me.lbl041BRIVIVEL080F030.Name, _
                                  clsStaff.Enum_DspMode.eIns, _
                                  Me.cmb040BRIVIVEL080F030.DoctorFlg)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 主治医に貸出ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn018BRIVIVEL080F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn018BRIVIVEL080F030.Click
        log(clsSysMst.logLevel.NRM, "btn018BRIVIVEL080F030_Click", "主治医に貸出ボタンクリックイベント")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Looks up the main doctor with the chart number from getCh_No for this item. An empty
            ' or Nothing result leaves the borrower unchanged. setControl runs the same lookup to
            ' disable this button in LEND mode, and hides the button in the other modes.
            Dim strMain_Doctor As String = cliMain_Doctor.getMain_Doctor( _
                                                            pstrPatient_No, _
                                                            piHsp_History_No, _
                                                            cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No))
            If strMain_Doctor IsNot Nothing AndAlso strMain_Doctor <> "" Then
                Me.cmb020BRIVIVEL080F030.Text = strMain_Doctor
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 貸出目的検証後イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb009BRIVIVEL080F030_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb009BRIVIVEL080F030.Validated
        log(clsSysMst.logLevel.NRM, "cmb009BRIVIVEL080F030_Validated", "貸出目的検証後イベント")

        Try
            ' The expected return date is recomputed only when the aim text differs from the one
            ' last used. Afterwards both the aim and the lend date are stored as the new baseline,
            ' so the lend date handler does not repeat the work.
            If pstrLENDAIM_CD <> cmb009BRIVIVEL080F030.Text Then
                setExpectBack_Dt(Me.pdtLendAim_Cd, Me.cmb009BRIVIVEL080F030, Me.dte015BRIVIVEL080F030, Me.dte017BRIVIVEL080F030)
                pstrLENDAIM_CD = cmb009BRIVIVEL080F030.Text
                pstrISSUE_DT = dte015BRIVIVEL080F030.Text
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 貸出日検証後イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dte015BRIVIVEL080F030_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dte015BRIVIVEL080F030.Validated
        log(clsSysMst.logLevel.NRM, "dte015BRIVIVEL080F030_Validated", "貸出日検証後イベント")

        Try
            ' This is the same pairing seen from the date side. For example, with the aim
            ' unchanged and the lend date moved by one day, pstrISSUE_DT differs, setExpectBack_Dt
            ' runs once, and both caches are updated.
            If pstrISSUE_DT <> dte015BRIVIVEL080F030.Text Then
                setExpectBack_Dt(Me.pdtLendAim_Cd, Me.cmb009BRIVIVEL080F030, Me.dte015BRIVIVEL080F030, Me.dte017BRIVIVEL080F030)
                pstrLENDAIM_CD = cmb009BRIVIVEL080F030.Text
                pstrISSUE_DT = dte015BRIVIVEL080F030.Text
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 借用者コード変更イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb020BRIVIVEL080F030_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb020BRIVIVEL080F030.SelectedIndexChanged
        log(clsSysMst.logLevel.NRM, "cmb020BRIVIVEL080F030_SelectedIndexChanged", "借用者コード変更イベント")

        Dim iIndex As Integer
        Try
            ' Maps a chosen borrower to a division. It finds the staff row by STAFF_CD in the
            ' borrower table, reads that row's STAFFDIV_CD, finds the code in the division table,
            ' and writes it to the division combo. It stops without change on an empty division
            ' table, an active rebind, or any lookup that returns -1 or less.
            If Me.pdtStaffDiv_Borrower_Cd Is Nothing OrElse _
                Me.pdtStaffDiv_Borrower_Cd.Rows.Count <= 0 Then
                Exit Sub
            End If
            If pbStaff_Borrower_Cd_Bind = True Then
                Exit Sub
            End If
            iIndex = CInt(cliCom.getIndexFromDataTable(Me.pdtStaff_Borrower_Cd, "STAFF_CD", cmb020BRIVIVEL080F030.Text))
            If iIndex <= -1 Then
                Exit Sub
            End If
            ' iIndex is reused here: before this call it is a row of pdtStaff_Borrower_Cd, after
            ' it a row of pdtStaffDiv_Borrower_Cd.
            iIndex = CInt(cliCom.getIndexFromDataTable(Me.pdtStaffDiv_Borrower_Cd, _
                                            "STAFFDIV_CD", _
                                            Me.pdtStaff_Borrower_Cd.Rows(iIndex)("STAFFDIV_CD").ToString))
            If iIndex <= -1 Then
                Exit Sub
            End If
            cmb023BRIVIVEL080F030.Text = pdtStaffDiv_Borrower_Cd.Rows(iIndex)("STAFFDIV_CD").ToString
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 借用者部門コード検証後イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb023BRIVIVEL080F030_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb023BRIVIVEL080F030.Validated
        log(clsSysMst.logLevel.NRM, "cmb023BRIVIVEL080F030_Validated", "借用者部門コード検証後イベント")

        Try
            '' コード変更なしの場合は処理終了
            If cmb023BRIVIVEL080F030.Text = pstrBorrowerDiv_CD Then
                Exit Sub
            End If

            '' 作業用職員コード、職員名を退避
            pstrStaff_Borrower_Cd = cmb020BRIVIVEL080F030.Text
            pstrStaff_Borrower_Nm = txt021BRIVIVEL080F030.Text
            pbStaff_Borrower_Cd_Bind = True
            '' 職員コンボ絞り込み処理
            setBorrower_Cd()
            '' 退避していたコード再設定
            cmb020BRIVIVEL080F030.Text = pstrStaff_Borrower_Cd
            txt021BRIVIVEL080F030.Text = pstrStaff_Borrower_Nm
            pbStaff_Borrower_Cd_Bind = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 借用者部門コードENTER時イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb023BRIVIVEL080F030_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb023BRIVIVEL080F030.Enter
        log(clsSysMst.logLevel.NRM, "cmb023BRIVIVEL080F030_Enter", "借用者部門コードENTER時イベント")

        Try
            ' Sets the baseline for the Validated handler; without it, every leave of the field
            ' would refilter the staff list.
            pstrBorrowerDiv_CD = cmb023BRIVIVEL080F030.Text
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 帯出者コード変更イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb026BRIVIVEL080F030_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb026BRIVIVEL080F030.SelectedIndexChanged
        log(clsSysMst.logLevel.NRM, "cmb026BRIVIVEL080F030_SelectedIndexChanged", "帯出者コード変更イベント")

        Dim iIndex As Integer
        Try
            ' The taker version of the borrower-to-division mapping, using pdtStaff_Taker_Cd and
            ' pdtStaffDiv_Taker_Cd and writing to cmb029.
            If Me.pdtStaffDiv_Taker_Cd Is Nothing OrElse _
                Me.pdtStaffDiv_Taker_Cd.Rows.Count <= 0 Then
                Exit Sub
            End If
            If pbStaff_Taker_Cd_Bind = True Then
                Exit Sub
            End If
            iIndex = CInt(cliCom.getIndexFromDataTable(Me.pdtStaff_Taker_Cd, "STAFF_CD", cmb026BRIVIVEL080F030.Text))
            If iIndex <= -1 Then
                Exit Sub
            End If

            iIndex = CInt(cliCom.getIndexFromDataTable(Me.pdtStaffDiv_Taker_Cd, _
                                            "STAFFDIV_CD", _
                                            Me.pdtStaff_Taker_Cd.Rows(iIndex)("STAFFDIV_CD").ToString))
            If iIndex <= -1 Then
                Exit Sub
            End If
            cmb029BRIVIVEL080F030.Text = pdtStaffDiv_Taker_Cd.Rows(iIndex)("STAFFDIV_CD").ToString
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 帯出者部門コード検証後イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb029BRIVIVEL080F030_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb029BRIVIVEL080F030.Validated
        log(clsSysMst.logLevel.NRM, "cmb029BRIVIVEL080F030_Validated", "帯出者部門コード検証後イベント")

        Try
            '' コード変更なしの場合は処理終了
            If cmb029BRIVIVEL080F030.Text = pstrTakerDiv_CD Then
                Exit Sub
            End If

            '' 作業用職員コード、職員名を退避
            pstrStaff_Taker_Cd = cmb026BRIVIVEL080F030.Text
            pstrStaff_Taker_Nm = txt027BRIVIVEL080F030.Text
            pbStaff_Taker_Cd_Bind = True
            '' 職員コンボ絞り込み処理
            setTaker_Cd()
            '' 退避していたコード再設定
            cmb026BRIVIVEL080F030.Text = pstrStaff_Taker_Cd
            txt027BRIVIVEL080F030.Text = pstrStaff_Taker_Nm
            pbStaff_Taker_Cd_Bind = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 帯出者部門コードENTER時イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb029BRIVIVEL080F030_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb029BRIVIVEL080F030.Enter
        log(clsSysMst.logLevel.NRM, "cmb029BRIVIVEL080F030_Enter", "帯出者部門コードENTER時イベント")

        Try
            ' Sets the baseline that cmb029's Validated handler compares with.
            pstrTakerDiv_CD = cmb029BRIVIVEL080F030.Text
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 貸出・返却・貸出更新ボタンクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "貸出・返却・貸出更新ボタンクリックイベント")
        ' Follows the same path as F7KeyProc. On a SqlException with Number 1222, the result is
        ' set to CANSEL and the form closes; after any other error the form stays open once
        ' ErrorProc has reported it.
        Try
            Me.Cursor = Cursors.WaitCursor
            exeUpdate()
        Catch ex As Exception
            ErrorProc(ex, True)
            If TypeOf ex Is Data.SqlClient.SqlException Then
                If CType(ex, System.Data.SqlClient.SqlException).Number = 1222 Then
                    pRetFormValue = Enum_FormReturn.CANSEL
                    Call EndProc()
                End If
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' 更新処理実行
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub exeUpdate()
        log(clsSysMst.logLevel.DBG, "exeUpdate", "更新処理実行")

        Try
            ' Both numbers are derived through cliMtm_LendItem for the current item from the
            ' constructor values, and all three operations receive these derived values rather
            ' than piHsp_History_No and piCh_No.
            Dim iHsp_History_No As Integer = _
                    cliMtm_LendItem.getHsp_History_No(parLendItem, penumLendItem_Cd, piHsp_History_No)

            Dim iCh_No As Integer = cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No)

            ' The dispatch keys on the caption that setControl wrote. In reference-only mode the
            ' button is hidden, and F7KeyProc stops before calling this method.
            Select Case btn004BRIVIVEL000F010.Text
                Case C_BTN_LEND
                    If chkLend() = False Then Exit Sub

                    ' bClose is reset before each lend. When addLend clears it, the result stays
                    ' unset and the dialog remains open for correction.
                    bClose = True
                    addLend(iHsp_History_No, iCh_No)
                    If bClose = False Then Exit Sub
                    pRetFormValue = Enum_FormReturn.OK
                    Call EndProc()
                Case C_BTN_BACK
                    ' Return validation uses chkBack, which also checks the return date; updating
                    ' a loan shares chkLend with new loans.
                    If chkBack() = False Then Exit Sub
                    updBack(iHsp_History_No, iCh_No)
                    pRetFormValue = Enum_FormReturn.OK
                    Call EndProc()
                Case C_BTN_LENDUPD
                    If chkLend() = False Then Exit Sub
                    updLendUpd(iHsp_History_No, iCh_No)
                    pRetFormValue = Enum_FormReturn.OK
                    Call EndProc()
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 貸出登録処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function addLend(ByVal iHsp_History_No As Integer, _
                             ByVal iCh_No As Integer) As Boolean
        ' Adds a new loan. The item's status becomes the default Lending status, a slip code and
        ' the next serial are obtained, and the loan row is inserted, all in one transaction;
        ' after the commit, pRetData is built for the owner. The status master is read first and
        ' outside the transaction, because it supplies both the status to write and the test of
        ' whether the current status allows lending.
        log(clsSysMst.logLevel.DBG, "addLend", C_TEXT_LEND)

        Dim cliQUAVOTEC_UPDMNG As clsQUAVOTEC_UPDMNG
        Dim datLorririaLendItmMngStatus As datLORRIRIA_LENDITM_MNGSTATUS
        Dim datLorririaLend As datLORRIRIA_LEND
        Dim datLendItem_MngStatus As datLENDITM_MNGSTATUS
        Dim iRtn As Integer
        Dim iLendSerial_No As Integer
        Dim strStatus As String
        Try
            '' 事前処理 : 管理状況マスタからの暫定初期値取得
            pdtLendItem_MngStatus = cliMtm_LendItem_MngStatus.getAll
            If pdtLendItem_MngStatus Is Nothing OrElse _
               pdtLendItem_MngStatus.Rows.Count <= 0 Then
                showMsg("E0015", C_MSG_LENDITEM_MNGSTATUS, Nothing)
                Return False
            End If

            ' Takes the default status for the Lending classification of this item. Without one
            ' the loan cannot be recorded, and E0003 is shown.
            strStatus = _
                cliMtm_LendItem_MngStatus.getDefaultCdFromFix1(penumLendItem_Cd, _
                                                               clsConst.Enum_LendStat_Fix1.Lending, _
                                                               pdtLendItem_MngStatus)
            If String.IsNullOrEmpty(strStatus) Then
                showMsg("E0003", C_MSG_MNGSTATUS_LEND_ERR, C_MSG_LEND, Nothing)
                Return False
            End If

            '' 貸出情報テーブルインスタンス化
            datLorririaLend = New datLORRIRIA_LEND()
            datLendItem_MngStatus = New datLENDITM_MNGSTATUS()

            '' データベースインスタンス作成
            Using cliDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                Try
                    ' Everything below shares one transaction. Paths that roll back call ctlTran
                    ' only while statTran reports an open transaction.
                    cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                    '' 貸出物PK情報チェック
                    datLorririaLendItmMngStatus = _
                                cliLorriria_LendItm.getLendItmMngStatus(cliDB, _
                                                                   pstrPatient_No, _
                                                                   iHsp_History_No, _
                                                                   iCh_No)
                    If datLorririaLendItmMngStatus Is Nothing Then
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        showMsg("E0015", C_MSG_LORRIRIA_LENDITM, Nothing)
                        Return False
                    End If

                    '' 管理状況チェック
                    Dim rowMngStatus As System.Data.DataRow = Nothing
                    ' The item record holds one status column per lend item. The Case picks the
                    ' column for penumLendItem_Cd (MedicalRecord to RECORD, Summary to SUMMARY,
                    ' LendItem3 to 5 to OTHER1 to 3) and resolves it to a master row. Any other
                    ' item code leaves rowMngStatus Nothing, which the next test treats as not
                    ' lendable.
                    Select Case penumLendItem_Cd
                        Case clsConst.Enum_Lenditem.MedicalRecord
                            rowMngStatus = _
                                cliMtm_LendItem_MngStatus.getDataRow(penumLendItem_Cd, _
                                                                          datLorririaLendItmMngStatus.RECORD_MNGSTATUS_CD, _
                                                                          pdtLendItem_MngStatus)
                        Case clsConst.Enum_Lenditem.Summary
                            rowMngStatus = _
                                cliMtm_LendItem_MngStatus.getDataRow(penumLendItem_Cd, _
                                                                          datLorririaLendItmMngStatus.SUMMARY_MNGSTATUS_CD, _
                                                                          pdtLendItem_MngStatus)
                        Case clsConst.Enum_Lenditem.LendItem3
                            rowMngStatus = _
                                cliMtm_LendItem_MngStatus.getDataRow(penumLendItem_Cd, _
                                                                          datLorririaLendItmMngStatus.OTHER1_MNGSTATUS_CD, _
                                                                          pdtLendItem_MngStatus)
                        Case clsConst.Enum_Lenditem.LendItem4
                            rowMngStatus = _
                                cliMtm_LendItem_MngStatus.getDataRow(penumLendItem_Cd, _
                                                                          datLorririaLendItmMngStatus.OTHER2_MNGSTATUS_CD, _
                                                                          pdtLendItem_MngStatus)
                        Case clsConst.Enum_Lenditem.LendItem5
                            rowMngStatus = _
                                cliMtm_LendItem_MngStatus.getDataRow(penumLendItem_Cd, _
                                                                          datLorririaLendItmMngStatus.OTHER3_MNGSTATUS_CD, _
                                                                          pdtLendItem_MngStatus)
                    End Select
                    ' Lending is refused when the current status has no master row, or when its
                    ' FIXED_CD2 text equals the NotLendable value converted with CStr.
                    If rowMngStatus Is Nothing OrElse _
                       rowMngStatus("FIXED_CD2").ToString = CStr(clsConst.Enum_LendStat_Fix2.NotLendable) Then
                        showMsg("E0003", C_MSG_MNGSTATUS_LENDABLE_ERR, C_MSG_LEND, Nothing)
                        Return False
                    End If

                    '' チェック処理
                    If iHsp_History_No > 0 Then
                        Dim datEndDT As datSTARTEND_DT = cliLorriria_LendItm.getStartEnd_Dt(cliDB, _
                                                                                       pstrPatient_No, _
                                                                                       iHsp_History_No, _
                                                                                       iCh_No)
                        ' With no start and end data for the key, the transaction is rolled back
                        ' and E0004 is shown.
                        If datEndDT Is Nothing Then
                            If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            showMsg("E0004")
                            Return False
                        End If
                        If datEndDT.END_DT > dte015BRIVIVEL080F030.DateValue.ToString("yyyy/MM/dd") Then
                            If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            showMsg("E0003", C_MSG_LNED_DATE_ERR, C_MSG_LEND, Nothing)
                            ' Clearing bClose keeps the dialog open so the user can change the
                            ' lend date.
                            bClose = False
                            Return False
                        End If
                    End If

                    '' データセット

                    '' 現在の貸出物状態を「暫定初期値」に更新
                    datLendItem_MngStatus.PATIENT_NO = pstrPatient_No
                    datLendItem_MngStatus.HSP_HISTORY_NO = iHsp_History_No
                    datLendItem_MngStatus.CH_NO = iCh_No
                    datLendItem_MngStatus.LENDITEM_CD = penumLendItem_Cd
                    datLendItem_MngStatus.MNGSTATUS_CD = strStatus
                    datLendItem_MngStatus.LASTUPDUSER_CD = _userID
                    ' The status is written before the slip and serial checks, so any later
                    ' refusal that rolls back also undoes it. A return value of 0 rolls back
                    ' without showing a message.
                    iRtn = cliLorriria_LendItm.updLendItmMngStatus(cliDB, datLendItem_MngStatus)
                    If iRtn = 0 Then
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        Return False
                    End If

                    '' 更新管理テーブル使用中チェック
                    cliQUAVOTEC_UPDMNG = New clsQUAVOTEC_UPDMNG
                    ' chkUpdMng for SLIP_CD must succeed before a slip code is taken. On failure
                    ' the message says another terminal is running the operation, the transaction
                    ' is rolled back, and the dialog stays open.
                    If cliQUAVOTEC_UPDMNG.chkUpdMng(cliDB, clsQUAVOTEC_UPDMNG.Enum_UpdMngCd.SLIP_CD) = False Then
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        showMsg("E0003", "他の端末で実行中の", C_MSG_LEND, "しばらくしてから再度実行して下さい。")
                        bClose = False
                        Return False
                    End If
                    cliQUAVOTEC_UPDMNG = Nothing

                    '' 貸出連番取得
                    Dim strSlip_Cd As String
                    ' The slip code is fetched before the serial check, so getSlip_Cd is called
                    ' even when the loan is then refused as still out.
                    strSlip_Cd = cliLorriria_Lend.getSlip_Cd(cliDB)
                    Dim datLendSerialNo As datLendSerialNo = _
                        cliLorriria_Lend.getLendSerialNo(cliDB, _
                                pstrPatient_No, _
                                iHsp_History_No, _
                                iCh_No, _
                                penumLendItem_Cd)
                    ' The latest loan for this key decides the outcome: if it has an empty BACK_DT
                    ' the item is still out, and E0012 is shown.
                    If datLendSerialNo IsNot Nothing AndAlso _
                        String.IsNullOrEmpty(datLendSerialNo.BACK_DT) = True Then
                        '' 実行概要：貸出中の場合エラーメッセージを表示
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        showMsg("E0012", C_MSG_LEND, Nothing)
                        Return False
                    End If

                    ' The new serial is the latest serial plus one, or 1 for a first loan. For
                    ' example, a latest loan with serial 3 and a filled BACK_DT gives the new loan
                    ' serial 4.
                    If datLendSerialNo Is Nothing Then
                        iLendSerial_No = 1
                    Else
                        iLendSerial_No = datLendSerialNo.LENDSERIAL_NO + 1
                    End If

                    '' 伝票番号上限チェック
                    If strSlip_Cd = "DXXXX-XXXX" Then
                        '' 実行概要：伝票番号上限を超えている場合エラーメッセージを表示
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)

                        ' getSlip_Cd signals the limit named in C_MSG_SLIP_CD_MAXOVER1 by
                        ' returning that fixed pattern instead of a slip code. The transaction is
                        ' rolled back before this message is shown.
                        showMsg("E0003", C_MSG_SLIP_CD_MAXOVER1, C_MSG_SLIP_CD_MAXOVER2, C_MSG_SLIP_CD_MAXOVER3)

                        Return False
                    End If

                    '' 貸出情報インスタンスにデータセット
                    datLorririaLend.PATIENT_NO = pstrPatient_No
                    datLorririaLend.HSP_HISTORY_NO = iHsp_History_No
                    datLorririaLend.CH_NO = iCh_No
                    datLorririaLend.LENDITEM_CD = penumLendItem_Cd
                    datLorririaLend.LENDSERIAL_NO = iLendSerial_No
                    datLorririaLend.SLIP_CD = strSlip_Cd
                    datLorririaLend.LENDAIM_CD = Me.cmb009BRIVIVEL080F030.Text
                    datLorririaLend.LCT_CD = Me.cmb012BRIVIVEL080F030.Text
                    If dte015BRIVIVEL080F030.DateValue.Equals(Date.MinValue) = False Then
                        datLorririaLend.ISSUE_DT = dte015BRIVIVEL080F030.Text
                    End If
                    If dte017BRIVIVEL080F030.DateValue.Equals(Date.MinValue) = False Then
                        datLorririaLend.EXPECTBACK_DT = dte017BRIVIVEL080F030.Text
                    End If
                    datLorririaLend.BORROWER_DIV = Me.cmb023BRIVIVEL080F030.Text
                    datLorririaLend.BORROWER_CD = Me.cmb020BRIVIVEL080F030.Text
                    datLorririaLend.BORROWER_NM = Me.txt021BRIVIVEL080F030.Text
                    datLorririaLend.TAKER_DIV = Me.cmb029BRIVIVEL080F030.Text
                    datLorririaLend.TAKER_CD = Me.cmb026BRIVIVEL080F030.Text
                    datLorririaLend.TAKER_NM = Me.txt027BRIVIVEL080F030.Text
                    datLorririaLend.LENDCLERK_CD = Me.cmb034BRIVIVEL080F030.Text
                    datLorririaLend.REMARKS = Me.txt032BRIVIVEL080F030.Text
                    datLorririaLend.LASTUPDUSER_CD = _userID
                    ' The insert. A return value of 0 rolls back everything, including the status
                    ' written above.
                    iRtn = cliLorriria_Lend.addLend(cliDB, datLorririaLend)
                    If iRtn = 0 Then
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        Return False
                    End If

                    '' コミット
                    cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    ''画面遷移時に情報を渡す
                    Dim drMngStatus As DataRow = _
                        cliMtm_LendItem_MngStatus.getDefaultDataRowFromFix1( _
                             penumLendItem_Cd, _
                             clsConst.Enum_LendStat_Fix1.Lending, _
                             pdtLendItem_MngStatus)
                    ' After the commit, display names are looked up for the owner: the status
                    ' short name from the default Lending row, and the lend aim short name only
                    ' when an aim was entered. A missing row leaves the name Nothing.
                    Dim strStatus_Nm As String = Nothing
                    If drMngStatus IsNot Nothing Then _
                       strStatus_Nm = drMngStatus("MNGSTATUS1_RNM").ToString()
                    Dim strLendAim_Nm As String = Nothing
                    If String.IsNullOrEmpty(Me.cmb009BRIVIVEL080F030.Text) = False Then
                        drMngStatus = cliMtm_LendAim.getDataRow(datLorririaLend.LENDAIM_CD, Nothing)
                        If drMngStatus IsNot Nothing Then _
                            strLendAim_Nm = drMngStatus("LENDAIM_RNM").ToString
                    End If
                    ' datLEND mirrors the new loan with BACK_DT Nothing. pRetData wraps it with
                    ' the key and the new status code and name, and leaves the ARG, KEEPLCT and
                    ' RECEIPT fields Nothing.
                    Dim datLEND As New datLEND
                    datLEND.LENDSERIAL_NO = iLendSerial_No
                    datLEND.BACK_DT = Nothing
                    datLEND.EXPECTBACK_DT = datLorririaLend.EXPECTBACK_DT
                    datLEND.LENDAIM_CD = datLorririaLend.LENDAIM_CD
                    datLEND.LENDAIM_RNM = strLendAim_Nm
                    datLEND.ISSUE_DT = datLorririaLend.ISSUE_DT
                    datLEND.LCT_CD = datLorririaLend.LCT_CD
                    datLEND.BORROWER_DIV = datLorririaLend.BORROWER_DIV
                    datLEND.BORROWER_CD = datLorririaLend.BORROWER_CD
                    pRetData = New datLENDITM
                    pRetData.enumMode = penumMode
                    pRetData.PATIENT_NO = datLorririaLend.PATIENT_NO
                    pRetData.HSP_HISTORY_NO = datLorririaLend.HSP_HISTORY_NO
                    pRetData.CH_NO = datLorririaLend.CH_NO
                    pRetData.LENDITEM_CD = penumLendItem_Cd
                    pRetData.MNGSTATUS_CD = datLendItem_MngStatus.MNGSTATUS_CD
                    pRetData.MNGSTATUS_RNM = strStatus_Nm
                    pRetData.ARG_STATUS_CD = Nothing
                    pRetData.ARG_STATUS_RNM = Nothing
                    pRetData.KEEPLCT_CD = Nothing
                    pRetData.KEEPLCT_RNM = Nothing
                    pRetData.RECEIPT_DT = Nothing
                    pRetData.clsLEND = datLEND

                Catch ex As System.Data.SqlClient.SqlException
                    '' ロールバック
                    If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    ' Both Catch blocks roll back any open transaction and rethrow, so the error
                    ' is reported by the caller, either the button click or F7KeyProc.
                    Throw
                Catch ex As Exception
                    '' ロールバック
                    If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                Finally
                    datLorririaLend = Nothing
                    datLorririaLendItmMngStatus = Nothing
                    datLendItem_MngStatus = Nothing
                End Try

            End Using

            Return True
        Catch ex As Exception
            Throw
        Finally
            cliQUAVOTEC_UPDMNG = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 返却更新処理
    ''' </summary>
    ''' <param name="iHsp_History_No"></param>
    ''' <param name="iCh_No"></param>
    ''' <remarks></remarks>
    Private Function updBack(ByVal iHsp_History_No As Integer, _
                             ByVal iCh_No As Integer) As Boolean
        ' Records a return. The item's status becomes the default Returning status, or the default
        ' Receiving status when no Returning default exists. Then the latest loan for the key
        ' receives BACK_DT and the return clerk, all in one transaction. The loan must exist and
        ' must not already be returned.
        log(clsSysMst.logLevel.DBG, "updBack", C_TEXT_BACK)

        Dim datLorririaLendItmMngStatus As datLORRIRIA_LENDITM_MNGSTATUS
        Dim datLorririaLend As datLORRIRIA_LEND
        Dim datLendItem_MngStatus As datLENDITM_MNGSTATUS
        Dim iRtn As Integer
        Dim strStatus As String
        Try
            '' 事前処理 : 管理状況マスタからの暫定初期値取得
            pdtLendItem_MngStatus = cliMtm_LendItem_MngStatus.getAll
            If pdtLendItem_MngStatus Is Nothing OrElse _
               pdtLendItem_MngStatus.Rows.Count <= 0 Then
                showMsg("E0015", C_MSG_LENDITEM_MNGSTATUS, Nothing)
                Return False
            End If

            strStatus = _
                cliMtm_LendItem_MngStatus.getDefaultCdFromFix1(penumLendItem_Cd, _
                                                               clsConst.Enum_LendStat_Fix1.Returning, _
                                                               pdtLendItem_MngStatus)
            If String.IsNullOrEmpty(strStatus) Then
                strStatus = _
                    cliMtm_LendItem_MngStatus.getDefaultCdFromFix1(penumLendItem_Cd, _
                                                                   clsConst.Enum_LendStat_Fix1.Receiving, _
                                                                   pdtLendItem_MngStatus)
            End If
            ' If neither default exists, the return is refused with E0003 before any transaction
            ' is opened.
            If String.IsNullOrEmpty(strStatus) Then
                showMsg("E0003", C_MSG_MNGSTATUS_BACK_ERR, C_MSG_BACK, Nothing)
                Return False
            End If

            '' 貸出情報テーブルインスタンス化
            datLorririaLend = New datLORRIRIA_LEND()
            datLendItem_MngStatus = New datLENDITM_MNGSTATUS()

            '' データベースインスタンス作成
            Using cliDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                Try
                    cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                    ' As in addLend the item record must exist, but no lendability check is made
                    ' on a return.
                    datLorririaLendItmMngStatus = _
                            cliLorriria_LendItm.getLendItmMngStatus(cliDB, _
                                                          pstrPatient_No, _
                                                          iHsp_History_No, _
                                                          iCh_No)
                    If datLorririaLendItmMngStatus Is Nothing Then
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        showMsg("E0015", C_MSG_LORRIRIA_LENDITM, Nothing)
                        Return False
                    End If

                    '' 貸出物情報インスタンスにデータセット
                    datLendItem_MngStatus.PATIENT_NO = pstrPatient_No
                    datLendItem_MngStatus.HSP_HISTORY_NO = iHsp_History_No
                    datLendItem_MngStatus.CH_NO = iCh_No
                    datLendItem_MngStatus.LENDITEM_CD = penumLendItem_Cd
                    datLendItem_MngStatus.MNGSTATUS_CD = strStatus
                    datLendItem_MngStatus.LASTUPDUSER_CD = _userID
                    ' The status is written before the loan row is checked, so the refusals below
                    ' roll it back.
                    iRtn = cliLorriria_LendItm.updLendItmMngStatus(cliDB, datLendItem_MngStatus)

                    If iRtn = 0 Then
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        Return False
                    End If

                    '' 貸出連番取得
                    Dim datLendSerialNo As datLendSerialNo = _
                        cliLorriria_Lend.getLendSerialNo(cliDB, _
                                pstrPatient_No, _
                                iHsp_History_No, _
                                iCh_No, _
                                penumLendItem_Cd)
                    ' Uses the latest loan for the key, not piLendSerial_No. A filled BACK_DT
                    ' means the loan was already returned (E0012); Nothing means no loan exists
                    ' (E0015).
                    If datLendSerialNo IsNot Nothing AndAlso _
                        String.IsNullOrEmpty(datLendSerialNo.BACK_DT) = False Then
                        '' 実行概要：すでに返却済みの場合エラーメッセージを表示
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        showMsg("E0012", C_MSG_BACK, Nothing)
                        Return False
                    End If

                    If datLendSerialNo Is Nothing Then
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        showMsg("E0015", C_MSG_LORRIRIA_LEND, Nothing)
                        Return False
                    End If

                    '' 貸出情報インスタンスにデータセット
                    datLorririaLend.PATIENT_NO = pstrPatient_No
                    datLorririaLend.HSP_HISTORY_NO = iHsp_History_No
                    datLorririaLend.CH_NO = iCh_No
                    datLorririaLend.LENDITEM_CD = penumLendItem_Cd
                    datLorririaLend.LENDSERIAL_NO = datLendSerialNo.LENDSERIAL_NO
                    ' BACK_DT is taken from the control text without the MinValue test used for
                    ' lend dates; chkBack has already required the text to be non-empty.
                    datLorririaLend.BACK_DT = Me.dte038BRIVIVEL080F030.Text
                    datLorririaLend.BACKCLERK_CD = Me.cmb040BRIVIVEL080F030.Text
                    datLorririaLend.LASTUPDUSER_CD = _userID
                    iRtn = cliLorriria_Lend.updBack(cliDB, datLorririaLend)
                    If iRtn = 0 Then
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        Return False
                    End If

                    '' コミット
                    cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    ''画面遷移時に情報を渡す
                    Dim drMngStatus As DataRow = cliMtm_LendItem_MngStatus.getDataRow(penumLendItem_Cd, strStatus, pdtLendItem_MngStatus)
                    Dim strStatus_Nm As String = Nothing
                    If drMngStatus IsNot Nothing Then strStatus_Nm = drMngStatus("MNGSTATUS1_RNM").ToString()
                    Dim strLendAim_Nm As String = Nothing
                    If String.IsNullOrEmpty(Me.cmb009BRIVIVEL080F030.Text) = False Then
                        drMngStatus = cliMtm_LendAim.getDataRow(datLorririaLend.LENDAIM_CD, Nothing)
                        If drMngStatus IsNot Nothing Then strLendAim_Nm = drMngStatus("LENDAIM_RNM").ToString()
                    End If
                    ' For a return, only the serial and BACK_DT are carried in datLEND.
                    Dim datLEND As New datLEND
                    datLEND.LENDSERIAL_NO = datLendSerialNo.LENDSERIAL_NO
                    datLEND.BACK_DT = datLorririaLend.BACK_DT
                    pRetData = New datLENDITM
                    pRetData.enumMode = penumMode
                    pRetData.PATIENT_NO = datLorririaLend.PATIENT_NO
                    pRetData.HSP_HISTORY_NO = datLorririaLend.HSP_HISTORY_NO
                    pRetData.CH_NO = datLorririaLend.CH_NO
                    pRetData.LENDITEM_CD = penumLendItem_Cd
                    pRetData.MNGSTATUS_CD = datLendItem_MngStatus.MNGSTATUS_CD
                    pRetData.MNGSTATUS_RNM = strStatus_Nm
                    pRetData.ARG_STATUS_CD = Nothing
                    pRetData.ARG_STATUS_RNM = Nothing
                    pRetData.KEEPLCT_CD = Nothing
                    pRetData.KEEPLCT_RNM = Nothing
                    pRetData.RECEIPT_DT = Nothing
                    pRetData.clsLEND = datLEND

                Catch ex As System.Data.SqlClient.SqlException
                    '' ロールバック
                    If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                Catch ex As Exception
                    '' ロールバック
                    If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                Finally
                    datLorririaLend = Nothing
                    datLorririaLendItmMngStatus = Nothing
                    datLendItem_MngStatus = Nothing
                End Try

            End Using

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 貸出更新更新処理
    ''' </summary>
    ''' <param name="iHsp_History_No"></param>
    ''' <param name="iCh_No"></param>
    ''' <remarks></remarks>
    Private Function updLendUpd(ByVal iHsp_History_No As Integer, _
                             ByVal iCh_No As Integer) As Boolean
        ' Rewrites the editable fields of the existing loan named by the constructor's
        ' piLendSerial_No. The item status is not touched, so pRetData's status fields stay
        ' Nothing.
        log(clsSysMst.logLevel.DBG, "updLendUpd", C_TEXT_LENDUPD)

        Dim datLorririaLend As datLORRIRIA_LEND
        Dim iRtn As Integer
        Dim strLendAim_Nm As String
        Try
            '' 貸出情報テーブルインスタンス化
            datLorririaLend = New datLORRIRIA_LEND()

            '' データベースインスタンス作成
            Using cliDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                Try
                    cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                    '' ロック用データ抽出
                    iRtn = cliLorriria_Lend.getDataFromPrimaryKeyLock(pstrPatient_No, _
                                                                 iHsp_History_No, _
                                                                 iCh_No, _
                                                                 penumLendItem_Cd, _
                                                                 piLendSerial_No)
                    ' The loan must be found (a non-zero result) before any write; a result of 0
                    ' rolls back and shows E0015.
                    If iRtn = 0 Then
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        'loginの時と同様にエラーメッセージを表示して処理終了
                        showMsg("E0015", C_MSG_LORRIRIA_LEND, Nothing)
                        Return False
                    End If

                    '' 貸出情報インスタンスにデータセット
                    datLorririaLend.PATIENT_NO = pstrPatient_No
                    datLorririaLend.HSP_HISTORY_NO = iHsp_History_No
                    datLorririaLend.CH_NO = iCh_No
                    datLorririaLend.LENDITEM_CD = penumLendItem_Cd
                    ' The serial comes from the constructor, unlike addLend, which computes it,
                    ' and updBack, which takes the latest from the database.
                    datLorririaLend.LENDSERIAL_NO = piLendSerial_No
                    datLorririaLend.LENDAIM_CD = Me.cmb009BRIVIVEL080F030.Text
                    datLorririaLend.LCT_CD = Me.cmb012BRIVIVEL080F030.Text
                    If dte015BRIVIVEL080F030.DateValue.Equals(Date.MinValue) = False Then
                        datLorririaLend.ISSUE_DT = dte015BRIVIVEL080F030.Text
                    End If
                    If dte017BRIVIVEL080F030.DateValue.Equals(Date.MinValue) = False Then
                        datLorririaLend.EXPECTBACK_DT = dte017BRIVIVEL080F030.Text
                    End If
                    datLorririaLend.BORROWER_DIV = Me.cmb023BRIVIVEL080F030.Text
                    datLorririaLend.BORROWER_CD = Me.cmb020BRIVIVEL080F030.Text
                    datLorririaLend.BORROWER_NM = Me.txt021BRIVIVEL080F030.Text
                    datLorririaLend.TAKER_DIV = Me.cmb029BRIVIVEL080F030.Text
                    datLorririaLend.TAKER_CD = Me.cmb026BRIVIVEL080F030.Text
                    datLorririaLend.TAKER_NM = Me.txt027BRIVIVEL080F030.Text
                    datLorririaLend.LENDCLERK_CD = Me.cmb034BRIVIVEL080F030.Text
                    datLorririaLend.REMARKS = Me.txt032BRIVIVEL080F030.Text
                    datLorririaLend.LASTUPDUSER_CD = _userID
                    ' SLIP_CD, BACK_DT and BACKCLERK_CD are never set on this object; only the
                    ' lend fields filled above carry values.
                    iRtn = cliLorriria_Lend.updLendUpd(cliDB, datLorririaLend)

                    If iRtn = 0 Then
                        '' ロールバック
                        If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        Return False
                    End If

                    '' コミット
                    cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    ''画面遷移時に情報を渡す
                    strLendAim_Nm = Nothing
                    If String.IsNullOrEmpty(Me.cmb009BRIVIVEL080F030.Text) = False Then
                        Dim drMngStatus As DataRow = cliMtm_LendAim.getDataRow(datLorririaLend.LENDAIM_CD, Nothing)
                        If drMngStatus IsNot Nothing Then strLendAim_Nm = drMngStatus("LENDAIM_RNM").ToString()
                    End If
                    ' Like addLend's result but without status names, since an update does not
                    ' change the item status.
                    Dim datLEND As New datLEND
                    datLEND.LENDSERIAL_NO = piLendSerial_No
                    datLEND.EXPECTBACK_DT = datLorririaLend.EXPECTBACK_DT
                    datLEND.LENDAIM_CD = datLorririaLend.LENDAIM_CD
                    datLEND.LENDAIM_RNM = strLendAim_Nm
                    datLEND.ISSUE_DT = datLorririaLend.ISSUE_DT
                    datLEND.LCT_CD = datLorririaLend.LCT_CD
                    datLEND.BORROWER_DIV = datLorririaLend.BORROWER_DIV
                    datLEND.BORROWER_CD = datLorririaLend.BORROWER_CD
                    pRetData = New datLENDITM
                    pRetData.enumMode = penumMode
                    pRetData.PATIENT_NO = datLorririaLend.PATIENT_NO
                    pRetData.HSP_HISTORY_NO = datLorririaLend.HSP_HISTORY_NO
                    pRetData.CH_NO = datLorririaLend.CH_NO
                    pRetData.LENDITEM_CD = penumLendItem_Cd
                    pRetData.MNGSTATUS_CD = Nothing
                    pRetData.MNGSTATUS_RNM = Nothing
                    pRetData.ARG_STATUS_CD = Nothing
                    pRetData.ARG_STATUS_RNM = Nothing
                    pRetData.KEEPLCT_CD = Nothing
                    pRetData.KEEPLCT_RNM = Nothing
                    pRetData.RECEIPT_DT = Nothing
                    pRetData.clsLEND = datLEND

                Catch ex As System.Data.SqlClient.SqlException
                    '' ロールバック
                    If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                Catch ex As Exception
                    '' ロールバック
                    If cliDB.statTran Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                Finally
                    datLorririaLend = Nothing
                End Try

            End Using

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' コントロール設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setControl()
        log(clsSysMst.logLevel.DBG, "setControl", "コントロール設定処理")

        Dim strMain_Doctor As String
        ' Two branches. With UpdatableMode or the user's DETI_SansyouKousinKa authority, the
        ' screen is editable for its mode; otherwise every mode is shown read-only with the action
        ' button hidden. Each mode sets the caption, the title, the action button text that
        ' exeUpdate dispatches on, and which buttons and panel are visible.
        Try
            '' 現在日付の設定
            dte015BRIVIVEL080F030.DateValue = Now.ToString("yyyy/MM/dd")

            ''セキュリティレベルの確認
            If penumUpdateMode = BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode _
            OrElse cliXTM_User.getAuthority(clsXTM_USER.Enum_Authority.DETI_SansyouKousinKa) = True Then
                '日時、状態が更新可能な場合
                '主治医名の編集
                strMain_Doctor = cliMain_Doctor.getMain_Doctor(pstrPatient_No, piHsp_History_No, _
                                                cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No))
                '------------------------------------------------------
                '' 画面モードの判定（新規　or 返却処理＆貸出更新）
                Select Case penumMode

                    ''　新規モードの場合
                    Case BRIVIVEL080F010.Enum_Mode.LEND
                        Me.Text = C_TEXT_LEND                                       '' フォームタイトル設定
                        Me.Title = C_TITLE_LEND                                     '' フォームタイトル設定
                        btn004BRIVIVEL000F010.Text = C_BTN_LEND                          '' 貸出ボタン設定
                        btn001BRIVIVEL080F030.Visible = True                             '' 貸出物中一覧ボタン設定
                        pnl036BRIVIVEL080F030.Visible = False                            '' 返却取扱者パネル不可視
                        ' Hiding the return clerk panel does not shrink the form, so the panel's
                        ' height is subtracted by hand. Every branch that hides the panel does
                        ' this once; editable BACK mode keeps the full height.
                        Me.Size = New Size(Me.Width, Me.Height - pnl036BRIVIVEL080F030.Height)      '' 返却取扱者情報分縮める
                        ' The location label turns the required colour only when the setting is 1,
                        ' matching the extra check in chkLend. The borrower division and lend date
                        ' labels are always marked, matching the other two checks there.
                        If pstrLct_Cd_Require = 1 Then                              '' 貸出物場所必須の場合、
                            lbl011BRIVIVEL080F030.ForeColor = clsConst.CST_REQUIRED_COLOR          '  場所名称ラベルを必須色に変更
                        End If
                        lbl022BRIVIVEL080F030.ForeColor = clsConst.CST_REQUIRED_COLOR
                        lbl014BRIVIVEL080F030.ForeColor = clsConst.CST_REQUIRED_COLOR
                        ' Reuses the main doctor lookup made above; an empty result disables the
                        ' button for this loan.
                        If String.IsNullOrEmpty(strMain_Doctor) Then
                            '' 主治医が設定されていない場合、『主治医に貸出』を不能にする
                            Me.btn018BRIVIVEL080F030.Enabled = False
                        End If
                        '2017.02.20 追加（貸出時：借用者主治医）
                        cmb020BRIVIVEL080F030.FindChk = True
                        '2017.02.20 追加（貸出時：帯出者主治医）
                        cmb026BRIVIVEL080F030.FindChk = True
                        '' 入力・選択不可項目を連動させる
                        setCanInput(True)
                    ' BACK makes the lend fields read-only, shows the return panel, and defaults
                    ' the return date to today. The return date and return clerk stay editable
                    ' because setCanInput does not cover them.
                    Case BRIVIVEL080F010.Enum_Mode.BACK
                        Me.Text = C_TEXT_BACK                                       '' フォームタイトル設定
                        Title = C_TITLE_BACK                                        '' フォームタイトル設定
                        btn004BRIVIVEL000F010.Text = C_BTN_BACK                          '' 返却ボタン設定
                        btn001BRIVIVEL080F030.Visible = False                            '' 貸出物中一覧ボタン不可視

                        Me.btn018BRIVIVEL080F030.Visible = False                         '' 主治医に貸出不可視

                        pnl036BRIVIVEL080F030.Visible = True                             '' 返却取扱者パネル可視
                        '2017.02.20 追加（借用者主治医）
                        cmb020BRIVIVEL080F030.FindChk = False
                        '2017.02.20 追加（帯出者主治医）
                        cmb026BRIVIVEL080F030.FindChk = False
                        '' 入力・選択不可項目を連動させる
                        setCanInput(False)
                        dte038BRIVIVEL080F030.DateValue = Now.ToString("yyyy/MM/dd") '' 現在日付設定
                    ' LENDUPD behaves like LEND, except that the list button and the main doctor
                    ' button are hidden and the return clerk default from Load does not apply.
                    Case BRIVIVEL080F010.Enum_Mode.LENDUPD
                        Me.Text = C_TEXT_LENDUPD                                    '' フォームタイトル設定
                        Me.Title = C_TITLE_LENDUPD                                  '' フォームタイトル設定
                        btn004BRIVIVEL000F010.Text = C_BTN_LENDUPD                       '' 貸出更新ボタン設定
                        btn001BRIVIVEL080F030.Visible = False                            '' 貸出物中一覧ボタン不可視
                        pnl036BRIVIVEL080F030.Visible = False                            '' 返却取扱者パネル不可視
                        Me.Size = New Size(Me.Width, Me.Height - pnl036BRIVIVEL080F030.Height)      '' 返却取扱者情報分縮める
                        If pstrLct_Cd_Require = 1 Then                              '' 貸出物場所必須の場合
                            lbl011BRIVIVEL080F030.ForeColor = clsConst.CST_REQUIRED_COLOR          ''  場所名称ラベルを必須色に変更
                        End If
                        lbl022BRIVIVEL080F030.ForeColor = clsConst.CST_REQUIRED_COLOR
                        lbl014BRIVIVEL080F030.ForeColor = clsConst.CST_REQUIRED_COLOR
                        Me.btn018BRIVIVEL080F030.Visible = False '' 主治医に貸出不可視
                        '2017.02.20 追加（貸出時：借用者主治医）
                        cmb020BRIVIVEL080F030.FindChk = True
                        '2017.02.20 追加（貸出時：帯出者主治医）
                        cmb026BRIVIVEL080F030.FindChk = True
                        '' 入力・選択不可項目を連動させる
                        setCanInput(True)
                End Select
            Else
                '日時、状態が参照のみの場合
                Select Case penumMode
                    ''　新規モードの場合
                    Case BRIVIVEL080F010.Enum_Mode.LEND
                        ' Read-only branch: every mode hides the action button, so neither a click
                        ' nor F7KeyProc can reach exeUpdate, and the return panel is hidden even
                        ' in BACK mode.
                        Me.Title = "【参照】" & C_TITLE_LEND                           '' フォームタイトル設定
                        btn004BRIVIVEL000F010.Visible = False                            '' 貸出ボタン設定
                        btn001BRIVIVEL080F030.Visible = False                           '' 貸出物中一覧ボタン設定

                        Me.btn018BRIVIVEL080F030.Visible = False         '' 主治医に貸出不可視

                        pnl036BRIVIVEL080F030.Visible = False                         '' 返却取扱者パネル不可視
                        Me.Size = New Size(Me.Width, Me.Height - pnl036BRIVIVEL080F030.Height)      '' 返却取扱者情報分縮める
                        '' 入力・選択不可項目を連動させる
                        setCanInput(False)
                    Case BRIVIVEL080F010.Enum_Mode.BACK
                        Me.Text = "【参照】" & C_TEXT_BACK                           '' フォームタイトル設定
                        Title = C_TITLE_BACK                                        '' フォームタイトル設定
                        btn004BRIVIVEL000F010.Visible = False                            '' 返却ボタン設定
                        btn001BRIVIVEL080F030.Visible = False                            '' 貸出物中一覧ボタン不可視

                        Me.btn018BRIVIVEL080F030.Visible = False                             '' 主治医に貸出不可視

                        pnl036BRIVIVEL080F030.Visible = False                             '' 返却取扱者パネル不可視
                        Me.Size = New Size(Me.Width, Me.Height - pnl036BRIVIVEL080F030.Height)     '' 返却取扱者情報分縮める
                        '' 入力・選択不可項目を連動させる
                        setCanInput(False)
                        dte038BRIVIVEL080F030.DateValue = Now.ToString("yyyy/MM/dd")         '' 現在日付設定
                    Case BRIVIVEL080F010.Enum_Mode.LENDUPD
                        Me.Text = "【参照】" & C_TEXT_LENDUPD                        '' フォームタイトル設定
                        Title = C_TITLE_LENDUPD                                     '' フォームタイトル設定
                        btn004BRIVIVEL000F010.Visible = False                            '' 貸出更新ボタン設定
                        btn001BRIVIVEL080F030.Visible = False                            '' 貸出物中一覧ボタン不可視

                        Me.btn018BRIVIVEL080F030.Visible = False                             '' 主治医に貸出不可視

                        pnl036BRIVIVEL080F030.Visible = False                            '' 返却取扱者パネル不可視
                        Me.Size = New Size(Me.Width, Me.Height - pnl036BRIVIVEL080F030.Height)      '' 返却取扱者情報分縮める
                        '' 入力・選択不可項目を連動させる
                        setCanInput(False)
                End Select
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' モード設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setCanInput(ByVal bFlag As Boolean)
        ' Switches CanInput on all fifteen lend-side controls at once: aim, location, both lend
        ' dates, the borrower and taker buttons, combos, names and divisions, the remarks, and the
        ' lend clerk button and combo.
        log(clsSysMst.logLevel.DBG, "setCanInput", "モード設定処理")

        Try
            cmb009BRIVIVEL080F030.CanInput = bFlag
            cmb012BRIVIVEL080F030.CanInput = bFlag
            dte015BRIVIVEL080F030.CanInput = bFlag
            dte017BRIVIVEL080F030.CanInput = bFlag
            btn019BRIVIVEL080F030.CanInput = bFlag
            cmb020BRIVIVEL080F030.CanInput = bFlag
            txt021BRIVIVEL080F030.CanInput = bFlag
            cmb023BRIVIVEL080F030.CanInput = bFlag
            btn025BRIVIVEL080F030.CanInput = bFlag
            cmb026BRIVIVEL080F030.CanInput = bFlag
            txt027BRIVIVEL080F030.CanInput = bFlag
            cmb029BRIVIVEL080F030.CanInput = bFlag
            txt032BRIVIVEL080F030.CanInput = bFlag
            btn033BRIVIVEL080F030.CanInput = bFlag
            cmb034BRIVIVEL080F030.CanInput = bFlag
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データ取得・設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function setData() As Boolean
        log(clsSysMst.logLevel.DBG, "setData", "データ取得・設定処理")

        Dim datLorririaLend As datLORRIRIA_LEND
        ' Loads the loan by patient number, the derived history and chart numbers, lend item and
        ' piLendSerial_No, and returns False when none exists so that Load can cancel. Fields are
        ' filled in dependency order: first the division, then the staff list filtered for it with
        ' the bind flag raised, then the staff code and name. This way the filtered list already
        ' holds the stored code when it is selected.
        Try
            '' (1)貸出情報取得処理
            '' 貸出情報インスタンス化
            datLorririaLend = cliLorriria_Lend.getDataFromPrimaryKey(Me.pstrPatient_No, _
                                                            cliMtm_LendItem.getHsp_History_No(parLendItem, penumLendItem_Cd, piHsp_History_No), _
                                                            cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No), _
                                                            Me.penumLendItem_Cd, _
                                                            Me.piLendSerial_No)
            If datLorririaLend Is Nothing Then
                Return False
            End If

            '' (2)貸出情報設定
            lbl007BRIVIVEL080F030.Text = datLorririaLend.SLIP_CD
            cliCom.setComboValue(cmb009BRIVIVEL080F030, datLorririaLend.LENDAIM_CD)
            ' These caches seed the Validated handlers, so the expected return date loaded from
            ' the record is recomputed only after the user changes the aim or the lend date.
            ' pstrISSUE_DT stays Nothing when the record has no lend date.
            pstrLENDAIM_CD = cmb009BRIVIVEL080F030.Text

            cliCom.setComboValue(cmb012BRIVIVEL080F030, datLorririaLend.LCT_CD)
            If String.IsNullOrEmpty(datLorririaLend.ISSUE_DT) = False Then
                dte015BRIVIVEL080F030.DateValue = datLorririaLend.ISSUE_DT
                pstrISSUE_DT = dte015BRIVIVEL080F030.Text
            End If
            If String.IsNullOrEmpty(datLorririaLend.EXPECTBACK_DT) = False Then
                dte017BRIVIVEL080F030.DateValue = datLorririaLend.EXPECTBACK_DT
            End If
            cliCom.setComboValue(cmb023BRIVIVEL080F030, datLorririaLend.BORROWER_DIV)
            ' The bind flag stops SelectedIndexChanged from rewriting the division that was just
            ' set while the staff list is rebound.
            pbStaff_Borrower_Cd_Bind = True
            setBorrower_Cd()
            pbStaff_Borrower_Cd_Bind = False
            ' The stored name is written after the code, so the record's name is what remains in
            ' the box.
            cliCom.setComboValue(cmb020BRIVIVEL080F030, datLorririaLend.BORROWER_CD)
            txt021BRIVIVEL080F030.Text = datLorririaLend.BORROWER_NM
            cliCom.setComboValue(cmb029BRIVIVEL080F030, datLorririaLend.TAKER_DIV)
            pbStaff_Taker_Cd_Bind = True
            setTaker_Cd()
            pbStaff_Taker_Cd_Bind = False
            cliCom.setComboValue(cmb026BRIVIVEL080F030, datLorririaLend.TAKER_CD)
            txt027BRIVIVEL080F030.Text = datLorririaLend.TAKER_NM
            txt032BRIVIVEL080F030.Text = datLorririaLend.REMARKS
            cliCom.setComboValue(cmb034BRIVIVEL080F030, datLorririaLend.LENDCLERK_CD)
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 借用者コード絞り込み処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBorrower_Cd()
        ' Rebuilds the borrower staff list from pdtStaffXDiv. An empty division gives a full copy;
        ' otherwise only rows with that STAFFDIV_CD are kept. The current staff text is reapplied
        ' and the filtered table becomes the DataSource. Callers raise pbStaff_Borrower_Cd_Bind so
        ' SelectedIndexChanged ignores the rebinding.
        log(clsSysMst.logLevel.DBG, "setBorrower_Cd", "借用者コード絞り込み処理")

        Dim drData() As DataRow
        Try
            If String.IsNullOrEmpty(cmb023BRIVIVEL080F030.Text) = True Then
                pdtStaff_Borrower_Cd = Me.pdtStaffXDiv.Copy()
            Else
                ' The division text is passed through getDtItmValue and the result is placed
                ' between single quotes in the DataTable.Select filter.
                drData = Me.pdtStaffXDiv.Select("STAFFDIV_CD = " + _
                                                "'" + cliCom.getDtItmValue(cmb023BRIVIVEL080F030.Text) + "'")
                pdtStaff_Borrower_Cd = cliCom.getTableFromRows(pdtStaff_Borrower_Cd, drData)
            End If
            ' setComboValue runs before the DataSource is replaced, so it acts on the previous
            ' list; the cmb023 handler restores the saved text again afterwards.
            If String.IsNullOrEmpty(cmb020BRIVIVEL080F030.Text) = False Then
                cliCom.setComboValue(cmb020BRIVIVEL080F030, cmb020BRIVIVEL080F030.Text)
            End If
            cmb020BRIVIVEL080F030.DataSource = pdtStaff_Borrower_Cd
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 帯出者コード絞り込み処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setTaker_Cd()
        ' The taker version of setBorrower_Cd: it filters by cmb029 and rebinds cmb026 through
        ' pdtStaff_Taker_Cd.
        log(clsSysMst.logLevel.DBG, "setTaker_Cd", "帯出者コード絞り込み処理")

        Dim drData() As DataRow
        Try
            If String.IsNullOrEmpty(cmb029BRIVIVEL080F030.Text) = True Then
                pdtStaff_Taker_Cd = Me.pdtStaffXDiv.Copy()
            Else
                drData = Me.pdtStaffXDiv.Select("STAFFDIV_CD = " + _
                                                "'" + cliCom.getDtItmValue(cmb029BRIVIVEL080F030.Text) + "'")
                pdtStaff_Taker_Cd = cliCom.getTableFromRows(pdtStaff_Taker_Cd, drData)
            End If
            If String.IsNullOrEmpty(cmb026BRIVIVEL080F030.Text) = False Then
                cliCom.setComboValue(cmb026BRIVIVEL080F030, cmb026BRIVIVEL080F030.Text)
            End If
            cmb026BRIVIVEL080F030.DataSource = pdtStaff_Taker_Cd
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 返却予定日設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setExpectBack_Dt(ByVal dt As Data.DataTable, _
                                 ByVal cmb As TELREMEX.BT_MultiComboBox, _
                                 ByVal dte As TELREMEX.BT_Date, _
                                 ByVal dteExpectBack_Dt As TELREMEX.BT_Date)
        ' Finds the aim row whose LENDAIM_CD equals the combo text in dt. It reads LENDDAYS from
        ' pdtLendAim_Cd at the same index (both callers pass pdtLendAim_Cd as dt) and lets
        ' getExpectBack_Dt compute the date from the aim, the lend date text and the days. An aim
        ' missing from the table leaves the expected date untouched. Errors are reported here and
        ' not rethrown.
        log(clsSysMst.logLevel.NRM, "setExpectBack_Dt", "返却予定日設定処理")

        Dim iIdx As Integer
        Dim strExpectBack_Dt As String
        Try
            iIdx = CInt(cliCom.getIndexFromDataTable(dt, "LENDAIM_CD", cmb.Text))
            If iIdx > -1 Then
                strExpectBack_Dt = cliLorriria_Lend.getExpectBack_Dt(cmb.Text, dte.Text, _
                                                                pdtLendAim_Cd.Rows(iIdx)("LENDDAYS").ToString)
                ' An empty result and a result that IsDate rejects both clear the expected date,
                ' so CDate only ever sees a parseable value.
                If String.IsNullOrEmpty(strExpectBack_Dt) = False Then
                    If IsDate(strExpectBack_Dt) Then
                        dteExpectBack_Dt.DateValue = CDate(strExpectBack_Dt)
                    Else
                        dteExpectBack_Dt.DateValue = Nothing
                    End If
                Else
                    dteExpectBack_Dt.DateValue = Nothing
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 貸出・貸出更新チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function chkLend() As Boolean
        log(clsSysMst.logLevel.DBG, "chkLend", "貸出・貸出更新チェック処理")

        ' Validation runs in two stages. ValidateChildren over visible controls must pass first.
        ' Then required fields are collected with addErrList (location only when the setting is 1,
        ' lend date and borrower division always) and shown together by nextErrForm. It serves
        ' both new loans and loan updates.
        Try
            '' 入力項目チェック
            If ValidateChildren(ValidationConstraints.Visible) = False Then

                Return False
            End If

            '' ===兼入力項目チェック===
            If pstrLct_Cd_Require = 1 AndAlso _
                String.IsNullOrEmpty(cmb012BRIVIVEL080F030.Text) Then
                addErrList("E0001", Me.cmb012BRIVIVEL080F030.Name, lbl011BRIVIVEL080F030.Text, Nothing)
            End If
            If String.IsNullOrEmpty(dte015BRIVIVEL080F030.Text) Then
                addErrList("E0001", Me.dte015BRIVIVEL080F030.Name, lbl014BRIVIVEL080F030.Text, Nothing)
            End If
            If String.IsNullOrEmpty(cmb023BRIVIVEL080F030.Text) Then
                addErrList("E0001", Me.cmb023BRIVIVEL080F030.Name, lbl022BRIVIVEL080F030.Text, Nothing)
            End If

            '' チェック処理
            If getErrCount() > 0 Then
                '' エラーメッセージ表示
                nextErrForm()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 返却チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function chkBack() As Boolean
        log(clsSysMst.logLevel.DBG, "chkBack", "返却チェック処理")

        ' Requires a return date and rejects a lend date later than the return date. Both findings
        ' are collected before nextErrForm shows them.
        Try
            '' 入力項目チェック
            If ValidateChildren(ValidationConstraints.Visible) = False Then
                Return False
            End If

            '' ===兼入力項目チェック===
            If String.IsNullOrEmpty(dte038BRIVIVEL080F030.Text) Then
                addErrList("E0001", Me.dte038BRIVIVEL080F030.Name, lbl037BRIVIVEL080F030.Text, Nothing)
            End If

            '' ===整合性チェック===
            If dte015BRIVIVEL080F030.Text > dte038BRIVIVEL080F030.Text Then
                ' The two controls' Text values are compared as strings, so the result follows the
                ' character order of the text, and equal dates pass. A lend date text greater than
                ' the return date text adds E0003 on the return date control.
                addErrList("E0003", Me.dte038BRIVIVEL080F030.Name, lbl037BRIVIVEL080F030.Text, _
                    "返却日＜貸出日の", C_MSG_BACK, Nothing)
            End If

            '' チェック処理
            If getErrCount() > 0 Then
                '' エラーメッセージ表示
                nextErrForm()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' F7キー処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' A hidden or disabled action button (reference-only mode) returns False without updating.
        ' Otherwise exeUpdate runs, exceptions are reported here, and the function returns True. A
        ' SqlException with Number 1222 closes the form as a cancel.
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "F7キー処理")

        Try
            If btn004BRIVIVEL000F010.Visible = False OrElse _
                btn004BRIVIVEL000F010.Enabled = False Then
                Exit Function
            End If

            exeUpdate()
        Catch ex As Exception
            ErrorProc(ex, True)
            If TypeOf ex Is Data.SqlClient.SqlException Then
                If CType(ex, System.Data.SqlClient.SqlException).Number = 1222 Then
                    pRetFormValue = Enum_FormReturn.CANSEL
                    Call EndProc()
                End If
            End If
        End Try

        Return True
    End Function

    ''' <summary>
    ''' F12キー処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        ' Sets a CANSEL result and closes, so the owner receives Nothing as the returned data
        ' unless an update already committed.
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "F12キー処理")

        Try
            ' 復帰値設定

            pRetFormValue = Enum_FormReturn.CANSEL

            ' フォームを閉じる
            Call EndProc()

        Catch ex As Exception
            Throw
        End Try

        ' Returns False after closing the form.
        Return False
    End Function

    ''' <summary>
    ''' 職員検索処理（F1）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function StaffFormProc() As Boolean
        ' Opens the staff search for the focused control. The active control must be a
        ' BT_MultiComboBox, because its LinkControl and DoctorFlg are read through CType; any
        ' other control makes the cast throw, and the exception is rethrown.
        log(clsSysMst.logLevel.NRM, "StaffFormProc", "職員検索処理（F1）")

        Try
            nextForm(New BRIVIVEL030F010(Me.ActiveControl.Name, _
                                    CType(Me.ActiveControl, TELREMEX.BT_MultiComboBox).LinkControl, _
                                    BRIVIVEL030F010.Enum_ExeMode.eIns, _
                                    CType(Me.ActiveControl, TELREMEX.BT_MultiComboBox).DoctorFlg))
            ' The base StaffFormProc result is returned after the search form has been opened.
            Return MyBase.StaffFormProc()

        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
