' A ComboBox subclass that draws each drop-down row as up to seven columns of a bound DataTable,
' copies a chosen column of the selected row into a separate "link" control found by name, and
' checks typed text against the list when the control is validated. ColWidths and setDropDownWidth
' measure character counts into the shared haba array, which sets DropDownWidth and gives
' OnDrawItem its column positions. Selection changes, Text assignments and validation all go
' through setLinkControlText; with no selection it falls back to setLinkText, which queries the
' table named by ComboTbl. A passing validation snapshots _previousvalue and _previoustext, and
' Escape restores them. WndProc moves the drop-down list when it would run past the combined width
' of the screens.
Imports TELREMEX.clsDB
Imports XCM.clsCA
Imports System.ComponentModel

Public Class BT_MultiComboBox
    Inherits ComboBox
    Private Const COLUMN_MARGIN As Integer = 2
    Private Const ITEM_COUNT As Integer = 7
    ''' <summary>
    ''' Message WndProc watches for; Windows sends it before the drop-down list is painted, with the
    ''' list window's handle in LParam, giving the one chance to move the list.
    ''' </summary>
    Private Const WM_CTLCOLORLISTBOX As Integer = &H134
    ''' <summary>
    ''' SetWindowPos flag that keeps the list's current size, so the cx and cy arguments are ignored
    ''' and only the position changes.
    ''' </summary>
    Private Const SWP_NOSIZE As Integer = &H1
    ''' <summary>
    ''' Win32 call that WndProc uses to move the drop-down list window to a new screen position.
    ''' </summary>
    Private Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, _
     ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Boolean
    ''' <summary>
    ''' Measured size of column slots 0 to 6. The ColWidths setter, setDropDownWidth and OnDrawItem
    ''' all loop over these seven slots, so ColWidths may hold at most seven entries. A width of 0
    ''' means the slot is not drawn and adds nothing to the drop-down width.
    ''' </summary>
    Private haba(6) As SizeF
    ''' <summary>
    ''' Sum of the padded nonzero column widths; it becomes DropDownWidth.
    ''' </summary>
    Private intDropDownWidth As Single = 0

    ''' <summary>
    ''' Each entry is a character count; entries that fail IsNumeric leave that slot's previous
    ''' measurement in haba.
    ''' </summary>
    Private _colwidths() As String = New String() {} '各列幅
    ''' <summary>
    ''' Only a control name. It is looked up on each use, first among the Parent's descendants, then
    ''' across the whole top-level form.
    ''' </summary>
    Private _linkcontrol As String '表示連携するコントロール
    Private _displaymemberex As String '表示連携するコントロールへ表示するDataTable列名
    Private _firstvalue As String '初期値
    ''' <summary>
    ''' Selected value as a string at the last passing validation. Escape reselects it. FirstValue
    ''' and SelectedValue seed it only while it is still empty.
    ''' </summary>
    Private _previousvalue As String = Nothing 'バリデート時 OR SelectedIndexChanged発生時一つ前の値を保持
    ''' <summary>
    ''' Text at the last passing validation; Escape puts it back into the edit box.
    ''' </summary>
    Private _previoustext As String = Nothing 'バリデート時 OR SelectedIndexChanged発生時一つ前の値を保持
    Private _required As Boolean = False '必須項目の場合True
    Private _staffcombo As Boolean = False '職員コンボの場合True
    ''' <summary>
    ''' When False, key input is swallowed, the control drops out of the tab order and is drawn in
    ''' the inactive color.
    ''' </summary>
    Private _caninput As Boolean = True '入力可。False:入力不可
    Private _comment As String '項目説明
    ''' <summary>
    ''' When False, text that matches no list item passes validation and is kept as typed.
    ''' </summary>
    Private _findchk As Boolean = True '存在チェック True:する False:しない
    Private _doctorflg As Boolean = False '医師専用職員コンボの場合True
    ''' <summary>
    ''' When False, a link control that is a TextBox or BT_TextBox keeps its text in cases where the
    ''' combo would otherwise clear it; other link control types are still cleared.
    ''' </summary>
    Private _linkcontrolclearflg As Boolean = True '連携先のテキストコントロールをクリアするか？
    Private _staffdeptnm As String = Nothing '医師専用職員コンボの場合の科名指定

    Private _keydowndropdown As Boolean = False 'DropDownするかどうか
    ''' <summary>
    ''' Raised by the CanInput setter around its own Text reassignment, so the shadowed Text setter
    ''' does not refill the link control.
    ''' </summary>
    Private _caninputChangeFlg As Boolean = False 'Text設定時、Text入力可能フラグを一時的にTrueする

    ''' <summary>制御対象コンボ種類</summary>
    ''' <remarks></remarks>
    Public Enum Enum_ComboTbl
        ''' <summary>
        ''' With tbl_None, setLinkText queries only when StaffCombo is True and otherwise just
        ''' clears the link control.
        ''' </summary>
        tbl_None
        ''' <summary>
        ''' setLinkText uses each member's name minus its first four characters as the table name,
        ''' e.g. tbl_MTM_WARD queries MTM_WARD.
        ''' </summary>
        tbl_LTM_MNGITEM
        tbl_MTM_ADDRESS
        tbl_MTM_AFTER_OPE_DEATH_DIV
        tbl_MTM_ALLERGY
        tbl_MTM_ANESTHESIA
        tbl_MTM_AREA
        tbl_MTM_AREA_GRP
        tbl_MTM_ASA_PS_GRP
        tbl_MTM_ASST1_ITM
        tbl_MTM_ASST2_CNT
        tbl_MTM_ASST2_ITM
        tbl_MTM_BLOODTYPE
        tbl_MTM_CAESAREAN_OPERATION
        tbl_MTM_CARE_ASST_DIV
        tbl_MTM_CARE_DIV
        tbl_MTM_CAUSE_4GRP
        tbl_MTM_CAUSE_GRP
        tbl_MTM_CB_APGARSCORE
        tbl_MTM_CB_DIV_CNT
        tbl_MTM_CB_GENDER
        tbl_MTM_CB_SB_LCT
        tbl_MTM_CNR_REG_STATUS
        tbl_MTM_DEATH_DIV
        tbl_MTM_DEATH_LCT
        tbl_MTM_DEPT
        tbl_MTM_DEPT_GRP
        tbl_MTM_DISEASE_DIV
        tbl_MTM_DISEASE_FORM
        tbl_MTM_DISEASE_FORM_6DIG_CD
        tbl_MTM_DISEASE_OUTCOME
        tbl_MTM_DISEASE9
        tbl_MTM_DOCTOR_DIV
        tbl_MTM_EMERGENCY_IN_METHOD
        tbl_MTM_EMERGENCY_OUT_METHOD
        tbl_MTM_EMERGENCY_SEVERE_DIV
        tbl_MTM_HSP_AIM
        tbl_MTM_HSP_CNL
        tbl_MTM_HSP_FORM
        tbl_MTM_HSP_ITM_CNT
        tbl_MTM_INFECTION_FLG
        tbl_MTM_INSPECT
        tbl_MTM_INSURANCE
        tbl_MTM_JOB
        tbl_MTM_LENDAIM
        tbl_MTM_LENDITEM
        tbl_MTM_LENDITEM_ARG_STATUS
        tbl_MTM_LENDITEM_KEEPLCT
        tbl_MTM_LENDITEM_LCT
        tbl_MTM_LENDITEM_MNGSTATUS
        tbl_MTM_LIVE_TOGETHER_STATE
        tbl_MTM_MED_AGENCY
        tbl_MTM_MED_AGENCY_GRP
        tbl_MTM_MED_COST_ITM
        tbl_MTM_NATIONALITY
        tbl_MTM_OPE_ASST_DIV
        tbl_MTM_OPE_ASST_DIV2
        tbl_MTM_OPE_CNT
        tbl_MTM_OPE_DIV
        tbl_MTM_OPE_DOCTOR_DIV
        tbl_MTM_OPE_PART_CNT
        tbl_MTM_OPE_PLAN_EMERGENCY
        tbl_MTM_OUT_HSP_CNL
        tbl_MTM_OUT_HSP_OUTCOME
        tbl_MTM_PATH
        tbl_MTM_PATH_GRP
        tbl_MTM_PLAN_EMERGENCY
        tbl_MTM_PREFECTURE
        tbl_MTM_REG_STATUS
        tbl_MTM_RELATION
        tbl_MTM_RH
        tbl_MTM_SELF_OTHER_HSP_DIV
        tbl_MTM_SMOKING_CHK
        tbl_MTM_TEST_ASST_DIV
        tbl_MTM_TEST_DIV
        tbl_MTM_VARIANCE_CHK
        tbl_MTM_VARIANCE_REASON
        tbl_MTM_VARIANCE_TYPE
        tbl_MTM_WARD
        tbl_MTM_WARD_GRP
        tbl_XTM_ACTIVATION
        tbl_XTM_CHK
        tbl_XTM_GENDER
        tbl_XTM_STAFF
        tbl_XTM_STAFFDIV
        tbl_XTM_STAFFOPK
    End Enum
    ''' <summary>
    ''' tbl_None by default, so no database lookup happens until a table is chosen or StaffCombo is
    ''' set.
    ''' </summary>
    Private _combotbl As Enum_ComboTbl = Enum_ComboTbl.tbl_None 'コンボが指すテーブルコード

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    '各項目の列幅を文字数で指定します。
    <DescriptionAttribute("各項目の列幅を文字数で指定します。"), CategoryAttribute("カスタムプロパティ")> _
    Public Property ColWidths() As String()
        Get
            Return _colwidths
        End Get
        Set(ByVal value As String())
            ' Stored before measuring so that setDropDownWidth can later re-measure from the same
            ' entries.
            _colwidths = value
            For i As Integer = 0 To _colwidths.GetUpperBound(0)
                If IsNumeric(_colwidths(i)) Then
                    ' Each count is turned into a run of '#' characters of that length and
                    ' measured in the current font, e.g. "5" measures "#####".
                    Using g As Graphics = Me.CreateGraphics
                        haba(i) = g.MeasureString(StrDup(Integer.Parse(_colwidths(i)), "#"), Me.Font)
                    End Using
                End If
            Next
            ' Reset so that the sum below covers only the current measurements.
            intDropDownWidth = 0
            For i As Integer = 0 To 6
                If haba(i).Width <> 0 Then
                    ' Each visible column gets 4 pixels of padding, added into haba itself, so
                    ' OnDrawItem places its columns with the padded widths. Example: measured
                    ' widths 40 and 80 become 44 and 84, summing to 128.
                    haba(i).Width += 4.0!
                    intDropDownWidth += haba(i).Width
                End If
            Next
            ' No extra margin is added here, unlike the 20 pixels in setDropDownWidth.
            Me.DropDownWidth = intDropDownWidth
            ' The list is never narrower than the combo box itself.
            If Me.DropDownWidth < Me.Width Then Me.DropDownWidth = Me.Width
        End Set
    End Property

    '表示連携するコントロールを指定します。
    <DescriptionAttribute("表示連携するコントロールを指定します。"), CategoryAttribute("カスタムプロパティ"), DefaultValue(CType(Nothing, String))> _
    Public Property LinkControl() As String
        Get
            ' Returns the name as set, not the control it refers to.
            Return _linkcontrol
        End Get
        Set(ByVal value As String)
            _linkcontrol = value
        End Set
    End Property

    'コンボに空白を指定した時にリンクコントロールをクリアするかしないか設定します。（Trueがクリアする）　※テキストだけ
    <DescriptionAttribute("コンボに空白を指定した時にリンクコントロールをクリアするかしないか設定します。（Trueがクリアする）　※テキストだけ"), CategoryAttribute("カスタムプロパティ"), DefaultValue(True)> _
    Public Property LinkControlClearFlg() As Boolean
        Get
            Return _linkcontrolclearflg
        End Get
        Set(ByVal value As Boolean)
            _linkcontrolclearflg = value
        End Set
    End Property

    '医師専用職員コンボである場合はTrue
    <DescriptionAttribute("医師専用職員コンボである場合はTrue"), CategoryAttribute("カスタムプロパティ"), DefaultValue(False)> _
    Public Property DoctorFlg() As Boolean
        Get
            Return _doctorflg
        End Get
        Set(ByVal value As Boolean)
            _doctorflg = value
        End Set
    End Property

    '存在チェックをするしないを設定します。（True：する）
    <DescriptionAttribute("存在チェックをするしないを設定します。（True：する）"), CategoryAttribute("カスタムプロパティ"), DefaultValue(True)> _
    Public Property FindChk() As Boolean
        Get
            Return _findchk
        End Get
        Set(ByVal value As Boolean)
            _findchk = value
        End Set
    End Property

    '表示連携するコントロールへ表示するDataTable列名を指定します。
    <DescriptionAttribute("表示連携するコントロールへ表示するDataTable列名を指定します。"), CategoryAttribute("カスタムプロパティ")> _
    Public Property DisplayMemberEx() As String
        Get
            Return _displaymemberex
        End Get
        Set(ByVal value As String)
            _displaymemberex = value
        End Set
    End Property

    '初期表示する値を指定します。
    <DescriptionAttribute("初期表示する値を指定します。"), CategoryAttribute("カスタムプロパティ"), DefaultValue(CType(Nothing, String))> _
    Public Property FirstValue() As String
        Get
            Return _firstvalue
        End Get
        Set(ByVal value As String)
            _firstvalue = value
            ' Only the first non-empty initial value seeds _previousvalue, so Escape returns to it
            ' before any validation has passed. OnValidating also accepts text equal to FirstValue
            ' even when it matches no item.
            If _previousvalue Is Nothing OrElse String.IsNullOrEmpty(_previousvalue) Then
                _previousvalue = value
            End If
        End Set
    End Property

    '選択している項目の値（カスタム化[Shadows]）
    <Browsable(False), CategoryAttribute("カスタムプロパティ"), DescriptionAttribute("選択している項目の値（カスタム化[Shadows]）")> _
    Public Shadows Property SelectedValue() As Object
        Get
            Return MyBase.SelectedValue
        End Get
        Set(ByVal value As Object)
            MyBase.SelectedValue = value
            ' The base setter runs first. _previousvalue is seeded only while empty, so later
            ' assignments do not move the Escape target.
            If _previousvalue Is Nothing OrElse String.IsNullOrEmpty(_previousvalue) Then
                _previousvalue = value
            End If
        End Set
    End Property

    '必須入力の場合Trueを指定します。
    <DescriptionAttribute("必須入力の場合Trueを指定します。"), CategoryAttribute("カスタムプロパティ"), DefaultValue(False)> _
    Public Property Required() As Boolean
        Get
            Return _required
        End Get
        Set(ByVal value As Boolean)
            _required = value
        End Set
    End Property

    '職員コンボの場合Trueを指定します。
    <DescriptionAttribute("職員コンボの場合Trueを指定します。"), CategoryAttribute("カスタムプロパティ"), DefaultValue(False)> _
    Public Property StaffCombo() As Boolean
        Get
            Return _staffcombo
        End Get
        Set(ByVal value As Boolean)
            _staffcombo = value
        End Set
    End Property

    '入力可。False:入力不可
    <DescriptionAttribute("True:入力可，False:入力不可"), CategoryAttribute("カスタムプロパティ"), DefaultValue(True), Browsable(True)> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal value As Boolean)
            _caninput = value
            Dim txt As String
            If _caninput Then
                ' The text is read and written back with _caninputChangeFlg raised, so the
                ' shadowed Text setter does not fire setLinkControlText during the switch.
                txt = Me.Text
                _caninputChangeFlg = True
                Me.TabStop = True
                Me.Text = txt
                _caninputChangeFlg = False
                ' Clears any highlighted portion of the edit text.
                Me.SelectionLength = 0
                ' Assigning Nothing gives Color.Empty, which returns BackColor to its default
                ' instead of the inactive color.
                Me.BackColor = Nothing
                ' UserMouse False returns mouse handling to the native combo, so clicks open the
                ' list again.
                Me.SetStyle(ControlStyles.UserMouse, False)
            Else
                Me.TabStop = False
                Me.SelectionLength = 0
                Me.BackColor = clsConst.CST_INACTIVE_BACK_COLOR
                ' UserMouse True makes the control do its own mouse processing, so clicks no
                ' longer open the native list while input is disabled.
                Me.SetStyle(ControlStyles.UserMouse, True)
            End If
        End Set
    End Property

    '項目説明
    <DescriptionAttribute("項目説明"), CategoryAttribute("カスタムプロパティ"), DefaultValue(CType(Nothing, String)), Browsable(True)> _
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    '選択した行のDataRow
    <DescriptionAttribute("選択した行のDataRow"), CategoryAttribute("カスタムプロパティ"), Browsable(False)> _
    Public ReadOnly Property SelectedRowValue() As DataRow
        Get
            ' Row of the bound DataTable at SelectedIndex, or Nothing when DataSource is not a
            ' DataTable or nothing is selected.
            Return getRowValue(Me.SelectedIndex)
        End Get
    End Property

    'テキスト（カスタム化[Shadows]）
    <DescriptionAttribute("テキスト（カスタム化[Shadows]）"), CategoryAttribute("カスタムプロパティ"), Browsable(True)> _
    Public Shadows Property Text() As String
        Get
            If Not String.IsNullOrEmpty(MyBase.Text) AndAlso _
                Not String.IsNullOrEmpty(MyBase.Text.Replace(Space(1), String.Empty).Replace("　", String.Empty)) Then
                Return MyBase.Text
            End If
            Return String.Empty
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            ' The link control is refreshed only for a non-empty value outside CanInput's
            ' reassignment; assigning an empty value leaves the link control unchanged.
            If Not String.IsNullOrEmpty(value) AndAlso _
                Not _caninputChangeFlg Then
                Call setLinkControlText()
            End If
        End Set
    End Property

    'コンボが指すテーブルコード
    <DescriptionAttribute("コンボが指すテーブルコード"), CategoryAttribute("カスタムプロパティ"), DefaultValue(GetType(Enum_ComboTbl), "tbl_None"), Browsable(True)> _
    Public Property ComboTbl() As Enum_ComboTbl
        Get
            ' setLinkText derives its table name from this value.
            Return _combotbl
        End Get
        Set(ByVal value As Enum_ComboTbl)
            _combotbl = value
        End Set
    End Property

    '医師検索用診療科名
    <DescriptionAttribute("医師検索用診療科名"), CategoryAttribute("カスタムプロパティ"), DefaultValue(CType(Nothing, String)), Browsable(True)> _
    Public Property StaffDeptNm() As String
        Get
            ' Only stored and returned by the code here.
            Return _staffdeptnm
        End Get
        Set(ByVal value As String)
            _staffdeptnm = value
        End Set
    End Property

    'キーを押した時にドロップダウンするか
    <DescriptionAttribute("True:DropDownする，False:DropDownしない"), CategoryAttribute("カスタムプロパティ"), DefaultValue(False), Browsable(True)> _
    Public Property KeyDownDropDown() As Boolean
        Get
            Return _keydowndropdown
        End Get
        Set(ByVal value As Boolean)
            _keydowndropdown = value
        End Set
    End Property

    'リストの個数（カスタム化[Shadows]）
    <DescriptionAttribute("リストの個数（カスタム化[Shadows]）"), CategoryAttribute("カスタムプロパティ"), DefaultValue(10), Browsable(True)> _
    Public Shadows Property MaxDropDownItems() As Integer
        Get
            ' Shadowed only to carry designer attributes; get and set pass straight to the base.
            ' WndProc uses this count to estimate the list's height.
            Return MyBase.MaxDropDownItems
        End Get
        Set(ByVal value As Integer)
            MyBase.MaxDropDownItems = value
        End Set
    End Property

    'リストの個数設定時影響（カスタム化[Shadows]）
    <DescriptionAttribute("リストの個数設定時影響（カスタム化[Shadows]）"), CategoryAttribute("カスタムプロパティ"), DefaultValue(False), Browsable(True)> _
    Public Shadows Property IntegralHeight() As Boolean
        Get
            Return MyBase.IntegralHeight
        End Get
        Set(ByVal value As Boolean)
            MyBase.IntegralHeight = value
        End Set
    End Property

    'リストの個数設定時影響（カスタム化[Shadows]）
    <DescriptionAttribute("リストの個数設定時影響（カスタム化[Shadows]）"), CategoryAttribute("カスタムプロパティ"), DefaultValue(True), Browsable(True)> _
    Public Shadows Property FormattingEnabled() As Boolean
        Get
            Return MyBase.FormattingEnabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.FormattingEnabled = value
        End Set
    End Property

    'ドロップダウンの長さをコンボの長さと同じか、大きい方に合わせる
    Public Sub setDropDownWidth()
        ' Logging needs a top-level form, and the CType throws unless that form is a frmBase.
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "setDropDownWidth", "setDropDownWidth Start")
        End If
        Dim i, j As Integer
        Try
            ' Repeats the ColWidths measurement, so widths follow the current Font when this is
            ' called after a font change.
            For i = 0 To Me.ColWidths.GetUpperBound(0)
                If IsNumeric(_colwidths(i)) Then
                    Using g As Graphics = Me.CreateGraphics
                        haba(i) = g.MeasureString(StrDup(Integer.Parse(_colwidths(i)), "#"), Me.Font)
                    End Using
                End If
            Next
            ' Starts the sum from zero before adding the padded widths again.
            intDropDownWidth = 0
            For j = 0 To 6
                If haba(j).Width <> 0 Then
                    haba(j).Width += 4.0!
                    intDropDownWidth += haba(j).Width
                End If
            Next
            ' Adds 20 pixels beyond the column sum, e.g. columns of 44 and 84 give 148.
            Me.DropDownWidth = intDropDownWidth + 20
            If Me.DropDownWidth < Me.Width Then Me.DropDownWidth = Me.Width
            ' Clears any highlighted edit text.
            SelectionLength = 0
        Catch ex As Exception
            Throw
        End Try
    End Sub

    'コントロールによって表示されるテキストのフォントを取得または設定します。
    <Browsable(True), CategoryAttribute("カスタムプロパティ"), DescriptionAttribute("コントロールによって表示されるテキストのフォントを取得または設定します。")> _
    Public Overrides Property Font() As Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As Font)
            MyBase.Font = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the designer's ShouldSerialize naming convention: Font is written to designer code
    ''' only when it differs from the parent's font, or, with no parent, whenever a font is set.
    ''' </summary>
    Private Overloads Function ShouldSerializeFont() As Boolean
        If Me.Parent IsNot Nothing Then
            Return Not Me.Parent.Font.Equals(Me.Font)
        Else
            Return Me.Font IsNot Nothing
        End If
    End Function

#Region "_previousvalue"
    ''' <summary>
    ''' リンクコントロールのテキストを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLinkControlText() As Object
        ' Needs a Parent and a non-empty LinkControl, because Controls.Find rejects an empty key.
        ' Returns the text of the first match, or Nothing when nothing on the form has that name.
        Dim retText As String = Nothing
        Try
            Dim ctls() As Control
            ctls = Me.Parent.Controls.Find(LinkControl, True)
            If ctls.Length > 0 Then
                retText = ctls(0).Text
            Else
                If Me.TopLevelControl IsNot Nothing Then
                    ctls = Me.TopLevelControl.Controls.Find(LinkControl, True)
                    If ctls.Length > 0 Then
                        retText = ctls(0).Text
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
        Return retText
    End Function

    ''' <summary>
    ''' リンクコントロールのテキストを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setLinkControlText()
        Dim ctls() As Control
        Dim dt As DataTable
        Dim dt2 As DataTable
        Try
            ' Skipped in design mode, before the control has a Parent, or when no LinkControl is
            ' named.
            If Not Me.DesignMode AndAlso Me.Parent IsNot Nothing AndAlso _
                Not String.IsNullOrEmpty(LinkControl) Then
                ctls = Me.Parent.Controls.Find(LinkControl, True)
                ' A match inside the Parent takes precedence; the form-wide search below runs only
                ' when the Parent holds none.
                If ctls.Length > 0 Then
                    '存在する場合は値を設定
                    If SelectedIndex >= 0 Then
                        If TypeOf DataSource Is DataTable AndAlso _
                            Not String.IsNullOrEmpty(_displaymemberex) Then
                            dt = CType(DataSource, DataTable)
                            If IsDBNull(dt.Rows(SelectedIndex)(_displaymemberex)) Then
                                ctls(0).Text = Nothing
                            Else
                                ctls(0).Text = dt.Rows(SelectedIndex)(_displaymemberex)
                            End If
                        End If
                    Else
                        ' Without a selection, a text-box link is kept when LinkControlClearFlg is
                        ' False. Otherwise setLinkText looks the typed text up in the database and
                        ' fills or clears the link control.
                        If (TypeOf ctls(0) Is BT_TextBox OrElse TypeOf ctls(0) Is TextBox) AndAlso _
                            Not _linkcontrolclearflg Then

                        Else
                            setLinkText(ctls(0))
                        End If
                    End If
                Else
                    ' Same rules as above, applied to a match found anywhere on the form.
                    If Me.TopLevelControl IsNot Nothing Then
                        ctls = Me.TopLevelControl.Controls.Find(LinkControl, True)
                        If ctls.Length > 0 Then
                            If SelectedIndex >= 0 Then
                                If TypeOf DataSource Is DataTable AndAlso _
                                    Not String.IsNullOrEmpty(_displaymemberex) Then
                                    dt2 = CType(DataSource, DataTable)
                                    If IsDBNull(dt2.Rows(SelectedIndex)(_displaymemberex)) Then
                                        ctls(0).Text = Nothing
                                    Else
                                        ctls(0).Text = dt2.Rows(SelectedIndex)(_displaymemberex)
                                    End If
                                End If
                            Else
                                If (TypeOf ctls(0) Is BT_TextBox OrElse TypeOf ctls(0) Is TextBox) AndAlso _
                                    Not _linkcontrolclearflg Then

                                Else
                                    setLinkText(ctls(0))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' SelectedValueを取得（変化があるため[Nothing]=[Nothing]をTrueとする）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getSelectedValue() As String
        Try
            ' Nothing and an empty string both come back as Nothing, so comparisons with
            ' _previousvalue treat an unbound or blank value the same way.
            If Me.SelectedValue Is Nothing Then
                Return Nothing
            End If
            If String.IsNullOrEmpty(Me.SelectedValue.ToString) Then
                Return Nothing
            Else
                Return Me.SelectedValue.ToString
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

    'リンクコントロールにリンクコントロールタグ値を検索にかけ、該当行のDataTable列名のテキストを設定
    Private Sub setLinkText(ByVal ctl As Control)
        Dim dt As DataTable = Nothing
        Try
            ' Queries only at run time, and only when a table is chosen or this is a staff combo;
            ' otherwise the link control is cleared.
            If Not Me.DesignMode AndAlso _
                (_combotbl <> Enum_ComboTbl.tbl_None OrElse _
                _staffcombo) Then
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        Try
                            'データテーブル設定
                            dt = New DataTable

                            If Not _staffcombo Then
                                ' Looks up the typed text as a ValueMember key and selects the
                                ' DisplayMemberEx column. Single quotes in the text are doubled
                                ' for the SQL literal, e.g. O'NEIL becomes 'O''NEIL'.
                                .setSQLDa("SELECT " & DisplayMemberEx & " FROM " & _
                                          Me._combotbl.ToString.Substring(4) & " WHERE " & Me.ValueMember & "='" & Me.Text.Replace("'", "''") & "'", False)
                            Else
                                ' Staff combos always query XTM_STAFF, whatever ComboTbl holds.
                                .setSQLDa("SELECT " & DisplayMemberEx & " FROM XTM_STAFF WHERE " & Me.ValueMember & "='" & Me.Text.Replace("'", "''") & "'", False)
                            End If
                            .execQueryDa(dt)
                            ' Only the first returned row is used; no rows clears the link
                            ' control.
                            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                                ctl.Text = dt.Rows(0)(DisplayMemberEx).ToString
                            Else
                                ctl.Text = Nothing
                            End If
                        Catch ex As Exception
                            ' A failed query propagates to the caller.
                            Throw
                        Finally
                            ' The table is disposed on both paths, after its value has already
                            ' been copied into the link control as a string.
                            If dt IsNot Nothing Then
                                dt.Dispose()
                            End If
                            dt = Nothing
                        End Try
                    End With
                End Using
            Else
                ctl.Text = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    'index番目の行のデータを返す
    Private Function getRowValue(ByVal idx As Integer) As DataRow
        Try
            ' Callers pass SelectedIndex as idx, so the check on SelectedIndex also keeps the row
            ' index in range.
            If DataSource IsNot Nothing AndAlso TypeOf DataSource Is DataTable AndAlso Me.SelectedIndex >= 0 Then
                Return CType(Me.DataSource, DataTable).Rows(idx)
            Else
                Return Nothing
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Function

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnDrawItem", "コンボ内容表示処理 Start")
        End If
        Try
            ' Draws the background, then fills a full-width rectangle for the row below.
            e.DrawBackground()
            Dim rect As Rectangle
            ' colRight(j) is the running right edge of column j. Example: widths 44 and 84 give
            ' colRight(0)=44 and colRight(1)=128, so column 1 starts at x=44. Zero-width columns add nothing
            ' and are skipped.
            Dim colRight(6) As Single
            Dim j As Integer
            For j = 0 To 6
                If j = 0 Then
                    colRight(j) = 0.0!
                Else
                    colRight(j) = colRight(j - 1)
                End If
                If haba(j).Width <> 0 Then
                    colRight(j) += haba(j).Width
                End If
            Next
            ' The row rectangle is DropDownWidth wide, so the highlight covers every column rather
            ' than only the first.
            Dim rect2all As Rectangle = New Rectangle(e.Bounds.X, e.Bounds.Y, DropDownWidth, e.Bounds.Height)
            ' A disabled control shows only its current Text in grey within the first column's
            ' width, then returns without drawing the row's columns or a focus rectangle.
            If Me.Enabled Then
                If (e.State And DrawItemState.Selected) <> 0 Then
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, rect2all)
                Else
                    e.Graphics.FillRectangle(SystemBrushes.Window, rect2all)
                End If
            Else
                e.Graphics.FillRectangle(SystemBrushes.Control, rect2all)
                e.Graphics.DrawString(Me.Text, e.Font, SystemBrushes.ControlDark, _
                                      New Rectangle(0, e.Bounds.Y, haba(0).Width, e.Bounds.Height))
                Exit Sub
            End If
            ' An index of -1 means there is no item to draw, so no columns are drawn.
            If e.Index > -1 Then
                If TypeOf Me.DataSource Is DataTable Then
                    Dim dt As DataTable = CType(Me.DataSource, DataTable)
                    For j = 0 To 6
                        ' Columns are taken by ordinal, so DataTable column j is drawn in slot j
                        ' whatever DisplayMember is; drawing stops at the table's last column.
                        If j >= dt.Columns.Count Then Exit For
                        If haba(j).Width <> 0 Then
                            If j = 0 Then
                                ' Columns are placed from x=0, not from e.Bounds.X.
                                rect = New Rectangle(0, e.Bounds.Y, haba(j).Width, e.Bounds.Height)
                            Else
                                rect = New Rectangle(colRight(j - 1), e.Bounds.Y, haba(j).Width, e.Bounds.Height)
                            End If
                            Dim s As String = dt.Rows(e.Index)(j).ToString
                            If (e.State And DrawItemState.Selected) <> 0 Then
                                e.Graphics.DrawString(s, e.Font, SystemBrushes.HighlightText, rect)
                            Else
                                e.Graphics.DrawString(s, e.Font, SystemBrushes.ControlText, rect)
                            End If
                            ' A separator is drawn on the left edge of each column after the
                            ' first, at the previous column's right edge.
                            If j > 0 Then
                                e.Graphics.DrawLine(SystemPens.ControlDark, colRight(j - 1), e.Bounds.Top, colRight(j - 1), e.Bounds.Bottom)
                            End If
                        End If
                    Next
                End If
            Else
                e.Graphics.DrawString("", e.Font, SystemBrushes.ControlText, rect2all)
            End If
            e.DrawFocusRectangle()
        Catch ex As Exception
            ' Drawing errors go to the form's ErrorProc instead of propagating out of the paint
            ' handler.
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnSelectedIndexChanged", "選択列の変更 Start")
        End If
        Try
            ' The base handler runs first, so SelectedIndexChanged subscribers run before the link
            ' control is updated.
            MyBase.OnSelectedIndexChanged(e)
            If Me.DesignMode Then Exit Sub
            ' linkCtlSet is False while OnDataSourceChanged rebinds, so the selection change a new
            ' DataSource causes does not fill the link control.
            If Me.linkCtlSet Then Call setLinkControlText()
        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnValidating", "バリデート処理 Start")
        End If
        Try
            ' The base raises the Validating event before the checks below, so outside handlers
            ' see the text before any reselection.
            MyBase.OnValidating(e)
            If Me.DesignMode Then Exit Sub
            'Cancelの場合終了
            If CType(Me.TopLevelControl, frmBase).ActiveControl Is Nothing OrElse Not CType(Me.TopLevelControl, frmBase).ActiveControl.CausesValidation Then
                ' When focus moves to nothing, or to a control with CausesValidation False, all
                ' checks are skipped and _previousvalue and _previoustext keep their old values.
                Exit Sub
            End If

            'テキスト入力時マッチしている場合はSelectedIndexへ対象の値が入る
            If Not String.IsNullOrEmpty(Me.Text) Then
                '存在チェック
                If Me.FindStringExact(Me.Text) < 0 AndAlso (_firstvalue Is Nothing OrElse (Not _firstvalue Is Nothing AndAlso _firstvalue <> Me.Text)) Then
                    '存在しないテキストエラー
                    If Me.FindChk Then
                        ' Text with no exact list match that also differs from FirstValue fails.
                        ' The form shows message S0008, records this control in _validateCtl,
                        ' closes the list, and cancels so focus stays here. Example: with
                        ' FirstValue "999", typing "999" passes even if no item matches it.
                        CType(Me.TopLevelControl, frmBase).showMsgBar("S0008", frmBase.Enum_MsgIcon.Err)
                        CType(Me.TopLevelControl, frmBase)._validateCtl = Me
                        Me.DroppedDown = False
                        e.Cancel = True
                        Exit Sub
                    End If
                Else
                    ' Runs when FirstValue is unset or differs from the text, when the selected
                    ' value has changed since the last validation, or when nothing is selected.
                    ' Text equal to FirstValue with an unchanged selection skips the link update.
                    If _firstvalue Is Nothing OrElse (Not _firstvalue Is Nothing AndAlso _firstvalue <> Me.Text) OrElse _
                        _previousvalue Is Nothing OrElse (Not _previousvalue Is Nothing AndAlso _previousvalue <> getSelectedValue()) OrElse _
                        Me.SelectedIndex = -1 Then
                        ' Typed text that exactly matches an item, ignoring case, selects that
                        ' item. With no match, FindStringExact returns -1 and the selection stays
                        ' empty.
                        If Me.SelectedIndex = -1 Then Me.SelectedIndex = Me.FindStringExact(Me.Text)
                        If Debugger.IsAttached Then
                            Debug.Print("pre:" & _previousvalue)
                            Debug.Print("gse:" & getSelectedValue())
                            Debug.Print("sel:" & Me.SelectedIndex)
                            Debug.Print("fnd:" & Me.FindStringExact(Me.Text))
                            Debug.Print("txt:" & Me.Text)
                        End If
                        ' Display text of the selected row, used to tell whether the selection
                        ' still matches the typed text.
                        Dim selectedText As String = Nothing
                        If Not Me.SelectedRowValue Is Nothing Then
                            selectedText = Me.SelectedRowValue(Me.DisplayMember).ToString
                        End If
                        ' The selection is moved to the exact match only when both the index and
                        ' the display text disagree with the typed text.
                        If Me.SelectedIndex <> Me.FindStringExact(Me.Text) AndAlso selectedText <> Me.Text Then
                            Me.SelectedIndex = Me.FindStringExact(Me.Text)
                            If Debugger.IsAttached Then Debug.Print("●")
                        End If

                        '初期値から変更があった場合又は選択行が-1の場合リンクコントロールに値を設定
                        If _previousvalue <> getSelectedValue() OrElse Me.SelectedIndex = -1 Then
                            ' Fires when the value changed or nothing is selected; with nothing
                            ' selected, the link text comes from the database lookup in
                            ' setLinkText.
                            Call setLinkControlText()
                        End If
                        If Debugger.IsAttached Then Debug.Print("")
                    End If
                End If
                '空白で必須の場合エラー
            Else
                ' Blank text in a required field fails with message S0010, using the same cancel
                ' steps as the not-found case.
                If _required Then
                    CType(Me.TopLevelControl, frmBase).showMsgBar("S0010", frmBase.Enum_MsgIcon.Err)
                    CType(Me.TopLevelControl, frmBase)._validateCtl = Me
                    Me.DroppedDown = False
                    e.Cancel = True
                    Exit Sub
                Else
                    'リンクコントロールをクリア
                    If Not String.IsNullOrEmpty(LinkControl) Then
                        ' An optional blank field clears the link control, except a text-box link
                        ' when LinkControlClearFlg is False.
                        Dim ctls() As Control
                        ctls = Me.Parent.Controls.Find(LinkControl, True)
                        If ctls.Length > 0 Then
                            If (TypeOf ctls(0) Is BT_TextBox OrElse TypeOf ctls(0) Is TextBox) AndAlso _
                                Not _linkcontrolclearflg Then

                            Else
                                ctls(0).Text = Nothing
                            End If
                        Else
                            ' Falls back to a form-wide search when the Parent holds no match.
                            ctls = Me.TopLevelControl.Controls.Find(LinkControl, True)
                            If ctls.Length > 0 Then
                                If (TypeOf ctls(0) Is BT_TextBox OrElse TypeOf ctls(0) Is TextBox) AndAlso _
                                    Not _linkcontrolclearflg Then

                                Else
                                    ctls(0).Text = Nothing
                                End If
                            End If
                        End If

                    End If

                End If
            End If
            ' Snapshot taken only after the checks pass, including unknown text accepted because
            ' FindChk is False. Escape restores these values.
            _previoustext = IIf(Me.Text Is Nothing, Nothing, Me.Text)
            _previousvalue = IIf(getSelectedValue() Is Nothing, Nothing, getSelectedValue())
            ' The form's message bar is cleared unless the form's _validateFlg is set.
            If Not CType(Me.TopLevelControl, frmBase)._validateFlg Then
                CType(Me.TopLevelControl, frmBase).clearMsgBar()
            End If

        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnKeyDown", "ESCキー押下で入力値を復元 Start")
        End If
        Try
            If Not _caninput Then
                ' Marked handled before the base call, so the KeyDown event's handlers already see
                ' Handled set.
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
            'Escキーの場合は最初に登録していた値に戻す
            If e.KeyValue = Keys.Escape Then
                ' Escape reselects the last validated value, or clears the selection if there is
                ' none.
                If String.IsNullOrEmpty(_previousvalue) Then
                    Me.SelectedIndex = -1
                Else
                    Me.SelectedValue = _previousvalue
                End If
                ' Before any validation, _previoustext is Nothing and the box is emptied. A
                ' non-empty restore goes through the shadowed Text setter, which also refreshes
                ' the link control.
                Me.Text = IIf(_previoustext Is Nothing, String.Empty, _previoustext)
                e.Handled = True
            End If

            ' Any key other than F4 opens the list when KeyDownDropDown is on and input is
            ' allowed; F4 is left alone because the native combo already toggles its list on F4.
            If _caninput AndAlso _keydowndropdown AndAlso e.KeyValue <> Keys.F4 Then
                Me.DroppedDown = True
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lowered only around the base OnDataSourceChanged call.
    ''' </summary>
    Private linkCtlSet As Boolean = True
    Protected Overrides Sub OnDataSourceChanged(ByVal e As System.EventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnDataSourceChanged", "データソース変更 Start")
        End If
        Try
            'Ide時
            If Me.DesignMode Then
                ' In the designer only the base behavior runs, with no text or link clearing.
                MyBase.OnDataSourceChanged(e)
                Exit Sub
            End If
            '連携テキストコントロールのテキストを変更しない
            linkCtlSet = False
            ' Rebinding can change the selection; linkCtlSet keeps OnSelectedIndexChanged from
            ' copying that selection into the link control.
            MyBase.OnDataSourceChanged(e)
            linkCtlSet = True

            'コントロールを初期化
            Me.Text = Nothing

            'リンクコントロールをクリア
            If Not Me.Parent Is Nothing AndAlso Not String.IsNullOrEmpty(LinkControl) Then
                Dim ctls() As Control
                ' After rebinding the link control is always cleared, whatever LinkControlClearFlg
                ' is set to.
                ctls = Me.Parent.Controls.Find(LinkControl, True)
                If ctls.Length > 0 Then
                    ctls(0).Text = Nothing
                Else
                    ' Falls back to a form-wide search when the Parent holds no match.
                    ctls = Me.TopLevelControl.Controls.Find(LinkControl, True)
                    If ctls.Length > 0 Then
                        ctls(0).Text = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnEnter", "編集開始 Start")
        End If
        Try
            MyBase.OnEnter(e)
            If Not Me.DesignMode AndAlso _caninput Then
                ' The active color is applied only when input is allowed, so a read-only combo
                ' keeps its inactive color.
                Me.BackColor = clsConst.CST_ACTIVE_BACK_COLOR
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnLeave", "編集終了 Start")
        End If
        Try
            MyBase.OnLeave(e)
            If Not Me.DesignMode AndAlso _caninput Then
                ' Closes any open list and resets the color; a read-only combo keeps the color
                ' that CanInput gave it.
                Me.DroppedDown = False
                Me.BackColor = Nothing
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnKeyUp", "OnKeyUp Start")
        End If
        Try
            ' The base OnKeyUp is not called here, so the KeyUp event is not raised for this
            ' control.
            If Not _caninput Then
                e.Handled = True
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnKeyPress", "OnKeyPress Start")
        End If
        Try
            ' The base OnKeyPress is not called, so the KeyPress event is not raised. Handled set
            ' here keeps the character out of the edit box when input is disabled.
            If Not _caninput Then
                e.Handled = True
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_CTLCOLORLISTBOX Then
            ' Left edge of the combo in screen coordinates; it is negative when the combo starts
            ' left of the primary screen.
            Dim leftPos As Integer = Me.PointToScreen(New Point(0, 0)).X
            Dim screenHeight As Integer = Screen.GetWorkingArea(Me).Height
            Dim rect As Rectangle = Me.RectangleToScreen(Me.ClientRectangle)
            Dim dropDownHeight As Integer = 0
            Dim newlocationY As Integer = 0
            Dim newlocationX As Integer = 0
            Dim maxscreenWidth As Integer = 0
            Dim numitems As Integer = 0
            Dim i As Integer
            Try
                ' Adds the working-area widths of all screens into one horizontal extent.
                For i = 0 To Windows.Forms.Screen.AllScreens.Length - 1
                    maxscreenWidth += Windows.Forms.Screen.AllScreens(i).WorkingArea.Width
                Next i

                'スクリーン幅に入らない場合、スクリーンに入る場合移動
                If Me.DropDownWidth > maxscreenWidth - leftPos OrElse leftPos < 0 Then
                    ' Height is the item height times the number of visible items, capped at
                    ' MaxDropDownItems. Example: 30 items, a cap of 10 and an item height of 15
                    ' give 150.
                    Do While numitems < Me.Items.Count AndAlso numitems < Me.MaxDropDownItems
                        dropDownHeight += Me.ItemHeight
                        numitems += 1
                    Loop
                    If dropDownHeight > screenHeight - Me.PointToScreen(New Point(0, 0)).Y Then
                        ' If the list would not fit below the combo's top edge, it opens upward, 2
                        ' pixels above the combo.
                        newlocationY = rect.Top - dropDownHeight - 2
                    Else
                        newlocationY = rect.Bottom
                    End If
                    If leftPos < 0 Then
                        ' A combo that starts left of the screens keeps that x position.
                        newlocationX = leftPos
                    Else
                        ' Shifts the list left by the overflow. Example: total width 1920, left
                        ' edge 1700 and DropDownWidth 400 give an overflow of 180, so x becomes
                        ' 1520.
                        newlocationX = rect.Left - (Me.DropDownWidth - (maxscreenWidth - leftPos))
                    End If
                    ' Moves the list window in LParam without resizing it; any exception in this
                    ' block is discarded so the message still reaches the base.
                    SetWindowPos(m.LParam, IntPtr.Zero, newlocationX, newlocationY, 0, 0, SWP_NOSIZE)
                End If
            Catch ex As Exception
            End Try
        End If
        ' The base handler always processes the message, after any move.
        MyBase.WndProc(m)
    End Sub

End Class
