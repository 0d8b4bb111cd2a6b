' Runs a search-condition dialog that is opened with a search mode and a lending unit. It reports
' the user's choice back to the owner screen that opened it. The constructor stores the mode and
' unit, and the Load handler then uses them to remove tab pages and switch lbl001/pnl002, and
' fills every combo box from one database connection. Shown then picks the starting tab, and the
' search button calls GetData. Closing through the button sets rFormReturn to CANSEL, and
' FormClosing hands rFormReturn and rDtSelect to the owner's backForm through pFrm, which Load
' takes from Owner. The helpers cliCom, cliCombo and cliStaff are created in Load and cleared in
' FormClosing, so the staff picker buttons only work between those two events.
Partial Public Class ZALVANO020F020
    Inherits ZALVANO000F010

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>起動元画面での検索条件のモード、起案部署の医事単位を画面間での受け渡し項目とする</remarks>
    Public Sub New(pMode As ZALVANO020F020.Enum_SrchExeMode, pLendUnit As TELREMEX.clsConst.Enum_LendUnit)
        InitializeComponent()

        ' The Load handler's Select Case reads pExeMode, so it must be set here before the form is
        ' shown; a mode outside the six listed cases leaves every tab page and the lbl001/pnl002
        ' visibility as designed.
        Me.pExeMode = pMode
        ' In every mode except eInspect, pLendUnitTab = 2 removes both tpg028 and tpg045, 1
        ' removes only tpg045, and any other value keeps both pages.
        Me.pLendUnitTab = pLendUnit

    End Sub
#End Region

#Region " メソッド "

