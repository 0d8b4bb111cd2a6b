' Serves as the base form for the program's screens: it fills the status bar, shows messages and a
' message bar, collects validation errors, logs through a delegate, maps function keys to
' overridable handlers and records in the database which screens are running. A parent opens a
' child with nextForm or nextDlg, which hand over the parent's log delegate and names through
' setNextParam. nextForm also disables the parent and takes a one-shot lock that only backForm,
' backCalendar or backErr release. Errors gathered with addErrList go into one shared DataTable,
' which nextErrForm hands to an error screen and backErr empties. Under Mono, Load hooks every
' DataGridView so check-box cells and row hiding behave as on Windows, and takeKeys gives the
' keyboard focus back after dialogs.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
''' <summary>
''' Derived screens fill in the empty Overridable hooks (the F-key handlers, EnterProc, repaint,
''' rcvData and StaffFormProc). The base calls them from ProcessCmdKey and from the back methods, so
''' an override changes behaviour without touching the dispatch.
''' </summary>
Public Class frmBase

#Region "変数宣言"

    ''' <summary>
    ''' Passed as the E0012 message parameter when a second start of the same screen on the same
    ''' host is refused.
    ''' </summary>
    Private Const CST_START As String = "起動"
    ''' <summary>
    ''' Shown as the function name in E0018 when the parameterless setStartStatus finds a running
    ''' entry that passed its other checks.
    ''' </summary>
    Private Const CST_NOTMENU As String = "メニュー以外"
    Private Const CST_BRIVIVEL_PRDNO As String = "0"
    Private Const CST_BRIVIVEL_PRDNM As String = "共通"

    ''' <summary>
    ''' _userID and _userName are read from clsSysMst in the constructor and shown on the status bar
    ''' at load as "ID/name".
    ''' </summary>
    Public _userID As String = Nothing                          'ユーザーＩＤ
    Public _userName As String = Nothing                        'ユーザー名
    Public _useFlg As String = False                            'フォーム生成フラグ
    Public _actionFlg As String = False                         '変更フラグ
    ''' <summary>
    ''' _validateFlg is True only while one of the ValidateChildren overrides runs, and each run
    ''' starts with _validateCtl as Nothing. After a failed run, whatever control was left in
    ''' _validateCtl gets the focus and has its text selected. Finally resets both, so outside a
    ''' validation run they carry no meaning.
    ''' </summary>
    Public _validateFlg As Boolean = False                      'チェック処理実行中フラグ
    Public _validateCtl As Control = Nothing                    'チェックエラーコントロール
    ''' <summary>
    ''' Backing field of ReportPreviewFlg. While it is True, ProcessCmdKey does none of its own key
    ''' handling and every key goes straight to the base form.
    ''' </summary>
    Private _reportPreview As Boolean = False                   '帳票プレビューフラグ

    ''' <summary>
    ''' _grpID and _fncID are filled in Load. _grpName, _fncName, _prdNo and _prdName come from
    ''' setParam or setNextParam. All six travel with every log call, and the period values are also
    ''' stored in the start-status row.
    ''' </summary>
    Private _grpID As String                                    '処理ＩＤ
    Private _grpName As String                                  '処理名
    Private _fncID As String                                    '機能ＩＤ
    Private _fncName As String                                  '機能名
    ''' <summary>
    ''' The period number and name are written into the start-status row by setStartStatus and
    ''' passed on to children through nextForm and nextDlg.
    ''' </summary>
    Private _prdNo As Integer                                   '期間No
    Private _prdName As String                                  '期間名
    ''' <summary>
    ''' Set through setCancelFlg. nextForm reads it right after showing a child to decide whether
    ''' this form stays enabled, and then resets it.
    ''' </summary>
    Private _cancelflg As Boolean = False
    ''' <summary>
    ''' A single table is shared by addErrList, addErrListParent, getErrCount, clearErrList,
    ''' nextErrForm and backErr. Its columns are added on the first add, and Clear removes only
    ''' rows, so the columns are built once per form and numbering restarts at 1 after each clear.
    ''' </summary>
    Private _dtErrMsg As New DataTable                          'エラー一覧データテーブル
    ''' <summary>
    ''' Created in Load and set to Nothing in FormClosed. showMsg, confMsg, showMsgBar, getMsg and
    ''' addErrList therefore work only between those two events.
    ''' </summary>
    Private ctlMsg As clsMsg = Nothing                          'メッセージコントロール
    Private ctlLog As clsLog = Nothing                          'ログ管理コントロール
    ''' <summary>
    ''' Set only by setCloseFlg. FormClosing refuses a close while dlgFlg is True and this flag is
    ''' still False.
    ''' </summary>
    Private closeFlg As Boolean = False                         '閉じるボタン　閉じるフラグ
    ''' <summary>
    ''' frmClosePtr, rowID and colID come from setParam. FormClosed calls the delegate with (rowID,
    ''' colID) when rowID is not -1, or with the form name when only colID is not -1. When both stay
    ''' -1, as for forms set up only through setNextParam, there is no callback.
    ''' </summary>
    Private frmClosePtr As [Delegate]                           '閉じるデリゲート
    Private rowID As Integer = -1                               '対象行ＩＤ（指定する場合）
    Private colID As Integer = -1                               '対象列ＩＤ
    ''' <summary>
    ''' Target of every log call. It receives level, group ID, function ID, position, group name,
    ''' function name and text, in that order, so a delegate with a different parameter list fails
    ''' when invoked.
    ''' </summary>
    Private logPtr As [Delegate]                                'ログ出力デリゲート
    ''' <summary>
    ''' True means a child may be opened. nextForm sets it False, and only backForm, backCalendar
    ''' and backErr set it back. A second nextForm in between returns False and opens nothing.
    ''' </summary>
    Private nxtFormFlg As Boolean = True                        '開放フォーム制御フラグ
    Private dlgFlg As Boolean = False                           '開放フォーム制御フラグ
    ''' <summary>
    ''' Result kinds passed to rcvData(ret, de). backForm skips rcvData for NONE, and backErr always
    ''' reports CANSEL.
    ''' </summary>
    Public Enum Enum_FormReturn                                 '別フォームからの戻り用定数
        NONE                                                    '何も入ってない
        OK                                                      'OKが押された
        CANSEL                                                  'キャンセルされた
        BACK                                                    '検索画面へ戻る（閉じると区別）
        UPD                                                     '更新された（OKと区別）
    End Enum

    '********************************************************************************
    'Windowsコマンドキー押下設定定数
    '********************************************************************************
    Const WM_KEYDOWN As Integer = &H100
    Const WM_SYSKEYDOWN As Integer = &H104

    '********************************************************************************
    '有効な機能コードを設定
    '********************************************************************************
    Private CST_SYSFNC_CD() As String = New String() {"XSY020F010"}
    ''' <summary>
    ''' Used only by setStartStatus(pChk): two screens from this list refuse each other whichever
    ''' host the running one is on.
    ''' </summary>
    Private CST_MAST_CD() As String = New String() {"XMS010F010", "LMS010F010", "MMS010F010"}
    ''' <summary>
    ''' Used only by setStartStatus(pChk): a screen in this list refuses to start while any running
    ''' entry carries its own code, on any host.
    ''' </summary>
    Private CST_SYSONLY_CD() As String = New String() {"XMS130F010"}
    ''' <summary>
    ''' Used only by setStartStatus(pChk): screens in this list refuse each other, but only when the
    ''' running one is on this host.
    ''' </summary>
    Private CST_TOKE_CD() As String = New String() {"MST010F010", "MST020F010", "MST030F010", _
                                                    "MST040F010"}
    ''' <summary>
    ''' chkStartStatusRegSys reports True and shows E0018 when any running entry's code is in this
    ''' list.
    ''' </summary>
    Private CST_REGSYS_CD() As String = New String() {"MEN010F010"}

    '********************************************************************************
    'システムメニュー操作API
    '********************************************************************************
    <DllImport("USER32.DLL", EntryPoint:="GetSystemMenu")> _
    Private Shared Function GetSystemMenu(ByVal hWnd As IntPtr, ByVal bRevert As Integer) As IntPtr
    End Function

    <DllImport("USER32.DLL", EntryPoint:="RemoveMenu")> _
    Private Shared Function RemoveMenu(ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    End Function

#End Region

#Region "初期処理"

    '*******************************************************************************
    '*  機能   : New
    '*  処理内容　: コンストラクタ。ログインユーザー情報を設定する
    '*
    '*  備考   :
    '*  @param  :
    '*  @return : なし
    '*  @create : 2010/12/22
    '*  @update : 2010/12/22
    '*******************************************************************************
    Public Sub New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'ユーザー情報を設定する
        _userID = clsSysMst.getLoginId()                '社員番号
        _userName = clsSysMst.getLoginName()            '社員名


    End Sub

    ' A form closed in its Load gets no Shown on Windows; Mono raises it after the closing
    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        ' Passing the event on only for an undisposed form with a live handle keeps derived Shown
        ' handlers from running on a form that Load already closed.
        If Not IsDisposed AndAlso IsHandleCreated Then MyBase.OnShown(e)
    End Sub

    '*******************************************************************************
    '*  機能   : Form_Load
    '*  処理内容　: ロード時、システムメニューとステータスバーの表示項目を設定する
    '*
    '*  備考   :
    '*  @param  :
    '*  @return : なし
    '*  @create : 2010/12/22
    '*  @update : 2010/12/22
    '*******************************************************************************
    Private Sub frmBase_Load(ByVal sender As Object, _
                             ByVal e As System.EventArgs) _
                             Handles Me.Load

        'Systemメニュー:閉じるの消し込み
        Dim MenuHwnd As IntPtr
        Dim bRevert As Integer
        Dim uItem As Integer
        ' uItem is the system-menu command that the existing comment calls the close item, and
        ' bRevert also serves as RemoveMenu's flags. GetSystemMenu with 0 returns this window's
        ' own modifiable menu, so only this form loses the item.
        uItem = &HF060
        bRevert = 0
        MenuHwnd = GetSystemMenu(Me.Handle, bRevert)
        RemoveMenu(MenuHwnd, uItem, bRevert)

        '処理ＩＤ/機能ＩＤ設定
        _grpID = Me.GetType().Assembly.GetName.Name
        _fncID = Me.GetType().Name

        'メッセージコントロールのインスタンス生成
        ctlMsg = New clsMsg()

        '設計モード(ビルダー)の場合
        If Me.DesignMode Then
            '表示項目設定
            tsl003frmBase.Text = "**********/＊＊＊＊＊＊＊＊＊＊"            '職員番号/職員名
            tsl004frmBase.Text = "XXXXXXXXXX"                                  '日付

        Else

            '表示項目設定
            tsl003frmBase.Text = _userID & "/" & _userName          '職員番号/職員名
            ' Shows the Name of the top-level container in its own status label.
            tsl006frmBase.Text = MyBase.TopLevelControl.Name
        End If

        '表示項目設定
        tsl004frmBase.Text = DateTime.Now.ToString("yyyy/MM/dd")
        tsl005frmBase.Text = DateTime.Now.ToString("HH:mm:ss")

        ' Under Mono only: Type.GetType finds Mono.Runtime there and returns Nothing on the
        ' Microsoft runtime. Grids added after Load get none of the workaround handlers.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then addGridCurrentCellChanged(Me)

    End Sub

    ' Mono keeps the currency manager's position on the row whose current cell was cleared and then refuses to hide
    ' that row; Windows hides it. Under Mono a cleared current cell leaves the grid's currency manager on no row.
    ' Mono's check box cells also read only Boolean values and ignore TrueValue/FalseValue, which Windows maps: the
    ' grid's check boxes are drawn from TrueValue, a click toggles from it and a committed tick is written as it.
    Private Sub addGridCurrentCellChanged(ByVal ctl As Control)
        ' Walks the whole control tree depth first, so grids inside panels, group boxes and tab
        ' pages are hooked too. Each grid gets its five handlers once, since Load runs once per
        ' form.
        For Each c As Control In ctl.Controls
            If TypeOf c Is DataGridView Then
                AddHandler CType(c, DataGridView).CurrentCellChanged, AddressOf grid_CurrentCellChanged
                AddHandler CType(c, DataGridView).CellPainting, AddressOf grid_CellPainting
                ' Seeding on both mouse-down and begin-edit makes the editing state match the
                ' stored value before Mono toggles it, whichever event starts the edit.
                AddHandler CType(c, DataGridView).CellMouseDown, Sub(g, e) seedCheck(CType(g, DataGridView), e.ColumnIndex, e.RowIndex)
                AddHandler CType(c, DataGridView).CellBeginEdit, Sub(g, e) seedCheck(CType(g, DataGridView), e.ColumnIndex, e.RowIndex)
                AddHandler CType(c, DataGridView).CellValueChanged, AddressOf grid_CellValueChanged
            End If
            addGridCurrentCellChanged(c)
        Next
    End Sub

    ''' <summary>
    ''' Picks out check-box cells that store non-Boolean values through TrueValue and FalseValue. It
    ''' returns Nothing for header positions (index -1), other cell types, cells with no TrueValue
    ''' and cells whose value is already Boolean. Example: TrueValue "1", FalseValue "0" and Value
    ''' "1" return the cell; Value True returns Nothing and is left to the grid.
    ''' </summary>
    Private Function getMappedCheck(ByVal g As DataGridView, ByVal col As Integer, ByVal row As Integer) As DataGridViewCheckBoxCell
        If col < 0 OrElse row < 0 OrElse Not TypeOf g(col, row) Is DataGridViewCheckBoxCell Then Return Nothing
        Dim c As DataGridViewCheckBoxCell = CType(g(col, row), DataGridViewCheckBoxCell)
        If c.TrueValue Is Nothing OrElse TypeOf c.Value Is Boolean Then Return Nothing
        Return c
    End Function

    Private Sub grid_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
        Dim c As DataGridViewCheckBoxCell = getMappedCheck(CType(sender, DataGridView), e.ColumnIndex, e.RowIndex)
        If c Is Nothing Then Exit Sub
        ' Paints background, border and selection without the content, then draws the box itself.
        ' Setting e.Handled stops the grid from painting the cell again over it.
        e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
        ' Centres a 13-pixel box in the cell: a cell at X 100 with width 60 gets X 100 + (60 - 13)
        ' \ 2 = 123. EditedFormattedValue reflects a tick still being edited, and DBNull is drawn
        ' unticked.
        CheckBoxRenderer.DrawCheckBox(e.Graphics, New Point(e.CellBounds.X + (e.CellBounds.Width - 13) \ 2, e.CellBounds.Y + (e.CellBounds.Height - 13) \ 2), _
                                      If(Not IsDBNull(c.EditedFormattedValue) AndAlso CBool(c.EditedFormattedValue), VisualStyles.CheckBoxState.CheckedNormal, VisualStyles.CheckBoxState.UncheckedNormal))
        e.Handled = True
    End Sub

    ' A click, an edit or a value set during the edit starts from the row's tick (Mono starts an edit unticked and toggles a non-Boolean as unticked).
    Private Sub seedCheck(ByVal g As DataGridView, ByVal col As Integer, ByVal row As Integer)
        Dim c As DataGridViewCheckBoxCell = getMappedCheck(g, col, row)
        If c Is Nothing Then Exit Sub
        ' Writes the cell's private editing fields by reflection. The edited value becomes True
        ' when the stored value's text equals TrueValue's text (Value "1" with TrueValue "1" gives
        ' True, "0" gives False), and the changed mark is set. Both field names must exist in the
        ' runtime's DataGridViewCheckBoxCell; otherwise GetField returns Nothing and SetValue
        ' throws.
        GetType(DataGridViewCheckBoxCell).GetField("editingCellFormattedValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(c, Object.Equals(c.Value.ToString(), c.TrueValue.ToString()))
        GetType(DataGridViewCheckBoxCell).GetField("editingCellValueChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(c, True)
    End Sub

    Private Sub grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim c As DataGridViewCheckBoxCell = getMappedCheck(CType(sender, DataGridView), e.ColumnIndex, e.RowIndex)
        ' A value set while the cell is being edited reseeds the editing state, so the drawn tick
        ' follows the new value.
        If c IsNot Nothing AndAlso c.IsInEditMode Then seedCheck(CType(sender, DataGridView), e.ColumnIndex, e.RowIndex)
        ' DBNull and values already equal to TrueValue or FalseValue are left alone. Anything
        ' else, such as the text True committed by a tick, goes through CBool and is replaced by
        ' the mapped value. Example: with TrueValue "1" and FalseValue "0", a committed "True"
        ' becomes "1". The CellValueChanged raised by that assignment then sees "1" and stops, so
        ' the handler does not loop.
        If c Is Nothing OrElse IsDBNull(c.Value) OrElse c.Value.ToString() = c.TrueValue.ToString() OrElse c.Value.ToString() = CStr(c.FalseValue) Then Exit Sub
        c.Value = If(CBool(c.Value), c.TrueValue, c.FalseValue)
    End Sub

    Private Sub grid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Only a bound grid that has just lost its current cell is touched. The stack walk runs on
        ' every current-cell change, and the reset is skipped whenever any frame's method name
        ' contains ListChanged.
        Dim g As DataGridView = CType(sender, DataGridView)
        ' (not while Mono rebinds the grid on a list change: it then puts the current cell back on the manager's row)
        If g.CurrentCell Is Nothing AndAlso g.DataSource IsNot Nothing AndAlso Not New StackTrace().GetFrames().Any(Function(fr) fr.GetMethod().Name.Contains("ListChanged")) Then GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(g.BindingContext(g.DataSource, g.DataMember), -1)
    End Sub

    '*******************************************************************************
    '*  機能   : Form_Resize
    '*  処理内容　: ウィンドウの状態が変わった時、オーナーフォームの状態を合わせる
    '*
    '*  備考   : 
    '*  @param  : 
    '*  @return : なし
    '*  @create : 2010/12/22
    '*  @update : 2010/12/22
    '*******************************************************************************
    Private Sub frmBase_Resize(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                               Handles MyBase.Resize

        'デザインモードであれば何もしない
        If Me.DesignMode Then

            Exit Sub

        End If

        ' Logs only when the form can take focus, which needs a handle and a form that is visible
        ' and enabled. No debug line is written during construction or while nextForm has the form
        ' disabled.
        If CType(sender, Form).CanFocus Then
            'ログ出力
            log(clsSysMst.logLevel.DBG, _
                "frmBase_Resize", _
                "frmBase_Resize START")
        End If

        Try
            'MDIの大きさの変化を判断
            Select Case CType(sender, frmBase).WindowState

                Case FormWindowState.Minimized
                    '「Minimized」を作成

                    If Not CType(sender, frmBase).Owner Is Nothing Then
                        'オーナーが存在するなら窓を最小化させる
                        CType(sender, frmBase).Owner.WindowState = FormWindowState.Minimized
                        CType(sender, frmBase).Show()
                    End If

                Case FormWindowState.Normal
                    '「Normal」を復元

                    If Not CType(sender, frmBase).Owner Is Nothing Then
                        'オーナーが存在するなら窓を復元させる
                        CType(sender, frmBase).Owner.WindowState = FormWindowState.Normal
                    End If

            End Select

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    '*******************************************************************************
    '*  機能   : Form_Closing
    '*  処理内容　: フォームを閉じてもいいかどうかチェックを行う
    '*
    '*  備考   :
    '*  @param  :
    '*  @return : なし
    '*  @create : 2010/02/16
    '*  @update : 2010/02/16
    '*******************************************************************************
    Private Sub frmBase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With dlgFlg False every close passes. With dlgFlg True, only a close after setCloseFlg
        ' passes.
        If dlgFlg AndAlso Not closeFlg Then
            e.Cancel = True
        End If
    End Sub

    '*******************************************************************************
    '*  機能   : Form_Closed
    '*  処理内容　: フォームを閉じた時に呼ばれるイベント
    '*
    '*  備考   :
    '*  @param  : sender
    '*            e
    '*  @return : なし
    '*  @create : 2010/04/21
    '*  @update : 2010/04/21
    '*******************************************************************************
    Private Sub frmBase_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        '窓を閉じる時、閉じるデリゲートを呼び出す
        If Not rowID = -1 Then

            '行対応フォーム用（フォームを更新し、再開したい場合）
            Invoke(frmClosePtr, New Object() {rowID, colID})

        ElseIf Not colID = -1 Then

            'タブの閉じるボタン反応フォーム用（フォームを新しく起動させたい場合）
            Invoke(frmClosePtr, New Object() {CType(sender, frmBase).Name})

        End If

        '生成させたオブジェクトを解放させる
        ctlMsg = Nothing
        ' After this point showMsg, confMsg, getMsg and addErrList have no ctlMsg to use. log
        ' depends only on logPtr and keeps working.
        ctlLog = Nothing

    End Sub

    '*******************************************************************************
    '*  機能   : setParam
    '*  処理内容　:　フォームオープン情報を設定する
    '*
    '*  備考   :
    '*  @param  :  ptrLog as [Delegate] - ログ出力デリゲート
    '*             ptrClose as [Delegate] - フォームクローズデリゲート
    '*             r - 行ＩＤ
    '*             c - 列ＩＤ
    '*             grpName - 処理名
    '*             fncName - 機能名
    '*             prdNo - 期間No
    '*             prdName - 期間名
    '*
    '*  @return : なし
    '*  @create : 2010/04/18
    '*  @update : 2010/04/18
    '*******************************************************************************
    Public Sub setParam(ByVal ptrLog As [Delegate], _
                        ByVal ptrClose As [Delegate], _
                        ByVal r As Integer, _
                        ByVal c As Integer, _
                        ByVal grpName As String, _
                        ByVal fncName As String, _
                        ByVal prdNo As Integer, _
                        ByVal prdName As String)

        ' Full setup for a form opened by its launcher. Besides the values setNextParam stores, it
        ' keeps the close delegate and the row and column IDs that decide FormClosed's callback;
        ' passing -1 for both means no callback.
        logPtr = ptrLog
        frmClosePtr = ptrClose
        rowID = r
        colID = c

        _grpName = grpName
        _fncName = fncName
        _prdNo = prdNo
        _prdName = prdName

    End Sub

    '*******************************************************************************
    '*  機能   : setNextParam
    '*  処理内容　:　フォームオープン情報を設定する（次の開放画面用）
    '*
    '*  備考   :
    '*  @param  :  ptrLog as [Delegate] - ログ出力デリゲート
    '*             grpName - 処理名
    '*             fncName - 機能名
    '*             prdNo - 期間No
    '*             prdName - 期間名
    '*
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update : 2010/08/17
    '*******************************************************************************
    Public Sub setNextParam(ByVal ptrLog As [Delegate], ByVal grpName As String, ByVal fncName As String _
                                                      , ByVal prdNo As Integer, ByVal prdName As String)

        ' Takes the parent's values as they are. nextForm and nextDlg call this by reflection with
        ' exactly these five arguments in this order, so a changed signature fails at run time,
        ' not at compile time.
        logPtr = ptrLog
        _grpName = grpName

        _fncName = fncName

        _prdNo = prdNo
        _prdName = prdName

    End Sub

#End Region

    '【キャンセル行処理】
    Public Sub setCloseFlg()

        '閉じるフラグをＯＮ
        closeFlg = True

    End Sub

    '【キャンセル行処理】
    Public Function getCancelFlg() As Boolean
        Return _cancelflg
    End Function

    '【キャンセル行処理】
    Public Sub setCancelFlg(ByVal pPara As Boolean)
        _cancelflg = pPara
    End Sub

#Region "フォーム"

    '*******************************************************************************
    '* 機能   : 別フォーム呼出時の表示処理
    '* 処理内容 :
    '*         　 1.親フォームパラメーター書込
    '*            2.呼出フォームダイアログモードで開く
    '* 備考     :
    '* @param   : obj        - 開放フォームオブジェクト
    '* @return  : Integer    - フォームのステータス
    '* @create  : 2013/01/10
    '* @update  : 2013/01/10
    '*******************************************************************************
    Public Function nextDlg(ByVal obj As Object) As DialogResult

        ' ShowDialog's boxed DialogResult is held as an Integer and converted back on return. This
        ' path neither checks nor takes the nxtFormFlg lock and does not disable the form, since
        ' ShowDialog keeps the caller waiting until the child closes.
        Dim ret As Integer
        Try
            'ウィンドウ起動の前にパラメータを設定する
            obj.GetType().InvokeMember("setNextParam", _
                                       Reflection.BindingFlags.InvokeMethod, _
                                       Nothing, _
                                       obj, _
                                       New Object() {logPtr, _grpName, _fncName, _prdNo, _prdName})

            'ウィンドウ起動
            ret = obj.GetType().InvokeMember("ShowDialog", _
                                             Reflection.BindingFlags.InvokeMethod, _
                                             Nothing, _
                                             obj, _
                                             New Object() {Me})

            Return ret
        Catch ex As Exception
            Throw
        End Try

    End Function

    '*******************************************************************************
    '*  機能   : フォーム呼出時の表示申請
    '*  処理内容　: 呼ばれるフォームからの処理を行わず、親フォームでフォームの構築を行う場合
    '*
    '*  備考   : 一つの処理で開放は一回しか行えない（多重実行防止）
    '*  @param  : obj - 開放フォームオブジェクト
    '*  @return : Boolean - 開放できたか
    '*  @create : 2010/05/15
    '*  @update : 2010/05/15
    '*******************************************************************************
    Public Function nextForm(ByVal obj As Object) As Boolean

        ' Returns the lock state found on entry: True when this call took the lock and showed the
        ' child, False when a child is still outstanding and nothing was done. If setNextParam or
        ' Show throws, the lock stays taken and the exception propagates, so only backForm,
        ' backCalendar or backErr can free it again.
        Dim bolForm As Boolean = nxtFormFlg

        If nxtFormFlg Then

            'フォーム展開申請ロック
            nxtFormFlg = False

            Try
                'ウィンドウ起動の前にパラメータを設定する
                obj.GetType().InvokeMember("setNextParam", _
                                           Reflection.BindingFlags.InvokeMethod, _
                                           Nothing, _
                                           obj, _
                                           New Object() {logPtr, _grpName, _fncName _
                                                                , _prdNo, _prdName})

                '画面を生成
                obj.GetType().InvokeMember("Show", _
                                           Reflection.BindingFlags.InvokeMethod, _
                                           Nothing, _
                                           obj, _
                                           New Object() {Me})

                ' Show is modeless and returns at once. If a cancel was flagged on this form while
                ' the child was shown, this form stays enabled and the flag is reset. In both
                ' cases the lock stays taken. A child already closed on opening (Mono raises its
                ' Shown within Show) has given this form back through backForm.
                If Not getCancelFlg() AndAlso CType(obj, Form).Visible Then
                    '他の画面をEnableを０にする
                    Me.Enabled = False
                Else
                    setCancelFlg(False)
                End If

            Catch ex As Exception
                Throw
            End Try

        End If

        Return bolForm

    End Function

    '*******************************************************************************
    '*  機能   : フォーム戻し時処理
    '*  処理内容　: 呼ばれるフォームからの処理を行わず、親フォームでフォームの構築を行う場合
    '*
    '*  備考   : 一つの処理で開放は一回しか行えない（多重実行防止）
    '*  @param  : repaintFlg - 再描画フラグ
    '*  @return : なし
    '*  @create : 2010/05/15
    '*  @update : 2010/05/15
    '*******************************************************************************
    Public Sub backForm(ByVal repaintFlg As Boolean)

        ' Undoes nextForm: re-enables the form, queues the focus return, optionally calls repaint,
        ' releases the lock, then calls the parameterless rcvData hook. The lock is released
        ' before rcvData runs, so rcvData may open the next child.
        Me.Enabled = True
        takeKeys(Me)
        If repaintFlg Then
            '再描画
            repaint()
        End If

        nxtFormFlg = True
        rcvData()

    End Sub

    '*******************************************************************************
    '*  機能   : フォーム戻し時処理（引数付き）
    '*  処理内容　: 呼ばれるフォームからの処理を行わず、親フォームでフォームの構築を行う場合
    '*
    '*  備考   : 一つの処理で開放は一回しか行えない（多重実行防止）
    '*  @param  : repaintFlg - 再描画フラグ
    '*            ret - フォームの変え値
    '*            de - 値を設定するDictory（rcvData(ret, de)を呼び出し）
    '*  @return : なし
    '*  @create : 2011/02/28
    '*  @update : 2011/02/28
    '*******************************************************************************
    Public Sub backForm(ByVal repaintFlg As Boolean, ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)

        ' Works like backForm, but passes the result kind and DictionaryEntry to rcvData(ret, de).
        ' NONE skips rcvData altogether.
        Me.Enabled = True
        takeKeys(Me)
        If repaintFlg Then
            '再描画
            repaint()
        End If

        nxtFormFlg = True
        If Not ret = Enum_FormReturn.NONE Then
            rcvData(ret, de)
        End If

    End Sub

    '*******************************************************************************
    '*  機能   : フォームカレンダー戻し時処理（コントロールのValidate後に実行させる）
    '*  処理内容　: 呼ばれるフォームからの処理を行わず、親フォームでフォームの構築を行う場合
    '*
    '*  備考   : 一つの処理で開放は一回しか行えない（多重実行防止）
    '*  @param  : DictionaryEntry - 返却値
    '*  @return : なし
    '*  @create : 2013/08/26
    '*  @update : 2013/08/26
    '*******************************************************************************
    Public Sub backCalendar(ByVal de As DictionaryEntry)
        ' Releases the lock and re-enables the form without calling repaint or rcvData.
        Try
            nxtFormFlg = True
            Me.Enabled = True
            takeKeys(Me)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '*******************************************************************************
    '*  機能   : 再描画処理（継承で実装用）
    '*  処理内容　:
    '*
    '*  備考   : 
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/18
    '*  @update : 2010/08/18
    '*******************************************************************************
    Public Overridable Sub repaint()

    End Sub

    '*******************************************************************************
    '*  機能   : データ受取時処理
    '*  処理内容　:
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/07/06
    '*  @update : 2010/07/06
    '*******************************************************************************
    Public Overridable Sub rcvData()

    End Sub

    '*******************************************************************************
    '*  機能   : データ受取時処理
    '*  処理内容　:
    '*
    '*  備考   :
    '*  @param  : ret - フォームの戻り値
    '*            de - 受け取るデータ
    '*  @return : なし
    '*  @create : 2011/02/28
    '*  @update : 2011/02/28
    '*******************************************************************************
    Public Overridable Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)

    End Sub

#End Region

#Region "メッセージ系"

    '⇒はフォームに実装されておらず、clsMsgで直接呼び出している

    '*******************************************************************************
    '*  機能   : showMsg
    '*  処理内容　:　メッセージ表示呼出
    '*
    '*  備考   :
    '*  @param  : errNo     　 - メッセージＩＤ
    '*  @param  : prm ...   　 - メッセージパラメータ
    '*  @return : なし
    '*  @create : 2012/09/05
    '*  @update :
    '*******************************************************************************
    Public Sub showMsg(ByVal errNo As String, _
                       ByVal ParamArray prm() As String)

        '------------------------------
        '1.メッセージ呼び出し
        '------------------------------
        keysBack(MessageBox.Show(ctlMsg.getMessage(Me.Name, errNo, prm), Me.Text))       '⇒

    End Sub

    '*******************************************************************************
    '*  機能   : confMsg
    '*  処理内容　: 確認メッセージ呼び出し（戻り値付き）
    '*
    '*  備考   : メッセージIDが設定されていると、そのメッセージが表示される。
    '*  @param  : errNo - メッセージID
    '*            prm() - メッセージパラメータ
    '*  @return : Object - 選択されたボタン
    '*  @create : 2012/09/11
    '*  @update : 2013/01/12
    '*******************************************************************************
    Public Function confMsg(ByVal errNo As String, _
                            ByVal ParamArray prm() As String) As Object

        '------------------------------
        '1.メッセージ呼び出し
        '------------------------------
        Return keysBack(MessageBox.Show(ctlMsg.getMessage(Me.Name, errNo, prm), Me.Text, MessageBoxButtons.YesNo))

    End Function

    '*******************************************************************************
    '*  機能   : confMsg
    '*  処理内容　: 確認メッセージ呼び出し（戻り値付き）
    '*
    '*  備考   : メッセージIDが設定されていると、そのメッセージが表示される。
    '*  @param  : errNo        - メッセージID
    '*            MsgBoxButtons- メッセージボタン
    '*            prm() - メッセージパラメータ
    '*  @return : Object - 選択されたボタン
    '*  @create : 2013/08/30
    '*  @update :
    '*******************************************************************************
    Public Function confMsg(ByVal errNo As String, _
                            ByVal MsgBoxButtons As MessageBoxButtons, _
                            ByVal ParamArray prm() As String) As Object

        '------------------------------
        '1.メッセージ呼び出し
        '------------------------------
        Return keysBack(MessageBox.Show(ctlMsg.getMessage(Me.Name, errNo, prm), Me.Text, MsgBoxButtons))

    End Function

    '   確認メッセージ呼び出し（MsgBoxStyle指定：はい・いいえに既定ボタン等を重ねる）
    Public Function confMsg(ByVal errNo As String, _
                            ByVal style As MsgBoxStyle, _
                            ByVal ParamArray prm() As String) As MsgBoxResult
        ' Or-ing YesNo into style lets the caller add a default-button or icon flag. The answer
        ' comes back typed as MsgBoxResult, unlike the overloads returning Object.
        Return keysBack(MsgBox(ctlMsg.getMessage(Me.Name, errNo, prm), MsgBoxStyle.YesNo Or style, Me.Text))
    End Function

    '*******************************************************************************
    '*  機能   : confMsg
    '*  処理内容　: 確認メッセージ呼び出し（戻り値付き）
    '*
    '*  備考   : メッセージIDが設定されていると、そのメッセージが表示される。
    '*  @param  : errNo        - メッセージID
    '*            defaultResult- 既定のボタン
    '*            prm() - メッセージパラメータ
    '*  @return : Object - 選択されたボタン
    '*  @create : 2013/08/30
    '*  @update :
    '*******************************************************************************
    Public Function confMsg(ByVal errNo As String, _
                            ByVal defaultResult As MessageBoxDefaultButton, _
                            ByVal ParamArray prm() As String) As Object

        '------------------------------
        '1.メッセージ呼び出し
        '------------------------------
        Return keysBack(MessageBox.Show(ctlMsg.getMessage(Me.Name, errNo, prm), Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.None, defaultResult))

    End Function

    '*******************************************************************************
    '*  機能   : confMsg
    '*  処理内容　: 確認メッセージ呼び出し（戻り値付き）
    '*
    '*  備考   : メッセージIDが設定されていると、そのメッセージが表示される。
    '*  @param  : errNo        - メッセージID
    '*            MsgBoxButtons- メッセージボタン
    '*            defaultResult- 既定のボタン
    '*            prm() - メッセージパラメータ
    '*  @return : Object - 選択されたボタン
    '*  @create : 2013/08/30
    '*  @update :
    '*******************************************************************************
    Public Function confMsg(ByVal errNo As String, _
                            ByVal MsgBoxButtons As MessageBoxButtons, _
                            ByVal defaultResult As MessageBoxDefaultButton, _
                            ByVal ParamArray prm() As String) As Object

        '------------------------------
        '1.メッセージ呼び出し
        '------------------------------
        Return keysBack(MessageBox.Show(ctlMsg.getMessage(Me.Name, errNo, prm), Me.Text, MsgBoxButtons, MessageBoxIcon.None, defaultResult))

    End Function

    ' Under Mono without a window manager a closed message box leaves the keys with no window: the screen takes them back
    Private Function keysBack(Of T)(ByVal ret As T) As T
        ' Generic, so each message overload keeps its own result type. The value is returned
        ' untouched, and the focus return is only queued (takeKeys uses BeginInvoke), so it
        ' happens after the caller has carried on.
        takeKeys(Me)
        Return ret
    End Function

    ' (so too after a closed child screen: backForm, backCalendar, and a closed error list: backErr) once the caller has
    ' re-enabled the controls it disabled for its run (a disabled control takes no focus), unless another box or dialog has
    ' the keys by then; where the active control can't take them (the run hid or disabled it), the next control that can
    ' takes them, as on Windows, where the form keeps the keys
    Friend Shared Sub takeKeys(ByVal frm As Form)
        ' Deferred with BeginInvoke so it runs after the current message is done; nothing is
        ' queued while the form has no handle. When it runs, it gives up if another modal form is
        ' open. Otherwise it focuses the active control if that control can take focus, or first
        ' moves to the next selectable control in tab order, wrapping and entering containers.
        ' With no active control, the search starts from the first control.
        If frm IsNot Nothing AndAlso frm.IsHandleCreated Then frm.BeginInvoke(New MethodInvoker(Sub() If Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal AndAlso f IsNot frm) AndAlso (frm.ActiveControl?.CanFocus OrElse frm.SelectNextControl(frm.ActiveControl, True, True, True, True)) Then frm.ActiveControl.Focus()))
    End Sub

    ''' <summary>
    ''' Err and Alert pick the bitmap in showMsgBar. None (999) and any other value clear the image.
    ''' </summary>
    Public Enum Enum_MsgIcon
        Err
        Alert
        None = 999
    End Enum

    '*******************************************************************************
    '*  機能   : showMsgBar
    '*  処理内容　: メッセージバー表示
    '*
    '*  備考   : 
    '*  @param  : pErrNo - メッセージID
    '*            pIconMode - アイコン種別
    '*            ParamArray pPrm() As String - パラメータ
    '*  @return : none
    '*  @create : 2013/07/04
    '*  @update :
    '*******************************************************************************
    Public Sub showMsgBar(ByVal pErrNo As String, _
                          ByVal pIconMode As Enum_MsgIcon, _
                          ByVal ParamArray pPrm() As String)

        Dim bm As System.Drawing.Bitmap

        Try
            Select Case pIconMode
                Case Enum_MsgIcon.Err
                    ' MakeTransparent changes the bitmap in place, so it works on this fresh copy;
                    ' pixels of clsConst.CST_AICON_COLOR become transparent.
                    bm = New Bitmap(My.Resources.ErrorProvider)
                    bm.MakeTransparent(clsConst.CST_AICON_COLOR)
                Case Enum_MsgIcon.Alert
                    bm = New Bitmap(My.Resources.Alert)
                    bm.MakeTransparent(clsConst.CST_AICON_COLOR)
                Case Else
                    bm = Nothing
            End Select
            tsl002frmBase.Image = bm
            ' The text is looked up with the form name, as in showMsg. Failures, including a
            ' ctlMsg already gone, are rethrown to the caller.
            tsl002frmBase.Text = ctlMsg.getMessage(Me.Name, pErrNo, pPrm)
        Catch ex As Exception
            Throw
        End Try

    End Sub
    '*******************************************************************************
    '*  機能   : clearMsgBar
    '*  処理内容　: メッセージバークリア
    '*
    '*  備考   :
    '*  @param  :
    '*  @return : none
    '*  @create : 2013/07/05
    '*  @update :
    '*******************************************************************************
    Public Sub clearMsgBar()

        Try
            ' Called at the start of every ValidateChildren run, so a message left from the
            ' previous check disappears before the next one.
            tsl002frmBase.Image = Nothing
            tsl002frmBase.Text = Nothing
        Catch ex As Exception
            Throw
        End Try

    End Sub
    '*******************************************************************************
    '*  機能   : getMsg
    '*  処理内容　:　メッセージ取得
    '*
    '*  備考   :
    '*  @param  : errNo     　 - メッセージＩＤ
    '*  @param  : prm ...   　 - メッセージパラメータ
    '*  @return : String       - 生成されたメッセージ文字列
    '*  @create : 2010/09/15
    '*  @update :
    '*******************************************************************************
    Public Function getMsg(ByVal errNo As String, _
                           ByVal ParamArray prm() As String) As String

        '------------------------------
        '1.メッセージ取得
        '------------------------------
        Return ctlMsg.getMessage(Me.Name, errNo, prm)

    End Function

    '*******************************************************************************
    '*  機能   : getMsgEx
    '*  処理内容　:　メッセージ取得
    '*
    '*  備考   : 戻り先が自フォームでない場合に使用
    '*  @param  : errNo     　 - メッセージＩＤ
    '*  @param  : prm ...   　 - メッセージパラメータ
    '*  @return : String       - 生成されたメッセージ文字列
    '*  @create : 2010/11/18
    '*  @update :
    '*******************************************************************************
    Public Function getMsgEx(ByVal errNo As String, _
                             ByVal ParamArray prm() As String) As String

        '------------------------------
        '1.メッセージ取得
        '------------------------------
        Return ctlMsg.getMessage(errNo, prm)

    End Function

