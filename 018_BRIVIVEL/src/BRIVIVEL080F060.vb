' Shows the returned loans of one lend item for a patient, HSP_HISTORY_NO and CH_NO, and lets the
' user cancel a return, correct a return date or delete a loan record. Load reads every matching
' loan once into pdtLendAll. Each combo change and each edit then re-filters that table by item
' code into pdtLend, and delLending drops open loans from it and sets pbLending. Each edit writes
' LORRIRIA_LEND in its own transaction, adds a datLENDITM to pRetData and patches pdtLendAll
' through updDataTable, so the grid matches without a new query. setControlStyle decides which
' buttons and the date editor are usable, and the F-key overrides follow those same buttons. On
' closing, pRetData goes back to the owner form, with an OK result when it holds any entry.
Imports TELREMEX
Imports BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode

''' <summary>
''' A dialog owned by BRIVIVEL080F010. Load takes its DataSource from that owner, and every exit
''' path reports to the owner through its frmBase members.
''' </summary>
Public Class BRIVIVEL080F060

    '------------------------------------------------------------------------------
    ' 定数定義
    '------------------------------------------------------------------------------
    Private Const C_COL_BACK_DT As String = "c07008BRIVIVEL080F060"
    ''' <summary>
    ''' Base window title. In read-only mode without update authority, setControlStyle prefixes it
    ''' with 【参照】.
    ''' </summary>
    Private Const C_TITLE As String = "貸出情報"

    '画面制御用列挙体
    Private Enum Enum_ControlMode
        ''' <summary>
        ''' Default state: edit and delete are on, while save, cancel and the date editor are off
        ''' and the editor is cleared.
        ''' </summary>
        InitMode = 1
        ''' <summary>
        ''' State after a grid or combo change. Which buttons are on depends on whether a row is
        ''' current and whether it is the top row.
        ''' </summary>
        RowSelectMode = 2
        ''' <summary>
        ''' Return-date editing. Only save, cancel and the date editor are usable, and the combo and
        ''' grid are locked, so CurrentRow and the combo text cannot change before saving.
        ''' </summary>
        UpdateMode = 3
    End Enum
    '------------------------------------------------------------------------------
    ' 変数宣言
    '------------------------------------------------------------------------------
    Private penumUpdateMode As BRIVIVEL080F010.Enum_UpdateMode
    ''' <summary>
    ''' Patient key given by the owner. It filters getLend and is written into every update, delete
    ''' and datLENDITM entry.
    ''' </summary>
    Private pstrPatient_No As String
    ''' <summary>
    ''' History number passed to getLend. The query also returns rows stored with 0, so the edit
    ''' methods read HSP_HISTORY_NO from the selected row instead of from this field.
    ''' </summary>
    Private piHsp_History_No As Integer
    ''' <summary>
    ''' Used like piHsp_History_No: it filters getLend, but edits take CH_NO from the selected row.
    ''' </summary>
    Private piCh_No As Integer

    ''' <summary>
    ''' True when the last delLending call removed at least one open loan (empty BACK_DT) from the
    ''' filtered table. While it is True, cancelling a return stays disabled even on the top row.
    ''' </summary>
    Private pbLending As Boolean = False

    ''' <summary>
    ''' Lend item management status master, read once in Load. cancelBack looks up the lending
    ''' status row for the item in it.
    ''' </summary>
    Private pdtLendItem_MngStatus As DataTable
    ''' <summary>
    ''' Lend item rows bound to the combo. An empty result aborts Load.
    ''' </summary>
    Private pdtLendItem As DataTable
    ''' <summary>
    ''' Holds every loan for the patient keys, open ones included. It is queried only once, and
    ''' updDataTable patches it in place after each edit so that re-filtering sees the change.
    ''' </summary>
    Private pdtLendAll As DataTable '貸出情報（全件）
    ''' <summary>
    ''' Rows now shown in the grid: pdtLendAll filtered by the combo's item code, with open loans
    ''' removed. It is rebuilt on every combo change and after every edit.
    ''' </summary>
    Private pdtLend As DataTable    '貸出情報

    ''' <summary>
    ''' Used only in Load, to fetch the management status master.
    ''' </summary>
    Private cliLendItem_MngStatus As clsMTM_LENDITEM_MNGSTATUS
    Private cliComboCom As clsComboCom
    Private cliGridStyle As clsGridStyle
    ''' <summary>
    ''' A separate instance, used by cancelBack for the lending status lookup.
    ''' </summary>
    Private cliMtm_LendItem_MngStatus As clsMTM_LENDITEM_MNGSTATUS
    ''' <summary>
    ''' Reads and updates the lend item management status inside cancelBack's transaction.
    ''' </summary>
    Private cliLorriria_LendItm As clsLORRIRIA_LENDITM
    Private cliCom As clsCom
    ''' <summary>
    ''' Its authority check in setControlStyle decides whether the action buttons are hidden, so it
    ''' must exist before the first setControlStyle call.
    ''' </summary>
    Private cliXTM_User As clsXTM_USER

    ''' <summary>
    ''' Change entries returned to the owner on closing. It stays Nothing until Load completes, so
    ''' an early failure makes FormClosing report CANSEL. Each edit that reaches its LORRIRIA_LEND
    ''' statement appends one entry, whether or not a row changed.
    ''' </summary>
    Private pRetData As List(Of datLENDITM) = Nothing

    '------------------------------------------------------------------------------
    ' コンストラクタ
    '------------------------------------------------------------------------------
    ' 機能      : コンストラクタ
    Public Sub New(ByVal enumUpdateMode As BRIVIVEL080F010.Enum_UpdateMode,
                   ByVal strPatient_No As String,
                   ByVal iHsp_History_No As Integer,
                   ByVal iCh_No As Integer)

        '画面コントロール設定
        Me.InitializeComponent()

        ' Only stores the keys. All data loading waits for Load, because it reads from the Owner
        ' form.
        penumUpdateMode = enumUpdateMode
        pstrPatient_No = strPatient_No
        piHsp_History_No = iHsp_History_No
        piCh_No = iCh_No
    End Sub

    '------------------------------------------------------------------------------
    ' メソッド定義
    '------------------------------------------------------------------------------
    ' 機能      : フォームロード処理
    Private Sub BRIVIVEL080F060_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        log(clsSysMst.logLevel.NRM, "BRIVIVEL080F060_Load", "フォームが開く時のイベント")

        Try
            '貸出物インスタンス化
            cliLendItem_MngStatus = New clsMTM_LENDITEM_MNGSTATUS()
            ' All helpers are created before the setControlStyle call below, because that call
            ' uses cliXTM_User.getAuthority.
            cliComboCom = New clsComboCom()
            cliGridStyle = New clsGridStyle()
            cliMtm_LendItem_MngStatus = New clsMTM_LENDITEM_MNGSTATUS()
            cliLorriria_LendItm = New clsLORRIRIA_LENDITM()
            cliCom = New clsCom()
            cliXTM_User = New clsXTM_USER()

            ''コントロールスタイル 初期クリア
            setControlStyle(Enum_ControlMode.InitMode)

            ' The master is loaded once and kept for cancelBack. It is disposed on closing.
            pdtLendItem_MngStatus = cliLendItem_MngStatus.getAll()

            '患者情報DataTable設定
            Me.DataSource = CType(Me.Owner, BRIVIVEL.BRIVIVEL080F010).DataSource

            ' This connection serves only the combo query; getLend opens its own.
            Using conDB = New clsDB(clsSysMst.ctlConfigData, False)
                '貸出物情報DataTable設定
                pdtLendItem = cliComboCom.getCombo(conDB, clsComboCom.Enum_ComboType.Enum_M_LendItem)
                ' With no lend item the screen has nothing to filter by, so the owner's cancel
                ' flag is set and the form ends at once.
                If pdtLendItem Is Nothing OrElse
                   pdtLendItem.Rows.Count <= 0 Then
                    showMsg("E0015", New String() {"貸出物マスタ", Nothing})
                    ' The owner is cast to frmBase here and in the catch below, so the form must
                    ' be opened with an owner of that type.
                    CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
                    EndProc()
                    Exit Sub
                End If

                '貸出物情報をコンボボックスに設定
                cmb006BRIVIVEL080F060.DataSource = pdtLendItem
                ' If the combo's change handler runs during the binding above, pdtLendAll is still
                ' Nothing. getLendFromLendItem_CD then returns Nothing, and the grid stays unbound
                ' until the binding further down.
                If Not pdtLendItem Is Nothing AndAlso
                   pdtLendItem.Rows.Count > 0 Then
                    ' Selecting the first item gives the initial filter an item code.
                    cmb006BRIVIVEL080F060.SelectedIndex = 0
                End If
                cmb006BRIVIVEL080F060.setDropDownWidth()
            End Using

            '貸出全件情報DataTable設定
            pdtLendAll = getLend()

            '貸出情報取得（絞込）
            pdtLend = getLendFromLendItem_CD(pdtLendAll)

            '貸出中レコード削除
            pdtLend = delLending(pdtLend)

            '明細 ReadOnly設定
            dgv008BRIVIVEL080F060.ReadOnly = True

            ' Columns come from the designer, so C_COL_BACK_DT is the only value read from grid
            ' cells. Other fields are read from the bound DataRow by getRowData.
            dgv008BRIVIVEL080F060.AutoGenerateColumns = False

            'DataGridView初期設定
            Me.cliGridStyle.setGridHeight(dgv008BRIVIVEL080F060)
            ' The grid is bound only after filtering, so its first row is the top row used by the
            ' cancel-return rule.
            dgv008BRIVIVEL080F060.DataSource = pdtLend

            ' Created last: if anything above fails, it stays Nothing and FormClosing reports
            ' CANSEL.
            pRetData = New List(Of datLENDITM)

        Catch ex As Exception
            ' On failure the owner is told to cancel and the form ends, the same way as when the
            ' lend item master is empty.
            Me.ErrorProc(ex, True)
            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            Me.EndProc()

        End Try

    End Sub

    ' 機能      : フォームが開いたときに発生するイベント
    Private Sub BRIVIVEL080F060_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        log(clsSysMst.logLevel.NRM, "BRIVIVEL080F060_Shown", "フォームが開いた時のイベント")

        ' Focus goes to the item combo, which drives every other part of the screen.
        Try
            ' 貸出物コンボボックスにフォーカス
            Me.cmb006BRIVIVEL080F060.Focus()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
            Me.EndProc()
        End Try

    End Sub

    ' 機能      : フォームを閉じるときに発生するイベント
    Private Sub BRIVIVEL080F060_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, "BRIVIVEL080F060_FormClosing", "フォームが閉じる時のイベント")

        Try
            Try
                ' 更新データを戻す。
                CType(Me.Owner, TELREMEX.frmBase).Select()
                ' OK is reported only when at least one edit added an entry; otherwise CANSEL is
                ' reported. In both cases the DictionaryEntry carries this form's name and
                ' pRetData, which can be empty or Nothing.
                If Not pRetData Is Nothing AndAlso pRetData.Count > 0 Then
                    CType(Me.Owner, TELREMEX.frmBase).backForm(False, TELREMEX.frmBase.Enum_FormReturn.OK, New DictionaryEntry(Me.Name, pRetData))
                Else
                    CType(Me.Owner, TELREMEX.frmBase).backForm(False, TELREMEX.frmBase.Enum_FormReturn.CANSEL, New DictionaryEntry(Me.Name, pRetData))
                End If

                '明細クリア
                dgv008BRIVIVEL080F060.DataSource = Nothing

                'Dispose
                If Not pdtLendItem_MngStatus Is Nothing Then
                    ' The grid was unbound just above, so disposing pdtLend no longer affects a
                    ' bound control.
                    pdtLendItem_MngStatus.Dispose()
                End If
                If Not pdtLendItem Is Nothing Then
                    pdtLendItem.Dispose()
                End If
                If Not pdtLendAll Is Nothing Then
                    pdtLendAll.Dispose()
                End If
                If Not pdtLend Is Nothing Then
                    pdtLend.Dispose()
                End If

            Catch ex As Exception
                Me.ErrorProc(ex, True)
            End Try
        Finally
            ' Runs even when returning data or disposing failed, so the form drops every table and
            ' helper reference it held.
            pdtLendItem_MngStatus = Nothing
            pdtLendItem = Nothing
            pdtLendAll = Nothing
            pdtLend = Nothing

            cliLendItem_MngStatus = Nothing
            cliComboCom = Nothing
            cliGridStyle = Nothing
            cliMtm_LendItem_MngStatus = Nothing
            cliLorriria_LendItm = Nothing
            cliCom = Nothing
            cliXTM_User = Nothing
        End Try

    End Sub

    ' 機能      : 返却取消ボタン押下時に発生するイベント
    Private Sub btn001BRIVIVEL080F060_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL080F060.Click
        log(clsSysMst.logLevel.NRM, "btn001BRIVIVEL080F060_Click", "返却取消ボタンクリックイベント")
        Try
            ' Errors from cancelBack are shown here. Any transaction it opened has already been
            ' rolled back by its own handlers.
            Cursor = Cursors.WaitCursor
            ' 返却取消処理
            cancelBack()
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ' 機能      : 修正ボタン押下時に発生するイベント
    Private Sub btn002BRIVIVEL080F060_Click(sender As System.Object, e As System.EventArgs) Handles btn002BRIVIVEL080F060.Click
        log(clsSysMst.logLevel.NRM, "btn002BRIVIVEL080F060_Click", "修正ボタンクリックイベント")
        Try
            ' exeUpdating switches to UpdateMode and does nothing when no row is current.
            Cursor = Cursors.WaitCursor
            ' 更新開始処理
            exeUpdating()
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ' 機能      : 削除ボタン押下時に発生するイベント
    Private Sub btn003BRIVIVEL080F060_Click(sender As System.Object, e As System.EventArgs) Handles btn003BRIVIVEL080F060.Click
        log(clsSysMst.logLevel.NRM, "btn003BRIVIVEL080F060_Click", "削除ボタンクリックイベント")
        Try
            ' delLend asks for confirmation itself before touching the database.
            Cursor = Cursors.WaitCursor
            ' 貸出情報削除
            delLend()
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ' 機能      : 保存ボタン押下時に発生するイベント
    Private Sub btn004BRIVIVEL080F060_Click(sender As System.Object, e As System.EventArgs) Handles btn004BRIVIVEL080F060.Click
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL080F060_Click", "保存ボタンクリックイベント")
        Try
            ' updBack_Dt checks the date and asks for confirmation before saving.
            Cursor = Cursors.WaitCursor
            ' 返却日更新
            updBack_Dt()
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ' 機能      : 取消ボタン押下時に発生するイベント
    Private Sub btn004BRIVIVEL000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F020.Click
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F020_Click", "取消ボタンクリック処理")

        Try
            ' Leaves UpdateMode without saving. InitMode clears the date editor and the back clerk
            ' labels.
            Cursor = Cursors.WaitCursor
            ' 通常モード設定
            setControlStyle(Enum_ControlMode.InitMode)
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ' 機能      : 閉じるボタン押下時に発生するイベント
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F020.Click
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリックイベント")

        Try
            ' EndProc is the same exit that Load uses on failure and that F12 uses.
            EndProc()
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        End Try
    End Sub

    ' 機能      : 貸出物コード選択時に発生するイベント
    Private Sub cmb006BRIVIVEL080F060_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
    Handles cmb006BRIVIVEL080F060.SelectedIndexChanged, cmb006BRIVIVEL080F060.TextChanged

        ' NRM level is used only when the combo can take focus, so changes raised while the form
        ' is still loading or hidden are logged at DBG.
        If cmb006BRIVIVEL080F060.CanFocus Then
            log(clsSysMst.logLevel.NRM, "cmb006BRIVIVEL080F060_SelectedIndexChanged", "貸出物コード選択時イベント")
        Else
            log(clsSysMst.logLevel.DBG, "cmb006BRIVIVEL080F060_SelectedIndexChanged", "貸出物コード選択時イベント")
        End If

        Try

            '貸出履歴情報（絞込）
            pdtLend = getLendFromLendItem_CD(pdtLendAll)
            '貸出中レコード削除
            pdtLend = delLending(pdtLend)
            ' Each change re-filters the full table, so switching items never needs a query.
            ' TextChanged is handled as well, so typed text also re-filters.
            dgv008BRIVIVEL080F060.DataSource = pdtLend

            ' Uses RowSelectMode rather than InitMode, so button states follow the new current
            ' row.
            setControlStyle(Enum_ControlMode.RowSelectMode)

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        End Try
    End Sub

    ' 機能      : 明細選択行変更時に発生するイベント
    Private Sub dgv008BRIVIVEL080F060_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgv008BRIVIVEL080F060.SelectionChanged

        If dgv008BRIVIVEL080F060.CanFocus Then
            log(clsSysMst.logLevel.NRM, "dgv008BRIVIVEL080F060_SelectionChanged", "明細選択行変更イベント")
        Else
            log(clsSysMst.logLevel.DBG, "dgv008BRIVIVEL080F060_SelectionChanged", "明細選択行変更イベント")
        End If

        Try
            ' Every selection change recalculates button states, which keeps cancel-return limited
            ' to the top row.
            setControlStyle(Enum_ControlMode.RowSelectMode)

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        End Try

    End Sub

    ' 機能      : コントロールスタイル
    ' 説明      : 画面のコントロールスタイルを設定
    Private Sub setControlStyle(ByVal eMode As Enum_ControlMode)

        '------------------------------------------------------------------------------
        '処理概要：コントロールスタイル設定処理
        '------------------------------------------------------------------------------

        log(clsSysMst.logLevel.DBG, "setControlStyle", "コントロールスタイル設定処理")

        Try
            Select Case eMode
                Case Enum_ControlMode.InitMode
                    ' Edit stays enabled in InitMode even with no row, because exeUpdating itself
                    ' exits when no row is current.
                    btn002BRIVIVEL080F060.Enabled = True
                    ' Cancel-return is enabled only when the grid is unbound, has no current row,
                    ' or has its top row current, and also no open loan was filtered out. Example:
                    ' with rows A and B and B current, it is disabled; with A current and
                    ' pbLending False, it is enabled.
                    If (dgv008BRIVIVEL080F060.DataSource Is Nothing) OrElse
                       (dgv008BRIVIVEL080F060.CurrentRow Is Nothing) OrElse
                        dgv008BRIVIVEL080F060.CurrentRow.Index = 0 Then

                        If pbLending Then
                            btn001BRIVIVEL080F060.Enabled = False
                        Else
                            btn001BRIVIVEL080F060.Enabled = True
                        End If
                    Else
                        btn001BRIVIVEL080F060.Enabled = False
                    End If

                    ' Delete stays enabled here. delLend reads its keys from the current row.
                    btn003BRIVIVEL080F060.Enabled = True
                    btn004BRIVIVEL080F060.Enabled = False '読み取り専用
                    btn004BRIVIVEL000F020.Enabled = False '読み取り専用
                    dte010BRIVIVEL080F060.Enabled = False
                    ' CDate(Nothing) gives the default DateTime, which serves as the cleared value
                    ' of the date editor.
                    dte010BRIVIVEL080F060.DateValue = CDate(Nothing)
                    lbl012BRIVIVEL080F060.Text = Nothing
                    lbl013BRIVIVEL080F060.Text = Nothing
                    cmb006BRIVIVEL080F060.Enabled = True
                    dgv008BRIVIVEL080F060.Enabled = True

                Case Enum_ControlMode.RowSelectMode
                    ' With no current row every action is disabled, because each one reads its
                    ' keys from the current row.
                    If (dgv008BRIVIVEL080F060.DataSource Is Nothing) OrElse
                       (dgv008BRIVIVEL080F060.CurrentRow Is Nothing) OrElse
                        dgv008BRIVIVEL080F060.CurrentRow.Index <= -1 Then
                        btn001BRIVIVEL080F060.Enabled = False
                        btn002BRIVIVEL080F060.Enabled = False
                        btn003BRIVIVEL080F060.Enabled = False
                        btn004BRIVIVEL080F060.Enabled = False '読み取り専用
                        btn004BRIVIVEL000F020.Enabled = False '読み取り専用
                        dte010BRIVIVEL080F060.Enabled = False
                        dte010BRIVIVEL080F060.DateValue = CDate(Nothing)
                        lbl012BRIVIVEL080F060.Text = Nothing
                        lbl013BRIVIVEL080F060.Text = Nothing
                    ElseIf dgv008BRIVIVEL080F060.CurrentRow.Index = 0 Then

                        ' Top row: the same pbLending rule as in InitMode applies.
                        If pbLending Then
                            btn001BRIVIVEL080F060.Enabled = False
                        Else
                            btn001BRIVIVEL080F060.Enabled = True
                        End If

                        btn003BRIVIVEL080F060.Enabled = True
                        btn002BRIVIVEL080F060.Enabled = True
                        btn004BRIVIVEL080F060.Enabled = False '読み取り専用
                        btn004BRIVIVEL000F020.Enabled = False '読み取り専用
                        dte010BRIVIVEL080F060.Enabled = False
                        dte010BRIVIVEL080F060.DateValue = CDate(Nothing)
                        lbl012BRIVIVEL080F060.Text = Nothing
                        lbl013BRIVIVEL080F060.Text = Nothing
                    Else
                        ' Rows below the top can be edited or deleted, but their return can never
                        ' be cancelled.
                        btn001BRIVIVEL080F060.Enabled = False
                        btn002BRIVIVEL080F060.Enabled = True
                        btn003BRIVIVEL080F060.Enabled = True
                        btn004BRIVIVEL080F060.Enabled = False '読み取り専用
                        btn004BRIVIVEL000F020.Enabled = False '読み取り専用
                        dte010BRIVIVEL080F060.Enabled = False
                        dte010BRIVIVEL080F060.DateValue = CDate(Nothing)
                        lbl012BRIVIVEL080F060.Text = Nothing
                        lbl013BRIVIVEL080F060.Text = Nothing
                    End If
                    ' Outside UpdateMode the combo and grid are always usable again.
                    cmb006BRIVIVEL080F060.Enabled = True
                    dgv008BRIVIVEL080F060.Enabled = True

                Case Enum_ControlMode.UpdateMode
                    ' Only save and cancel lead out of this mode. This branch does not clear the
                    ' date editor, so it keeps the value exeUpdating puts in.
                    btn001BRIVIVEL080F060.Enabled = False
                    btn002BRIVIVEL080F060.Enabled = False
                    btn003BRIVIVEL080F060.Enabled = False
                    btn004BRIVIVEL080F060.Enabled = True
                    btn004BRIVIVEL000F020.Enabled = True
                    dte010BRIVIVEL080F060.Enabled = True
                    ' Locking the combo and grid keeps the key values that updBack_Dt reads from
                    ' them unchanged during the edit.
                    cmb006BRIVIVEL080F060.Enabled = False
                    dgv008BRIVIVEL080F060.Enabled = False
            End Select

            '--------------------------------
            ' 権限によるコントロールのスタイル設定
            '--------------------------------
            If penumUpdateMode = BRIVIVEL080F010.Enum_UpdateMode.ReadOnlyMode AndAlso
                cliXTM_User.getAuthority(clsXTM_USER.Enum_Authority.DETI_SansyouKousinKa) = CStr(0) Then
                ' Applied after every mode. In read-only mode, when getAuthority returns "0", the
                ' five action buttons are hidden whatever the mode set, and nothing in this class
                ' makes them visible again. The F-key handlers also require Visible, so they do
                ' nothing either.
                Me.Text = "【参照】" & C_TITLE

                btn001BRIVIVEL080F060.Visible = False
                btn002BRIVIVEL080F060.Visible = False
                btn003BRIVIVEL080F060.Visible = False
                btn004BRIVIVEL080F060.Visible = False
                btn004BRIVIVEL000F020.Visible = False
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub


    ' 機能      : 貸出情報取得処理
    ' 説明      : 貸出情報を取得する
    Public Function getLend() As DataTable
        ' Returns a new table with one row per loan for the patient keys. It is run once, from
        ' Load.
        log(clsSysMst.logLevel.DBG, "getLend", "貸出情報取得処理")

        Try
            getLend = New DataTable()

            Using conDB = New clsDB(clsSysMst.ctlConfigData, False)
                With conDB
                    ' Each date is turned into style 111 text (yyyy/mm/dd), and NULL becomes an
                    ' empty string. This lets delLending spot open loans by an empty BACK_DT and
                    ' lets updBack_Dt compare ISSUE_DT as text. The LEFT JOINs keep loans whose
                    ' purpose, location or staff codes have no master row; their names come back
                    ' null.
                    .setSQLDa("SELECT " &
                              " L.SLIP_CD, " &
                              " L.LENDAIM_CD, " &
                              " LA.LENDAIM_RNM, " &
                              " L.LCT_CD, " &
                              " LIL.LCT_RNM, " &
                              " CASE WHEN L.ISSUE_DT IS NULL  " &
                              " THEN ''  " &
                              " ELSE CONVERT(varchar, L.ISSUE_DT, 111) " &
                              " END AS ISSUE_DT, " &
                              " CASE WHEN L.EXPECTBACK_DT IS NULL  " &
                              " THEN ''  " &
                              " ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " &
                              " END AS EXPECTBACK_DT, " &
                              " CASE WHEN L.URGEDBACK_DT IS NULL  " &
                              " THEN ''  " &
                              " ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) " &
                              " END AS URGEDBACK_DT, " &
                              " CASE WHEN L.BACK_DT IS NULL  " &
                              " THEN ''  " &
                              " ELSE CONVERT(varchar, L.BACK_DT, 111) " &
                              " END AS BACK_DT, " &
                              " L.BORROWER_DIV, " &
                              " STDB.STAFFDIV_RNM AS BORROWER_DIV_RNM, " &
                              " L.BORROWER_CD, " &
                              " L.BORROWER_NM, " &
                              " L.TAKER_DIV, " &
                              " STDT.STAFFDIV_RNM AS TAKER_DIV_RNM, " &
                              " L.TAKER_CD, " &
                              " L.TAKER_NM, " &
                              " L.LENDCLERK_CD, " &
                              " STFL.STAFF_NM AS LENDCLERK_NM, " &
                              " L.BACKCLERK_CD, " &
                              " STFB.STAFF_NM AS BACKCLERK_NM, " &
                              " L.PATIENT_NO, " &
                              " L.HSP_HISTORY_NO, " &
                              " L.CH_NO, " &
                              " L.LENDITEM_CD, " &
                              " L.LENDSERIAL_NO " &
                              "FROM LORRIRIA_LEND L " &
                              "LEFT JOIN MTM_LENDAIM LA  ON  L.LENDAIM_CD = LA.LENDAIM_CD " &
                              "LEFT JOIN MTM_LENDITEM_LCT LIL  ON  L.LCT_CD = LIL.LCT_CD " &
                              "LEFT JOIN XTM_STAFFDIV STDB  ON  L.BORROWER_DIV = STDB.STAFFDIV_CD " &
                              "LEFT JOIN XTM_STAFFDIV STDT  ON  L.TAKER_DIV = STDT.STAFFDIV_CD " &
                              "LEFT JOIN XTM_STAFF STFL  ON  L.LENDCLERK_CD = STFL.STAFF_CD " &
                              "LEFT JOIN XTM_STAFF STFB  ON  L.BACKCLERK_CD = STFB.STAFF_CD " &
                              "WHERE PATIENT_NO = @PATIENT_NO " &
                              "  AND (HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                              "   OR  HSP_HISTORY_NO = 0) " &
                              "  AND (CH_NO = @CH_NO " &
                              "   OR  CH_NO = 0) " &
                              "ORDER BY ISSUE_DT DESC, SLIP_CD DESC", False)

                    ' Rows stored with HSP_HISTORY_NO 0 or CH_NO 0 match any value. For history 3
                    ' and CH_NO 2, the result holds rows keyed (3,2), (0,2), (3,0) and (0,0),
                    ' ordered by issue date text from newest, then by slip code.
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", pstrPatient_No)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@HSP_HISTORY_NO", piHsp_History_No)
                    .setParamDa("@CH_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@CH_NO", piCh_No)
                    ' Fills the new table through the data adapter. An error propagates to Load's
                    ' handler.
                    .execQueryDa(getLend)
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ' 機能      : 貸出中レコード削除処理
    ' 説明      : 貸出中のレコードを削除する
    Private Function delLending(ByVal dt As DataTable) As DataTable
        ' Removes loans with an empty return date from the given table in place and returns the
        ' same table. Nothing returns Nothing and leaves pbLending unchanged.
        log(clsSysMst.logLevel.DBG, "delLending", "貸出中レコード削除処理")

        Dim row As DataRow

        Try
            If dt Is Nothing Then
                Return Nothing
            Else
                ' Reset on every call, so pbLending describes only the current item's rows.
                ' Example: three rows, one with an empty BACK_DT, leave two rows and set pbLending
                ' to True.
                pbLending = False
                For Each row In dt.Rows
                    ' BACK_DT is '' for open loans from getLend, and DBNull after updDataTable
                    ' applies a cancelled return. ToString turns both into an empty string.
                    If String.IsNullOrEmpty(row.Item("BACK_DT").ToString) Then
                        row.Delete()
                        pbLending = True
                    End If
                Next
                ' Commits the deletions, so the deleted rows leave the table before it is bound to
                ' the grid.
                dt.AcceptChanges()
                Return dt
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

    ' 機能      : 貸出物選択処理
    ' 説明      : 選択された貸出物に該当する情報を抽出する
    Private Function getLendFromLendItem_CD(ByVal dt As DataTable) As DataTable
        ' Returns Nothing when the combo has no text or no source table is given; the latter
        ' happens while Load is still binding the combo.
        log(clsSysMst.logLevel.DBG, "getLendFromLendItem_CD", "貸出物コードより抽出処理")

        Dim rows() As DataRow

        Try
            If String.IsNullOrEmpty(cmb006BRIVIVEL080F060.Text) Then
                Return Nothing
            ElseIf dt Is Nothing Then
                Return Nothing
            End If

            ' The combo text goes through cliCom.getDtItmValue before it is put inside the quoted
            ' filter expression. The result table is built by cliCom.getTableFromRows from the
            ' matching rows.
            rows = dt.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(cmb006BRIVIVEL080F060.Text) & "'")

            Return cliCom.getTableFromRows(dt, rows)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ' 機能      : 返却取消処理
    ' 説明      : 選択された貸出物情報の返却取消を行う
    Private Sub cancelBack()
        ' Reopens the selected loan. It sets the item's management status back to the master's
        ' lending status, clears BACK_DT and BACKCLERK_CD, and records the change for the owner
        ' and the local tables.
        log(clsSysMst.logLevel.DBG, "cancelBack", "返却取消処理")

        Try
            ' Looks up the master row for this item code with the fixed lending status. Its
            ' MNGSTATUS_CD and MNGSTATUS1_RNM are the values the item is set back to. LENDITEM_CD
            ' must be numeric text for CInt.
            Dim rowLendItm As DataRow = cliMtm_LendItem_MngStatus.getDefaultDataRowFromFix1(
                CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "LENDITEM_CD").ToString),
                clsConst.Enum_LendStat_Fix1.Lending,
                pdtLendItem_MngStatus)

            If rowLendItm Is Nothing Then
                Me.showMsg("E0003", "貸出物管理状況マスタに貸出時のデータ存在しない", "返却取消", Nothing)
                Exit Sub
            Else
                ' Only vbYes continues. The dialog's second button is made the default.
                If Me.confMsg("Q0005", System.Windows.Forms.MessageBoxDefaultButton.Button2,
                              "返却取消", Nothing) <> vbYes Then
                    Exit Sub
                End If
            End If

            Using conDB As New clsDB(clsSysMst.ctlConfigData, False)
                Dim datLD As New datLEND()
                Dim datLI As New datLENDITM()
                Dim datLIMS As New datLENDITM_MNGSTATUS()
                Dim datMLMS As datLORRIRIA_LENDITM_MNGSTATUS
                Dim iHsp_History_No As Integer
                Dim iCh_No As Integer
                Dim iLendserial_No As Integer
                Dim iRows As Integer = 0

                Try
                    ' The keys come from the selected row rather than the form fields, because
                    ' getLend also lists rows stored with history or CH_NO 0.
                    iHsp_History_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "HSP_HISTORY_NO").ToString)
                    iCh_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "CH_NO").ToString)
                    iLendserial_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "LENDSERIAL_NO").ToString)

                    ' The status update and the loan update share one transaction, so neither is
                    ' kept without the other.
                    conDB.ctlTran(clsDB.Enum_TranMode.Begin, False)

                    With cliLorriria_LendItm
                        ' A missing management status row for these keys means there is nothing to
                        ' reopen, so the still-empty transaction is rolled back.
                        datMLMS = .getLendItmMngStatus(conDB, pstrPatient_No, iHsp_History_No, iCh_No)

                        If datMLMS Is Nothing Then
                            If conDB.statTran Then
                                conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If

                            Me.showMsg("E0015", "貸出物情報", Nothing)
                            Exit Sub
                        End If

                        datLIMS.PATIENT_NO = pstrPatient_No
                        datLIMS.HSP_HISTORY_NO = iHsp_History_No
                        datLIMS.CH_NO = iCh_No
                        ' CInt needs numeric combo text. Otherwise the conversion throws, and the
                        ' catch below rolls back.
                        datLIMS.LENDITEM_CD = CInt(Me.cmb006BRIVIVEL080F060.Text)
                        datLIMS.MNGSTATUS_CD = rowLendItm("MNGSTATUS_CD").ToString
                        datLIMS.LASTUPDUSER_CD = _userID

                        ' If no status row was updated, the method ends after a rollback, with no
                        ' message and no entry in pRetData.
                        iRows = .updLendItmMngStatus(conDB, datLIMS)

                        If iRows = 0 Then

                            If conDB.statTran Then
                                conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If

                            Exit Sub

                        End If
                    End With

                    With conDB
                        ' Writes empty strings to BACK_DT and BACKCLERK_CD for the loan matching
                        ' all five key columns of the selected row.
                        .setSQL("UPDATE LORRIRIA_LEND SET " &
                                "  BACK_DT = @BACK_DT, " &
                                "  BACKCLERK_CD = @BACKCLERK_CD, " &
                                "  LASTUPDUSER_CD = @LASTUPDUSER_CD, " &
                                "  LASTUPD_DT = @LASTUPD_DT " &
                                "WHERE PATIENT_NO = @PATIENT_NO " &
                                "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                "  AND CH_NO = @CH_NO " &
                                "  AND LENDITEM_CD = @LENDITEM_CD " &
                                "  AND LENDSERIAL_NO = @LENDSERIAL_NO", False)
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PATIENT_NO", pstrPatient_No)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@CH_NO", iCh_No.ToString)
                        .setParam("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LENDITEM_CD", Me.cmb006BRIVIVEL080F060.Text)
                        .setParam("@LENDSERIAL_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@LENDSERIAL_NO", iLendserial_No.ToString)
                        .setParam("@BACK_DT", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@BACK_DT", String.Empty)
                        .setParam("BACKCLERK_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("BACKCLERK_CD", String.Empty)
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LASTUPDUSER_CD", _userID)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbNVarChar)
                        ' Now is sent as the last update time, together with the current user.
                        .setVal("@LASTUPD_DT", Now)
                        iRows = .execNonQuery(False)
                    End With

                    ' Commits only when the loan row changed. Otherwise the status update made
                    ' earlier in the same transaction is rolled back as well.
                    If iRows = 0 Then
                        If conDB.statTran Then
                            conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Me.showMsg("E0012", "削除", Nothing)
                    Else
                        conDB.ctlTran(clsDB.Enum_TranMode.Commit, False)
                    End If

                    ' 貸出用
                    With datLD
                        ' updDataTable uses only the serial number from datLD, together with the
                        ' keys in datLI, to find the row. The other fields are cleared.
                        .LENDSERIAL_NO = iLendserial_No
                        .BACK_DT = Nothing
                        .EXPECTBACK_DT = Nothing
                        .LENDAIM_CD = Nothing
                        .LENDAIM_RNM = Nothing
                        .ISSUE_DT = Nothing
                        .LCT_CD = Nothing
                        .BORROWER_DIV = Nothing
                        .BORROWER_CD = Nothing
                    End With

                    ' 貸出物用
                    If iRows = 0 Then
                        ' If the loan row was not updated, the entry is still returned, but in
                        ' DELLENDHISTORY mode. Locally the row then drops out of the list.
                        datLI.enumMode = BRIVIVEL080F010.Enum_Mode.DELLENDHISTORY
                    Else
                        datLI.enumMode = BRIVIVEL080F010.Enum_Mode.CANCELBACK
                    End If
                    datLI.PATIENT_NO = pstrPatient_No
                    datLI.HSP_HISTORY_NO = iHsp_History_No
                    datLI.CH_NO = iCh_No
                    datLI.LENDITEM_CD = Me.cmb006BRIVIVEL080F060.Text
                    ' The status sent back is the master's lending status, the same code written
                    ' to the database above.
                    datLI.MNGSTATUS_CD = rowLendItm("MNGSTATUS_CD").ToString
                    datLI.MNGSTATUS_RNM = rowLendItm("MNGSTATUS1_RNM").ToString
                    datLI.ARG_STATUS_CD = Nothing
                    datLI.ARG_STATUS_RNM = Nothing
                    datLI.KEEPLCT_CD = Nothing
                    datLI.KEEPLCT_RNM = Nothing
                    datLI.RECEIPT_DT = Nothing
                    datLI.clsLEND = datLD

                    ' The entry is kept for the owner and applied to the local tables straight
                    ' away.
                    pRetData.Add(datLI)
                    updDataTable(datLI)
                Catch ex As SqlClient.SqlException
                    If conDB.statTran Then
                        conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                Catch ex As Exception
                    If conDB.statTran Then
                        conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                Finally
                    datLD = Nothing
                    datLI = Nothing
                    datMLMS = Nothing
                    datLIMS = Nothing
                End Try
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ' 機能      : 返却日時更新開始処理
    ' 説明      : 返却日時の修正処理を開始する
    Private Sub exeUpdating()
        ' Starts return-date editing for the current row. It switches the mode and fills the
        ' editor and labels.
        log(clsSysMst.logLevel.DBG, "exeUpdating", "返却日修正開始処理")

        Try
            '明細が選択されていない場合
            If Me.dgv008BRIVIVEL080F060.CurrentRow Is Nothing OrElse
               Me.dgv008BRIVIVEL080F060.CurrentRow.Index <= -1 Then
                Exit Sub
            End If

            ' UpdateMode is set first because, unlike InitMode and RowSelectMode, it does not
            ' clear the editor or labels, so the values filled in below stay.
            setControlStyle(Enum_ControlMode.UpdateMode)

            ' Every listed row has a non-empty BACK_DT, because delLending removed the others, so
            ' the cell holds date text for CDate.
            Me.dte010BRIVIVEL080F060.DateValue = CDate(Me.dgv008BRIVIVEL080F060.CurrentRow.Cells(C_COL_BACK_DT).Value.ToString)

            ' The back clerk code and name are shown for reference. updBack_Dt does not save them.
            Me.lbl012BRIVIVEL080F060.Text = Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "BACKCLERK_CD").ToString
            Me.lbl013BRIVIVEL080F060.Text = Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "BACKCLERK_NM").ToString

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ' 機能      : 貸出情報削除処理
    ' 説明      : 選択された貸出物情報の貸出を削除する
    Private Sub delLend()
        ' Deletes the selected loan record after confirmation, then records and applies the
        ' removal.
        log(clsSysMst.logLevel.DBG, "delLend", "履歴削除処理")

        Try
            If Me.confMsg("Q0005", System.Windows.Forms.MessageBoxDefaultButton.Button2,
                          "削除", Nothing) <> vbYes Then
                Exit Sub
            End If

            Using conDB As New clsDB(clsSysMst.ctlConfigData, False)
                Dim datLD As New datLEND()
                Dim datLI As New datLENDITM()
                Dim iHsp_History_No As Integer
                Dim iCh_No As Integer
                Dim iLendserial_No As Integer
                Dim iRows As Integer

                Try
                    ' Keys come from the selected row and the combo text, as in cancelBack.
                    iHsp_History_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "HSP_HISTORY_NO").ToString)
                    iCh_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "CH_NO").ToString)
                    iLendserial_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "LENDSERIAL_NO").ToString)

                    ' The delete runs inside a transaction, so an exception before the commit
                    ' rolls it back in the handlers below.
                    conDB.ctlTran(clsDB.Enum_TranMode.Begin, False)

                    With conDB
                        .setSQL("DELETE FROM LORRIRIA_LEND " &
                                "WHERE PATIENT_NO = @PATIENT_NO " &
                                "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                "  AND CH_NO = @CH_NO " &
                                "  AND LENDITEM_CD = @LENDITEM_CD " &
                                "  AND LENDSERIAL_NO = @LENDSERIAL_NO", False)
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PATIENT_NO", pstrPatient_No)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@CH_NO", iCh_No.ToString)
                        .setParam("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LENDITEM_CD", Me.cmb006BRIVIVEL080F060.Text)
                        .setParam("@LENDSERIAL_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@LENDSERIAL_NO", iLendserial_No.ToString)
                        ' A count of zero shows E0012. The method then goes on to the commit and
                        ' the DELLENDHISTORY entry in either case.
                        iRows = .execNonQuery(False)

                        If iRows = 0 Then
                            Me.showMsg("E0012", "削除", Nothing)
                        End If
                    End With

                    ' Reached after a successful or empty delete alike; failures go to the catch
                    ' blocks instead.
                    conDB.ctlTran(clsDB.Enum_TranMode.Commit, False)

                    ' 貸出用
                    With datLD
                        .LENDSERIAL_NO = iLendserial_No
                        .BACK_DT = Nothing
                        .EXPECTBACK_DT = Nothing
                        .LENDAIM_CD = Nothing
                        .LENDAIM_RNM = Nothing
                        .ISSUE_DT = Nothing
                        .LCT_CD = Nothing
                        .BORROWER_DIV = Nothing
                        .BORROWER_CD = Nothing
                    End With

                    ' 貸出物用
                    datLI.enumMode = BRIVIVEL080F010.Enum_Mode.DELLENDHISTORY
                    ' The deleted loan is returned to the owner in DELLENDHISTORY mode. Locally
                    ' its row leaves pdtLendAll.
                    datLI.PATIENT_NO = pstrPatient_No
                    datLI.HSP_HISTORY_NO = iHsp_History_No
                    datLI.CH_NO = iCh_No
                    datLI.LENDITEM_CD = Me.cmb006BRIVIVEL080F060.Text
                    datLI.MNGSTATUS_CD = Nothing
                    datLI.MNGSTATUS_RNM = Nothing
                    datLI.ARG_STATUS_CD = Nothing
                    datLI.ARG_STATUS_RNM = Nothing
                    datLI.KEEPLCT_CD = Nothing
                    datLI.KEEPLCT_RNM = Nothing
                    datLI.RECEIPT_DT = Nothing
                    datLI.clsLEND = datLD

                    pRetData.Add(datLI)
                    updDataTable(datLI)
                Catch ex As SqlClient.SqlException
                    If conDB.statTran Then
                        conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                Catch ex As Exception
                    If conDB.statTran Then
                        conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                Finally
                    datLD = Nothing
                    datLI = Nothing
                End Try
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ' 機能      : 返却日時更新処理
    ' 説明      : 選択された貸出物の返却日を更新する
    Private Sub updBack_Dt()
        ' Saves the edited return date of the selected loan and records the change for the owner
        ' and the local tables.
        log(clsSysMst.logLevel.DBG, "updBack_Dt", "返却日保存処理")

        Try
            ' Control validation must pass before any other check.
            If Not Me.ValidateChildren Then
                Exit Sub
            End If

            '返却日が設定されていない場合
            If String.IsNullOrEmpty(Me.dte010BRIVIVEL080F060.Text) Then
                'E0001=E0001 入力必須エラー (TBL=XXX,COL=XXX)
                Me.showMsg("E0001")
                ' An empty editor stops the save before any confirmation or database work.
                Exit Sub
            ElseIf Me.dte010BRIVIVEL080F060.Text < Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "ISSUE_DT").ToString Then
                'E0031=E0031 関連エラー (TBL=XXX,COL=XXX) 1は2より過去でなくてはならない
                Me.showMsg("E0031", "貸出日", "返却日より過去", Nothing)
                ' The check above compares the editor text with ISSUE_DT as strings, so it depends
                ' on both using the zero-padded year/month/day form that getLend produces.
                Exit Sub
            End If

            ' Confirmation comes last, after both input checks have passed.
            If Me.confMsg("Q0005", "更新", Nothing) <> vbYes Then
                Exit Sub
            End If

            Using conDB As New clsDB(clsSysMst.ctlConfigData, False)
                Dim datLD As New datLEND()
                Dim datLI As New datLENDITM()
                Dim iHsp_History_No As Integer
                Dim iCh_No As Integer
                Dim iLendserial_No As Integer
                Dim iRows As Integer

                Try
                    ' Keys come from the selected row, which UpdateMode keeps fixed while the
                    ' editor is open.
                    iHsp_History_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "HSP_HISTORY_NO").ToString)
                    iCh_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "CH_NO").ToString)
                    iLendserial_No = CInt(Me.getRowData(Me.dgv008BRIVIVEL080F060.CurrentRow, "LENDSERIAL_NO").ToString)

                    ' The update runs in a transaction that the catch blocks roll back on any
                    ' exception.
                    conDB.ctlTran(clsDB.Enum_TranMode.Begin, False)

                    With conDB
                        .setSQL("UPDATE LORRIRIA_LEND SET " &
                                "  BACK_DT = @BACK_DT, " &
                                "  LASTUPDUSER_CD = @LASTUPDUSER_CD, " &
                                "  LASTUPD_DT = @LASTUPD_DT " &
                                "WHERE PATIENT_NO = @PATIENT_NO " &
                                "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                "  AND CH_NO = @CH_NO " &
                                "  AND LENDITEM_CD = @LENDITEM_CD " &
                                "  AND LENDSERIAL_NO = @LENDSERIAL_NO", False)
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PATIENT_NO", pstrPatient_No)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@CH_NO", iCh_No.ToString)
                        .setParam("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LENDITEM_CD", Me.cmb006BRIVIVEL080F060.Text)
                        .setParam("@LENDSERIAL_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@LENDSERIAL_NO", iLendserial_No.ToString)
                        .setParam("@BACK_DT", clsDB.Enum_dbType.dbNVarChar)
                        ' The editor's text is written as BACK_DT as entered, and updDataTable
                        ' stores the same text locally.
                        .setVal("@BACK_DT", Me.dte010BRIVIVEL080F060.Text)
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LASTUPDUSER_CD", _userID)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LASTUPD_DT", Now)
                        iRows = .execNonQuery(False)
                    End With

                    ' The commit runs after the update whatever its row count.
                    conDB.ctlTran(clsDB.Enum_TranMode.Commit, False)

                    ' 貸出用
                    With datLD
                        .LENDSERIAL_NO = iLendserial_No
                        .BACK_DT = Me.dte010BRIVIVEL080F060.Text
                        .EXPECTBACK_DT = Nothing
                        .LENDAIM_CD = Nothing
                        .LENDAIM_RNM = Nothing
                        .ISSUE_DT = Nothing
                        .LCT_CD = Nothing
                        .BORROWER_DIV = Nothing
                        .BORROWER_CD = Nothing
                    End With

                    ' 貸出物用
                    If iRows = 0 Then
                        ' If no row changed, E0012 is shown and the entry is sent as
                        ' DELLENDHISTORY. Locally the loan then drops out of pdtLendAll instead of
                        ' getting the new date.
                        Me.showMsg("E0012", "削除", Nothing)
                        datLI.enumMode = BRIVIVEL080F010.Enum_Mode.DELLENDHISTORY
                    Else
                        datLI.enumMode = BRIVIVEL080F010.Enum_Mode.BACKDTUPDATE
                    End If
                    datLI.PATIENT_NO = pstrPatient_No
                    datLI.HSP_HISTORY_NO = iHsp_History_No
                    datLI.CH_NO = iCh_No
                    datLI.LENDITEM_CD = Me.cmb006BRIVIVEL080F060.Text
                    datLI.MNGSTATUS_CD = Nothing
                    datLI.MNGSTATUS_RNM = Nothing
                    datLI.ARG_STATUS_CD = Nothing
                    datLI.ARG_STATUS_RNM = Nothing
                    datLI.KEEPLCT_CD = Nothing
                    datLI.KEEPLCT_RNM = Nothing
                    datLI.RECEIPT_DT = Nothing
                    datLI.clsLEND = datLD

                    ' The entry is recorded either way. updDataTable returns the screen to
                    ' RowSelectMode only when it finds the row.
                    pRetData.Add(datLI)
                    updDataTable(datLI)
                Catch ex As SqlClient.SqlException
                    If conDB.statTran Then
                        conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                Catch ex As Exception
                    If conDB.statTran Then
                        conDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                Finally
                    datLD = Nothing
                    datLI = Nothing
                End Try
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ' 機能      : DataGridViewロウより値取得処理
    ' 説明      : DataGridViewロウより指定の名称の項目を取得する
    Private Function getRowData(ByVal row As DataGridViewRow, ByVal strItemName As String) As Object

        ' Reads a field from the DataRow behind a grid row, so it can return columns the grid does
        ' not show, such as LENDSERIAL_NO. It returns Nothing when no row is given. The callers
        ' here apply ToString to the result directly, so they need a current row. The bound item
        ' must be a DataRowView, which is the case while the grid is bound to a DataTable.
        log(clsSysMst.logLevel.DBG, "getRowData", "データグリッドビューロウより値取得処理")

        Try
            If Not row Is Nothing Then
                Return CType(row.DataBoundItem, DataRowView).Row(strItemName)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

    ' 機能      : データテーブル更新処理
    ' 説明      : GRIDに閉じる画面での更新情報をセット
    Private Sub updDataTable(ByVal datLI As datLENDITM)
        ' Applies one edit entry to pdtLendAll, rebuilds the shown table and restores the
        ' selection.
        log(clsSysMst.logLevel.DBG, "updDataTable", "データテーブル更新処理")

        Dim iCurrent As Integer

        Dim dtrows() As DataRow

        Try
            ' -1 means no row was current before the refresh.
            iCurrent = -1

            If Not Me.dgv008BRIVIVEL080F060.CurrentRow Is Nothing Then
                iCurrent = Me.dgv008BRIVIVEL080F060.CurrentRow.Index
            End If

            ' Finds the loan by the five key columns. Text keys are quoted and numeric ones are
            ' not, and each value first goes through cliCom.getDtItmValue. Only the first match is
            ' changed.
            dtrows = pdtLendAll.Select("PATIENT_NO = '" & cliCom.getDtItmValue(datLI.PATIENT_NO) & "'" &
                   " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(datLI.HSP_HISTORY_NO.ToString) &
                   " AND CH_NO = " & cliCom.getDtItmValue(datLI.CH_NO.ToString) &
                   " AND LENDITEM_CD = '" & cliCom.getDtItmValue(datLI.LENDITEM_CD) & "'" &
                   " AND LENDSERIAL_NO = " & cliCom.getDtItmValue(datLI.clsLEND.LENDSERIAL_NO.ToString))

            ' With no match, the tables, grid and mode are left as they were.
            If dtrows.Length > 0 Then
                Select Case datLI.enumMode
                    Case BRIVIVEL080F010.Enum_Mode.CANCELBACK
                        ' A cancelled return means the loan is open again. The row keeps a null
                        ' return date, so delLending hides it and sets pbLending.
                        dtrows(0).Item("BACK_DT") = DBNull.Value
                    Case BRIVIVEL080F010.Enum_Mode.BACKDTUPDATE
                        ' Stores the editor text as the new return date.
                        dtrows(0).Item("BACK_DT") = datLI.clsLEND.BACK_DT
                    Case BRIVIVEL080F010.Enum_Mode.DELLENDHISTORY
                        ' A deleted loan leaves pdtLendAll and is no longer shown.
                        dtrows(0).Delete()
                End Select

                ' Accepting the changes removes a deleted row for good before re-filtering.
                pdtLendAll.AcceptChanges()

                ' Re-filtering and delLending rebuild pdtLend, so a reopened loan leaves the list
                ' and pbLending becomes True.
                pdtLend = getLendFromLendItem_CD(pdtLendAll)
                '貸出中レコード削除
                pdtLend = delLending(pdtLend)

                dgv008BRIVIVEL080F060.DataSource = pdtLend
                If iCurrent > -1 Then
                    ' Keeps the old index unless the list shrank past it. Example: rows 0, 1 and 2
                    ' with row 2 current; after a deletion two rows remain, 1 < 2, so row 1
                    ' becomes current. If the only row goes, iCurrent becomes -1 and no row is
                    ' selected.
                    If dgv008BRIVIVEL080F060.Rows.Count - 1 < iCurrent Then
                        iCurrent = iCurrent - 1
                    End If
                    If iCurrent >= 0 Then
                        ' The column of the current cell is kept; only the row changes.
                        dgv008BRIVIVEL080F060.CurrentCell = dgv008BRIVIVEL080F060(dgv008BRIVIVEL080F060.CurrentCell.ColumnIndex, iCurrent)
                    End If
                End If

                ' RowSelectMode also ends UpdateMode after a return date is saved.
                setControlStyle(Enum_ControlMode.RowSelectMode)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    'F3キーの処理
    Public Overrides Function F3KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F3KeyProc", "F3キー処理")
        Try
            ' Mirrors btn001: the key works only while that button is visible and enabled, so
            ' authority hiding and the mode rules also apply to F3. Every F-key override here
            ' returns False on each path that does not throw.
            If btn001BRIVIVEL080F060.Visible AndAlso btn001BRIVIVEL080F060.Enabled Then
                Me.cancelBack()
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try
        Return False
    End Function

    'F4キーの処理
    Public Overrides Function F4KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F4KeyProc", "F4キー処理")
        Try
            ' F4 follows btn002 and starts date editing.
            If btn002BRIVIVEL080F060.Visible AndAlso btn002BRIVIVEL080F060.Enabled Then
                Me.exeUpdating()
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try
        Return False
    End Function

    'F5キーの処理
    Public Overrides Function F5KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F5KeyProc", "F5キー処理")
        Try
            ' F5 follows btn003 and runs delLend with its own confirmation.
            If btn003BRIVIVEL080F060.Visible AndAlso btn003BRIVIVEL080F060.Enabled Then
                Me.delLend()
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try
        Return False
    End Function

    'F7キーの処理
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "F7キー処理")
        Try
            ' F7 follows the save button, so it works only in UpdateMode.
            If btn004BRIVIVEL080F060.Visible AndAlso btn004BRIVIVEL080F060.Enabled Then
                Me.updBack_Dt()
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try
        Return False
    End Function

    'F8キーの処理
    Public Overrides Function F8KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F8KeyProc", "F8キー処理")
        Try
            ' F8 follows the cancel button and leaves UpdateMode without saving.
            If btn004BRIVIVEL000F020.Visible AndAlso btn004BRIVIVEL000F020.Enabled Then
                '通常モードに遷移
                setControlStyle(Enum_ControlMode.InitMode)
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
        Return False
    End Function

    'F12キーの処理
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "F12キー処理")
        Try
            ' F12 closes without any button check, so it also works in read-only mode.
            EndProc()
        Catch ex As Exception
            Throw
        End Try
        Return False
    End Function

End Class