#Region " ロード処理 "
    ''' <summary>
    ''' フォームが開いた時の処理
    ''' </summary>
    ''' <remarks>フォーム展開時の処理をする</remarks>
    Private Sub ZALVANO020F020_Load(sender As Object, e As EventArgs) _
        Handles MyBase.Load

        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(ZALVANO020F020_Load), "画面ロード Start")

        ' Any failure from here on, including database or combo loading, goes to the Catch below,
        ' which reports it and ends the form instead of leaving it partly set up.
        Try
            ' "タブページの切り替えがキャンセルされた時にリストで選択されていた値を復元するため
            pFrm = Me.Owner

            ' "処理開始--------------------
            cliCom = New BRIVIVEL.clsCom
            ' cliCombo is used only while loading the combos, but cliStaff must live on for the
            ' staff picker buttons until FormClosing sets it to Nothing.
            cliCombo = New BRIVIVEL.clsComboCom
            cliStaff = New BRIVIVEL.clsStaff

            ' One environment value becomes both the caption and the Comment of chk029 and chk046,
            ' the controls that get focus first on tpg028 and tpg045, so both pages show the same
            ' wording.
            pByorekiNoTitle = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001)
            chk029ZALVANO020F020.Comment = pByorekiNoTitle
            chk029ZALVANO020F020.Text = pByorekiNoTitle
            chk046ZALVANO020F020.Comment = pByorekiNoTitle
            chk046ZALVANO020F020.Text = pByorekiNoTitle

            chk029ZALVANO020F020.Comment = pByorekiNoTitle
            chk029ZALVANO020F020.Text = pByorekiNoTitle
            chk046ZALVANO020F020.Comment = pByorekiNoTitle
            chk046ZALVANO020F020.Text = pByorekiNoTitle

            '20220513 UPD START
            Select Case pExeMode
                Case Enum_SrchExeMode.eReceipt
                    ' Worked case: eReceipt with pLendUnitTab = 2 removes tpg028, tpg045, tpg062
                    ' and tpg066, so tpg007 and any other designed pages stay.
                    If pLendUnitTab = 2 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg028ZALVANO020F020)
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    ElseIf pLendUnitTab = 1 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    End If
                    ' In eReceipt mode tpg062 and tpg066 are removed, and lbl001 shows C_RECIPT
                    ' in place of pnl002.
                    tab006ZALVANO020F020.TabPages.Remove(tpg062ZALVANO020F020)
                    tab006ZALVANO020F020.TabPages.Remove(tpg066ZALVANO020F020)
                    lbl001ZALVANO020F020.Visible = True
                    pnl002ZALVANO020F020.Visible = False
                    lbl001ZALVANO020F020.Text = C_RECIPT
                ' Same page removals as eReceipt, but both lbl001 and pnl002 are hidden, so no
                ' mode caption is shown.
                Case Enum_SrchExeMode.eLend

                    If pLendUnitTab = 2 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg028ZALVANO020F020)
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    ElseIf pLendUnitTab = 1 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    End If

                    tab006ZALVANO020F020.TabPages.Remove(tpg062ZALVANO020F020)
                    tab006ZALVANO020F020.TabPages.Remove(tpg066ZALVANO020F020)
                    lbl001ZALVANO020F020.Visible = False
                    pnl002ZALVANO020F020.Visible = False
                ' eBack keeps tpg066 and removes only tpg062 of that pair; it also hides the two
                ' date-range groups chk041/dte042/lbl043/dte044 and chk058/dte059/lbl060/dte061,
                ' and shows C_BACK.
                Case Enum_SrchExeMode.eBack
                    If pLendUnitTab = 2 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg028ZALVANO020F020)
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    ElseIf pLendUnitTab = 1 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    End If
                    tab006ZALVANO020F020.TabPages.Remove(tpg062ZALVANO020F020)

                    chk041ZALVANO020F020.Visible = False
                    dte042ZALVANO020F020.Visible = False
                    lbl043ZALVANO020F020.Visible = False
                    dte044ZALVANO020F020.Visible = False

                    chk058ZALVANO020F020.Visible = False
                    dte059ZALVANO020F020.Visible = False
                    lbl060ZALVANO020F020.Visible = False
                    dte061ZALVANO020F020.Visible = False
                    lbl001ZALVANO020F020.Visible = True
                    pnl002ZALVANO020F020.Visible = False
                    lbl001ZALVANO020F020.Text = C_BACK
                ' eUpdate is the reverse of eBack for the last two pages: tpg062 stays and tpg066
                ' is removed, and the date controls stay visible.
                Case Enum_SrchExeMode.eUpdate
                    If pLendUnitTab = 2 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg028ZALVANO020F020)
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    ElseIf pLendUnitTab = 1 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    End If
                    tab006ZALVANO020F020.TabPages.Remove(tpg066ZALVANO020F020)
                    lbl001ZALVANO020F020.Visible = False
                    pnl002ZALVANO020F020.Visible = False
                ' eInspect never reads pLendUnitTab, so tpg028 and tpg045 stay whatever unit was
                ' passed.
                Case Enum_SrchExeMode.eInspect
                    tab006ZALVANO020F020.TabPages.Remove(tpg062ZALVANO020F020)
                    tab006ZALVANO020F020.TabPages.Remove(tpg066ZALVANO020F020)
                    lbl001ZALVANO020F020.Visible = False
                    pnl002ZALVANO020F020.Visible = False
                ' Same page removals and hidden date controls as eBack, but this is the only case
                ' that shows pnl002, so the Shown handler leaves the selected tab alone.
                Case Enum_SrchExeMode.eUrgedBack
                    If pLendUnitTab = 2 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg028ZALVANO020F020)
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    ElseIf pLendUnitTab = 1 Then
                        tab006ZALVANO020F020.TabPages.Remove(tpg045ZALVANO020F020)
                    End If
                    tab006ZALVANO020F020.TabPages.Remove(tpg062ZALVANO020F020)
                    chk041ZALVANO020F020.Visible = False
                    dte042ZALVANO020F020.Visible = False
                    lbl043ZALVANO020F020.Visible = False
                    dte044ZALVANO020F020.Visible = False

                    chk058ZALVANO020F020.Visible = False
                    dte059ZALVANO020F020.Visible = False
                    lbl060ZALVANO020F020.Visible = False
                    dte061ZALVANO020F020.Visible = False
                    lbl001ZALVANO020F020.Visible = False
                    pnl002ZALVANO020F020.Visible = True
            End Select

            ' One connection serves every combo query and is disposed at End Using; the tables
            ' stay bound to their combos after that.
            Using DB As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' "性別の設定
                cmb014ZALVANO020F020.DataSource = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_Gender)

                ' "病棟の設定
                Using tblDept As DataTable = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Ward)
                    ' Each combo gets its own Copy, so two combos never share one DataTable and
                    ' its binding position, and the data survives the disposal of tblDept at End
                    ' Using.
                    cmb032ZALVANO020F020.DataSource = tblDept.Copy
                    cmb049ZALVANO020F020.DataSource = tblDept.Copy
                End Using

                Using tblName As DataTable = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Dept)
                    cmb035ZALVANO020F020.DataSource = tblName.Copy
                    cmb052ZALVANO020F020.DataSource = tblName.Copy
                End Using

                Using tblDrName As DataTable = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_StaffXOpk_Dsp)
                    ' "代表医師の設定
                    cmb039ZALVANO020F020.DataSource = tblDrName.Copy
                    ' "副代表医師の設定
                    cmb056ZALVANO020F020.DataSource = tblDrName.Copy
                End Using

                ' "対象物の設定
                cmb068ZALVANO020F020.DataSource = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItem)

                ' "借用者部門の設定
                cmb077ZALVANO020F020.DataSource = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_StaffDiv)

                ' "（貸出条件）一致条件の設定
                Using tbl As DataTable = TELREMEX.clsConst.getNotMatch()
                    ' The three match-condition combos each get a separate copy of the getNotMatch
                    ' table, for the same reasons as the ward and department pairs.
                    cmb079ZALVANO020F020.DataSource = tbl.Copy
                    cmb083ZALVANO020F020.DataSource = tbl.Copy
                    cmb087ZALVANO020F020.DataSource = tbl.Copy
                End Using

                ' "貸出目的
                cmb081ZALVANO020F020.DataSource = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendAim)

                ' "貸出場所
                cmb085ZALVANO020F020.DataSource = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemLct)

                ' "借用者の氏名
                cmb094ZALVANO020F020.DataSource = cliCombo.getCombo(DB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_Staff)
            End Using

            ' These calls come after every DataSource is assigned and the connection is closed, so
            ' each combo already holds its items when its drop-down width is set.
            cmb014ZALVANO020F020.setDropDownWidth()
            cmb032ZALVANO020F020.setDropDownWidth()
            cmb049ZALVANO020F020.setDropDownWidth()
            cmb035ZALVANO020F020.setDropDownWidth()
            cmb052ZALVANO020F020.setDropDownWidth()
            cmb039ZALVANO020F020.setDropDownWidth()
            cmb056ZALVANO020F020.setDropDownWidth()
            cmb068ZALVANO020F020.setDropDownWidth()
            cmb077ZALVANO020F020.setDropDownWidth()
            cmb079ZALVANO020F020.setDropDownWidth()
            cmb083ZALVANO020F020.setDropDownWidth()
            cmb087ZALVANO020F020.setDropDownWidth()
            cmb081ZALVANO020F020.setDropDownWidth()
            cmb085ZALVANO020F020.setDropDownWidth()
            cmb094ZALVANO020F020.setDropDownWidth()

            '20220513 UPD END
            nud004ZALVANO020F020.Value = 1

            ' Both numeric boxes start at 1; on tpg062, ChkInputData only checks that nud064's
            ' Text is not empty.
            nud064ZALVANO020F020.Value = 1
        Catch ex As Exception
            ' On a load failure the owner's cancel flag is set before the form ends. The owner
            ' must therefore be an TELREMEX.frmBase, or the cast throws inside this handler.
            ErrorProc(ex, True)
            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            ' EndProc runs after the error report and the owner's cancel flag, so a form whose
            ' load failed is not left open.
            EndProc()
        End Try

    End Sub