#End Region

#Region "ログ系"

    '*******************************************************************************
    '*  機能   : log
    '*  処理内容　:　ログ出力呼出
    '*
    '*  備考   :
    '*  @param  :  level    .. - ログレベル
    '*             funcPOS .. - 処理位置
    '*             outStr ... - 出力データ
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Sub log(ByVal level As clsSysMst.logLevel, _
                   ByVal funcPOS As String, _
                   ByVal outStr As String)

        '------------------------------
        '1.ログ出力
        '------------------------------

        ' A form closed or disposed has no window to Invoke on.
        If IsHandleCreated Then Invoke(logPtr, New Object() {level, _grpID, _fncID, funcPOS, _grpName, _fncName, outStr}) Else logPtr.DynamicInvoke(level, _grpID, _fncID, funcPOS, _grpName, _fncName, outStr)

    End Sub

    '*******************************************************************************
    '*  機能   : getLogPtr
    '*  処理内容　: ログ出力デリゲートを取得
    '*
    '*  備考   : 
    '*  @param  : なし
    '*  @return : [Delegate] - ログ出力デリゲート
    '*  @create : 2010/01/31
    '*  @update : 
    '*******************************************************************************
    Public Function getLogPtr() As [Delegate]
        ' Lets other code hand this form's log delegate on, the same way nextForm and nextDlg do
        ' internally.
        Return logPtr

    End Function