#End Region

#Region " フォームが開いた時の処理 "
    ''' <summary>
    ''' フォームが開いた時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ZALVANO020F020_Shown(sender As Object, e As EventArgs) _
        Handles MyBase.Shown

        log(TELREMEX.clsSysMst.logLevel.DBG, "LST010F010_Shown", "フォームが開いた時 Start")

        Try
            '20220513 UPD START
            If pnl002ZALVANO020F020.Visible = False Then
                ' "貸出情報がキャンセル表示の時
                tab006ZALVANO020F020.SelectedTab = tpg007ZALVANO020F020
                ' Same focus target that the tab-switch handler uses for tpg007.
                chk008ZALVANO020F020.Focus()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try

    End Sub
#End Region

#Region "フォームを閉じる処理 "
    ''' <summary>
    ''' フォームを閉じる時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ZALVANO020F020_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) _
        Handles MyBase.FormClosing

        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(ZALVANO020F020_FormClosing), "フォームを閉じる時 Start")

        ' The entry is keyed by this form's Name, with rDtSelect as its value, and is handed to
        ' the owner's backForm.
        Dim deDtSelect As DictionaryEntry = Nothing

        Try
            Call setCloseFlg()

            deDtSelect = New DictionaryEntry(Me.Name, Me.rDtSelect)

            ' Only the search list and the return registration screens are called back.
            ' CST_ZALVANO030F020_ID and any other owner receive nothing.
            Select Case pFrm.Name
                Case CST_ZALVANO010F010_ID
                    ' "検索一覧画面
                    Dim pFrm010F010 As ZALVANO010F010 = pFrm

                    ' The owner is activated before backForm is called, with False, rFormReturn
                    ' (CANSEL when the close button started the close) and the selection entry.
                    pFrm010F010.Select()

                    pFrm010F010.backForm(False, Me.rFormReturn, deDtSelect)

                Case CST_ZALVANO020F010_ID
                    ' "返却登録画面
                    Dim pFrm010F020 As ZALVANO020F010
                    pFrm010F020 = pFrm

                    pFrm010F020.Select()

                    pFrm010F020.backForm(False, Me.rFormReturn, deDtSelect)

                Case CST_ZALVANO030F020_ID
                End Select


        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The helpers are cleared in Finally, even when the owner callback fails, so nothing
            ' may use cliStaff or cliCombo after closing.
            cliCom = Nothing
            cliCombo = Nothing
            cliStaff = Nothing
        End Try
    End Sub