#End Region

#Region "エラー"

    '*******************************************************************************
    '*  機能   : addErrList
    '*  処理内容　: エラーリストの追加
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/09/23
    '*  @update :
    '*******************************************************************************
    Public Sub addErrList(ByVal pCode As String,
                          ByVal pName As String,
                          ByVal pKName As String,
                          ByVal ParamArray pPrm() As String)

        '-------------------------------------
        '２．共通処理
        '-------------------------------------
        Try

            '-------------------------------------
            '２−１．エラーテーブルの生成
            '-------------------------------------
            If _dtErrMsg.Columns.Count = 0 Then

                ' Builds the six string columns on the first error. addErrListParent builds the
                ' same set, so either method may add the first row.
                _dtErrMsg.Columns.Add("ERR_NO")                     'エラーＮＯ
                _dtErrMsg.Columns.Add("ERR_CD")                     'エラーコード
                _dtErrMsg.Columns.Add("ERR_MESSAGE")                'エラーメッセージ
                _dtErrMsg.Columns.Add("ERR_CTL_PARENT_NM")          '親コントロール名
                _dtErrMsg.Columns.Add("ERR_CTL_NM")                 '(子)コントロール名
                _dtErrMsg.Columns.Add("ERR_CTL_KNM")                '（子）コントロールキー名

            End If

            '-------------------------------------
            '２−２．エラーテーブルにデータを追加
            '-------------------------------------
            Dim dr As DataRow = _dtErrMsg.NewRow

            ' ERR_NO counts from 1 in insertion order: with two rows already listed, the new row
            ' gets 3. Clear resets the count, so numbering restarts after clearErrList or backErr.
            dr("ERR_NO") = _dtErrMsg.Rows.Count + 1

            dr("ERR_CD") = pCode
            ' A ParamArray called with no extra arguments is an empty array, not Nothing. This
            ' first branch runs only when the caller passes Nothing explicitly.
            If pPrm Is Nothing Then
                dr("ERR_MESSAGE") = ctlMsg.getMessage(pCode)
            Else
                dr("ERR_MESSAGE") = ctlMsg.getMessage(pCode, pPrm)
            End If

            dr("ERR_CTL_PARENT_NM") = String.Empty
            dr("ERR_CTL_NM") = pName
            dr("ERR_CTL_KNM") = pKName

            ' The logged number is Rows.Count + 1 taken before Add, so it matches ERR_NO. The log
            ' call runs before the row is added, so if logging throws, the error is not listed.
            Me.log(clsSysMst.logLevel.DBG, _
                   System.Reflection.MethodBase.GetCurrentMethod.Name, _
                   _dtErrMsg.Rows.Count + 1 & "," & pCode & "," & dr("ERR_MESSAGE").ToString & "," & pName & "," & pKName)

            _dtErrMsg.Rows.Add(dr)

        Catch ex As Exception

            Throw

        End Try

    End Sub
    '*******************************************************************************
    '*  機能   : addErrListParent
    '*  処理内容　: エラーリストの追加
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2012/02/19
    '*  @update :
    '*******************************************************************************
    Public Sub addErrListParent(ByVal pCode As String,
                                ByVal pParentName As String,
                                ByVal pName As String,
                                ByVal pKName As String,
                                ByVal ParamArray pPrm() As String)

        '-------------------------------------
        '２．共通処理
        '-------------------------------------
        Try

            '-------------------------------------
            '２−１．エラーテーブルの生成
            '-------------------------------------
            If _dtErrMsg.Columns.Count = 0 Then

                _dtErrMsg.Columns.Add("ERR_NO")                     'エラーＮＯ
                _dtErrMsg.Columns.Add("ERR_CD")                     'エラーコード
                _dtErrMsg.Columns.Add("ERR_MESSAGE")                'エラーメッセージ
                _dtErrMsg.Columns.Add("ERR_CTL_PARENT_NM")          '親コントロール名
                _dtErrMsg.Columns.Add("ERR_CTL_NM")                 '(子)コントロール名
                _dtErrMsg.Columns.Add("ERR_CTL_KNM")                '（子）コントロールキー名

            End If

            '-------------------------------------
            '２−２．エラーテーブルにデータを追加
            '-------------------------------------
            Dim dr As DataRow = _dtErrMsg.NewRow

            dr("ERR_NO") = _dtErrMsg.Rows.Count + 1

            dr("ERR_CD") = pCode
            If pPrm Is Nothing Then
                dr("ERR_MESSAGE") = ctlMsg.getMessage(pCode)
            Else
                dr("ERR_MESSAGE") = ctlMsg.getMessage(pCode, pPrm)
            End If

            ' This parent name is the only difference from addErrList, which stores an empty
            ' string here. Keep the two methods' columns in step when changing them.
            dr("ERR_CTL_PARENT_NM") = pParentName
            dr("ERR_CTL_NM") = pName
            dr("ERR_CTL_KNM") = pKName

            Me.log(clsSysMst.logLevel.DBG, _
                   System.Reflection.MethodBase.GetCurrentMethod.Name, _
                   _dtErrMsg.Rows.Count + 1 & "," & pCode & "," & dr("ERR_MESSAGE").ToString & "," & pName & "," & pKName)

            _dtErrMsg.Rows.Add(dr)

        Catch ex As Exception

            Throw

        End Try

    End Sub

    '*******************************************************************************
    '*  機能   : backErr
    '*  処理内容　: 呼び出し先の処理（子画面）　⇒　呼ばれ先への処理（親画面）
    '*
    '*  備考   :
    '*  @param  : pErrFormName  エラー元のフォーム名
    '*            pCtlName      対象コントロール名
    '*            pPara         引き渡しデータ
    '*  @return : なし
    '*  @create : 2011/07/11
    '*  @update :
    '*******************************************************************************
    Public Sub backErr(ByVal pErrFormName As String, ByVal pCtlName As String, ByVal pPara As String)

        ' Counterpart of nextErrForm. It releases the lock, re-enables the form and puts the focus
        ' on the named control, then empties the error list. Finally it reports CANSEL to rcvData,
        ' with the error form's name as key and pPara as value.
        Try
            'フォーム展開申請ロック解除
            nxtFormFlg = True
            'フォームのEnabledをTrue
            Me.Enabled = True
            takeKeys(Me)

            If Not String.IsNullOrEmpty(pCtlName) Then

                ' Controls.Find searches all nested controls and may return several matches; only
                ' the first is used. An unknown or empty name leaves the focus to takeKeys.
                Dim ctrList() As Control = Me.Controls.Find(pCtlName, True)

                If ctrList.Length > 0 Then
                    Call clsMisc.setParentTabSel(ctrList(0))
                    ' A control that cannot take the focus (disabled) is not selected: the form keeps its own focus, as
                    ' on Windows, where Mono would make it the ActiveControl with no control holding the keys.
                    If ctrList(0).CanSelect Then
                        ctrList(0).Focus()
                        ctrList(0).Select()
                    End If

                    ' Select Case True runs only the first matching branch. The text of a TextBox,
                    ' BT_Number or BT_Mask is selected so that typing replaces it.
                    Select Case True
                        Case TypeOf ctrList(0) Is TextBox
                            CType(ctrList(0), TextBox).SelectAll()
                        Case TypeOf ctrList(0) Is BT_Number
                            CType(ctrList(0), BT_Number).SelectAll()
                        Case TypeOf ctrList(0) Is BT_Mask
                            CType(ctrList(0), BT_Mask).SelectAll()
                    End Select
                End If
            End If

            ' The list is emptied before rcvData runs, so rcvData starts with no errors and may
            ' add fresh ones.
            _dtErrMsg.Clear()
            rcvData(Enum_FormReturn.CANSEL, New DictionaryEntry(pErrFormName, pPara))

        Catch ex As Exception

            Throw

        End Try

    End Sub
    Public Sub backErr(ByVal pErrFormName As String, ByVal pCtlParentName As String, ByVal pCtlName As String, ByVal pPara As String)

        Try
            'フォーム展開申請ロック解除
            nxtFormFlg = True
            'フォームのEnabledをTrue
            Me.Enabled = True
            takeKeys(Me)

            If Not String.IsNullOrEmpty(pCtlName) Then

                ' Looks up the parent first and searches for the control only inside it, which
                ' tells apart same-named controls in different containers. If the parent is not
                ' found, no control is focused.
                Dim ctrList() As Control = Me.Controls.Find(pCtlParentName, True)

                If ctrList.Length > 0 Then
                    Dim ctrList2() As Control = ctrList(0).Controls.Find(pCtlName, True)
                    If ctrList2.Length > 0 Then
                        Call clsMisc.setParentTabSel(ctrList2(0))
                        ' As above: a control that cannot take the focus is not selected.
                        If ctrList2(0).CanSelect Then
                            ctrList2(0).Focus()
                            ctrList2(0).Select()
                        End If

                        Select Case True
                            Case TypeOf ctrList2(0) Is TextBox
                                CType(ctrList2(0), TextBox).SelectAll()
                            Case TypeOf ctrList2(0) Is BT_Number
                                CType(ctrList2(0), BT_Number).SelectAll()
                            Case TypeOf ctrList2(0) Is BT_Mask
                                CType(ctrList2(0), BT_Mask).SelectAll()
                        End Select
                    End If
                End If
            End If

            _dtErrMsg.Clear()
            rcvData(Enum_FormReturn.CANSEL, New DictionaryEntry(pErrFormName, pPara))

        Catch ex As Exception

            Throw

        End Try

    End Sub


    '*******************************************************************************
    '*  機能   : nextErrForm
    '*  処理内容　: エラーフォームを次のフォームとして呼び出す
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2011/07/11
    '*  @update :
    '*******************************************************************************
    Public Sub nextErrForm()

        Try
            ' The error screen is built from _dtErrMsg and opened through nextForm, so it receives
            ' this form's log delegate, names and period, and takes the lock.
            Dim ctlError As New XCM020F010(_dtErrMsg)
            Call nextForm(ctlError)

            ' The form is disabled here whatever nextForm returned; backErr is what re-enables it.
            Me.Enabled = False

        Catch ex As Exception

            Throw

        End Try

    End Sub
    Public Sub nextErrForm(ByVal pPara As String)

        Try
            ' Same as the parameterless overload, with pPara also passed to the error screen's
            ' constructor.
            Dim ctlError As New XCM020F010(_dtErrMsg, pPara)
            Call nextForm(ctlError)

            Me.Enabled = False

        Catch ex As Exception

            Throw

        End Try

    End Sub
    '*******************************************************************************
    '*  機能   : getErrCount
    '*  処理内容　: エラー件数を返す
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : Integer - エラー件数
    '*  @create : 2011/07/11
    '*  @update :
    '*******************************************************************************
    Public Function getErrCount() As Integer

        Try
            ' Returns 0 before the first addErrList as well, since the empty table has no rows.
            Return _dtErrMsg.Rows.Count
        Catch ex As Exception

            Throw

        End Try

    End Function

    '   エラーリストのクリア（列は残し、行だけ消す）
    Public Sub clearErrList()
        _dtErrMsg.Clear()
    End Sub
    '*******************************************************************************
    '*  機能   : ErrorProc
    '*  処理内容　: 例外が発生した場合の共通処理
    '*
    '*  備考   :
    '*  @param  : pEx as Exception
    '*            pPutMsg as bool - メッセージを出力するか
    '*  @return :
    '*  @create : 2010/08/xx
    '*  @update :
    '*******************************************************************************
    Public Sub ErrorProc(ByVal pEx As Exception, Optional ByVal pPutMsg As Boolean = True)

        '--------------------------------------------------
        '１．変数宣言
        '--------------------------------------------------
        Dim ErrMsg As String = Nothing
        ' ErrorProc never throws: everything below runs in a Try whose Catch does nothing. A
        ' failure while logging or showing the message, for example after FormClosed has dropped
        ' ctlMsg, passes silently.
        Dim tmpErrMsg As String = Nothing
        Dim MsgErrMsg As String = Nothing
        Dim LogFncID As String = Nothing
        Dim putStmNo As String = Nothing
        Dim errCD As String = Nothing
        ' errFlg False means the message is shown without the exception text. Only the two SQL
        ' numbers below clear it.
        Dim errFlg As Boolean = True

        '--------------------------------------------------
        '２．共通処理
        '--------------------------------------------------
        Try

            '例外がSQL例外の場合
            If TypeOf (pEx) Is SqlException Then

                Dim err As SqlException = DirectCast(pEx, SqlException)

                'DBエラー
                If (err.InnerException IsNot Nothing) Then
                    ' The log text holds the whole exception text (type, message and stack), plus
                    ' the inner message after a blank line when there is one.
                    ErrMsg = err.ToString + vbCrLf + vbCrLf + err.InnerException.Message
                Else
                    ErrMsg = err.ToString
                End If

                LogFncID = "SqlException"
                ' 1222 maps to S0002 and 2627 to E0008, both shown without detail; any other
                ' number maps to S0001 with the exception message. Example: an insert failing with
                ' number 2627 ends in showMsg("E0008") with no parameters.
                Select Case err.Number
                    Case 1222               '排他
                        putStmNo = "S0002"
                        errFlg = False
                    Case 2627               'キー重複
                        putStmNo = "E0008"
                        errFlg = False          'メッセージはバリデーションエラーと同じであり
                    Case Else               'その他
                        putStmNo = "S0001"
                End Select
                err = Nothing

            ElseIf TypeOf (pEx) Is COMException Then

                'COMエラー
                LogFncID = "COMException"
                putStmNo = "S0023"
                ErrMsg = pEx.ToString
                MsgErrMsg = pEx.ToString

                ' COM failures are sorted by searching the exception text. Text containing Excel
                ' gets the label Excel出力, and if it also mentions PrintOut( a fixed cancellation
                ' message replaces the exception text. Any other COM failure is labelled Access処理.
                If pEx.ToString.IndexOf("Excel") > -1 Then

                    'エクセルが印刷をキャンセルした場合の処理
                    If pEx.ToString.IndexOf("PrintOut(") > -1 Then
                        MsgErrMsg = "印刷がキャンセルされました。"
                    End If
                    errCD = "Excel出力"

                Else
                    ' When the text contains both OpenForm and the cancelled-action phrase,
                    ' pPutMsg is forced False: the exception is logged but no message is shown.
                    If pEx.ToString.IndexOf("OpenForm") > -1 AndAlso
                       pEx.ToString.IndexOf("アクションの実行はキャンセル") > -1 Then
                        pPutMsg = False
                    End If
                    errCD = "Access処理"
                End If


            Else

                'その他例外
                ErrMsg = pEx.ToString
                LogFncID = "Exception"
                putStmNo = "S0007"
            End If

            'ログ出力
            Try
                ' Logged in pieces: each piece is clsMisc.fMidB(ErrMsg, 0, 1024), and the same
                ' number of characters is then cut from the front until ErrMsg is empty. A logging
                ' failure is swallowed, so the message below is still shown.
                Do While ErrMsg.Length > 0
                    tmpErrMsg = clsMisc.fMidB(ErrMsg, 0, 1024)
                    log(clsSysMst.logLevel.ERR, _
                        LogFncID, _
                        tmpErrMsg)
                    ErrMsg = ErrMsg.Substring(tmpErrMsg.Length)
                Loop

            Catch ex As Exception

                '何もしない
            End Try

            'メッセージ出力
            If pPutMsg Then
                ' COM errors pass the label and the message text as two parameters. Other errors
                ' pass the exception message, followed by the inner message after a blank line
                ' when there is one.
                If TypeOf (pEx) Is COMException Then
                    If errFlg Then
                        showMsg(putStmNo, errCD, MsgErrMsg)
                    Else
                        showMsg(putStmNo, errCD, Nothing)
                    End If
                Else
                    If errFlg Then
                        If Not pEx.InnerException Is Nothing Then
                            showMsg(putStmNo, pEx.Message + vbCrLf + vbCrLf + pEx.InnerException.Message)
                        Else
                            showMsg(putStmNo, pEx.Message)
                        End If
                    Else
                        showMsg(putStmNo)                'メッセージ出力
                    End If
                End If
            End If

        Catch ex As Exception
            'エラー処理中にエラーが発生した場合は何もしない。
        End Try

    End Sub


#End Region

#Region "ファンクションキー処理"

    '*******************************************************************************
    '*  機能   : ProcessCmdKey
    '*  処理内容　:　コマンドキー（ファンクションキー、矢印キーなど）の処理をすり替える
    '*
    '*  備考   :　（基本的に）オーバーライドキーがFalseの場合は基盤処理なので実行されない
    '*  @param  : msg         - メッセージ
    '*            KeyData     - キー
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                               ByVal KeyData As System.Windows.Forms.Keys) As Boolean

        '------------------------------
        '2.キーイベント処理
        '------------------------------
        log(clsSysMst.logLevel.DBG, "ProcessCmdKey", "コマンドキー処理 Start")
        ' Every command key first writes a debug line outside this Try, so logPtr must already be
        ' set. From here on, an exception goes to ErrorProc and the key still reaches the base
        ' form.
        Try

            'Report表示中はキーが効かないようにする
            If Not ReportPreviewFlg Then

                ' Select Case KeyData matches the exact key plus modifiers. Ctrl+F1 or
                ' Ctrl+Shift+F5 match no case and fall through to the base.
                If msg.Msg = WM_KEYDOWN OrElse msg.Msg = WM_SYSKEYDOWN Then

                    'KeyDataから、キーの種類とSHIFT、CTRL、ALT（PrtScは対象外）キーの状態を得る
                    Dim rtn As Keys = KeyData And Keys.KeyCode

                    ' A matched case returns its handler's result directly and skips
                    ' MyBase.ProcessCmdKey. The Overridable handlers return False unless
                    ' overridden, which tells the form the key was not processed as a command.
                    Select Case KeyData

                        ' On a BT_MultiComboBox that allows staff selection and input, F1 opens
                        ' the staff form. On a BT_Date, the empty branch lets F1 fall through to
                        ' the base, so the date control handles it. Elsewhere F1KeyProc runs.
                        Case Keys.F1        '参照

                            'MultiComboboxでスタッフ選択可能な場合は状態を切り替える
                            If (TypeOf Me.ActiveControl Is BT_MultiComboBox) AndAlso
                               DirectCast(Me.ActiveControl, BT_MultiComboBox).StaffCombo AndAlso
                               DirectCast(Me.ActiveControl, BT_MultiComboBox).CanInput Then
                                Return StaffFormProc()
                                'B_Dateのとき、F1はカレンダーのため
                            ElseIf TypeOf Me.ActiveControl Is BT_Date Then
                            Else
                                Return F1KeyProc()
                            End If

                        Case Keys.F2

                            Return F2KeyProc()

                        Case Keys.F3

                            Return F3KeyProc()

                        ' Alt+F4 only switches off automatic validation and then falls through to
                        ' the base, which closes the form. Because ValidateChildren skips
                        ' validation when called from the close with AutoValidate Disable, a
                        ' screen with invalid input can still be closed.
                        Case Keys.F4 Or Keys.Alt

                            AutoValidate = Windows.Forms.AutoValidate.Disable

                        Case Keys.F4

                            Return F4KeyProc()

                        Case Keys.F5

                            Return F5KeyProc()

                        Case Keys.F6

                            Return F6KeyProc()

                        Case Keys.F7

                            Return F7KeyProc()

                        Case Keys.F8

                            Return F8KeyProc()

                        Case Keys.F9

                            Return F9KeyProc()

                        Case Keys.F10

                            Return F10KeyProc()

                        Case Keys.F11

                            Return F11KeyProc()

                        Case Keys.F12

                            Return F12KeyProc()

                        Case Keys.F1 Or Keys.Shift

                            Return ShiftF1KeyProc()

                        Case Keys.F2 Or Keys.Shift

                            Return ShiftF2KeyProc()

                        Case Keys.F3 Or Keys.Shift

                            Return ShiftF3KeyProc()

                        Case Keys.F4 Or Keys.Shift

                            Return ShiftF4KeyProc()

                        Case Keys.F5 Or Keys.Shift

                            Return ShiftF5KeyProc()

                        Case Keys.F6 Or Keys.Shift

                            Return ShiftF6KeyProc()

                        Case Keys.F7 Or Keys.Shift

                            Return ShiftF7KeyProc()

                        Case Keys.F8 Or Keys.Shift

                            Return ShiftF8KeyProc()

                        Case Keys.F9 Or Keys.Shift

                            Return ShiftF9KeyProc()

                        Case Keys.F10 Or Keys.Shift

                            Return ShiftF10KeyProc()

                        Case Keys.F11 Or Keys.Shift

                            Return ShiftF11KeyProc()

                        Case Keys.F12 Or Keys.Shift

                            Return ShiftF12KeyProc()

                        ' Tab and Shift+Tab go through TabProc and ShiftTabProc, which change
                        ' movement only inside tab pages and otherwise hand the key back to the
                        ' base.
                        Case Keys.Tab           'タブキー

                            Return TabProc(msg, KeyData)

                        Case Keys.Tab Or Keys.Shift                     'シフト＋タブキー

                            Return ShiftTabProc(msg, KeyData)

                        ' Select Case on dg, which is True, picks the first Case whose type test
                        ' is True. On a grid or BT_MultiComboBox, Enter always moves on and
                        ' reports handled. On a Button or BT_Button it returns False, so the
                        ' button receives Enter itself. Elsewhere EnterProc's result is returned.
                        Case Keys.Enter

                            '特定のコントロール上でのエンターはデフォルトの動作をさせます
                            Dim dg As Boolean = True
                            Select Case dg
                                Case TypeOf Me.ActiveControl Is DataGridView, _
                                     TypeOf Me.ActiveControl Is BT_MultiComboBox
                                    EnterProc()
                                    Return True

                                Case TypeOf Me.ActiveControl Is Button
                                    Return False

                                Case TypeOf Me.ActiveControl Is BT_Button
                                    Return False

                            End Select
                            Return EnterProc()

                        ' Shift+Enter follows the same rules, moving backwards through
                        ' ShiftEnterProc.
                        Case Keys.Shift Or Keys.Enter

                            '特定のコントロール上でのシフト＋エンターはデフォルトの動作をさせます
                            Dim dg As Boolean = True
                            Select Case dg
                                Case TypeOf Me.ActiveControl Is DataGridView, _
                                     TypeOf Me.ActiveControl Is BT_MultiComboBox
                                    ShiftEnterProc()
                                    Return True

                                Case TypeOf Me.ActiveControl Is Button
                                    Return False

                                Case TypeOf Me.ActiveControl Is BT_Button
                                    Return False

                            End Select
                            Return ShiftEnterProc()

                        ' EndKeyProc returns False unless a derived screen overrides it.
                        Case Keys.End

                            Return EndKeyProc()

                    End Select

                End If

            End If

        Catch ex As Exception
            ErrorProc(ex)
        End Try

        '処理for柔軟性　＊基本はMyBase（FormClass）を呼ぶ(Fromの場合）
        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function

    '*******************************************************************************
    '*  機能   : StaffFormProc
    '*  処理内容　:　スタッフフォームを表示する
    '*
    '*  備考   : 継承先で実装
    '*  @return : 無
    '*  @create : 2013/01/24
    '*  @update :
    '*******************************************************************************
    Public Overridable Function StaffFormProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F1KeyProc
    '*  処理内容　:　(基本は)参照表示を表示する
    '*
    '*  備考   :　参照が呼ばれるコントロール上が前提になる
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2012/08/04
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F1KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F2KeyProc
    '*  処理内容　:　キャンセル処理を行う
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F2KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F3KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F3KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F4KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし 
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F4KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F5KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F5KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F6KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F6KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F7KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F7KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F8KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F8KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F9KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F9KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F10KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F10KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F11KeyProc
    '*  処理内容　:　処理を終了し、前の画面に戻る
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F11KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : F12KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function F12KeyProc() As Boolean


    End Function

    '*******************************************************************************
    '*  機能   : ShiftF1KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF1KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF2KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF2KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF3KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF3KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF4KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF4KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF5KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF5KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF6KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF6KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF7KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF7KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF8KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF8KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF9KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF9KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF10KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF10KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF11KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF11KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : ShiftF12KeyProc
    '*  処理内容　: なし
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftF12KeyProc() As Boolean

    End Function

    '*******************************************************************************
    '*  機能   : EnterProc
    '*  処理内容　:　次のコントロールへフォーカスを移動する
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update :
    '*******************************************************************************
    Public Overridable Function EnterProc() As Boolean

        '------------------------------
        '2.カーソル移動
        '------------------------------
        Dim ctlcur As Control = Me.ActiveControl
        ' In a grid cell's editing box the edit ends first: under Mono the box, torn down while the focus moves, left it nowhere.
        If TypeOf ctlcur Is IDataGridViewEditingControl Then CType(ctlcur, IDataGridViewEditingControl).EditingControlDataGridView.EndEdit()
        ' An active control is required: with none, ctlcur.Parent throws, and ProcessCmdKey's
        ' Catch reports it through ErrorProc.
        Dim ctlparent As Control = ctlcur.Parent

        ' Climbs the parent chain looking for a TabPage directly inside a TabControl. If one is
        ' found, that page is selected and the next control is searched only inside that
        ' TabControl, wrapping at its end, so Enter stays within the tab control. If none is
        ' found, the next control in the whole form gets the focus, wrapping after the last one.
        Do Until ctlparent Is Nothing
            '親コントロールがタブコントロールか
            Select Case True

                Case TypeOf ctlparent Is TabControl AndAlso TypeOf ctlcur Is TabPage

                    With CType(ctlparent, TabControl)
                        .SelectTab(ctlcur)
                        .SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End With

                    Return True

                Case Else
                    ctlcur = ctlparent
                    ctlparent = ctlcur.Parent
            End Select
        Loop

        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Return True

    End Function

    '*******************************************************************************
    '*  機能   : ShiftEnterProc
    '*  処理内容　:　前のコントロールへフォーカスを移動する
    '*
    '*  備考   : ●子処理で前の項目反応を行う場合は子でオーバーライドを行う
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/17
    '*  @update : 2010/12/07
    '*******************************************************************************
    Public Overridable Function ShiftEnterProc() As Boolean

        '------------------------------
        '2.カーソル移動
        '------------------------------
        Dim ctlcur As Control = Me.ActiveControl
        ' Mirror of EnterProc that moves backwards. It does not end a grid cell's edit before
        ' moving.
        Dim ctlparent As Control = ctlcur.Parent

        Do Until ctlparent Is Nothing
            '親コントロールがタブコントロールか
            Select Case True

                Case TypeOf ctlparent Is TabControl AndAlso TypeOf ctlcur Is TabPage

                    With CType(ctlparent, TabControl)
                        .SelectTab(ctlcur)
                        .SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End With


                    Return True

                Case Else
                    ctlcur = ctlparent
                    ctlparent = ctlcur.Parent
            End Select
        Loop

        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Return True

    End Function

    '*******************************************************************************
    '*  機能   : TabProc
    '*  処理内容　: タブプロシージャ
    '*
    '*  備考   :　タブコントロールがカレントコントロールの時にだけ特殊処理する
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2015/05/27
    '*  @update :
    '*******************************************************************************
    Public Overridable Function TabProc(ByRef msg As Message, ByVal KeyData As Keys) As Boolean

        '------------------------------
        '1.移動先検出
        '------------------------------
        Dim ctlcur As Control = Me.ActiveControl
        ' Uses the same tab-page search as EnterProc. Outside any tab page, the key goes to the
        ' base ProcessCmdKey with the msg and KeyData received from ProcessCmdKey, giving the
        ' form's normal Tab handling.
        Dim ctlparent As Control = ctlcur.Parent

        Do Until ctlparent Is Nothing
            '親コントロールがタブコントロールか
            Select Case True

                Case TypeOf ctlparent Is TabControl AndAlso TypeOf ctlcur Is TabPage

                    With CType(ctlparent, TabControl)
                        .SelectTab(ctlcur)
                        .SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End With

                    Return True

                Case Else
                    ctlcur = ctlparent
                    ctlparent = ctlcur.Parent
            End Select
        Loop


        '構造が存在しない場合は無視
        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function

    '*******************************************************************************
    '*  機能   : ShiftTabProc
    '*  処理内容　: シフトタブ
    '*
    '*  備考   : タブコントロールがカレントコントロールの時にだけ特殊処理する
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2015/05/27
    '*  @update :
    '*******************************************************************************
    Public Overridable Function ShiftTabProc(ByRef msg As Message, ByVal KeyData As Keys) As Boolean

        '------------------------------
        '1.移動先検出
        '------------------------------
        Dim ctlcur As Control = Me.ActiveControl
        ' Backward counterpart of TabProc, used for Shift+Tab.
        Dim ctlparent As Control = ctlcur.Parent

        Do Until ctlparent Is Nothing
            '親コントロールがタブコントロールか
            Select Case True

                Case TypeOf ctlparent Is TabControl AndAlso TypeOf ctlcur Is TabPage

                    With CType(ctlparent, TabControl)
                        .SelectTab(ctlcur)
                        .SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End With

                    Return True

                Case Else
                    ctlcur = ctlparent
                    ctlparent = ctlcur.Parent
            End Select
        Loop

        '構造が存在しない場合は無視
        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function


    '*******************************************************************************
    '*  機能   : EndKeyProc
    '*  処理内容　: Endキー処理
    '*
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2011/01/25
    '*  @update :
    '*******************************************************************************
    Public Overridable Function EndKeyProc() As Boolean
    End Function