#End Region

#Region " ■ここから共通 "
    ''' <summary>
    ''' 閉じるボタンクリック時の処理
    ''' </summary>
    ''' <remarks>フォームを閉じる処理を呼び出す</remarks>
    Private Sub btn005ZALVANO000F010_Click(sender As Object, e As EventArgs) _
        Handles btn005ZALVANO000F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(Me.btn005ZALVANO000F010_Click), "閉じるボタンクリック Start")

        Try
            ' CloseForm rethrows its errors, so they are reported here.
            Call CloseForm()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 検索ボタンクリック時の処理
    ''' </summary>
    ''' <remarks>検索処理を呼び出す</remarks>
    Private Sub btn004ZALVANO000F010_Click(sender As Object, e As EventArgs) _
        Handles btn004ZALVANO000F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(Me.btn004ZALVANO000F010_Click), "検索ボタンクリック Start")
        ' The wait cursor is restored in Finally, even when GetData throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            Call GetData()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region " タブページ切り替え時の処理 "
    ''' <summary>
    ''' タブ切り替え時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tab006ZALVANO020F020_SelectedIndexChanged(sender As Object, e As EventArgs) _
            Handles tab006ZALVANO020F020.SelectedIndexChanged

        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(Me.tab006ZALVANO020F020_SelectedIndexChanged), "タブページ切り替え時 Start")

        Try
            'Contrl.focusへの変更 2010/04/14 改修対応
            'タブ全体へのフォーカスさせるよう変更
            Select Case Me.tab006ZALVANO020F020.SelectedTab.Name

                Case Me.tpg007ZALVANO020F020.Name

                    chk008ZALVANO020F020.Focus()

                Case Me.tpg028ZALVANO020F020.Name

                    chk029ZALVANO020F020.Focus()

                Case Me.tpg045ZALVANO020F020.Name

                    chk046ZALVANO020F020.Focus()

                Case Me.tpg062ZALVANO020F020.Name

                    nud064ZALVANO020F020.Focus()

                Case Else

                    chk067ZALVANO020F020.Focus()

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#End Region

#Region "（貸出条件）代表医師ボタンクリック時の処理 "
    ''' <summary>
    ''' （貸出条件）代表医師ボタンクリック時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn038ZALVANO020F020_Click(sender As Object, e As EventArgs) _
        Handles btn038ZALVANO020F020.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(Me.btn038ZALVANO020F020_Click), "（入退院情報）代表医師ボタンクリック時 Start")

        Try
            ' dspStaffForm receives the Names of the target combo and label rather than the
            ' controls themselves, plus the parent form, so the picker is tied to cmb039 and
            ' lbl040.
            Me.Cursor = Cursors.WaitCursor

            ' The last argument is True here and False for the borrower button, although both use
            ' the eIns mode.
            cliStaff.dspStaffForm(Me, cmb039ZALVANO020F020.Name, lbl040ZALVANO020F020.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "（科歴情報）代表医師ボタンクリック時の処理 "
    ''' <summary>
    ''' （科歴情報）代表医師ボタンクリック時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn055ZALVANO020F020_Click(sender As Object, e As EventArgs) _
        Handles btn055ZALVANO020F020.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(btn055ZALVANO020F020_Click), "（科歴情報）代表医師ボタンクリック時 Start")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Same pattern as btn038, but aimed at cmb056 and lbl057, with the final argument also
            ' True.
            cliStaff.dspStaffForm(Me, cmb056ZALVANO020F020.Name, lbl057ZALVANO020F020.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "（貸出情報）借用者ボタンクリック時の処理 "
    ''' <summary>
    ''' （貸出情報）借用者ボタンクリック時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn093ZALVANO020F020_Click(sender As Object, e As EventArgs) _
        Handles btn093ZALVANO020F020.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, NameOf(btn093ZALVANO020F020_Click), "（貸出情報）借用者ボタンクリック時 Start")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Borrower picker aimed at cmb094, the staff combo loaded in the Load handler, and at
            ' lbl095.
            cliStaff.dspStaffForm(Me, cmb094ZALVANO020F020.Name, lbl095ZALVANO020F020.Name, BRIVIVEL.clsStaff.Enum_DspMode.eIns, False)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "フォームを閉じるボタンクリック時処理 "

    ''' <summary>
    ''' rFormReturn is set to CANSEL before EndProc, so the value is already in place when
    ''' FormClosing passes it to the owner's backForm.
    ''' </summary>
    Private Sub CloseForm()
        log(TELREMEX.clsSysMst.logLevel.NRM, NameOf(Me.CloseForm), "フォームを閉じる Start")

        Try

            Me.rFormReturn = TELREMEX.frmBase.Enum_FormReturn.CANSEL

            EndProc()

        Catch ex As Exception

            ' Rethrowing keeps the original stack and leaves reporting to ErrorProc in the button
            ' handler.
            Throw

        End Try

    End Sub