#End Region

#Region "開始・終了制御"

    '*******************************************************************************
    '*  機能   : setStartStatus
    '*  処理内容　: 開始状況をセットする
    '*
    '*  備考   :
    '*  @param  : pChk       - ダブル起動チェック
    '*  @return : True:OK  False:Error
    '*  @create : 2013/06/13
    '*  @update :
    '*******************************************************************************
    Public Function setStartStatus(ByVal pChk As Boolean) As Boolean

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing
        Dim arrStart As ArrayList
        Dim d As datQUAVOTEC_STARTSTATUS = Nothing       'データ

        ' Checks the running-screens list and, if nothing conflicts, records this screen as
        ' started on this host, all on one db connection. Each refusal rolls back an open
        ' transaction, shows a message and returns False; success commits. For each running entry
        ' the rules are applied in order: system function, shared period, master pair,
        ' system-only, same-host CST_TOKE_CD pair and, with pChk, same screen on this host.
        Try

            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS
            ' インスタンス生成
            d = New datQUAVOTEC_STARTSTATUS

            Dim dtFunction As DataTable = Nothing
            Dim dtFunctionLst As DataTable = Nothing

            dtFunction = New DataTable
            dtFunctionLst = New DataTable

            '------------------------------
            '1.画面起動情報テーブルの利用チェック
            '------------------------------

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    '画面起動・終了管理
                    Call c.selStartStatusMng(db)

                    ' 開始状況取得
                    arrStart = c.selStartStatus(db)

                    ' An empty or missing list skips every check and goes straight to registering
                    ' this screen.
                    If Not arrStart Is Nothing AndAlso arrStart.Count > 0 Then

                        For Each item As datQUAVOTEC_STARTSTATUS In arrStart

                            '機能データ（システムのみで実行するもの）で起動している場合はエラー
                            For Each key As String In CST_SYSFNC_CD
                                If item.FNC_CD = key Then

                                    ' statTran tells whether db holds an open transaction. Each
                                    ' refusal rolls it back before showing E0018 with the running
                                    ' entry's function name and host.
                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                    Return False

                                End If
                            Next

                            '同じ期間で起動してるものがある場合はエラー
                            Using db2 As New clsDB(clsSysMst.ctlConfigData, False)
                                ' The function master is read on a second connection, db2,
                                ' separate from db. The period rule applies only when the running
                                ' function has a non-empty PRD_NO_TRUE and this screen's own code
                                ' is also in the master.
                                dtFunction = getFunction(db2, item.FNC_CD)
                                If dtFunction.Rows.Count > 0 Then
                                    Dim rowFunction As DataRow = dtFunction.Rows(0)
                                    If Not String.IsNullOrEmpty(rowFunction("PRD_NO_TRUE").ToString) Then
                                        dtFunctionLst = getFunction(db2, Me.Name)
                                        If dtFunctionLst.Rows.Count > 0 Then
                                            Dim rowFunctionLst As DataRow = dtFunctionLst.Rows(0)
                                            If dtFunction.Rows.Count > 0 And dtFunctionLst.Rows.Count > 0 Then
                                                If rowFunction("PRD_NO_TRUE").ToString = rowFunctionLst("PRD_NO_TRUE").ToString Then
                                                    ' A matching period alone does not block; one side
                                                    ' must also be RALMEVO010F010 or RALMEVO030F010. Example:
                                                    ' both functions have PRD_NO_TRUE 3 and the open
                                                    ' screen is RALMEVO030F010, so the start is refused. Two
                                                    ' other screens that both have PRD_NO_TRUE 3 may run
                                                    ' together.
                                                    If item.FNC_CD = "RALMEVO010F010" Or item.FNC_CD = "RALMEVO030F010" Or Me.Name = "RALMEVO010F010" Or Me.Name = "RALMEVO030F010" Then
                                                        If db.statTran Then
                                                            db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                                        End If
                                                        Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                                        ' Returning inside the Using blocks still disposes
                                                        ' db2 and db, and Finally still runs.
                                                        Return False
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End Using

                            'マスタ系の画面同士が起動している場合はエラー
                            If Array.IndexOf(CST_MAST_CD, Me.Name) > -1 Then
                                If Array.IndexOf(CST_MAST_CD, item.FNC_CD) > -1 Then

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                    Return False

                                End If
                            End If

                            If Me.Name = item.FNC_CD AndAlso _
                                Array.IndexOf(CST_SYSONLY_CD, Me.Name) > -1 Then

                                If db.statTran Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                End If
                                Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                Return False
                            End If

                            ' The running entry must be on this host (clsConst.CST_HOST_NM); the
                            ' same pair of screens on different hosts may run together.
                            If Array.IndexOf(CST_TOKE_CD, Me.Name) > -1 Then
                                If item.HOST_NM = clsConst.CST_HOST_NM AndAlso Array.IndexOf(CST_TOKE_CD, item.FNC_CD) > -1 Then
                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                    Return False
                                End If
                            End If

                            ' 再起動チェック
                            If pChk Then

                                ' With pChk True, this screen already registered on this host is
                                ' refused with E0012; with pChk False, that entry passes this
                                ' check.
                                If item.HOST_NM = clsConst.CST_HOST_NM AndAlso item.FNC_CD = Me.Name Then

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    Call Me.showMsg("E0012", CST_START, Nothing)
                                    Return False

                                End If

                            End If

                        Next item

                    End If

                    ' 開始状況登録データ設定
                    d.HOST_NM = clsConst.CST_HOST_NM                    ' ホスト名
                    ' The new row holds host, start time, this screen's Name and Text, the period
                    ' from setParam or setNextParam, no patient and the login ID. delStartStatus
                    ' later removes it by host and Name.
                    d.START_DT = DateTime.Now                           ' 年月日
                    d.FNC_CD = Me.Name                                  ' 機能コード
                    d.FNC_NM = Me.Text                                  ' 機能名
                    d.PRD_NO = _prdNo                                   ' 期間No
                    d.PRD_NM = _prdName                                 ' 期間名
                    d.PATIENT_NO = Nothing                              ' 患者番号
                    d.USER_CD = clsSysMst.getLoginId()                  ' ログインユーザーID

                    ' 開始状況登録
                    Call c.insStartStatus(db, d)

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.Commit)
                    End If

                Catch ex As Exception

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            arrStart = Nothing

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

            ' インスタンス解放
            If d IsNot Nothing Then

                d = Nothing

            End If

        End Try


        ' True only after the row has been inserted; every refusal returns False before any
        ' insert.
        Return True

    End Function

    ''' <summary>
    ''' 開始状況を更新する
    ''' </summary>
    ''' <returns>True:OK  False:Error</returns>
    ''' <remarks></remarks>
    ''' <history>2013/08/05 新規作成</history>
    Public Function setStartStatus() As Boolean

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing
        Dim arrStart As ArrayList
        Dim d As datQUAVOTEC_STARTSTATUS = Nothing       'データ

        ' Unlike the pChk overload, every running entry that gets past the system-function and
        ' period checks is then refused with E0018 and CST_NOTMENU. So this overload registers the
        ' screen only when the running-screens list is empty.
        Try

            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS
            ' インスタンス生成
            d = New datQUAVOTEC_STARTSTATUS

            Dim dtFunction As DataTable = Nothing
            Dim dtFunctionLst As DataTable = Nothing

            dtFunction = New DataTable
            dtFunctionLst = New DataTable

            '------------------------------
            '1.画面起動情報テーブルの利用チェック
            '------------------------------

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    '画面起動・終了管理
                    Call c.selStartStatusMng(db)

                    ' 開始状況取得
                    arrStart = c.selStartStatus(db)

                    If Not arrStart Is Nothing AndAlso arrStart.Count > 0 Then

                        For Each item As datQUAVOTEC_STARTSTATUS In arrStart

                            ' 機能データ（システムのみで実行するもの）で起動している場合はエラー
                            For Each key As String In CST_SYSFNC_CD
                                If item.FNC_CD = key Then

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                    Return False
                                End If

                                '同じ期間で起動してるものがある場合はエラー
                                Using db2 As New clsDB(clsSysMst.ctlConfigData, False)
                                    ' Unlike the pChk overload, here any shared non-empty
                                    ' PRD_NO_TRUE refuses the start, not only when RALMEVO010F010 or
                                    ' RALMEVO030F010 is involved. The check sits inside the key loop,
                                    ' so it runs once per CST_SYSFNC_CD entry.
                                    dtFunction = getFunction(db2, item.FNC_CD)
                                    If dtFunction.Rows.Count > 0 Then
                                        Dim rowFunction As DataRow = dtFunction.Rows(0)
                                        If Not String.IsNullOrEmpty(rowFunction("PRD_NO_TRUE").ToString) Then
                                            dtFunctionLst = getFunction(db2, Me.Name)
                                            If dtFunctionLst.Rows.Count > 0 Then
                                                Dim rowFunctionLst As DataRow = dtFunctionLst.Rows(0)
                                                If dtFunction.Rows.Count > 0 And dtFunctionLst.Rows.Count > 0 Then
                                                    If rowFunction("PRD_NO_TRUE").ToString = rowFunctionLst("PRD_NO_TRUE").ToString Then
                                                        If db.statTran Then
                                                            db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                                        End If
                                                        Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                                        Return False
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End Using
                            Next

                            ' 他の画面が起動している場合はエラー
                            If db.statTran Then
                                db.ctlTran(clsDB.Enum_TranMode.RollBack)
                            End If
                            Me.showMsg("E0018", CST_NOTMENU, item.HOST_NM)

                            Return False
                        Next

                    End If

                    ' 開始状況登録データ設定
                    d.HOST_NM = clsConst.CST_HOST_NM                    ' ホスト名
                    d.START_DT = DateTime.Now                           ' 年月日
                    d.FNC_CD = Me.Name                                  ' 機能コード
                    d.FNC_NM = Me.Text                                  ' 機能名
                    d.PRD_NO = _prdNo                                   ' 期間No
                    d.PRD_NM = _prdName                                 ' 期間名
                    d.PATIENT_NO = Nothing                              ' 患者番号
                    d.USER_CD = clsSysMst.getLoginId()                  ' ログインユーザーID

                    ' 開始状況登録
                    Call c.insStartStatus(db, d)

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.Commit)
                    End If

                Catch ex As Exception

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            arrStart = Nothing

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

            ' インスタンス解放
            If d IsNot Nothing Then

                d = Nothing

            End If

        End Try


        Return True

    End Function


    ''' <summary>
    ''' 開始状況を更新する
    ''' </summary>
    ''' <param name="pPno">患者更新時に使用(任意)</param>
    ''' <returns>True:OK  False:Error</returns>
    ''' <remarks></remarks>
    ''' <history>2013/07/26 新規作成</history>
    Public Function setStartStatus(ByVal pPno As String) As Boolean

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing
        Dim arrStart As ArrayList
        Dim d As datQUAVOTEC_STARTSTATUS = Nothing       'データ
        Dim dtFunction As DataTable = Nothing
        Dim dtFunctionLst As DataTable = Nothing

        dtFunction = New DataTable
        dtFunctionLst = New DataTable

        ' Registration tied to a patient. It applies the system-function check and, inside that
        ' loop, the period check, which refuses only with the two named screens. It then always
        ' refuses a second start of this screen on this host, and finally refuses any running
        ' entry holding the same patient. The new row stores pPno.
        Try

            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS
            ' インスタンス生成
            d = New datQUAVOTEC_STARTSTATUS

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    '画面起動・終了管理
                    Call c.selStartStatusMng(db)

                    ' 開始状況取得
                    arrStart = c.selStartStatus(db)

                    If Not arrStart Is Nothing AndAlso arrStart.Count > 0 Then

                        For Each item As datQUAVOTEC_STARTSTATUS In arrStart

                            ' 機能データ（システムのみで実行するもの）で起動している場合はエラー
                            For Each key As String In CST_SYSFNC_CD
                                If item.FNC_CD = key Then

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                    Return False
                                End If

                                '同じ期間で起動してるものがある場合はエラー
                                Using db2 As New clsDB(clsSysMst.ctlConfigData, False)
                                    ' As in the pChk overload, a shared period refuses only when
                                    ' one side is RALMEVO010F010 or RALMEVO030F010. Here the test sits
                                    ' inside the key loop and runs once per CST_SYSFNC_CD entry.
                                    dtFunction = getFunction(db2, item.FNC_CD)
                                    If dtFunction.Rows.Count > 0 Then
                                        Dim rowFunction As DataRow = dtFunction.Rows(0)
                                        If Not String.IsNullOrEmpty(rowFunction("PRD_NO_TRUE").ToString) Then
                                            dtFunctionLst = getFunction(db2, Me.Name)
                                            If dtFunctionLst.Rows.Count > 0 Then
                                                Dim rowFunctionLst As DataRow = dtFunctionLst.Rows(0)
                                                If dtFunction.Rows.Count > 0 And dtFunctionLst.Rows.Count > 0 Then
                                                    If rowFunction("PRD_NO_TRUE").ToString = rowFunctionLst("PRD_NO_TRUE").ToString Then
                                                        If item.FNC_CD = "RALMEVO010F010" Or item.FNC_CD = "RALMEVO030F010" Or Me.Name = "RALMEVO010F010" Or Me.Name = "RALMEVO030F010" Then
                                                            If db.statTran Then
                                                                db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                                            End If
                                                            Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)

                                                            Return False
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End Using
                            Next


                            If item.HOST_NM = clsConst.CST_HOST_NM AndAlso item.FNC_CD = Me.Name Then

                                If db.statTran Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                End If
                                Call Me.showMsg("E0012", CST_START, Nothing)
                                Return False

                            End If

                            ' 使用中の患者にて登録した画面だった場合はエラー
                            If item.PATIENT_NO = pPno Then

                                If db.statTran Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                End If
                                ' E0019 names the host holding the patient and the patient number.
                                ' A matching entry on any host and for any screen counts as busy.
                                Me.showMsg("E0019", item.HOST_NM, pPno)

                                Return False

                            End If

                        Next

                    End If

                    ' 開始状況登録データ設定
                    d.HOST_NM = clsConst.CST_HOST_NM                    ' ホスト名
                    d.START_DT = DateTime.Now                           ' 年月日
                    d.FNC_CD = Me.Name                                  ' 機能コード
                    d.FNC_NM = Me.Text                                  ' 機能名
                    d.PRD_NO = _prdNo                                   ' 期間No
                    d.PRD_NM = _prdName                                 ' 期間名
                    d.PATIENT_NO = pPno                                 ' 患者番号
                    d.USER_CD = clsSysMst.getLoginId()                  ' ログインユーザーID

                    ' 開始状況登録
                    Call c.insStartStatus(db, d)

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.Commit)
                    End If

                Catch ex As Exception

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

            ' インスタンス解放
            If d IsNot Nothing Then

                d = Nothing

            End If

        End Try


        Return True

    End Function


    ''' <summary>
    '''   開始状況 該当患者の有無をチェック
    ''' </summary>
    ''' <history>2013/07/26 新規作成</history>
    Public Function chkStartStatus(ByVal pArPno As Array) As Boolean

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing
        Dim arrStart As ArrayList

        ' A read-only check, with no transaction and no selStartStatusMng call. It returns True as
        ' soon as a running entry's PATIENT_NO is in pArPno, compared by Array.IndexOf with
        ' Object.Equals, and False otherwise. Example: pArPno {"001", "002"} and a running entry
        ' with "002" returns True.
        Try

            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' 開始状況取得
                    arrStart = c.selStartStatus(db)

                    If Not arrStart Is Nothing AndAlso arrStart.Count > 0 Then

                        For Each item As datQUAVOTEC_STARTSTATUS In arrStart

                            If Array.IndexOf(pArPno, item.PATIENT_NO) <> -1 Then Return True

                        Next item

                    End If

                Catch ex As Exception

                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

        End Try

        Return False

    End Function

    ''' <summary>
    '''   開始状況 リスト返し
    ''' </summary>
    ''' <history>新規作成</history>
    Public Function chkStartStatus(ByVal pArPno As Array, ByVal _ctlname As String, ByVal _procname As String) As ArrayList

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing
        Dim arProc As ArrayList = Nothing
        Dim arrStart As ArrayList

        ' Returns Nothing, not an empty list, when no running entry's patient is in pArPno.
        ' Otherwise it returns one patient number per matching entry, in list order, repeated when
        ' several screens hold the same patient. Each match also adds an E0003 row under _ctlname
        ' and _procname, so getErrCount and nextErrForm see it.
        Try

            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' 開始状況取得
                    arrStart = c.selStartStatus(db)

                    If Not arrStart Is Nothing AndAlso arrStart.Count > 0 Then

                        For Each item As datQUAVOTEC_STARTSTATUS In arrStart

                            If Array.IndexOf(pArPno, item.PATIENT_NO) <> -1 Then
                                ' The message parameters are the fixed phrase, the formatted
                                ' patient text and a trailing Nothing.
                                Me.addErrList("E0003", _ctlname, _procname, "更新中の", String.Format("患者番号={0}を処理", item.PATIENT_NO), Nothing)
                                If arProc Is Nothing Then
                                    arProc = New ArrayList
                                End If
                                arProc.Add(item.PATIENT_NO)
                            End If

                        Next item

                    End If

                Catch ex As Exception

                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

        End Try

        Return arProc

    End Function


    ''' <summary>
    '''   開始状況 他フォーム起動中かをチェック
    ''' </summary>
    ''' <history>2013/06/20 新規作成</history>
    Public Function chkStartStatusRegSys() As Boolean

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing
        Dim arrStart As ArrayList

        ' Returns True, with E0018 already shown, when any running entry's code is in
        ' CST_REGSYS_CD. Returns False when none is or the list is empty. Nothing is written to
        ' the database.
        Try

            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' 開始状況取得
                    arrStart = c.selStartStatus(db)

                    If Not arrStart Is Nothing AndAlso arrStart.Count > 0 Then

                        For Each item As datQUAVOTEC_STARTSTATUS In arrStart

                            If Not Array.IndexOf(CST_REGSYS_CD, item.FNC_CD) = -1 Then
                                Me.showMsg("E0018", item.FNC_NM, item.HOST_NM)
                                Return True
                            End If

                        Next item

                    End If

                Catch ex As Exception

                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

        End Try

        Return False

    End Function

    '*******************************************************************************
    '*  機能   : updStartStatus
    '*  処理内容　: 開始中状況の更新
    '*
    '*  備考   :
    '*  @param  : 
    '*  @return : 
    '*  @create : 2013/08/12
    '*  @update : 2013/01/11 チェック処理追加
    '*******************************************************************************
    Public Function updStartStatus(ByVal pPatientNo As String) As Boolean

        Dim arrStart As ArrayList
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing

        ' With pPatientNo Nothing, the patient check is skipped and the entry is updated straight
        ' away. Otherwise any running entry with the same patient, including one registered by
        ' this very screen, refuses with E0019 and returns False. Only after that does
        ' c.updStartStatus receive this screen's Name and the patient.
        Try

            'インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' 画面起動・終了管理の確認
                    Call c.selStartStatusMng(db)

                    If Not pPatientNo Is Nothing Then
                        ' 開始状況取得
                        arrStart = c.selStartStatus(db)

                        If Not arrStart Is Nothing AndAlso arrStart.Count > 0 Then

                            For Each item As datQUAVOTEC_STARTSTATUS In arrStart

                                ' 使用中の患者にて登録した画面だった場合はエラー
                                If item.PATIENT_NO = pPatientNo Then

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    End If
                                    'エラーメッセージ
                                    Me.showMsg("E0019", item.HOST_NM, pPatientNo)

                                    Return False

                                End If

                            Next item

                        End If
                    End If

                    '開始状況更新
                    Call c.updStartStatus(db, Name, pPatientNo)

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.Commit)
                    End If

                Catch ex As Exception

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            '各オブジェクトの破棄
            c = Nothing

        End Try

        Return True

    End Function

    '*******************************************************************************
    '*  機能   : delStartStatus
    '*  処理内容　: 開始中状況を削除する
    '*
    '*  備考   :
    '*  @param  : 
    '*  @return : 
    '*  @create : 2010/08/16
    '*  @update :
    '*******************************************************************************
    Public Sub delStartStatus()

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing

        ' Removes this screen's entry for this host, which ends the record begun by
        ' setStartStatus. Any exception rolls back an open transaction and propagates.
        Try


            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' 画面起動・終了管理
                    Call c.selStartStatusMng(db)

                    ' 開始状況削除
                    Call c.delStartStatus(db, clsConst.CST_HOST_NM, Me.Name)

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.Commit)
                    End If

                Catch ex As Exception

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

        End Try

    End Sub

    ''' <summary>
    '''   開始状況更新 （患者更新時）
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>新規作成</history>
    Public Sub delStartStatus(ByVal pPatientNo As String)

        ' 変数宣言
        Dim c As clsQUAVOTEC_STARTSTATUS = Nothing

        ' Same as delStartStatus(), but the patient number is also passed to
        ' clsQUAVOTEC_STARTSTATUS.delStartStatus.
        Try

            ' インスタンス生成
            c = New clsQUAVOTEC_STARTSTATUS

            ' DBオブジェクト生成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' 画面起動・終了管理
                    Call c.selStartStatusMng(db)

                    ' 開始状況削除
                    Call c.delStartStatus(db, clsConst.CST_HOST_NM, Me.Name, pPatientNo)

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.Commit)
                    End If

                Catch ex As Exception

                    If db.statTran Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If
                    Throw

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

            ' インスタンス解放
            If c IsNot Nothing Then

                c = Nothing

            End If

        End Try

    End Sub

#End Region

#Region "前回値保持"

    ''' <summary>
    ''' 前回値読込
    ''' </summary>
    ''' <param name="fields">対象項目</param>
    ''' <param name="ownerctl">オーナー画面ID(省略可)</param>
    ''' <remarks>前回値の対象項目に設定されている場合、
    ''' その項目のみコントロールタグの最終使用値を更新する。</remarks>
    ''' <history>2013/07/02 新規作成</history>
    Protected Overridable Sub LoadLastValue(ByVal fields() As String, Optional ByVal ownerctl As String = Nothing)

        ' Loads saved values for the named fields through clsQUAVOTEC_LASTVALUE, keyed by ownerctl
        ' or, when that is empty, this form's Name. IIf evaluates both branches and yields Object,
        ' so the key is passed as Object.
        log(clsSysMst.logLevel.DBG, "LoadLastValue", "前回値取得 Start")

        'インスタンス
        Dim ctl As clsQUAVOTEC_LASTVALUE

        Try

            ctl = New clsQUAVOTEC_LASTVALUE(Me)

            Call ctl.loadLastValue(fields, IIf(String.IsNullOrEmpty(ownerctl), Me.Name, ownerctl))

        Catch ex As Exception
            Throw
        Finally

            '各オブジェクトの破棄
            ctl = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 前回値読込
    ''' </summary>
    ''' <param name="SpecialItem">対象項目</param>
    ''' <param name="ownerctl">オーナー画面ID(省略可)</param>
    ''' <remarks>前回値の対象項目に設定されている場合、
    ''' その項目のみコントロールタグの最終使用値を更新する。</remarks>
    ''' <history>2014/01/06 新規作成</history>
    Protected Overridable Sub LoadLastValue(ByVal SpecialItem As ArrayList, Optional ByVal ownerctl As String = Nothing)

        ' ArrayList form of the load, with the same key rule.
        log(clsSysMst.logLevel.DBG, "LoadLastValue", "前回値取得　（特殊：病名、手術検索でしか使用しない） Start")

        'インスタンス
        Dim ctl As clsQUAVOTEC_LASTVALUE

        Try

            ctl = New clsQUAVOTEC_LASTVALUE(Me)

            Call ctl.loadLastValue(SpecialItem, IIf(String.IsNullOrEmpty(ownerctl), Me.Name, ownerctl))

        Catch ex As Exception
            Throw
        Finally

            '各オブジェクトの破棄
            ctl = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Same key rule, but the values come back as the Hashtable returned by getloadLastValue.
    ''' </summary>
    Protected Overridable Function getLoadLastValue(ByVal SpecialItems As ArrayList, Optional ByVal ownerctl As String = Nothing) As Hashtable

        log(clsSysMst.logLevel.DBG, "LoadLastValue", "前回値取得　（特殊：病名、手術検索でしか使用しない） Start")

        'インスタンス
        Dim ctl As clsQUAVOTEC_LASTVALUE

        Try

            ctl = New clsQUAVOTEC_LASTVALUE(Me)

            Return ctl.getloadLastValue(SpecialItems, IIf(String.IsNullOrEmpty(ownerctl), Me.Name, ownerctl))

        Catch ex As Exception
            Throw
        Finally

            '各オブジェクトの破棄
            ctl = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 前回値保存
    ''' </summary>
    ''' <param name="fields">対象項目</param>
    ''' <param name="ownerctl">オーナー画面ID(省略可)</param>
    ''' <remarks>前回値の対象項目に設定されている場合、
    ''' その項目のみテーブルの最終使用値を更新する。</remarks>
    ''' <history>2013/07/02 新規作成</history>
    Protected Overridable Sub SaveLastValue(ByVal fields() As String, Optional ByVal ownerctl As String = Nothing)

        ' Saves through clsQUAVOTEC_LASTVALUE under the same key rule, so a save and a later load
        ' must use the same ownerctl to match.
        log(clsSysMst.logLevel.DBG, "SaveLastValue", "前回値保存 Start")

        'インスタンス
        Dim ctl As clsQUAVOTEC_LASTVALUE

        Try

            ctl = New clsQUAVOTEC_LASTVALUE(Me)

            Call ctl.saveLastValue(fields, IIf(String.IsNullOrEmpty(ownerctl), Me.Name, ownerctl))

        Catch ex As Exception
            Throw
        Finally

            '各オブジェクトの破棄
            ctl = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 前回値保存
    ''' </summary>
    ''' <param name="SpecialItems">対象項目</param>
    ''' <param name="ownerctl">オーナー画面ID(省略可)</param>
    ''' <remarks>前回値の対象項目に設定されている場合、
    ''' その項目のみテーブルの最終使用値を更新する。</remarks>
    ''' <history>2014/01/06 新規作成</history>
    Protected Overridable Sub SaveLastValue(ByVal SpecialItems As ArrayList, Optional ByVal ownerctl As String = Nothing, Optional ByVal valueflg As Boolean = False)

        ' valueflg is passed on unchanged to saveLastValue.
        log(clsSysMst.logLevel.DBG, "SaveLastValue", "前回値保存　（特殊：病名、手術検索でしか使用しない） Start")

        'インスタンス
        Dim ctl As clsQUAVOTEC_LASTVALUE

        Try

            ctl = New clsQUAVOTEC_LASTVALUE(Me)

            Call ctl.saveLastValue(SpecialItems, IIf(String.IsNullOrEmpty(ownerctl), Me.Name, ownerctl), valueflg)

        Catch ex As Exception
            Throw
        Finally

            '各オブジェクトの破棄
            ctl = Nothing

        End Try

    End Sub

#End Region

#Region "validate"

    '*******************************************************************************
    '*  機能   : ValidateChildren
    '*  処理内容　: チェック処理開始フラグをON バリデート処理が正常に通らない時は
    '*              エラーが発生したコントロールにフォーカスを設定する。
    '*  備考   :
    '*  @param  : なし
    '*  @return : なし
    '*  @create : 2010/08/26
    '*  @update : 2013/01/10
    '*******************************************************************************
    Public Overrides Function ValidateChildren() As Boolean

        ' Mono's close (Form.WmClose) validates every child; on Windows a close with AutoValidate Disable validates none
        If AutoValidate = Windows.Forms.AutoValidate.Disable AndAlso New StackFrame(1).GetMethod().Name = "WmClose" Then Return True

        ' The skip above tests StackFrame(1), the direct caller, so it applies only when WmClose
        ' calls this method itself while AutoValidate is Disable, as after Alt+F4. Otherwise this
        ' clears the message bar and runs the base validation. On failure it passes _validateCtl
        ' to setParentTabSel, focuses and selects it, and selects a text control's whole text.
        _validateFlg = True
        _validateCtl = Nothing

        Try
            ' ステータスバークリア
            Call clearMsgBar()

            ' When no handler left a control in _validateCtl, the result is still False but the
            ' focus is not moved.
            If MyBase.ValidateChildren = False Then

                If Not _validateCtl Is Nothing Then
                    Call clsMisc.setParentTabSel(_validateCtl)
                    _validateCtl.Focus()
                    _validateCtl.Select()

                    Select Case True
                        Case TypeOf _validateCtl Is TextBox
                            CType(_validateCtl, TextBox).SelectAll()
                        Case TypeOf _validateCtl Is BT_Number
                            CType(_validateCtl, BT_Number).SelectAll()
                        Case TypeOf _validateCtl Is BT_Mask
                            CType(_validateCtl, BT_Mask).SelectAll()
                    End Select
                End If

                Return False

            Else

                Return True

            End If

        Catch ex As Exception
            Throw

        Finally

            _validateFlg = False
            _validateCtl = Nothing

        End Try

    End Function

    ''' <summary>  
    ''' フォーカスは移動するが、バリデートイベントの実行は状況に依存
    ''' </summary>  
    ''' <remarks>
    ''' フォーカスを移動したコントロールのフォーカス喪失時のバリデートイベントは
    ''' 以下の場合に発生します
    '''     1.子コントロールのいずれかのバリデートイベントが失敗した場合。
    '''       フォーカスは失敗したコントロールへ移動します。
    ''' 	2.子コントロールのいずれのバリデートイベントも失敗しない場合。
    ''' 	 ※１の場合フォーカスは移動したコントロールへ移動します
    ''' </remarks> 
    ''' <history>2013/08/14 新規作成</history>
    Public Overrides Function ValidateChildren(ByVal validationConstraints As System.Windows.Forms.ValidationConstraints) As Boolean

        ' Same as the parameterless override, but it honours validationConstraints and has no skip
        ' for the close.
        _validateFlg = True
        _validateCtl = Nothing

        Try
            ' ステータスバークリア
            Call clearMsgBar()

            If MyBase.ValidateChildren(validationConstraints) = False Then

                If Not _validateCtl Is Nothing Then
                    Call clsMisc.setParentTabSel(_validateCtl)
                    _validateCtl.Focus()
                    _validateCtl.Select()

                    Select Case True
                        Case TypeOf _validateCtl Is TextBox
                            DirectCast(_validateCtl, TextBox).SelectAll()
                        Case TypeOf _validateCtl Is BT_Number
                            DirectCast(_validateCtl, BT_Number).SelectAll()
                        Case TypeOf _validateCtl Is BT_Mask
                            DirectCast(_validateCtl, BT_Mask).SelectAll()
                    End Select
                End If

                Return False

            Else

                Return True
                '   フォーカスは移動したコントロールへ移動しますのでここでのフォーカス操作は不要

            End If

        Catch ex As Exception
            Throw

        Finally

            _validateFlg = False
            _validateCtl = Nothing

        End Try

    End Function