#End Region

#Region "閉じる際の入力チェック処理 "
    ''' <summary>
    ''' 閉じる際の入力チェック処理
    ''' 画面の状態に応じて、必須入力チェックを設定する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ChkInputData() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, NameOf(Me.ChkInputData), "入力チェック処理 Start")

        Try

            ' When validation fails it returns False at once and shows no message of its own; the
            ' controls' own validation handles feedback.
            If Not Me.ValidateChildren() Then

                Return False

            End If

            ' The result starts True and only the checks below set it False, so it is False in
            ' exactly two cases: no search item is given, or nud064 is empty on tpg062.
            ChkInputData = True

            ' On tpg062 only nud064 counts; on every other page at least one of the 25 checkboxes
            ' below must be checked. Their Checked state is read even for pages removed in Load.
            If tab006ZALVANO020F020.SelectedTab.Name <> tpg062ZALVANO020F020.Name Then '20220513 ADD

                ' Example: with only chk067 checked the check passes; with none checked, E0003 is
                ' shown and the function returns False.
                If Not chk003ZALVANO020F020.Checked _
                    AndAlso Not chk008ZALVANO020F020.Checked _
                    AndAlso Not chk010ZALVANO020F020.Checked _
                    AndAlso Not chk013ZALVANO020F020.Checked _
                    AndAlso Not chk016ZALVANO020F020.Checked _
                    AndAlso Not chk020ZALVANO020F020.Checked _
                    AndAlso Not chk024ZALVANO020F020.Checked _
                    AndAlso Not chk029ZALVANO020F020.Checked _
                    AndAlso Not chk031ZALVANO020F020.Checked _
                    AndAlso Not chk034ZALVANO020F020.Checked _
                    AndAlso Not chk037ZALVANO020F020.Checked _
                    AndAlso Not chk041ZALVANO020F020.Checked _
                    AndAlso Not chk046ZALVANO020F020.Checked _
                    AndAlso Not chk048ZALVANO020F020.Checked _
                    AndAlso Not chk051ZALVANO020F020.Checked _
                    AndAlso Not chk054ZALVANO020F020.Checked _
                    AndAlso Not chk058ZALVANO020F020.Checked _
                    AndAlso Not chk067ZALVANO020F020.Checked _
                    AndAlso Not chk070ZALVANO020F020.Checked _
                    AndAlso Not chk072ZALVANO020F020.Checked _
                    AndAlso Not chk076ZALVANO020F020.Checked _
                    AndAlso Not chk080ZALVANO020F020.Checked _
                    AndAlso Not chk084ZALVANO020F020.Checked _
                    AndAlso Not chk088ZALVANO020F020.Checked _
                    AndAlso Not chk092ZALVANO020F020.Checked Then

                    ' "検索項目が未指定の時
                    Me.showMsg("E0003", "検索項目が未指定の", "検索", Nothing)

                    ChkInputData = False

                End If

            Else

                ' Text is tested instead of Value, because a cleared box leaves Text empty while
                ' Value still holds a number.
                If String.IsNullOrEmpty(nud064ZALVANO020F020.Text) Then
                    Me.showMsg("E0003", "検索項目が未指定の", "検索", Nothing)

                    ChkInputData = False
                End If

            End If

        Catch ex As Exception

            ' Rethrown so the caller's error handling reports the failure.
            Throw

        End Try

    End Function
#End Region

#End Region
End Class