#End Region

    '*******************************************************************************
    '*  機能   : getFunction
    '*  処理内容　:　機能マスタから期間区分を取得する
    '*
    '*  備考   :
    '*
    '*  @create : 2013.01.25
    '*  @update : 2013.02.16
    '*
    '*******************************************************************************
    Private Function getFunction(ByVal pDb As clsDB,
                                  ByVal strfnc_cd As String) As DataTable

        ' 変数宣言
        Dim res As DataTable = Nothing
        ' SQL文を格納
        Dim sql As String = String.Empty

        ' Returns the PRD_NO_TRUE rows for one function code on the given connection, with the
        ' code bound as a named parameter. An unknown code gives an empty table, which the
        ' setStartStatus checks treat as no period conflict.
        Try

            ' 機能コードからデータを取得する
            res = New DataTable

            sql = "SELECT PRD_NO_TRUE FROM XTM_FUNCTION WHERE FNC_CD=@FNC_CD"

            ' SQLを登録
            pDb.setSQLDa(sql, False)

            pDb.setParamDa("@FNC_CD", SqlDbType.NVarChar)

            pDb.setValDa("@FNC_CD", strfnc_cd)

            ' データの読込
            pDb.execQueryDa(res)

            Return res

        Catch ex As Exception

            Throw

        End Try

    End Function


    '***************************************************************************
    '* 機能     : [   ReportPreviewFlg プロパティ   ]
    '* 処理内容 : Report表示中かを返す
    '*
    '* 備考     : 
    '*
    '* @create : 2011/02/17
    '***************************************************************************
    Public Property ReportPreviewFlg() As Boolean

        Get
            ' ProcessCmdKey reads this on every key: while it is True, no key is remapped.
            Return _reportPreview
        End Get
        Set(ByVal value As Boolean)
            _reportPreview = value
        End Set

    End Property


End Class
