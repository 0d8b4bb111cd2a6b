' Implements a scrolling multi-row grid as a UserControl. It builds a header control and a
' detail-row control by name from a configured assembly. Only as many row instances are created as
' fit in the detail panel; as the vertical scrollbar moves, they are reused and refilled from a
' DataView over the bound DataTable. The Items collection maps control names inside a row to
' columns, formats, visibility, colours and font styles. When updates are allowed, edits mark a
' row as updated and are written back to the table when the row is validated. With
' AllowUserToAddRows, the first change in the trailing blank row appends a new DataRow. Keyboard,
' mouse-wheel and child click notifications become scroll and selection changes, and selection
' drives row colouring through refreshDetail. AssemblyName must be set before the control names,
' and assigning DataSource starts binding.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices

<System.Serializable()> _
Public Partial Class BT_MultiRow
    Inherits UserControl

#Region "変数宣言"

    '描画制御API
    Private Const WM_SETREDRAW As Integer = &HB
    ''' <summary>
    ''' Used only by DrawPanel to send WM_SETREDRAW. A wParam of 0 stops a window from repainting
    ''' and 1 lets it repaint again; lParam carries nothing for that message.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lParam As String) As Integer

    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hwndLock As IntPtr) As Boolean

    ''' <summary>
    ''' Width and height of the part of pnlDetail left for rows once scrollbar thickness is taken
    ''' off. GetScrollBar computes both. While _DetailHeight is 0, CreateDetail and the Resize
    ''' handler do nothing.
    ''' </summary>
    Private _DetailWidth As Integer = 0
    Private _DetailHeight As Integer = 0
    ''' <summary>
    ''' Size of one detail row. It is first taken from an instance made by GetInstance, then
    ''' refreshed from the first live row in GetScrollBar. Row height is the vertical scroll unit:
    ''' scrollbar value divided by row height gives the first data row shown.
    ''' </summary>
    Private _RowWidth As Integer = 0
    Private _RowHeight As Integer = 0
    ''' <summary>
    ''' Number of row instances kept alive: the whole rows that fit, plus one for a partly visible
    ''' bottom row. For example, a detail height of 200 and a row height of 45 give Int(4.44)+1 = 5
    ''' instances.
    ''' </summary>
    Private _RowCount As Integer = 0
    ''' <summary>
    ''' Number of rows that fit completely in the detail area (4 in the 200/45 example). It is used
    ''' to clamp scrolling so that the last page stays full.
    ''' </summary>
    Private _RowValidCount As Integer = 0
    ''' <summary>
    ''' Rows per page. GetScrollBar uses it for the vertical LargeChange, and the ValueChanged
    ''' handler uses it for the highest scroll value allowed.
    ''' </summary>
    Private _LargeChangeCount As Integer = 0
    ''' <summary>
    ''' DataView position of the row shown in slot 0. Slot j always shows view row _RowIndex + j, so
    ''' changing this and calling SetData is how scrolling moves the data.
    ''' </summary>
    Private _RowIndex As Integer = 0
    ''' <summary>
    ''' Horizontal scroll offset in pixels. Every row is placed at x = -_HLeft, so rows slide left
    ''' as the horizontal bar moves.
    ''' </summary>
    Private _HLeft As Integer = 0
    ''' <summary>
    ''' Recreated by InitControl and CreateHeader. refreshDetail also uses it as the focus target
    ''' when no row takes focus.
    ''' </summary>
    Private _ctlHeader As UserControl = Nothing     'ヘッダコントロール
    ''' <summary>
    ''' Placeholder row shown by InitControl. GetScrollBar computes which scrollbars are needed only
    ''' while this reference is set.
    ''' </summary>
    Private _dsctlDetail As UserControl = Nothing   '明細コントロール(Designer用)
    ''' <summary>
    ''' Reused row instances indexed by slot (screen position), not by data row. Each entry's
    ''' DetailIndex equals its slot number.
    ''' </summary>
    Private _exctlDetail() As UserControl           '明細コントロール
    ''' <summary>
    ''' True while SetData pushes values into row controls. The TextChanged, SelectedIndexChanged
    ''' and CheckedChanged handlers return early while it is set, so loading a row is not taken as a
    ''' user edit.
    ''' </summary>
    Private bBinding As Boolean = False

#Region "デリゲート設定"
    '''<Summary>デリゲート設定</Summary>
    Public Event DetailInit As System.EventHandler(Of MultiRowEventArgs)
    ''' <summary>
    ''' Also handled inside this class by BT_MultiRow_SelectedIndexChanged, which recolours the
    ''' rows. Hosts that handle it run alongside that repaint.
    ''' </summary>
    Public Event SelectedIndexChanged As System.EventHandler(Of MultiRowEventArgs)
    Public Event Control_Click As System.EventHandler(Of MultiRowEventArgs)
    ''' <summary>
    ''' Carries only the key code; modifier keys are not passed on.
    ''' </summary>
    Public Event Row_KeyDown As System.EventHandler(Of MultiRowKeyEventArgs)
    Public Event Row_DoubleClick As System.EventHandler(Of MultiRowEventArgs)
    Public Event Row_Resize As System.EventHandler(Of MultiRowEventArgs)
    ''' <summary>
    ''' Raised after the blank trailing row has been turned into a real DataRow and the rows have
    ''' been refilled.
    ''' </summary>
    Public Event Row_Added As System.EventHandler(Of MultiRowEventArgs)
    ''' <summary>
    ''' Raised from UpdateDataSource once a row's edits have been compared and written, and from
    ''' Row_Validated_Sub for rows that were not edited.
    ''' </summary>
    Public Event Row_Validated As System.EventHandler(Of MultiRowEventArgs)
    Public Event Control_TextChanged As System.EventHandler(Of MultiRowEventArgs)
    Public Event Control_Validated As System.EventHandler(Of MultiRowEventArgs)
    Public Event Control_CheckedChanged As System.EventHandler(Of MultiRowEventArgs)
    Public Event Control_SelectedIndexChanged As System.EventHandler(Of MultiRowEventArgs)
    ''' <summary>
    ''' Raised at the end of every SetData pass. That includes every scroll, resize, Requery and
    ''' new-row insertion, not only an initial bind.
    ''' </summary>
    Public Event DataBindingComplete As System.EventHandler
    '更新不具合対策 2012/07/10 Start
    Public Event DataSourceChanged As System.EventHandler
    '更新不具合対策 2012/07/10 End
#End Region

#Region "定数"
    ''' <summary>
    ''' Pixel offset subtracted, together with pnlDetail.Top, when SetActiveRow turns a notification
    ''' point into a row position.
    ''' </summary>
    Private Const C_HOSEI_Y As Integer = 2
    Private C_COLOR_DEFAULT As Color = SystemColors.Control
    ''' <summary>
    ''' Name of the integer column added to every bound table. Its values give each row a number
    ''' that survives sorting, and GetDataTableIndex matches view rows back to table positions by
    ''' it.
    ''' </summary>
    Private C_ITEM_AUTOINCREMENT As String = "_AUTOINCREMENT"
#End Region

#End Region

#Region "カスタムプロパティ"

    ''' <summary>
    ''' Simple assembly name that GetInstance loads. The type is looked up as the assembly's simple
    ''' name, a dot, and the control name, so header and detail types must sit in the namespace that
    ''' matches the assembly name.
    ''' </summary>
    Private _AssemblyName As String = Nothing
    <Description("ユーザコントロールのアセンブリ名")> _
    <Browsable(True)> _
    <CategoryAttribute("カスタムプロパティ")> _
    Public Property AssemblyName() As String
        Get
            Return _AssemblyName
        End Get
        Set(ByVal Value As String)
            _AssemblyName = Value
        End Set
    End Property

    Private _HeaderControlName As String = Nothing
    <Category("カスタムプロパティ")> _
    <Browsable(True)> _
    <Description("ヘッダコントロール名称")> _
    Public Property HeaderControlName() As String
        Get
            Return _HeaderControlName
        End Get
        Set(ByVal Value As String)
            ' Calling InitControl at once means AssemblyName must already hold a value. Otherwise
            ' GetInstance returns Nothing and the header panel is shrunk to zero size.
            _HeaderControlName = Value
            InitControl()
        End Set
    End Property

    Private _DetailControlName As String = Nothing
    <Description("明細コントロール名称")> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    Public Property DetailControlName() As String
        Get
            Return _DetailControlName
        End Get
        Set(ByVal Value As String)
            ' As with the header name, InitControl runs at once and builds the placeholder row.
            ' This records the row width and height that later sizing depends on.
            _DetailControlName = Value
            InitControl()
        End Set
    End Property

    ''' <summary>
    ''' Each clsItem links a control name inside a row to a column name and to display settings.
    ''' SetData, ClearControlData, UpdateDataSource and the change handlers all walk this list in
    ''' order.
    ''' </summary>
    Private _Items As New clsItemsCollection
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    <Description("項目コレクション（データソースの項目名とコントロールの関連付け）")> _
    Public Property Items() As clsItemsCollection
        Get
            Return _Items
        End Get
        Set(ByVal Value As clsItemsCollection)
            _Items = Value
        End Set
    End Property

    Private _DataSource As DataTable = Nothing
    ''' <summary>
    ''' Rows are shown in this view's order. ViewIndex values refer to positions in this view, while
    ''' Index values refer to positions in _DataSource.Rows.
    ''' </summary>
    Private _View As DataView = Nothing
    <Description("データソース")> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    Public Property DataSource() As DataTable
        Get
            Return _DataSource
        End Get
        Set(ByVal Value As DataTable)

            ' Adds the numbering column, builds a new view, raises DataSourceChanged and then
            ' binds. Any exception is shown in a message box rather than passed to the caller, so
            ' the assignment can partly fail without the caller knowing.
            Try
                If Value IsNot Nothing Then
                    '自動採番項目追加
                    If Value.Columns(C_ITEM_AUTOINCREMENT) IsNot Nothing Then
                        Value.Columns.Remove(C_ITEM_AUTOINCREMENT)
                    End If
                    Dim AutoColumn As New DataColumn
                    AutoColumn.DataType = System.Type.GetType("System.Int32")
                    AutoColumn.ColumnName = C_ITEM_AUTOINCREMENT
                    AutoColumn.AutoIncrement = True
                    AutoColumn.AutoIncrementStep = 1
                    Value.Columns.Add(AutoColumn)
                    ' Rows are numbered 0, 1, 2 and so on in table order. Rows added later through
                    ' NewRow take their number from the column's auto-increment.
                    Dim i As Integer = -1
                    For Each dr As DataRow In Value.Rows
                        i += 1
                        Dim Unchanged As Boolean = dr.RowState = DataRowState.Unchanged
                        dr(C_ITEM_AUTOINCREMENT) = i
                        ' AcceptChanges keeps the numbering write from marking an unchanged row as
                        ' Modified. Rows added or edited before the assignment keep their changes.
                        If Unchanged Then dr.AcceptChanges()
                    Next
                End If
                _DataSource = Value
                ' A new DataView is created on every assignment, so any sort or filter set on the
                ' previous view is not carried over.
                _View = New DataView(_DataSource)
                '更新不具合対策 2012/07/10 Start
                RaiseEvent DataSourceChanged(Me, New System.EventArgs)
                '更新不具合対策 2012/07/10 End
                BindData()
            Catch ex As Exception
                ' The DataSource setter reports every failure this way, including failures raised
                ' from BindData.
                MessageBox.Show(ex.Message, "データソース設定")
            End Try
        End Set
    End Property

    <Description("スクロールバーの状態")> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    Public ReadOnly Property ScrollBar() As ScrollBars
        Get
            ' Reading this property is not free of side effects: GetScrollBar repositions and
            ' resizes the scrollbars and recomputes the detail area each time.
            Return GetScrollBar()
        End Get
    End Property

    Private _SelectedIndex As Integer = 0
    <Browsable(False)> _
    <Description("選択行のインデックスを取得、設定します。")> _
    <Category("カスタムプロパティ")> _
    <DefaultValue(-1)> _
    Public Property SelectedIndex() As Integer
        Get
            Return _SelectedIndex
        End Get
        Set(ByVal Value As Integer)

            ' The direction is worked out from the old and new values. For example, moving from 5
            ' to 3 gives Back, and from 3 to 5 gives Foreword. It travels in the event to
            ' refreshDetail and on to the row's SelectRow.
            Dim Flg As BT_MultiRowDetail.SelectMode
            If _SelectedIndex > Value Then
                Flg = BT_MultiRowDetail.SelectMode.Back
            ElseIf _SelectedIndex < Value Then
                Flg = BT_MultiRowDetail.SelectMode.Foreword
            Else
                Flg = BT_MultiRowDetail.SelectMode.None
            End If

            _SelectedIndex = Value

            ' Converts the view position into a slot. With _SelectedIndex 12 and _RowIndex 10 the
            ' slot is 2. When the row is scrolled off screen, the value is stored but no event is
            ' raised.
            Dim Index As Integer = _SelectedIndex - _RowIndex
            If _exctlDetail IsNot Nothing AndAlso Index > -1 AndAlso _exctlDetail.GetUpperBound(0) >= Index AndAlso _exctlDetail(Index) IsNot Nothing Then
                ' The row instance is the sender. Index, ViewIndex and DetailIndex are copied from
                ' the row, so the event reports the data the row currently shows.
                RaiseEvent SelectedIndexChanged(_exctlDetail(Index), New MultiRowEventArgs(Flg, CType(_exctlDetail(Index), BT_MultiRowDetail).Index, CType(_exctlDetail(Index), BT_MultiRowDetail).ViewIndex, CType(_exctlDetail(Index), BT_MultiRowDetail).DetailIndex))
            End If
        End Set
    End Property

    Private _HeaderBorderStyle As BorderStyle = BorderStyle.None
    <Description("ヘッダの境界線スタイルを設定します。")> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultBorderStyle(BorderStyle.None)> _
    Public Property HeaderBorderStyle() As BorderStyle
        Get
            Return _HeaderBorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            _HeaderBorderStyle = Value
            ' The header panel gets the border directly. When the style is None, the Paint
            ' handlers draw an underline instead.
            pnlHeader.BorderStyle = _HeaderBorderStyle
        End Set
    End Property

    Private _DetailBorderStyle As BorderStyle = BorderStyle.Fixed3D
    <Description("ディテールの境界線スタイルを設定します。")> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultBorderStyle(BorderStyle.Fixed3D)> _
    Public Property DetailBorderStyle() As BorderStyle
        Get
            Return _DetailBorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            _DetailBorderStyle = Value
            pnlDetail.BorderStyle = _DetailBorderStyle
        End Set
    End Property

    Private _DetailBackColor As Color = Color.Empty
    <Description("ディテールの背景色です。")> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultColor(GetType(Color), "Empty")> _
    Public Property DetailBackColor() As Color
        Get
            Return _DetailBackColor
        End Get
        Set(ByVal Value As Color)
            _DetailBackColor = Value
            ' The new colour is read by refreshDetail on its next run. InitControl here rebuilds
            ' the header and placeholder controls.
            InitControl()
        End Set
    End Property

    Private _SelectionDetailBackColor As Color = Color.Empty
    <Category("カスタムプロパティ")> _
    <Description("ディテール選択行の背景色です。")> _
    <Browsable(True)> _
    <DefaultColor(GetType(Color), "Empty")> _
    Public Property SelectionDetailBackColor() As Color
        Get
            Return _SelectionDetailBackColor
        End Get
        Set(ByVal Value As Color)
            _SelectionDetailBackColor = Value
            InitControl()
        End Set
    End Property

    Private _SpecialSelectedControl As String = Nothing
    <Description("ディテール選択行の特別なコントロール名です。指定なしの場合、全体が選択されます。")> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultValue(CStr(Nothing))> _
    Public Property SpecialSelectedControl() As String
        Get
            Return _SpecialSelectedControl
        End Get
        Set(ByVal value As String)
            ' Passed to every SetBackColor call in refreshDetail along with the colour. How it is
            ' used is up to the row control.
            _SpecialSelectedControl = value
        End Set
    End Property

    Private _AlternateDetailBackColor As Color = Color.Empty
    <Category("カスタムプロパティ")> _
    <Description("ディテール行の代替背景色です。AlternateDetailBackColorFlagプロパティより設定切替を行います。")> _
    <DefaultColor(GetType(Color), "Empty")> _
    <Browsable(True)> _
    Public Property AlternateDetailBackColor() As Color
        Get
            Return _AlternateDetailBackColor
        End Get
        Set(ByVal Value As Color)
            _AlternateDetailBackColor = Value
        End Set
    End Property

    ''' <summary>
    ''' One flag per slot, not per data row. CreateDetail reallocates the array with all flags
    ''' False, and it runs on every resize and every vertical scroll, so flags must be set again
    ''' after those.
    ''' </summary>
    Private _AlternateDetailBackColorFlag() As Boolean
    <Browsable(False)> _
    <DefaultValue(False)> _
    <Description("ディテール行の代替背景色フラグです。Trueの場合代替背景色が、Falseの場合背景色が設定されます。")> _
    <Category("カスタムプロパティ")> _
    Default Public Property AlternateDetailBackColorFlag(ByVal Index As Integer) As Boolean
        Get
            ' The index is a slot number. Before CreateDetail has run, the array has not been
            ' allocated.
            Return _AlternateDetailBackColorFlag(Index)
        End Get
        Set(ByVal Value As Boolean)
            _AlternateDetailBackColorFlag(Index) = Value
        End Set
    End Property

    Private _AllowUpdate As Boolean = False
    <Category("カスタムプロパティ")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    <Description("明細行が更新可能かを取得、設定します。")> _
    Public Property AllowUpdate() As Boolean
        Get
            Return _AllowUpdate
        End Get
        Set(ByVal Value As Boolean)
            _AllowUpdate = Value
        End Set
    End Property

    Private _AllowUserToAddRows As Boolean = False
    <Category("カスタムプロパティ")> _
    <Description("明細行に自動行追加可能かを取得、設定します。")> _
    <DefaultValue(False)> _
    <Browsable(True)> _
    Public Property AllowUserToAddRows() As Boolean
        Get
            Return _AllowUserToAddRows
        End Get
        Set(ByVal Value As Boolean)
            _AllowUserToAddRows = Value
            ' Allowing new rows also turns updating on. Turning the flag off later leaves
            ' AllowUpdate as it is.
            If _AllowUserToAddRows Then
                AllowUpdate = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as its string form when a check box or radio button is unchecked. With the default 0,
    ''' an unchecked box writes "0".
    ''' </summary>
    Private _FalseValue As Integer = 0
    <Description("チェックボックスのFalse値を取得、設定します。")> _
    <DefaultValue(0)> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    Public Property FalseValue() As Integer
        Get
            Return _FalseValue
        End Get
        Set(ByVal Value As Integer)
            _FalseValue = Value
        End Set
    End Property

    ''' <summary>
    ''' The cell text is compared with this value's string form. With the default -1, a cell holding
    ''' "-1" shows checked, while "1" or "True" shows unchecked. Checking a box writes "-1".
    ''' </summary>
    Private _TrueValue As Integer = -1
    <DefaultValue(-1)> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <Description("チェックボックスのTrue値を取得、設定します。")> _
    Public Property TrueValue() As Integer
        Get
            Return _TrueValue
        End Get
        Set(ByVal Value As Integer)
            _TrueValue = Value
        End Set
    End Property

    Private _CanInput As Boolean = True
    <Description("更新、参照モードの切替値を取得、設定します。　True:入力可、False:入力不可")> _
    <DefaultValue(True)> _
    <Category("カスタムプロパティ")> _
    <Browsable(True)> _
    Public Property CanInput() As Boolean
        Get
            Return _CanInput
        End Get
        Set(ByVal Value As Boolean)
            _CanInput = Value
            ' Read-only mode switches off new rows at run time only; the designer keeps the flag.
            ' Setting CanInput back to True does not turn adding back on.
            If Not _CanInput AndAlso Not Me.DesignMode Then
                _AllowUserToAddRows = False
            End If
        End Set
    End Property

    Private _DrawUnderLine As Boolean = True
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultValue(True)> _
    <Description("BorderStyle=NoneでTrueの場合、下線を描画する。。")> _
    Public Property DrawUnderLine() As Boolean
        Get
            Return _DrawUnderLine
        End Get
        Set(ByVal Value As Boolean)
            _DrawUnderLine = Value
        End Set
    End Property

    Public ReadOnly Property Rows(ByVal Index As Integer) As BT_MultiRowDetail
        Get
            ' The index is a slot, and the stored UserControl is converted to BT_MultiRowDetail on
            ' return.
            Return _exctlDetail(Index)
        End Get
    End Property

    <Browsable(False)> _
    <Category("カスタムプロパティ")> _
    <Description("明細行数を取得する。")> _
    Public ReadOnly Property RowCount() As Integer
        Get
            ' Number of row instances (visible rows plus one), not the number of data rows.
            Return _RowCount
        End Get
    End Property

    <Description("ヘッダコントロール群を取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(False)> _
    Public ReadOnly Property HeaderControls() As Control.ControlCollection
        Get
            ' Looks up the header instance in pnlHeader by the key HeaderControlName, so the
            ' instance's Name must equal that string for the lookup to find it.
            Return pnlHeader.Controls(_HeaderControlName).Controls
        End Get
    End Property

    <Description("明細コントロール群を取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(False)> _
    Public ReadOnly Property DetailControls() As Control.ControlCollection
        Get
            ' Returns the whole panel collection, which also holds the scrollbars and the corner
            ' panel as well as the rows.
            Return pnlDetail.Controls
        End Get
    End Property

    '''<Summary>
    '''DetailPropertyは_Itemsで設定されたプロパティを取得するために使用します。
    '''</Summary>
    Public ReadOnly Property DetailProperty(Key As String) As clsItem
        Get
            ' Linear search by ControlName that returns the first match. An unknown key returns a
            ' new clsItem that is not in Items, so changes made to it have no effect.
            For Each itm As clsItem In _Items
                If Key = itm.ControlName Then
                    Return itm
                End If
            Next itm
            Return New clsItem
        End Get
    End Property

    Public ReadOnly Property HeaderLabel(Key As String) As Label
        Get
            ' For an unknown key or a non-Label control, a new Label that belongs to nothing is
            ' returned, so callers never receive Nothing.
            If HeaderControls.ContainsKey(Key) AndAlso TypeOf HeaderControls(Key) Is Label Then
                Return CType(HeaderControls(Key), Label)
            End If
            Return New Label
        End Get
    End Property

    ''' <summary>
    ''' Writes one value to every listed header control. For BT_Date the string is converted with
    ''' CType, so it must be readable as a date. BT_Button takes ButtonText, and all other controls
    ''' take Text.
    ''' </summary>
    Public WriteOnly Property HeaderText(Keys() As String) As String
        Set(ByVal Value As String)
            If Keys IsNot Nothing AndAlso Keys.Length > 0 Then
                For Each Key As String In Keys
                    If HeaderControls.ContainsKey(Key) Then
                        Dim ctl As Control = HeaderControls(Key)
                        Select Case True
                            Case TypeOf ctl Is BT_Date
                                CType(ctl, BT_Date).DateValue = CType(Value, Date)
                            Case TypeOf ctl Is BT_Button
                                CType(ctl, BT_Button).ButtonText = Value
                            Case Else
                                ctl.Text = Value
                        End Select
                    End If
                Next
            End If
        End Set
    End Property

    Public WriteOnly Property HeaderVisible(Keys() As String) As Boolean
        Set(ByVal Value As Boolean)
            If Keys IsNot Nothing AndAlso Keys.Length > 0 Then
                For Each Key As String In Keys
                    If HeaderControls.ContainsKey(Key) Then
                        HeaderControls(Key).Visible = Value
                    End If
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' Changes only the Items settings. The rows pick them up the next time SetData or
    ''' ClearControlData runs, for example after Requery or a scroll.
    ''' </summary>
    Public WriteOnly Property DetailVisible(Keys() As String) As Boolean
        Set(ByVal Value As Boolean)
            If Keys IsNot Nothing AndAlso Keys.Length > 0 Then
                For Each itm As clsItem In _Items
                    If Array.IndexOf(Keys, itm.ControlName) >= 0 Then
                        itm.Visible = Value
                    End If
                Next itm
            End If
        End Set
    End Property

    ''' <summary>
    ''' Applied to the header controls at once. Keys that are not present are skipped.
    ''' </summary>
    Public WriteOnly Property HeaderForeColor(Keys() As String) As Color
        Set(ByVal Value As Color)
            If Keys IsNot Nothing AndAlso Keys.Length > 0 Then
                For Each Key As String In Keys
                    If HeaderControls.ContainsKey(Key) Then
                        HeaderControls(Key).ForeColor = Value
                    End If
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like DetailVisible, this stores the colour on the matching items. It shows when rows are
    ''' next filled, and only when the item's R, G and B settings do not all parse.
    ''' </summary>
    Public WriteOnly Property DetailForeColor(Keys() As String) As Color
        Set(ByVal Value As Color)
            If Keys IsNot Nothing AndAlso Keys.Length > 0 Then
                For Each itm As clsItem In _Items
                    If Array.IndexOf(Keys, itm.ControlName) >= 0 Then
                        itm.ForeColor = Value
                    End If
                Next itm
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stores the style on each item whose ControlName is among the keys. Keys not found in Items
    ''' are ignored.
    ''' </summary>
    Public WriteOnly Property DetailFontStyle(Keys() As String) As FontStyle
        Set(ByVal Value As FontStyle)
            If Keys IsNot Nothing AndAlso Keys.Length > 0 Then
                For Each itm As clsItem In _Items
                    If Array.IndexOf(Keys, itm.ControlName) >= 0 Then
                        itm.FontStyle = Value
                    End If
                Next itm
            End If
        End Set
    End Property

#End Region

#Region "プライベートプロパティ"

    '更新可能の場合、全体の再描画を止め
    ' フォーカスはヘッダーにする
    Private Sub BT_MultiRow_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter

        ' When updates are allowed and nothing past row 0 is selected, entering the grid selects
        ' the first visible row, unless one of its controls already holds focus. _SelectedIndex is
        ' set directly, so no SelectedIndexChanged event is raised.
        Try
            If _AllowUpdate Then
                If _exctlDetail IsNot Nothing AndAlso _exctlDetail(0) IsNot Nothing AndAlso _exctlDetail(0).Visible AndAlso _SelectedIndex < 1 Then
                    Dim Focus As Boolean = False
                    For Each ctl As Control In _exctlDetail(0).Controls
                        If ctl.Focused OrElse ctl.ContainsFocus Then
                            Focus = True
                            Exit For
                        End If
                    Next
                    If Not Focus Then
                        CType(_exctlDetail(0), BT_MultiRowDetail).SelectRow(BT_MultiRowDetail.SelectMode.Foreword)
                    End If
                    _SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            ' Errors go to the host form's ErrorProc, which needs the top-level control to be a
            ' frmBase. In design mode, or with no form, they are swallowed.
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

#End Region

#Region "イベント"

    Private Sub BT_MultiRow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' In the designer only the placeholder is shown. At run time, anything the property
            ' setters created is disposed and the header is rebuilt with its event handlers. Rows
            ' come later from Resize or BindData.
            If Me.DesignMode Then
                'デザイン用
                InitControl()
            Else
                ClearHeaderControls()
                ClearDetailControls()
                'ヘッダーを生成する
                CreateHeader()
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Disposes the header and every row, with their handlers removed, when the window handle goes
    ''' away.
    ''' </summary>
    Private Sub BT_MultiRow_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed
        Try
            ClearHeaderControls()
            ClearDetailControls()
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub BT_MultiRow_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Try
            ' The first pass computes _DetailHeight for the new size. The second pass runs after
            ' CreateDetail, because LargeChange and Maximum are set only once _RowCount is above
            ' zero.
            GetScrollBar()
            If _RowHeight = 0 Then Exit Sub
            If _DetailHeight = 0 Then Exit Sub
            ' Adds or removes row slots to match the new height before the data is refilled.
            CreateDetail()
            GetScrollBar()
            SetData()
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub BT_MultiRow_SelectedIndexChanged(ByVal sender As Object, ByVal e As MultiRowEventArgs) Handles Me.SelectedIndexChanged

        Try
            ' Recolours the rows and moves focus in the direction carried by the event.
            refreshDetail(e.Flg)
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub scrVScroll_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scrVScroll.ValueChanged

        Try
            ' An edited blank row is committed before the view moves. If its validation fails, the
            ' handler stops, so the rows are not refilled.
            If _AllowUserToAddRows Then
                If TypeOf Me.ActiveControl Is BT_MultiRowDetail Then
                    Dim dtl As BT_MultiRowDetail = CType(Me.ActiveControl, BT_MultiRowDetail)
                    If Not UpdateDataSource(dtl) Then Exit Sub
                End If
            End If
            Dim scrBar As VScrollBar = CType(sender, VScrollBar)
            ' Snaps the value down to a row boundary. A value of 100 with rows of 45 loses 100 Mod
            ' 45 = 10 and becomes 90. Values below one row height are left alone and still map to
            ' row 0.
            If scrBar.Value Mod _RowHeight <> 0 Then
                If scrBar.Value > _RowHeight Then
                    scrBar.Value -= scrBar.Value Mod _RowHeight
                End If
            End If

            ' Keeps the last page full. With 20 rows of 45, Maximum is 900 and a 4-row page gives
            ' a ceiling of 900 - 180 = 720. Each reassignment of Value runs this handler again,
            ' and that run finds the value in range.
            If scrBar.Value > scrBar.Maximum - _LargeChangeCount * _RowHeight Then
                '再表示時表示位置の不正を防止
                If scrBar.Maximum - _LargeChangeCount * _RowHeight > 0 Then
                    scrBar.Value = scrBar.Maximum - _LargeChangeCount * _RowHeight
                Else
                    scrBar.Value = 0
                End If
            ElseIf scrBar.Value < scrBar.Minimum Then
                scrBar.Value = scrBar.Minimum
            End If

            ' Turns the pixel offset into the first data row: 720 / 45 gives _RowIndex 16.
            _RowIndex = CInt(Int(scrBar.Value / _RowHeight))
            ' Repainting of the detail panel is switched off while the slots are moved and
            ' refilled, and switched back on before the rows are recoloured.
            DrawPanel(pnlDetail.Handle, False)
            CreateDetail()
            SetData()
            DrawPanel(pnlDetail.Handle, True)
            ' None is passed so that scrolling does not ask the selected row to move focus in any
            ' direction.
            refreshDetail(BT_MultiRowDetail.SelectMode.None)
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try

    End Sub

    Private Sub scrHScroll_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scrHScroll.Scroll
        Try
            ' Only moves the existing rows sideways. The data is not refilled because the same
            ' rows stay on screen.
            If e.OldValue = e.NewValue Then Exit Sub
            _HLeft = e.NewValue
            CreateDetail()
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub pnlHeader_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlHeader.Paint
        Try
            ' The header panel gets a black bottom line only when DrawUnderLine is on and the
            ' header has no border.
            If _DrawUnderLine Then
                With pnlHeader
                    If HeaderBorderStyle = BorderStyle.None AndAlso .Height > 0 Then
                        e.Graphics.DrawLine(System.Drawing.Pens.Black, 0, .Height - 1, .Width, .Height - 1)
                    End If
                End With
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

#End Region

#Region "プライベートメソッド"

    '''<Summary>コントロール初期化</Summary>
    Private Sub InitControl()

        ' Rebuilds the header and the placeholder row. It is called from the property setters, so
        ' it runs at design time and also while the host form's properties are being assigned.
        ' Exceptions pass to the caller.
        Try

            '================================================================
            'ヘッダ
            '================================================================
            '既存削除
            ClearHeaderControls()

            'ヘッダーコントロール作成
            _ctlHeader = GetInstance(_HeaderControlName)
            If _ctlHeader IsNot Nothing Then
                'ヘッダー表示
                pnlHeader.SetBounds(0, 0, _ctlHeader.Width, _ctlHeader.Height)
                _ctlHeader.TabStop = False
                pnlHeader.Controls.Add(_ctlHeader)
                'Paint
                CreatePaintEventHandler(_ctlHeader)
            Else
                ' With no header type available, the header panel is collapsed so that it takes no
                ' space.
                pnlHeader.Size = New Size(0, 0)
            End If

            '================================================================
            '明細
            '================================================================
            '既存削除
            ClearDetailControls()

            '仮コントロール表示
            _dsctlDetail = GetInstance(_DetailControlName, True)
            If _dsctlDetail IsNot Nothing Then
                _dsctlDetail.TabStop = False
                pnlDetail.Controls.Add(_dsctlDetail)
                'Paint
                CreatePaintEventHandler(_dsctlDetail)
            End If

            GetScrollBar()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '''<Summary>ヘッダー明細コントロール取得</Summary>
    Private Function GetInstance(ByVal strControlName As String, Optional ByVal bDetail As Boolean = False) As UserControl

        ' Returns Nothing when either name is empty. If the type is not found, the Activator call
        ' fails and the exception passes to the caller.
        Dim ctl As UserControl = Nothing
        Dim asm As System.Reflection.Assembly
        Dim t As Type
        Try

            'パラメータチェック
            If String.IsNullOrEmpty(strControlName) Then Return ctl
            If String.IsNullOrEmpty(_AssemblyName) Then Return ctl

            asm = System.Reflection.Assembly.Load(_AssemblyName)
            t = asm.GetType(asm.GetName.Name & "." & strControlName)
            ctl = CType(Activator.CreateInstance(t), UserControl)
            ' Only detail instances update the row size. Header instances leave it unchanged.
            If bDetail Then
                _RowWidth = ctl.Width
                _RowHeight = ctl.Height
            End If

        Catch ex As Exception
            Throw
        End Try
        Return ctl
    End Function

    '''<Summary>ヘッダー作成</Summary>
    Private Sub CreateHeader()

        ' The SuspendLayout and ResumeLayout pair is compiled in unless RELEASEEX is defined with
        ' a non-zero value. An undefined constant compares equal to 0.
        Try
#If RELEASEEX = 0 Then
            pnlHeader.SuspendLayout()
#End If
            ' ----------------------------------- 
            ' ヘッダー(マルチフォーカスのため)
            ' ----------------------------------- 
            'ヘッダーコントロール作成
            _ctlHeader = GetInstance(_HeaderControlName)
            If _ctlHeader IsNot Nothing Then

                'ヘッダー表示
                pnlHeader.SetBounds(0, 0, _ctlHeader.Width, _ctlHeader.Height)

                _ctlHeader.TabStop = False
                pnlHeader.Controls.Add(_ctlHeader)

                'ヘッダクリックイベント追加
                CreateClickEventHandler(_ctlHeader)
                'チェックボックスイベント追加
                CreateCheckedChangedEventHandler(_ctlHeader)
                'Paint
                CreatePaintEventHandler(_ctlHeader)
            End If

            '参照更新判断ロジック
            If Not CanInput AndAlso _ctlHeader IsNot Nothing Then
                ' In read-only mode the CanInput setting is pushed into every input control in the
                ' header.
                SetCanInput(_ctlHeader, _CanInput)
            End If

        Catch ex As Exception
            Throw
        Finally
#If RELEASEEX = 0 Then
            pnlHeader.ResumeLayout(False)
#End If
        End Try
    End Sub

    '''<Summary>明細作成</Summary>
    Private Sub CreateDetail()

        ' The Exit Sub checks below sit inside the Try, so the Finally block still resumes layout
        ' when they leave early.
        Try
#If RELEASEEX = 0 Then
            pnlDetail.SuspendLayout()
#End If
            If _RowHeight = 0 Then Exit Sub
            If _DetailHeight = 0 Then Exit Sub


            ' ----------------------------------- 
            ' 明細ヘッダー(マルチフォーカスのため)
            ' ----------------------------------- 
            _RowCount = CInt(Int(_DetailHeight / _RowHeight) + 1)
            _RowValidCount = CInt(Int(_DetailHeight / _RowHeight))
            _LargeChangeCount = CInt(Int(_DetailHeight / _RowHeight))

            '不要コントロール削除
            If _exctlDetail IsNot Nothing Then
                ' When the panel shrinks, surplus slots are removed from the end. With 7 slots and
                ' a new count of 5, slots 6 and 5 are detached and disposed.
                For i As Integer = (_exctlDetail.Length - 1) To _RowCount Step -1
                    removeDetailControl(_exctlDetail(i))
                Next i
            End If

            ' Preserve keeps the instances already made. Slots added by the resize start as
            ' Nothing and are created in the loop below.
            ReDim Preserve _exctlDetail(_RowCount - 1)

            ' No Preserve here, so every alternate-colour flag goes back to False.
            ReDim _AlternateDetailBackColorFlag(_RowCount - 1)

            '追加、位置変更
            For i As Integer = 0 To _RowCount - 1

                '追加コントロール
                If _exctlDetail(i) Is Nothing Then

                    'ユーザコントロールインスタンスを生成
                    _exctlDetail(i) = GetInstance(_DetailControlName, True)

                    RaiseEvent DetailInit(_exctlDetail(i), New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, -1, -1, i))
                    'detailに対して共通設定を行います。
                    AddHandler _exctlDetail(i).KeyDown, AddressOf Row_KeyDown_Sub
                    AddHandler _exctlDetail(i).DoubleClick, AddressOf Row_DoubleClick_Sub
                    AddHandler _exctlDetail(i).Resize, AddressOf Row_Resize_Sub
                    ' Value-change handlers are attached only if updating is allowed when the row
                    ' is created. Changing AllowUpdate later has no effect on rows that already
                    ' exist.
                    If _AllowUpdate Then
                        AddHandler _exctlDetail(i).Validated, AddressOf Row_Validated_Sub
                        CreateTextChangedEventHandler(_exctlDetail(i))
                        CreateSelectedIndexChangedEventHandler(_exctlDetail(i))
                        CreateValidatedEventHandler(_exctlDetail(i))
                        CreateCheckedChangedEventHandler(_exctlDetail(i))
                    End If
                    ' New rows stay hidden until SetData fills them or shows them as the blank add
                    ' row.
                    _exctlDetail(i).Visible = False

                    If _exctlDetail(i) IsNot Nothing Then
                        Dim dtl As BT_MultiRowDetail = CType(_exctlDetail(i), BT_MultiRowDetail)
                        dtl.TabStop = False
                        dtl.DetailIndex = i
                        ' Slot i sits i row heights down the panel and is shifted left by the
                        ' horizontal scroll offset.
                        dtl.Location = New Point(-_HLeft, i * _RowHeight)

                        'OrgSizeプロパティにOrg時サイズをセットする
                        pnlDetail.Controls.Add(_exctlDetail(i))
                        ' The row size is read back after the row has joined the panel, so later
                        ' layout uses the size the row actually has there.
                        _RowWidth = dtl.Width
                        _RowHeight = dtl.Height
                        dtl.OrgSize = dtl.Size
                        dtl = Nothing

                        '明細クリックイベント追加
                        CreateClickEventHandler(_exctlDetail(i))

                        '明細ダブルクリックイベント追加
                        CreateDoubleClickEventHandler(_exctlDetail(i))

                        'Paint
                        CreatePaintEventHandler(_exctlDetail(i))
                    End If
                Else
                    '位置変更
                    _exctlDetail(i).Location = New Point(-_HLeft, i * _RowHeight)
                End If

                '参照更新判断ロジック
                If Not CanInput Then
                    SetCanInput(_exctlDetail(i), _CanInput)
                End If
            Next i

        Catch ex As Exception
            Throw
        Finally
#If RELEASEEX = 0 Then
            pnlDetail.ResumeLayout(False)
#End If
        End Try
    End Sub

    '''<Summary>ヘッダーコントロールクリア</Summary>
    Private Sub ClearHeaderControls()

        '2012/11/02_初期表示されない_本体 Start
        Try
            For Each ctl As Control In pnlHeader.Controls
                removeHeaderControl(ctl)
            Next ctl
        Catch ex As Exception
            Throw
        End Try
        '2012/11/02_初期表示されない_本体 End

    End Sub

    '''<Summary>明細コントロールクリア</Summary>
    Private Sub ClearDetailControls()

        Try
            For Each ctl As Control In pnlDetail.Controls
                ' The scrollbars and the corner panel live inside pnlDetail, so they are kept out
                ' of the clearing.
                If ctl.Name <> pnlScroll.Name AndAlso ctl.Name <> scrVScroll.Name AndAlso ctl.Name <> scrHScroll.Name Then
                    removeDetailControl(ctl)
                End If
            Next ctl
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub removeHeaderControl(ByVal ctl As Control)

        Try
            RemoveHeaderHandle(ctl)
            pnlHeader.Controls.Remove(ctl)
            ' Handlers are removed before disposal so that the header control holds no delegates
            ' into this grid.
            ctl.Dispose()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub removeDetailControl(ByVal ctl As Control)

        Try
            ' Only row controls carry the row-level handlers. The Validated handler is removed
            ' only when AllowUpdate is True at the time of removal.
            If TypeOf ctl Is BT_MultiRowDetail Then
                'detailに対して共通設定を行います。
                RemoveHandler ctl.KeyDown, AddressOf Row_KeyDown_Sub
                RemoveHandler ctl.DoubleClick, AddressOf Row_DoubleClick_Sub
                RemoveHandler ctl.Resize, AddressOf Row_Resize_Sub
                If _AllowUpdate Then
                    RemoveHandler ctl.Validated, AddressOf Row_Validated_Sub
                End If

                RemoveDetailHandle(ctl)
            End If

            ' Detaching and disposing also covers the design placeholder, which is not a
            ' BT_MultiRowDetail.
            pnlDetail.Controls.Remove(ctl)
            ctl.Dispose()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the handlers attached to the header: Paint on the root, then Click and
    ''' CheckedChanged on each descendant, walking depth-first. Removing a handler that was never
    ''' added does nothing.
    ''' </summary>
    Private Sub RemoveHeaderHandle(ByVal ctlParent As Control)

        Try
            RemoveHandler ctlParent.Paint, AddressOf Control_Paint_Sub
            For Each ctl As Control In ctlParent.Controls
                If ctl.Controls.Count > 0 Then
                    RemoveHeaderHandle(ctl)
                End If
                RemoveHandler ctl.Click, AddressOf Control_Click_Sub

                If TypeOf ctl Is BT_CheckBox Then
                    RemoveHandler CType(ctl, BT_CheckBox).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                ElseIf TypeOf ctl Is CheckBox Then
                    RemoveHandler CType(ctl, CheckBox).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                ElseIf TypeOf ctl Is BT_RadioButton Then
                    RemoveHandler CType(ctl, BT_RadioButton).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                ElseIf TypeOf ctl Is RadioButton Then
                    RemoveHandler CType(ctl, RadioButton).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                End If
            Next ctl
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the handlers attached to a row. The value-change handlers are removed only when
    ''' updates are allowed, which matches the check in CreateDetail only if AllowUpdate has not
    ''' changed since then.
    ''' </summary>
    Private Sub RemoveDetailHandle(ByVal ctlParent As Control)

        Try
            RemoveHandler ctlParent.Paint, AddressOf Control_Paint_Sub
            For Each ctl As Control In ctlParent.Controls

                If ctl.Controls.Count > 0 Then
                    RemoveDetailHandle(ctl)
                End If

                RemoveHandler ctl.DoubleClick, AddressOf Row_DoubleClick_Sub
                RemoveHandler ctl.Click, AddressOf Control_Click_Sub

                If _AllowUpdate Then

                    RemoveHandler ctl.TextChanged, AddressOf Control_TextChanged_Sub
                    RemoveHandler ctl.Validated, AddressOf Control_Validated_Sub
                    If TypeOf ctl Is BT_CheckBox Then
                        RemoveHandler CType(ctl, BT_CheckBox).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                    ElseIf TypeOf ctl Is CheckBox Then
                        RemoveHandler CType(ctl, CheckBox).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                    ElseIf TypeOf ctl Is BT_RadioButton Then
                        RemoveHandler CType(ctl, BT_RadioButton).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                    ElseIf TypeOf ctl Is RadioButton Then
                        RemoveHandler CType(ctl, RadioButton).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                    End If
                End If
            Next ctl
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '''<Summary>データバインディング</Summary>
    Private Sub BindData()

        Try
            ' Binding always starts at the top with nothing selected. If the scrollbar was not at
            ' 0, resetting it runs the scroll handler first.
            _RowIndex = 0
            _SelectedIndex = -1
            scrVScroll.Value = 0
            scrHScroll.Value = 0
            ' Same two-pass order as Resize: size the area, create slots, then set the scroll
            ' range now that _RowCount is known.
            GetScrollBar()
            CreateDetail()
            GetScrollBar()
            ' The designer freezes the whole panel while filling. At run time SetData freezes each
            ' row on its own.
            If Me.DesignMode Then
                DrawPanel(pnlDetail.Handle, False)
                SetData()
                DrawPanel(pnlDetail.Handle, True)
            Else
                SetData(True)
            End If

            ' Selecting row 0 raises SelectedIndexChanged, moving from -1 to 0 as Foreword, which
            ' recolours the rows and focuses the first row.
            If _View.Count > 0 Then
                SelectedIndex = 0
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '''<Summary>データセット</Summary>
    Private Sub SetData(Optional ByVal bLockRedraw As Boolean = False)

        ' Fills each slot j from view row _RowIndex + j. A slot either shows a data row, becomes
        ' the blank add row just past the end of the view, or is hidden and cleared.
        Try
            bBinding = True

            Dim iDataIndex As Integer = 0

            For j As Integer = 0 To _RowCount - 1

                iDataIndex = _RowIndex + j

                If _DataSource IsNot Nothing Then
                    If iDataIndex <= _View.Count - 1 Then

                        ' When requested, each row's own repainting is switched off while its
                        ' controls change.
                        If bLockRedraw Then
                            DrawPanel(_exctlDetail(j).Handle, False)
                        End If

                        For Each itm As clsItem In _Items

                            ' The search is recursive by Name inside the row, and only the first
                            ' match is used.
                            Dim ctls As Control() = _exctlDetail(j).Controls.Find(itm.ControlName, True)
                            If ctls.Length > 0 Then
                                '表示
                                ctls(0).Visible = itm.Visible
                                'フォント
                                setForeColor(ctls(0), itm, _View.Item(iDataIndex).Row)
                                setFontStyle(ctls(0), itm, _View.Item(iDataIndex).Row)
                                'データソースによるデータの設定
                                If String.IsNullOrWhiteSpace(itm.DataPropertyName) Then Continue For

                                'フォーマット編集
                                Dim s As String = Nothing
                                ' A Format of "#,##0" becomes "{0:#,##0}", turning 1234 into
                                ' "1,234". A null cell gives an empty string either way.
                                If String.IsNullOrWhiteSpace(itm.Format) Then
                                    s = _View.Item(iDataIndex).Row.Item(itm.DataPropertyName).ToString
                                Else
                                    Dim f As String = "{0:" & itm.Format & "}"
                                    s = String.Format(f, _View.Item(iDataIndex).Row.Item(itm.DataPropertyName))
                                End If

                                ' 値を設定する
                                Select Case True
                                    ' An empty string clears the date. Any other string is
                                    ' converted with CType, so the item's Format must produce text
                                    ' that reads back as a date. The value is written only when it
                                    ' differs.
                                    Case TypeOf ctls(0) Is BT_Date
                                        Dim dt As BT_Date = CType(ctls(0), BT_Date)
                                        If String.IsNullOrEmpty(s) Then
                                            If Not dt.DateValue.Equals(Nothing) Then
                                                dt.DateValue = Nothing
                                            End If
                                        Else
                                            If dt.DateValue <> CType(s, Date) Then
                                                dt.DateValue = CType(s, Date)
                                            End If
                                        End If
                                        dt = Nothing

                                    Case TypeOf ctls(0) Is BT_CheckBox
                                        Dim chk As BT_CheckBox = CType(ctls(0), BT_CheckBox)
                                        ' The box is checked only when the cell's text equals
                                        ' TrueValue's string form exactly.
                                        If chk.Checked <> CBool(IIf(s = _TrueValue.ToString, True, False)) Then
                                            chk.Checked = CBool(IIf(s = _TrueValue.ToString, True, False))
                                        End If
                                        chk = Nothing
                                    Case TypeOf ctls(0) Is CheckBox
                                        Dim chk As CheckBox = CType(ctls(0), CheckBox)
                                        If chk.Checked <> CBool(IIf(s = _TrueValue.ToString, True, False)) Then
                                            chk.Checked = CBool(IIf(s = _TrueValue.ToString, True, False))
                                        End If
                                        chk = Nothing
                                    Case TypeOf ctls(0) Is BT_RadioButton
                                        Dim rdo As BT_RadioButton = CType(ctls(0), BT_RadioButton)
                                        If rdo.Checked <> CBool(IIf(s = _TrueValue.ToString, True, False)) Then
                                            rdo.Checked = CBool(IIf(s = _TrueValue.ToString, True, False))
                                        End If
                                        rdo = Nothing
                                    Case TypeOf ctls(0) Is RadioButton
                                        Dim rdo As RadioButton = CType(ctls(0), RadioButton)
                                        If rdo.Checked <> CBool(IIf(s = _TrueValue.ToString, True, False)) Then
                                            rdo.Checked = CBool(IIf(s = _TrueValue.ToString, True, False))
                                        End If
                                        rdo = Nothing
                                    Case TypeOf ctls(0) Is BT_MultiComboBox

                                        Dim cmb As BT_MultiComboBox = CType(ctls(0), BT_MultiComboBox)
                                        '高速化のために_Itemのデータソースが設定されてた場合のみ、DataSourceを再セットする
                                        If cmb.DataSource Is Nothing AndAlso itm.DataSource IsNot Nothing Then
                                            cmb.DataSource = getClone(itm.DataSource)
                                            cmb.setDropDownWidth()
                                        ElseIf itm.DataSource Is Nothing Then

                                            '並び順などを保護するために参照更新時に行を切り替える場合、DataSourceをクリアする。
                                            cmb.DataSource = Nothing

                                        End If

                                        ' Text already matches: the value is applied again through
                                        ' setComboValue. Text differs and is not in the list:
                                        ' selection is cleared, but Text and FirstValue still keep
                                        ' the code.
                                        If cmb.Text <> s Then

                                            If cmb.FindStringExact(s) < 0 Then
                                                'データソースに含まれない場合名称は消去される
                                                cmb.SelectedValue = ""
                                                cmb.SelectedIndex = -1

                                                '↓更新不具合対策 2012/08/31 Start
                                                '参照設定でコードと名称の設定時、設定したコードの存在しない場合
                                                '名称を消去するとデータの更新が行われてしまう為、コードの設定は行う
                                                cmb.Text = s
                                                cmb.FirstValue = s
                                                '↑更新不具合対策 2012/08/31 End
                                            Else
                                                setComboValue(CType(cmb, BT_MultiComboBox), s)
                                            End If
                                        Else
                                            setComboValue(CType(cmb, BT_MultiComboBox), s)
                                        End If

                                        cmb = Nothing
                                        ' An empty value also clears the text of the combo's
                                        ' linked control.
                                        If String.IsNullOrEmpty(s) Then
                                            ClearLinkControl(CType(ctls(0), BT_MultiComboBox))
                                        End If

                                    Case TypeOf ctls(0) Is ComboBox
                                        Dim cmb As ComboBox = CType(ctls(0), ComboBox)
                                        '高速化のために_Itemのデータソースが設定されてた場合のみ、DataSourceを再セットする
                                        If itm.DataSource IsNot Nothing Then
                                            cmb.DataSource = getClone(itm.DataSource)
                                        ElseIf cmb.DataSource IsNot Nothing Then
                                            '並び順などを保護するために参照更新時に行を切り替える場合、DataSourceをクリアする。
                                            cmb.DataSource = Nothing
                                        End If

                                        ' A value not in the list is shown as plain text. A listed
                                        ' value is applied through SelectedValue, or through Text
                                        ' when SelectedValue already equals it. When the text
                                        ' already matches, the selection is reset and the value
                                        ' applied again.
                                        If cmb.Text <> s Then
                                            If cmb.FindStringExact(s) < 0 Then
                                                cmb.Text = s
                                            Else
                                                If cmb.SelectedValue = s Then
                                                    cmb.Text = s
                                                Else
                                                    cmb.SelectedValue = s
                                                End If
                                            End If
                                        Else
                                            If cmb.SelectedItem IsNot Nothing Then
                                                cmb.SelectedItem = Nothing
                                            End If
                                            If Not String.IsNullOrEmpty(s) Then
                                                cmb.SelectedValue = s
                                            End If
                                        End If
                                        cmb = Nothing

                                    Case Else
                                        If ctls(0).Text <> s Then
                                            ctls(0).Text = s
                                        End If
                                End Select
                            Else
                                ' Shown through the host form whenever a mapped control name is
                                ' not found in a row, once per item for each row filled.
                                CType(Me.TopLevelControl, frmBase).showMsg("S0007", New String() {"BT_MultiRow.Itemsプロパティのコントロール名が不正です。"})
                            End If
                        Next itm

                        'Index設定
                        With CType(_exctlDetail(j), BT_MultiRowDetail)
                            ' Index is the row's position in _DataSource.Rows, found through the
                            ' numbering column. ViewIndex is its position in the view.
                            .Index = GetDataTableIndex(iDataIndex)

                            'ViewIndex設定
                            .ViewIndex = iDataIndex
                            .Visible = True

                        End With

                        If bLockRedraw Then
                            DrawPanel(_exctlDetail(j).Handle, True)
                        End If

                    Else
                        With CType(_exctlDetail(j), BT_MultiRowDetail)
                            ' Only the slot just past the last view row becomes the add row. Its
                            ' Index is one past the last table position, and that value is what
                            ' the change handlers use to recognise a blank row.
                            If _AllowUserToAddRows AndAlso iDataIndex = _View.Count Then
                                .Index = _DataSource.Rows.Count
                                .ViewIndex = iDataIndex
                                ClearControlData(CType(_exctlDetail(j), BT_MultiRowDetail))
                                .Visible = True
                                .Updated = False
                            Else
                                .Index = -1
                                .ViewIndex = iDataIndex
                                ClearControlData(CType(_exctlDetail(j), BT_MultiRowDetail))
                                .Visible = False
                            End If
                        End With
                    End If
                Else
                    With CType(_exctlDetail(j), BT_MultiRowDetail)
                        ' With no data source at all, only view position 0 can become the blank
                        ' add row.
                        If _AllowUserToAddRows AndAlso iDataIndex = 0 Then
                            .Index = 0
                            .ViewIndex = 0
                            ClearControlData(CType(_exctlDetail(j), BT_MultiRowDetail))
                            .Visible = True
                        Else
                            .Index = -1
                            .ViewIndex = -1
                            ClearControlData(CType(_exctlDetail(j), BT_MultiRowDetail))
                            .Visible = False
                        End If
                    End With
                End If
                ' Every slot leaves SetData marked as not updated, so freshly loaded values do not
                ' count as edits.
                CType(_exctlDetail(j), BT_MultiRowDetail).Updated = False
            Next j

            bBinding = False
            RaiseEvent DataBindingComplete(Me, New System.EventArgs())
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Resets a row's mapped controls to empty. Visibility and colours are still applied, but with
    ''' no data row only literal R, G and B values or the fixed ForeColor can take effect, and the
    ''' font style is left as it was.
    ''' </summary>
    Private Sub ClearControlData(ByVal ctlDetail As BT_MultiRowDetail)

        Try
            For Each itm As clsItem In _Items

                Dim ctls As Control() = ctlDetail.Controls.Find(itm.ControlName, True)
                If ctls.Length > 0 Then

                    '表示
                    ctls(0).Visible = itm.Visible
                    'フォント
                    setForeColor(ctls(0), itm, Nothing)
                    setFontStyle(ctls(0), itm, Nothing)
                    'データソースによるデータの設定
                    If String.IsNullOrWhiteSpace(itm.DataPropertyName) Then Continue For

                    ' 値を設定する
                    Select Case True
                        Case TypeOf ctls(0) Is BT_Date
                            Dim dt As BT_Date = CType(ctls(0), BT_Date)
                            If Not dt.DateValue.Equals(Nothing) Then
                                dt.DateValue = Nothing
                            End If
                            dt = Nothing

                        Case TypeOf ctls(0) Is BT_CheckBox
                            Dim chk As BT_CheckBox = CType(ctls(0), BT_CheckBox)
                            If chk.Checked Then
                                chk.Checked = False
                            End If
                            chk = Nothing
                        Case TypeOf ctls(0) Is CheckBox
                            Dim chk As CheckBox = CType(ctls(0), CheckBox)
                            If chk.Checked Then
                                chk.Checked = False
                            End If
                            chk = Nothing
                        Case TypeOf ctls(0) Is BT_RadioButton
                            Dim rdo As BT_RadioButton = CType(ctls(0), BT_RadioButton)
                            If rdo.Checked Then
                                rdo.Checked = False
                            End If
                            rdo = Nothing
                        Case TypeOf ctls(0) Is RadioButton
                            Dim rdo As RadioButton = CType(ctls(0), RadioButton)
                            If rdo.Checked Then
                                rdo.Checked = False
                            End If
                            rdo = Nothing
                        Case TypeOf ctls(0) Is BT_MultiComboBox
                            Dim cmb As BT_MultiComboBox = CType(ctls(0), BT_MultiComboBox)
                            '高速化のために_Itemのデータソースが設定されてた場合のみ、DataSourceを再セットする
                            If cmb.DataSource Is Nothing AndAlso itm.DataSource IsNot Nothing Then
                                cmb.DataSource = getClone(itm.DataSource)
                                cmb.setDropDownWidth()
                            End If

                            '高速化による併設コントロールの更新対応
                            'SelectIndexChangeイベントでコンボの値を参照し、併設コントロールを更新するが
                            'レコードがないシーンでは値を取得できない為、イベントは発生しない。
                            'その為直接更新を行う
                            If Not String.IsNullOrEmpty(cmb.Text) Then
                                cmb.SelectedItem = Nothing
                                If cmb.SelectedItem IsNot Nothing Then
                                    cmb.SelectedItem = Nothing
                                End If
                                cmb.Text = Nothing
                                ClearLinkControl(CType(ctls(0), BT_MultiComboBox))
                            Else
                                ' When the combo is already empty, its linked control is cleared
                                ' only if the combo's LinkControlClearFlg asks for it.
                                If cmb.LinkControlClearFlg Then
                                    ClearLinkControl(CType(ctls(0), BT_MultiComboBox))
                                End If
                            End If
                            cmb = Nothing
                        Case TypeOf ctls(0) Is ComboBox
                            Dim cmb As ComboBox = CType(ctls(0), ComboBox)
                            '高速化のために_Itemのデータソースが設定されてた場合のみ、DataSourceを再セットする
                            If cmb.DataSource Is Nothing AndAlso itm.DataSource IsNot Nothing Then
                                cmb.DataSource = getClone(itm.DataSource)
                            End If
                            ' A non-empty plain ComboBox has its selection and value cleared. Its
                            ' Text is not set directly.
                            If Not String.IsNullOrEmpty(cmb.Text) Then
                                cmb.SelectedItem = Nothing
                                cmb.SelectedValue = ""
                            End If
                            cmb = Nothing
                        Case Else
                            If Not String.IsNullOrEmpty(ctls(0).Text) Then
                                ctls(0).Text = ""
                            End If
                    End Select
                End If

            Next itm

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Scans the table in order, counting deleted rows too, so the result is a position in Rows.
    ''' For example, if the view's first row carries number 3 and no rows are deleted, the result is
    ''' 3. Returns -1 when no live row carries that number.
    ''' </summary>
    Private Function GetDataTableIndex(ByVal iRow As Integer) As Integer

        Dim Index As Integer = -1
        Try
            For Each Dr As DataRow In _DataSource.Rows

                Index += 1
                ' The Deleted check comes first, and AndAlso skips the column read for such rows,
                ' because a deleted row's current values cannot be read.
                If Dr.RowState <> DataRowState.Deleted AndAlso Dr(C_ITEM_AUTOINCREMENT).ToString = _View.Item(iRow).Row(C_ITEM_AUTOINCREMENT).ToString Then
                    Return Index
                End If

            Next Dr
            Return -1
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A Nothing value is treated as an empty string. SelectedValue, FirstValue and Text are set in
    ''' that order, and an empty value also clears the selected index.
    ''' </summary>
    Public Sub setComboValue(ByRef Combo As BT_MultiComboBox, ByVal pValue As String)
        Try
            If pValue Is Nothing Then
                pValue = String.Empty
            End If
            Combo.SelectedValue = pValue
            Combo.FirstValue = pValue
            Combo.Text = pValue

            If String.IsNullOrEmpty(pValue) Then
                Combo.SelectedIndex = -1
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub


    '''<summary>
    '''スクロールバー制御
    '''</summary>
    Private Function GetScrollBar() As ScrollBars

        ' Returns which scrollbars are needed and lays out both bars, the corner panel and the
        ' detail area. With no data source, everything is hidden and None is returned.
        Dim Result As ScrollBars = ScrollBars.None
        Try
            If _DataSource Is Nothing Then
                scrVScroll.Visible = False
                scrHScroll.Visible = False
                pnlScroll.Visible = False
                Exit Function
            End If

            '削除データを除いた表示行
            Dim iViewRowCount As Integer = getRowCount(_DataSource)
            If _AllowUserToAddRows Then
                iViewRowCount += 1
            End If
            If _dsctlDetail IsNot Nothing Then

                '行数と列数の取得
                'rowがNothingだと落ちる(Resizeイベントの呼び出し元によってはNothing)
                If _exctlDetail IsNot Nothing AndAlso _exctlDetail.Length > 0 Then
                    _RowWidth = _exctlDetail(0).Width
                    _RowHeight = _exctlDetail(0).Height
                    If _DetailHeight > 0 Then
                        _LargeChangeCount = CInt(Int(_DetailHeight / _RowHeight))
                    End If
                End If


                ' A horizontal bar is needed when a row is wider than the panel.
                If pnlDetail.ClientRectangle.Width < _RowWidth Then
                    Result = ScrollBars.Horizontal
                End If

                ' A vertical bar is needed when all rows together are taller than the panel. For
                ' example, 10 rows of 45 need 450 pixels, which exceeds a 300-pixel client area.
                If pnlDetail.ClientRectangle.Height < _RowHeight * iViewRowCount Then
                    If Result = ScrollBars.Horizontal Then
                        Result = ScrollBars.Both
                    Else
                        Result = ScrollBars.Vertical
                    End If
                End If

                ' The vertical bar takes width, which may push the rows over the edge. Width 400
                ' with a row of 390 and a bar of 17 gives 407 > 400, so both bars are needed.
                If Result = ScrollBars.Vertical Then
                    If pnlDetail.ClientRectangle.Width < _RowWidth + scrVScroll.Width Then
                        Result = ScrollBars.Both
                    End If
                End If

            End If

            ' The detail area leaves out the thickness of whichever bar sits along its edge.
            If pnlDetail.ClientRectangle.Width > 0 Then
                Select Case Result
                    Case ScrollBars.Vertical, ScrollBars.Both
                        _DetailWidth = pnlDetail.ClientRectangle.Width - (scrVScroll.Width)
                    Case Else
                        _DetailWidth = pnlDetail.ClientRectangle.Width
                End Select
            End If

            If pnlDetail.ClientRectangle.Height > 0 Then
                Select Case Result
                    Case ScrollBars.Horizontal, ScrollBars.Both
                        _DetailHeight = pnlDetail.ClientRectangle.Height - (scrHScroll.Height)
                    Case Else
                        _DetailHeight = pnlDetail.ClientRectangle.Height

                End Select
            End If


            _RowValidCount = CInt(Int(_DetailHeight / _RowHeight))
            ' The vertical bar sits at the right edge of the client area, the horizontal bar at
            ' the bottom edge, and the corner panel fills the square where they would meet.
            Dim vBarLeft As Integer = 0
            If pnlDetail.ClientRectangle.Width > 0 Then
                vBarLeft = pnlDetail.ClientRectangle.Width - (scrVScroll.Width)
            End If
            Dim vBarTop As Integer = 0
            Dim vBarWidth As Integer = scrVScroll.Width
            Dim vBarHeight As Integer = _DetailHeight
            Dim hBarLeft As Integer = 0
            Dim hBarTop As Integer = 0
            If pnlDetail.ClientRectangle.Height > 0 Then
                hBarTop = pnlDetail.ClientRectangle.Height - scrHScroll.Height
            End If
            Dim hBarWidth As Integer = _DetailWidth
            Dim hBarHeight As Integer = scrHScroll.Height

            Dim cornerLeft As Integer = _DetailWidth
            Dim cornerTop As Integer = _DetailHeight
            pnlScroll.Location = New Point(cornerLeft, cornerTop)
            pnlScroll.Visible = True
            scrVScroll.Location = New Point(vBarLeft, vBarTop)
            scrVScroll.Size = New Size(vBarWidth, vBarHeight)
            scrVScroll.Visible = True
            scrHScroll.Location = New Point(hBarLeft, hBarTop)
            scrHScroll.Size = New Size(hBarWidth, hBarHeight)
            scrHScroll.Visible = True
            ' Each result shows only its own bars. BringToFront keeps them above the row controls
            ' that share pnlDetail.
            Select Case Result
                Case ScrollBars.None
                    scrVScroll.Visible = False
                    scrHScroll.Visible = False
                    pnlScroll.Visible = False
                Case ScrollBars.Vertical
                    scrVScroll.Visible = True
                    scrVScroll.BringToFront()
                    scrHScroll.Visible = False
                    pnlScroll.Visible = False
                Case ScrollBars.Horizontal
                    scrVScroll.Visible = False
                    scrHScroll.Visible = True
                    scrHScroll.BringToFront()
                    pnlScroll.Visible = False
                Case ScrollBars.Both
                    pnlScroll.Location = New Point(cornerLeft, cornerTop)
                    pnlScroll.Visible = True
                    pnlScroll.BringToFront()
                    scrVScroll.Visible = True
                    scrVScroll.BringToFront()
                    scrHScroll.Visible = True
                    scrHScroll.BringToFront()
            End Select
            ' One arrow click or wheel step moves exactly one row.
            scrVScroll.SmallChange = _RowHeight

            ' The range is the full height of all rows: 20 rows of 45 give a Maximum of 900, and a
            ' 4-row page gives a LargeChange of 180.
            If _RowCount > 0 Then

                Select Case Result
                    Case ScrollBars.Vertical, ScrollBars.Both
                        scrVScroll.LargeChange = _RowHeight * _LargeChangeCount
                        scrVScroll.Maximum = _RowHeight * iViewRowCount
                    Case Else
                        scrVScroll.Maximum = _RowHeight * iViewRowCount

                End Select
            End If

            ' The horizontal range is the row width, with one page equal to the visible detail
            ' width.
            If scrHScroll.Visible Then
                scrHScroll.LargeChange = _DetailWidth
                scrHScroll.Maximum = _RowWidth
            End If
            ' Without a vertical bar, the view goes back to the top so that no rows stay hidden
            ' above it.
            Select Case Result
                Case ScrollBars.None, ScrollBars.Horizontal
                    scrVScroll.Value = scrVScroll.Minimum
            End Select

        Catch ex As Exception
            Throw
        End Try

        Return Result

    End Function

    Private Sub SetActiveRow(ByVal pt As Point, Optional ByVal selmode As BT_MultiRowDetail.SelectMode = BT_MultiRowDetail.SelectMode.Foreword)

        ' Turns a point into a row. With a scroll value of 90, rows of 45 and a point 50 pixels
        ' into the detail area, the absolute row is Int(140/45) = 3 and the slot is Int(50/45) =
        ' 1.
        Try
            If _DataSource Is Nothing OrElse _View.Count <= 0 Then Exit Sub

            Dim ty As Integer = pt.Y - (pnlDetail.Top + C_HOSEI_Y)
            Dim RowIndex As Integer = 0
            Dim iRow As Integer
            iRow = CInt(Int((scrVScroll.Value + ty) / _RowHeight))
            RowIndex = CInt(Int(ty / _RowHeight))
            If iRow <= -1 Then Exit Sub
            If RowIndex <= -1 Then Exit Sub

            ' Points to the right of a row, below the detail area, or on a hidden slot do not
            ' select anything.
            If _RowWidth < pt.X Then Exit Sub
            If _DetailHeight < ty Then Exit Sub
            If Not _exctlDetail(RowIndex).Visible Then Exit Sub

            ' A point on the partly visible bottom row first scrolls forward one row, clamped to
            ' the last full page.
            If ty >= _RowHeight * _RowValidCount Then
                If scrVScroll.Value + scrVScroll.SmallChange < scrVScroll.Maximum - (_RowValidCount * _RowHeight) Then
                    scrVScroll.Value += scrVScroll.SmallChange
                Else
                    scrVScroll.Value = scrVScroll.Maximum - (_RowValidCount * _RowHeight)
                End If
            End If
            ' Selecting the row that is already selected, while a control is active, changes
            ' nothing.
            If _SelectedIndex = iRow AndAlso Not Me.ActiveControl Is Nothing Then Exit Sub
            ' Going through -1 makes sure the setter sees a change, works out Foreword and raises
            ' the event.
            _SelectedIndex = -1
            SelectedIndex = iRow
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '再表示
    Private Sub refreshDetail(ByVal Flg As BT_MultiRowDetail.SelectMode)

        ' Stays False when the selected row is not among the visible slots.
        Dim Selected As Boolean = False

        Try
            Me.Invalidate(True)
            Dim i As Integer = -1
            ' Each stored UserControl is converted to BT_MultiRowDetail by the loop variable.
            ' Hidden slots are skipped.
            For Each ctl As BT_MultiRowDetail In _exctlDetail

                i += 1
                If ctl.Visible Then

                    '選択行
                    If ctl.ViewIndex = _SelectedIndex Then

                        ' The selected row gets the selection colour, or else the plain detail
                        ' colour, and is then asked to select itself in the given direction.
                        If Not _SelectionDetailBackColor.Equals(Color.Empty) Then
                            ctl.SetBackColor(_SelectionDetailBackColor, _SpecialSelectedControl)
                        ElseIf Not _DetailBackColor.Equals(Color.Empty) Then
                            ctl.SetBackColor(_DetailBackColor, _SpecialSelectedControl)
                        End If

                        ctl.SelectRow(Flg)

                        Selected = True
                        '非選択
                    Else

                        ' Rows that are not selected keep their look when no detail colour is set.
                        ' Otherwise each takes the alternate colour when its slot's flag is set,
                        ' or the plain colour.
                        If Not _DetailBackColor.Equals(Color.Empty) Then

                            If _AlternateDetailBackColor.Equals(Color.Empty) Then
                                ctl.SetBackColor(_DetailBackColor, _SpecialSelectedControl)
                            Else
                                If _AlternateDetailBackColorFlag(i) Then
                                    ctl.SetBackColor(_AlternateDetailBackColor, _SpecialSelectedControl)
                                Else
                                    ctl.SetBackColor(_DetailBackColor, _SpecialSelectedControl)
                                End If
                            End If
                        End If
                    End If


                End If
            Next ctl
            ' Forces pending paints from the Invalidate above to finish before focus is moved.
            Me.Update()
            If Me.ActiveControl Is Nothing AndAlso _ctlHeader IsNot Nothing Then
                _ctlHeader.Select()
            End If

            ' When the selected row is not on screen, or nothing is active, focus goes to the
            ' header, if there is one.
            If Not Selected AndAlso _ctlHeader IsNot Nothing Then
                _ctlHeader.Select()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''並び替えや複数フォームで同じインスタンスを使用する場合、行の選択を戻す
    Public Sub SelectRow(ByVal iRowIndex As Integer)

        ' Scrolls so that the row would sit at the top: row 12 with rows of 45 gives 540. The
        ' scroll handler then snaps and clamps this before the row is selected.
        Try
            scrVScroll.Value = iRowIndex * scrVScroll.SmallChange
            SelectedIndex = iRowIndex
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '並び替えや複数フォームで同じインスタンスを使用する場合、もう一度クエリ実行の必要なケースがあるので公開する。
    Public Sub Requery()

        ' Refills the rows at the current scroll position without going back to the top. A pending
        ' edit in the blank row is committed first, and if that fails, repainting is restored and
        ' nothing is refilled.
        Try
            DrawPanel(pnlDetail.Handle, False)
            If _AllowUserToAddRows Then
                If TypeOf Me.ActiveControl Is BT_MultiRowDetail Then
                    Dim dtl As BT_MultiRowDetail = CType(Me.ActiveControl, BT_MultiRowDetail)
                    If Not UpdateDataSource(dtl) Then
                        DrawPanel(pnlDetail.Handle, True)
                        Exit Sub
                    End If
                End If
            End If
            GetScrollBar()
            SetData()
            DrawPanel(pnlDetail.Handle, True)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    'Detail行のコントロールCliskイベント
    Private Sub CreateClickEventHandler(ByVal ctl As Control)

        ' Walks descendants but does not go inside BT_Date. Only buttons, check boxes and radio
        ' buttons get the Click handler; the control passed in is not hooked itself.
        Try
            For Each c As Control In ctl.Controls

                If (c.Controls.Count > 0 AndAlso Not TypeOf c Is BT_Date) Then CreateClickEventHandler(c)

                If TypeOf c Is BT_Button OrElse _
                    TypeOf c Is Button OrElse _
                    TypeOf c Is BT_CheckBox OrElse _
                    TypeOf c Is CheckBox OrElse _
                    TypeOf c Is BT_RadioButton OrElse _
                    TypeOf c Is RadioButton Then

                    AddHandler c.Click, AddressOf Control_Click_Sub
                End If
            Next c
        Catch ex As Exception
            Throw
        End Try

    End Sub

    'Detail行のコントロールDoubleCliskイベント
    Private Sub CreateDoubleClickEventHandler(ByVal ctl As Control)

        ' Every descendant is hooked, except the insides of BT_Date, so a double click anywhere in
        ' a row reaches Row_DoubleClick_Sub.
        Try
            For Each c As Control In ctl.Controls
                If (c.Controls.Count > 0 AndAlso Not TypeOf c Is BT_Date) Then CreateDoubleClickEventHandler(c)
                AddHandler c.DoubleClick, AddressOf Row_DoubleClick_Sub
            Next c
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub Row_KeyDown_Sub(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Builds the key event from KeyCode only, so Shift, Control and Alt are not passed on.
        Try
            RaiseEvent Row_KeyDown(sender, New MultiRowKeyEventArgs(e.KeyCode, CType(sender, BT_MultiRowDetail).Index, CType(sender, BT_MultiRowDetail).ViewIndex, CType(sender, BT_MultiRowDetail).DetailIndex))
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub Row_DoubleClick_Sub(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim Row As BT_MultiRowDetail
            ' A child sender is mapped to its row by walking up its parents.
            If TypeOf sender Is BT_MultiRowDetail Then
                Row = CType(sender, BT_MultiRowDetail)
            Else
                Row = getDetailControl(CType(sender, Control))
            End If
            If Row IsNot Nothing Then
                RaiseEvent Row_DoubleClick(Row, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, Row.Index, Row.ViewIndex, Row.DetailIndex))
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub Row_Resize_Sub(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The widest row becomes the row width, and the scrollbars are recomputed before the event
        ' is raised.
        Try
            Dim N As Integer = 0
            Dim Width As Integer = 0
            For N = 0 To _RowCount - 1
                If _exctlDetail(N) IsNot Nothing AndAlso Width < _exctlDetail(N).Width Then
                    Width = _exctlDetail(N).Width
                End If
            Next
            If Width > 0 Then
                _RowWidth = Width
                GetScrollBar()
            End If

            Dim Row As BT_MultiRowDetail
            If TypeOf sender Is BT_MultiRowDetail Then
                Row = CType(sender, BT_MultiRowDetail)
            Else
                Row = getDetailControl(CType(sender, Control))
            End If
            If Row IsNot Nothing Then
                RaiseEvent Row_Resize(Row, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, Row.Index, Row.ViewIndex, Row.DetailIndex))
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    'Detail行のControlClickイベント処理
    Private Sub Control_Click_Sub(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A data row reports its table and view indexes. The blank add row reports -1 for both
        ' with its slot. A header control reports -1 everywhere. Inner parts of BT_Date and
        ' BT_Button are reported as the composite control.
        Try
            Dim dtl As BT_MultiRowDetail = getDetailControl(CType(sender, Control))
            If dtl IsNot Nothing Then
                If _DataSource.Rows.Count > dtl.Index Then
                    Dim ctl As Control = getSpecialControl(CType(sender, Control))
                    RaiseEvent Control_Click(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex))
                ElseIf _AllowUserToAddRows AndAlso _DataSource.Rows.Count = dtl.Index Then
                    Dim ctl As Control = getSpecialControl(CType(sender, Control))
                    RaiseEvent Control_Click(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, -1, -1, dtl.DetailIndex))
                End If
            ElseIf pnlHeader.Contains(CType(sender, Control)) Then
                Dim ctl As Control = getSpecialControl(CType(sender, Control))
                RaiseEvent Control_Click(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, -1, -1, -1))
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub Row_Validated_Sub(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If TypeOf sender Is BT_MultiRowDetail Then
                Dim row As BT_MultiRowDetail = CType(sender, BT_MultiRowDetail)
                ' When validation of the row's children fails, Row_Validated is not raised.
                If Not UpdateDataSource(row) Then Exit Sub
                ' An edited row was already reported by UpdateDataSource.
                If Not row.Updated Then RaiseEvent Row_Validated(sender, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, row.Index, row.ViewIndex, row.DetailIndex))
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the row's child validation fails, and True in every other case,
    ''' including rows with nothing to write. The blank add row, whose Index is one past the last
    ''' table row, returns True without writing.
    ''' </summary>
    Private Function UpdateDataSource(ByVal ctlDetail As BT_MultiRowDetail) As Boolean

        Try

            If Not ctlDetail.Updated Then Return True

            If Not ctlDetail.ValidateChildren Then Return False

            If _DataSource Is Nothing OrElse _View.Count <= 0 Then Return True
            If ctlDetail.Index < 0 Then Return True
            If ctlDetail.Index > _DataSource.Rows.Count - 1 Then Return True

            Dim Update As Boolean = False

            If Not ctlDetail Is Nothing Then

                ' Each mapped control's value is read back as a string and compared with the cell,
                ' formatted the same way the display is. With Format "#,##0" and a cell of 1234,
                ' the text "1,234" causes no write, while "1,500" is written.
                For Each itm As clsItem In _Items

                    Dim ctls As Control() = ctlDetail.Controls.Find(itm.ControlName, True)
                    If ctls.Length > 0 Then

                        If String.IsNullOrWhiteSpace(itm.DataPropertyName) Then Continue For

                        Dim newstr As String = ""

                        ' 値を設定する
                        Select Case True
                            ' Labels only display values, so they are never written back.
                            Case TypeOf ctls(0) Is Label
                                ' データセットを行わない
                                Continue For
                            Case TypeOf ctls(0) Is BT_Date
                                If CType(ctls(0), BT_Date).DateValue.Equals(Nothing) Then
                                    newstr = String.Empty
                                Else
                                    ' Dates are turned into text with the default DateTime string
                                    ' form before the comparison.
                                    newstr = CType(ctls(0), BT_Date).DateValue.ToString
                                End If

                            Case TypeOf ctls(0) Is BT_CheckBox
                                If CType(ctls(0), BT_CheckBox).Checked Then
                                    newstr = _TrueValue.ToString
                                Else
                                    newstr = _FalseValue.ToString
                                End If
                            Case TypeOf ctls(0) Is CheckBox
                                If CType(ctls(0), CheckBox).Checked Then
                                    newstr = _TrueValue.ToString
                                Else
                                    newstr = _FalseValue.ToString
                                End If
                            Case TypeOf ctls(0) Is BT_RadioButton
                                If CType(ctls(0), BT_RadioButton).Checked Then
                                    newstr = _TrueValue.ToString
                                Else
                                    newstr = _FalseValue.ToString
                                End If
                            Case TypeOf ctls(0) Is RadioButton
                                If CType(ctls(0), RadioButton).Checked Then
                                    newstr = _TrueValue.ToString
                                Else
                                    newstr = _FalseValue.ToString
                                End If
                            Case Else
                                newstr = ctls(0).Text
                        End Select

                        'フォーマット編集
                        Dim s As String = Nothing
                        If String.IsNullOrWhiteSpace(itm.Format) Then
                            s = _DataSource.Rows(ctlDetail.Index).Item(itm.DataPropertyName).ToString
                        Else
                            Dim f As String = "{0:" & itm.Format & "}"
                            s = String.Format(f, _DataSource.Rows(ctlDetail.Index).Item(itm.DataPropertyName))
                        End If
                        If s <> newstr Then
                            ' An empty control writes DBNull rather than an empty string. Other
                            ' text is handed to the DataTable, which converts it to the column's
                            ' type.
                            If String.IsNullOrEmpty(newstr) Then
                                _DataSource.Rows(ctlDetail.Index).Item(itm.DataPropertyName) = DBNull.Value
                            Else
                                _DataSource.Rows(ctlDetail.Index).Item(itm.DataPropertyName) = newstr
                            End If
                            Update = True
                        End If
                    End If

                Next itm

                ' Raised once each time a call gets this far, whether or not any cell changed.
                RaiseEvent Row_Validated(ctlDetail, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, ctlDetail.Index, ctlDetail.ViewIndex, ctlDetail.DetailIndex))
            End If
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts the rows not marked Deleted: 10 rows with 2 deleted give 8. A Nothing table gives 0.
    ''' </summary>
    Private Function getRowCount(ByVal dt As DataTable) As Integer

        Try
            If dt Is Nothing Then Return 0
            Dim dv As New DataView(dt)
            Try
                dv.RowStateFilter = DataViewRowState.Deleted
                Return dt.Rows.Count - dv.Count
            Finally
                If dv IsNot Nothing Then
                    dv.Dispose()
                End If
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Recursion happens before the type filter, so the inner text box of a BT_Date is still
    ''' hooked, and getSpecialControl later reports it as the date control. Errors here go to
    ''' ErrorProc instead of the caller.
    ''' </summary>
    Private Sub CreateTextChangedEventHandler(ByVal ctl As Control)

        Try
            For Each c As Control In ctl.Controls

                If c.Controls.Count > 0 Then CreateTextChangedEventHandler(c)

                If c.CanSelect Then
                    If Not TypeOf c Is BT_Date AndAlso _
                        Not TypeOf c Is BT_CheckBox AndAlso Not TypeOf c Is CheckBox AndAlso _
                        Not TypeOf c Is BT_RadioButton AndAlso Not TypeOf c Is RadioButton AndAlso _
                        Not TypeOf c Is BT_Button AndAlso Not TypeOf c Is Button Then

                        AddHandler c.TextChanged, AddressOf Control_TextChanged_Sub
                    End If
                End If
            Next c
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Hooks every selectable combo at any depth, the multi-column kind included, so a list choice
    ''' reaches Control_SelectedIndexChanged_Sub.
    ''' </summary>
    Private Sub CreateSelectedIndexChangedEventHandler(ByVal ctl As Control)

        Try
            For Each c As Control In ctl.Controls

                If c.Controls.Count > 0 Then CreateSelectedIndexChangedEventHandler(c)
                If c.CanSelect Then
                    Select Case True
                        Case TypeOf c Is BT_MultiComboBox
                            AddHandler CType(c, BT_MultiComboBox).SelectedIndexChanged, AddressOf Control_SelectedIndexChanged_Sub

                        Case TypeOf c Is ComboBox
                            AddHandler CType(c, ComboBox).SelectedIndexChanged, AddressOf Control_SelectedIndexChanged_Sub

                    End Select
                End If
            Next c
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Every descendant is hooked, so a composite control and its inner parts can each raise
    ''' Control_Validated.
    ''' </summary>
    Private Sub CreateValidatedEventHandler(ByVal ctl As Control)

        Try
            For Each c As Control In ctl.Controls
                If c.Controls.Count > 0 Then CreateValidatedEventHandler(c)
                AddHandler c.Validated, AddressOf Control_Validated_Sub
            Next c
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marks the row as edited. If the row is the blank add row, the first change creates a DataRow
    ''' holding only this control's value, appends it and refills, so a new blank row appears below.
    ''' </summary>
    Private Sub Control_TextChanged_Sub(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim ctl As Control = getSpecialControl(CType(sender, Control))
            Dim dtl As BT_MultiRowDetail = getDetailControl(ctl)
            If bBinding Then Exit Sub
            If dtl.Index < 0 Then Exit Sub

            If dtl IsNot Nothing Then
                dtl.Updated = True
                If _AllowUserToAddRows AndAlso Not _DataSource Is Nothing AndAlso _DataSource.Rows.Count - 1 < dtl.Index Then
                    'キーが一致するコントロールを更新
                    Dim ctls As Control() = dtl.Controls.Find(ctl.Name, True)
                    If ctls.Length <= 0 Then Exit Sub
                    Dim dr As DataRow = _DataSource.NewRow
                    Dim s As String = String.Empty
                    For Each itm As clsItem In _Items
                        If String.IsNullOrWhiteSpace(itm.DataPropertyName) Then
                            Continue For
                        End If
                        If ctls(0).Name = itm.ControlName Then
                            ' 値を設定する
                            Select Case True
                                Case TypeOf ctls(0) Is BT_Date
                                    Dim dat As Date = Nothing
                                    ' Date text that cannot be parsed stores DBNull in the new
                                    ' row.
                                    If Date.TryParse(sender.Text, dat) Then
                                        dr.Item(itm.DataPropertyName) = dat
                                    Else
                                        dr.Item(itm.DataPropertyName) = DBNull.Value
                                    End If
                                ' Multi-column combo text is not stored in the new row; it is kept
                                ' and written back into the combo after SetData refills it.
                                Case TypeOf ctls(0) Is BT_MultiComboBox
                                    s = ctls(0).Text
                                Case Else
                                    dr.Item(itm.DataPropertyName) = ctls(0).Text
                            End Select
                        End If
                    Next itm
                    ' Appending gives the row its number through the auto-increment column, so
                    ' GetDataTableIndex can find it on the refill below.
                    _DataSource.Rows.Add(dr)
                    GetScrollBar()
                    DrawPanel(pnlDetail.Handle, False)
                    SetData()
                    DrawPanel(pnlDetail.Handle, True)
                    RaiseEvent Row_Added(dtl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex, getSpecialControl(CType(sender, Control))))
                    ' After the refill, the typed text is restored and the caret placed at its
                    ' end, so typing carries on without a break.
                    If TypeOf ctls(0) Is BT_MultiComboBox Then
                        ctls(0).Text = s
                        CType(ctls(0), BT_MultiComboBox).Select(CType(ctls(0), BT_MultiComboBox).Text.Length, 0)
                    End If
                End If
                dtl.Updated = True
                RaiseEvent Control_TextChanged(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex))
            End If

        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the text handler: the blank add row is turned into a real
    ''' DataRow holding the combo's current Text.
    ''' </summary>
    Private Sub Control_SelectedIndexChanged_Sub(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ctl As Control = getSpecialControl(CType(sender, Control))
            Dim dtl As BT_MultiRowDetail = getDetailControl(ctl)
            If bBinding Then Exit Sub
            If dtl.Index < 0 Then Exit Sub
            Dim s As String = ""
            If dtl IsNot Nothing Then
                dtl.Updated = True
                If _AllowUserToAddRows AndAlso Not _DataSource Is Nothing AndAlso _DataSource.Rows.Count - 1 < dtl.Index Then
                    'キーが一致するコントロールを更新
                    Dim ctls As Control() = dtl.Controls.Find(ctl.Name, True)
                    If ctls.Length <= 0 Then Exit Sub
                    Dim newstr As String = ""
                    Dim dr As DataRow = _DataSource.NewRow
                    For Each itm As clsItem In _Items
                        If String.IsNullOrWhiteSpace(itm.DataPropertyName) Then
                            Continue For
                        End If
                        If ctls(0).Name = itm.ControlName Then
                            ' 値を設定する
                            newstr = ctls(0).Text
                            dr.Item(itm.DataPropertyName) = newstr
                        End If
                    Next itm
                    _DataSource.Rows.Add(dr)
                    GetScrollBar()
                    DrawPanel(pnlDetail.Handle, False)
                    SetData()
                    DrawPanel(pnlDetail.Handle, True)

                    RaiseEvent Row_Added(dtl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex, getSpecialControl(CType(sender, Control))))

                End If
                dtl.Updated = True
                RaiseEvent Control_SelectedIndexChanged(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex))

            End If

        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Also used for the header, where a change raises Control_CheckedChanged with every index at
    ''' -1.
    ''' </summary>
    Private Sub CreateCheckedChangedEventHandler(ByVal ctl As Control)

        Try
            For Each c As Control In ctl.Controls
                If c.Controls.Count > 0 Then CreateCheckedChangedEventHandler(c)
                Select Case True
                    Case TypeOf c Is BT_CheckBox
                        AddHandler CType(c, BT_CheckBox).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                    Case TypeOf c Is CheckBox
                        AddHandler CType(c, CheckBox).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                    Case TypeOf c Is BT_RadioButton
                        AddHandler CType(c, BT_RadioButton).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                    Case TypeOf c Is RadioButton
                        AddHandler CType(c, RadioButton).CheckedChanged, AddressOf Control_CheckedChanged_Sub
                End Select
            Next c
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The blank add row becomes a real row holding the TrueValue or FalseValue string. Changes
    ''' made while binding, or on rows with a negative Index, are ignored.
    ''' </summary>
    Private Sub Control_CheckedChanged_Sub(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim ctl As Control = getSpecialControl(CType(sender, Control))
            Dim dtl As BT_MultiRowDetail = getDetailControl(ctl)
            If dtl IsNot Nothing Then
                If bBinding OrElse dtl.Index < 0 Then
                    Exit Sub
                End If

                dtl.Updated = True
                If _AllowUserToAddRows AndAlso Not _DataSource Is Nothing AndAlso _DataSource.Rows.Count - 1 < dtl.Index Then
                    'キーが一致するコントロールを更新
                    Dim ctls As Control() = dtl.Controls.Find(ctl.Name, True)
                    If ctls.Length <= 0 Then Exit Sub
                    Dim s As String = ""
                    Dim dr As DataRow = _DataSource.NewRow
                    For Each itm As clsItem In _Items
                        If String.IsNullOrWhiteSpace(itm.DataPropertyName) Then
                            Continue For
                        End If
                        If ctls(0).Name = itm.ControlName Then
                            ' フォーマット編集 チェック時はControlのFmtを無視
                            ' 値を設定する
                            Select Case True
                                Case TypeOf ctls(0) Is BT_CheckBox
                                    If CType(ctls(0), BT_CheckBox).Checked Then
                                        s = _TrueValue.ToString
                                    Else
                                        s = _FalseValue.ToString
                                    End If
                                Case TypeOf ctls(0) Is CheckBox
                                    If CType(ctls(0), CheckBox).Checked Then
                                        s = _TrueValue.ToString
                                    Else
                                        s = _FalseValue.ToString
                                    End If
                                Case TypeOf ctls(0) Is BT_RadioButton
                                    If CType(ctls(0), BT_RadioButton).Checked Then
                                        s = _TrueValue.ToString
                                    Else
                                        s = _FalseValue.ToString
                                    End If
                                Case TypeOf ctls(0) Is RadioButton
                                    If CType(ctls(0), RadioButton).Checked Then
                                        s = _TrueValue.ToString
                                    Else
                                        s = _FalseValue.ToString
                                    End If
                                Case Else
                            End Select
                            dr.Item(itm.DataPropertyName) = s
                        End If
                    Next itm
                    _DataSource.Rows.Add(dr)
                    GetScrollBar()
                    DrawPanel(pnlDetail.Handle, False)
                    SetData()
                    DrawPanel(pnlDetail.Handle, True)

                    RaiseEvent Row_Added(dtl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex, getSpecialControl(CType(sender, Control))))

                End If
                dtl.Updated = True

                RaiseEvent Control_CheckedChanged(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex))

            ElseIf pnlHeader.Contains(CType(sender, Control)) Then
                RaiseEvent Control_CheckedChanged(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, -1, -1, -1))
            End If

        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both the sender and its composite parent are resolved, so the event reports the control the
    ''' host knows by name.
    ''' </summary>
    Private Sub Control_Validated_Sub(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim ctl As Control = getSpecialControl(CType(sender, Control))
            Dim dtl As BT_MultiRowDetail = getDetailControl(CType(sender, Control))
            If ctl IsNot Nothing AndAlso dtl IsNot Nothing Then
                RaiseEvent Control_Validated(ctl, New MultiRowEventArgs(BT_MultiRowDetail.SelectMode.None, dtl.Index, dtl.ViewIndex, dtl.DetailIndex))
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    'Detail行のコントロール(sender)から、その親DetailControlを取得する。再帰的。戻り値はDetailControl
    Private Function getDetailControl(ByVal ctl As Control) As BT_MultiRowDetail

        ' Walks up the parents until one is a row. Controls outside any row, such as header
        ' controls, give Nothing.
        Try
            If ctl.Parent Is Nothing Then Return Nothing

            If TypeOf ctl.Parent Is BT_MultiRowDetail Then
                Return CType(ctl.Parent, BT_MultiRowDetail)
            Else
                Return getDetailControl(ctl.Parent)
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

    'Detail行のコントロールから、その親の日付・ボタンコントロールを取得する。
    Private Function getSpecialControl(ByVal ctl As Control) As Control

        ' Looks only one level up: an inner part of a BT_Date or BT_Button is reported as that
        ' composite control.
        Try
            Select Case True
                Case TypeOf ctl.Parent Is BT_Date
                    Return ctl.Parent

                Case TypeOf ctl.Parent Is BT_Button
                    Return ctl.Parent

                Case Else
                    Return ctl
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Applies the input mode recursively, but does not go inside BT_Date or BT_MultiInput, which
    ''' get it as a whole. Plain buttons are hidden in read-only mode, and when several items match
    ''' a name, the last one decides visibility.
    ''' </summary>
    Private Sub SetCanInput(ByVal ctlParent As Control, ByVal bCanInput As Boolean)

        Try
            For Each ctl As Control In ctlParent.Controls
                If ctl.Controls.Count > 0 AndAlso Not TypeOf ctl Is BT_Date AndAlso Not TypeOf ctl Is BT_MultiInput Then SetCanInput(ctl, bCanInput)
                Dim Visible As Boolean = True
                For Each itm As clsItem In _Items
                    If itm.ControlName = ctl.Name Then
                        Visible = itm.Visible
                    End If
                Next itm
                Select Case True
                    Case TypeOf ctl Is BT_Date
                        CType(ctl, BT_Date).CanInput = bCanInput
                    Case TypeOf ctl Is BT_MultiComboBox
                        CType(ctl, BT_MultiComboBox).CanInput = bCanInput
                    Case TypeOf ctl Is BT_CheckBox
                        CType(ctl, BT_CheckBox).CanInput = bCanInput
                    Case TypeOf ctl Is BT_RadioButton
                        CType(ctl, BT_RadioButton).CanInput = bCanInput
                    Case TypeOf ctl Is BT_TextBox
                        CType(ctl, BT_TextBox).CanInput = bCanInput
                    Case TypeOf ctl Is BT_Mask
                        CType(ctl, BT_Mask).CanInput = bCanInput
                    Case TypeOf ctl Is BT_NumericUpDown
                        CType(ctl, BT_NumericUpDown).CanInput = bCanInput
                    Case TypeOf ctl Is BT_Button
                        CType(ctl, BT_Button).CanInput = bCanInput
                    Case TypeOf ctl Is BT_Number
                        CType(ctl, BT_Number).CanInput = bCanInput
                    Case TypeOf ctl Is BT_MultiInput
                        CType(ctl, BT_MultiInput).CanInput = bCanInput
                    Case TypeOf ctl Is Button
                        ctl.Visible = bCanInput AndAlso Visible
                    Case Else
                End Select
            Next ctl
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The linked control is searched for by name under the combo's parent, and only the first
    ''' match is cleared.
    ''' </summary>
    Private Sub ClearLinkControl(ByVal ctl As BT_MultiComboBox)

        Try
            If Not String.IsNullOrEmpty(ctl.LinkControl) Then
                Dim ctls As Control() = ctl.Parent.Controls.Find(ctl.LinkControl, True)
                If ctls.Length > 0 Then
                    ctls(0).Text = Nothing
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "util"
    <DebuggerStepThrough()> _
    Private Function GetLoWord(ByVal lngWord As Integer) As Short

        ' Takes the low 16 bits of a packed message parameter. The two branches separate values
        ' whose top bit in that half is set from those where it is clear.
        Try
            If (lngWord And &H8000) <> 0 Then
                Return CShort(&H8000 Or (lngWord And &H7FFF))
            Else
                Return CShort(lngWord And &HFFFF)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    <DebuggerStepThrough()> _
    Private Function GetHiWord(ByVal lngWord As Integer) As Short

        ' Gets the high half by integer division of the packed value, subtracting one when the
        ' value's sign bit is set.
        Try
            If (lngWord And &H80000000) <> 0 Then
                Return CShort((lngWord \ &HFFFF) - 1)
            Else
                Return CShort(lngWord \ &HFFFF)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    '2012/06/06_ISSUECDへの置き換え対応 Start
    Private Function TryParseRGB(target As String, row As DataRow, ByRef result As Integer) As Boolean
        ' Each colour part is tried first as a literal byte, then as a column name in the row.
        ' "200" gives 200; "ColR" gives that cell's value if it parses as a byte. "300" is not a
        ' byte, so it falls through to the column lookup.
        Dim intResult As Byte
        Dim pValue As String
        Try
            If String.IsNullOrWhiteSpace(target) Then Return False
            For i As Integer = 1 To 2
                If i = 1 Then
                    pValue = target
                Else
                    If row Is Nothing OrElse
                        Not row.Table.Columns.Contains(target) Then Continue For
                    pValue = row.Item(target).ToString
                End If
                If [Byte].TryParse(pValue, intResult) Then
                    result = intResult
                    Return True
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
        Return False
    End Function

    Private Sub setForeColor(ctl As Control, itm As clsItem, row As DataRow)
        Dim R As Integer = -1
        Dim G As Integer = -1
        Dim B As Integer = -1
        Try
            ' All three parts must parse; otherwise the item's fixed ForeColor is used, if it has
            ' one. When neither applies, the control keeps its current colour.
            If TryParseRGB(itm.ForeColorR, row, R) AndAlso
              TryParseRGB(itm.ForeColorG, row, G) AndAlso
              TryParseRGB(itm.ForeColorB, row, B) Then
                ctl.ForeColor = Color.FromArgb(R, G, B)
            ElseIf Not itm.ForeColor.Equals(Color.Empty) Then
                ctl.ForeColor = itm.ForeColor
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub setFontStyle(ctl As Control, itm As clsItem, row As DataRow)
        Try
            If String.IsNullOrWhiteSpace(itm.FontStyleColumnName) Then Exit Sub
            If row Is Nothing Then Exit Sub
            ' The cell is read as an integer and treated as FontStyle flags: 1 is Bold, 2 Italic,
            ' 3 both. Name and size come from the control's current font.
            ctl.Font = New Font(ctl.Font.Name, ctl.Font.Size, CType(CInt(row(itm.FontStyleColumnName)), FontStyle))
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '2012/06/06_ISSUECDへの置き換え対応 End

    Private Function getClone(ByVal target As Object)

        ' Makes a deep copy through binary serialization, so each combo gets its own copy of the
        ' item list instead of sharing the instance held in the item. The object must be
        ' serializable.
        Dim formatter As BinaryFormatter
        Dim Clone As Object
        Try
            formatter = New BinaryFormatter()
            Using Strm As MemoryStream = New MemoryStream()
                formatter.Serialize(Strm, target)
                Strm.Position = 0
                Clone = formatter.Deserialize(Strm)
            End Using

        Catch ex As Exception
            Throw
        Finally
            formatter = Nothing
        End Try
        Return Clone
    End Function

#End Region

#Region "Paint"
    Private Sub DrawPanel(ByVal hWnd As IntPtr, ByVal bDraw As Boolean)
        Try
            ' After redraw is turned back on, Refresh repaints everything when updates are
            ' allowed; Update only paints regions already waiting.
            If bDraw Then
                SendMessage(hWnd, WM_SETREDRAW, 1, 0)
                If _AllowUpdate Then
                    Me.Refresh()
                Else
                    Me.Update()
                End If
            Else
                SendMessage(hWnd, WM_SETREDRAW, 0, 0)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the deepest focused control. BT_Button, BT_Date and BT_MultiInput are returned whole
    ''' once focus is inside them. Controls without focus give Nothing.
    ''' </summary>
    Private Function getFocusedControl(ByVal pControl As Control) As Control

        Dim ChildControl As Control
        Try

            Select Case True

                'フォーカスの持たないコントロールを只の背景としてリターンNothing
                Case Not pControl.ContainsFocus
                    Return Nothing

                'フォーカスを持つ場合リターン
                Case pControl.Focused
                    Return pControl

                Case TypeOf pControl Is BT_Button, _
                     TypeOf pControl Is BT_Date, _
                     TypeOf pControl Is BT_MultiInput
                    Return pControl

                Case pControl.HasChildren
                    For Each ctl As Control In pControl.Controls
                        ChildControl = getFocusedControl(ctl)
                        If ChildControl IsNot Nothing Then
                            Return ChildControl
                        End If
                    Next

                Case Else
            End Select
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Hooks the control passed in and every descendant that has children of its own. Leaf controls
    ''' and the insides of BT_Date are not hooked.
    ''' </summary>
    Private Sub CreatePaintEventHandler(ByVal ctl As Control)

        Try
            AddHandler ctl.Paint, AddressOf Control_Paint_Sub
            For Each c As Control In ctl.Controls
                If (c.Controls.Count > 0 AndAlso Not TypeOf c Is BT_Date) Then CreatePaintEventHandler(c)
            Next c

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub Control_Paint_Sub(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim pnl As Control
        Dim owner As Control
        Try
            pnl = CType(sender, Control)
            Select Case True
                ' No line is drawn when underlines are off or the control has no height. The
                ' header and rows draw their own bottom line when they have no border.
                Case Not (_DrawUnderLine AndAlso pnl.Height > 0)
                Case sender.Equals(_ctlHeader)
                    If HeaderBorderStyle = BorderStyle.None Then
                        e.Graphics.DrawLine(System.Drawing.Pens.Black, 0, pnl.Height - 1, pnl.Width, pnl.Height - 1)
                    End If
                Case TypeOf sender Is BT_MultiRowDetail
                    If DetailBorderStyle = BorderStyle.None Then
                        e.Graphics.DrawLine(System.Drawing.Pens.Black, 0, pnl.Height - 1, pnl.Width, pnl.Height - 1)
                    End If
                Case DesignMode AndAlso sender.Equals(_dsctlDetail)
                    If DetailBorderStyle = BorderStyle.None Then
                        e.Graphics.DrawLine(System.Drawing.Pens.Black, 0, pnl.Height - 1, pnl.Width, pnl.Height - 1)
                    End If
                Case Else
                    ' A nested container draws its owner's bottom line in its own coordinates, but
                    ' only when it covers the owner's bottom edge. An owner of height 30 and a
                    ' panel from 20 to 32 give a line at y = 30 - 1 - 20 = 9.
                    owner = pnl.Parent
                    Select Case True
                        Case owner Is Nothing
                        Case Not (owner.Height > pnl.Top AndAlso _
                                owner.Height <= pnl.Bottom)
                        Case owner.Equals(_ctlHeader)
                            If HeaderBorderStyle = BorderStyle.None Then
                                e.Graphics.DrawLine(System.Drawing.Pens.Black, 0 - pnl.Left, owner.Height - 1 - pnl.Top, owner.Width - pnl.Left, owner.Height - 1 - pnl.Top)
                            End If
                        Case TypeOf owner Is BT_MultiRowDetail
                            If DetailBorderStyle = BorderStyle.None Then
                                e.Graphics.DrawLine(System.Drawing.Pens.Black, 0 - pnl.Left, owner.Height - 1 - pnl.Top, owner.Width - pnl.Left, owner.Height - 1 - pnl.Top)
                            End If
                        Case DesignMode AndAlso owner.Equals(_dsctlDetail)
                            If DetailBorderStyle = BorderStyle.None Then
                                e.Graphics.DrawLine(System.Drawing.Pens.Black, 0 - pnl.Left, owner.Height - 1 - pnl.Top, owner.Width - pnl.Left, owner.Height - 1 - pnl.Top)
                            End If
                        Case Else
                    End Select
            End Select
            pnl = Nothing
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

#End Region

    '-------------------------------------------
    ' コマンドキーイベント
    '-------------------------------------------
    'レスポンスを下げないためKeyPreviewのイベント（OnKeyDown()、ONKeyUp）はサポートしない
    Private Function EnterProc() As Boolean

        ' Tab moves to the next control from the active row's focused child. True is always
        ' returned, so the key is consumed even when no row is active.
        Dim detail As BT_MultiRowDetail
        Dim ctl As Control
        Try
            If Me.ActiveControl IsNot Nothing AndAlso _
               TypeOf Me.ActiveControl Is BT_MultiRowDetail Then


                detail = CType(Me.ActiveControl, BT_MultiRowDetail)
                ctl = detail.ActiveControl
                If ctl IsNot Nothing Then
                    SelectNextControl(ctl, True, True, True, True)
                End If
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Shift+Tab counterpart of EnterProc: it moves backwards and also always consumes the key.
    ''' </summary>
    Private Function ShiftEnterProc() As Boolean

        Dim detail As BT_MultiRowDetail
        Dim ctl As Control
        Try
            If Me.ActiveControl IsNot Nothing AndAlso _
               TypeOf Me.ActiveControl Is BT_MultiRowDetail Then

                detail = CType(Me.ActiveControl, BT_MultiRowDetail)
                ctl = detail.ActiveControl
                If ctl IsNot Nothing Then
                    SelectNextControl(ctl, False, True, True, True)
                End If
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Overloads Function SelectNextControl(ByVal ctl As Control, ByVal forward As Boolean, ByVal tabStopOnly As Boolean, ByVal nested As Boolean, ByVal wrap As Boolean) As Boolean

        Dim detail As BT_MultiRowDetail
        Dim c As Control
        Dim res, bActive As Boolean
        Try

            ''並び順などを保護するために参照更新時に行を切り替える場合
            ''前に行ったオペレーションのコントロールを保持する必要があるため、
            ''DataGridcontrolで利用されているVirthal_OFFSET的のコントロール更新は危険である。
            ''その為、入力中に値が書き換わっていたとしても他に対しては値を送信できない。
            If ctl Is Nothing Then Return False

            ' Starts from the focused control inside the one given, when there is one, so
            ' composite controls are stepped over as a whole.
            c = getFocusedControl(ctl)
            If c Is Nothing Then
                c = ctl
            End If

            detail = getDetailControl(c)

            ' Normal tab order is tried first. Only when it finds no next control does the code
            ' validate the row and change rows.
            res = MyBase.SelectNextControl(c, forward, tabStopOnly, nested, wrap)

            '上記行にはフォーカスなし
            Select Case True
                Case res
                    Return res
                Case detail Is Nothing
                ' If the row fails validation, validation is switched off for a moment so that
                ' moving focus to the header and back does not trigger it again, and focus returns
                ' to the control.
                Case Not detail.Validate()
                    '　明細行数を変えないため処理を抜ける
                    ' ※参照は動的に行数を変える
                    bActive = Me.CausesValidation
                    Me.CausesValidation = False
                    pnlHeader.Focus()
                    c.Focus()
                    Me.CausesValidation = bActive
                Case Else
                    If forward Then
                        'チェックOK
                        'SelectNext
                        Dim Loc As Point = detail.Location
                        ' Scrolls when the row being left is the last whole row. A row at y 135
                        ' with height 45 reaches 180 = 45 × 4, so the view moves one row.
                        If Loc.Y + _RowHeight >= _RowHeight * _RowValidCount Then
                            If scrVScroll.Value + scrVScroll.SmallChange < scrVScroll.Maximum - (_RowValidCount * _RowHeight) Then
                                scrVScroll.Value += scrVScroll.SmallChange
                            Else
                                scrVScroll.Value = scrVScroll.Maximum - (_RowValidCount * _RowHeight)
                            End If
                        End If
                        '更新処理はValidaton内で行われる
                        If _AllowUserToAddRows Then
                            If SelectedIndex < _View.Count Then
                                SelectedIndex += 1
                            End If
                        Else
                            If SelectedIndex < _View.Count - 1 Then
                                SelectedIndex += 1
                            End If
                        End If

                    Else
                        '上記行にはタブストップする次のコントロールがない
                        'SelectPriveous
                        If detail.Location.Y <= 0 Then
                            If scrVScroll.Value - scrVScroll.SmallChange >= 0 Then
                                scrVScroll.Value -= scrVScroll.SmallChange
                            Else
                                scrVScroll.Value = scrVScroll.Minimum
                            End If
                        End If
                        If SelectedIndex > 0 Then
                            SelectedIndex -= 1
                        End If
                    End If
                    res = True

            End Select

            Return res

        Catch ex As Exception
            Throw
        End Try
    End Function

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean

        Try
            ' Key handling runs only for this message type; for any other message the key goes
            ' straight to the base handling.
            If msg.Msg = &H100 Then
                Dim KeyValue As Keys = KeyData And Keys.KeyCode
                Dim dtl As BT_MultiRowDetail = Nothing
                Dim ctl As Control = Nothing
                ' Works out the focused control: the header's active child, the active row's
                ' child, or the active control itself.
                Select Case True
                    Case Me.ActiveControl Is Nothing
                    Case Me.ActiveControl.Equals(_ctlHeader)
                        ctl = _ctlHeader.ActiveControl
                    Case TypeOf Me.ActiveControl Is BT_MultiRowDetail
                        dtl = CType(Me.ActiveControl, BT_MultiRowDetail)
                        ctl = dtl.ActiveControl
                    Case Else
                        ctl = Me.ActiveControl
                End Select
                Select Case True
                    ' Exact comparison, so Enter with Control or Alt held down matches nothing
                    ' here. Outside rows and on buttons, Enter is passed on unchanged.
                    Case CType(KeyData, Keys).Equals(Keys.Return)
                        Select Case True
                            Case dtl Is Nothing
                                Return False
                            ' For combos the result is ignored and True returned, so the combo
                            ' never sees the Enter key.
                            Case TypeOf ctl Is BT_MultiComboBox
                                SelectNextControl(ctl, True, True, True, True)
                                Return True
                            Case TypeOf ctl Is Button
                                Return False
                            Case TypeOf ctl Is BT_Button
                                Return False
                            Case Else
                                Return SelectNextControl(ctl, True, True, True, True)
                        End Select
                    Case CType(KeyData, Keys).Equals(Keys.Shift + Keys.Enter)
                        Select Case True
                            Case dtl Is Nothing
                                Return False
                            Case TypeOf ctl Is BT_MultiComboBox
                                SelectNextControl(ctl, False, True, True, True)
                                Return True
                            Case TypeOf ctl Is Button
                                Return False
                            Case TypeOf ctl Is BT_Button
                                Return False
                            Case Else
                                Return SelectNextControl(ctl, False, True, True, True)
                        End Select
                    ' Arrow keys are left to the focused control and do not change rows.
                    Case CType(KeyData, Keys).Equals(Keys.Down)
                        Return False
                    Case CType(KeyData, Keys).Equals(Keys.Up)
                        Return False
                    Case CType(KeyData, Keys).Equals(Keys.Tab)
                        Return EnterProc()
                    Case CType(KeyData, Keys).Equals(Keys.Shift + Keys.Tab)
                        Return ShiftEnterProc()
                    Case CType(KeyData, Keys).Equals(Keys.PageDown)
                        '並び順などを保護するために参照更新時に行を切り替える場合、前に行ったオペレーションのコントロールを保持する必要があるため
                        'Datagridのようなオペレーション中のコントロールを使いまわすような挙動にすると
                        'AllowUpdate時にも行の参照切り替えbehavioreが起きてしまう。
                        If TypeOf ctl Is BT_MultiComboBox Then
                            '選択中のフォーカスオフにならないので、コンボをぬける処理を行う
                            Return False
                        End If
                        ' Reading ScrollBar recomputes the layout first. Paging moves by one page
                        ' and is clamped to the last full page; False still lets the key reach the
                        ' focused control.
                        If ScrollBar = ScrollBars.Vertical OrElse ScrollBar = ScrollBars.Both Then
                            If scrVScroll.Value + scrVScroll.LargeChange < scrVScroll.Maximum - (_RowValidCount * _RowHeight) Then
                                scrVScroll.Value += scrVScroll.LargeChange
                            Else
                                scrVScroll.Value = scrVScroll.Maximum - (_RowValidCount * _RowHeight)
                            End If
                        End If
                        Return False
                    Case CType(KeyData, Keys).Equals(Keys.PageUp)
                        If TypeOf ctl Is BT_MultiComboBox Then
                            Return False
                        End If
                        If ScrollBar = ScrollBars.Vertical OrElse ScrollBar = ScrollBars.Both Then
                            If scrVScroll.Value - scrVScroll.LargeChange >= 0 Then
                                scrVScroll.Value -= scrVScroll.LargeChange
                            Else
                                scrVScroll.Value = scrVScroll.Minimum
                            End If
                        End If
                        Return False
                    Case CType(KeyData, Keys).Equals(Keys.Home + Keys.Control)
                        scrVScroll.Value = scrVScroll.Minimum
                        Return False
                    Case CType(KeyData, Keys).Equals(Keys.End + Keys.Control)
                        ' Jumps to the last full page: a Maximum of 900 with four rows of 45 gives
                        ' 720, or the Minimum if the rows fit.
                        scrVScroll.Value = Math.Max(scrVScroll.Minimum, scrVScroll.Maximum - (_RowValidCount * _RowHeight))
                        Return False
                End Select
            End If
            Return MyBase.ProcessCmdKey(msg, KeyData)

        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Function

    ''マウスホイールによる行遷移
    Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Each wheel event moves one row whatever the size of Delta. A negative Delta scrolls
        ' down, clamped to the last full page, and nothing happens while the vertical bar is
        ' hidden.
        Try
            If Not scrVScroll.Visible Then Exit Sub

            If e.Delta < 0 Then
                If scrVScroll.Value + scrVScroll.SmallChange <= scrVScroll.Maximum - (_RowValidCount * _RowHeight) Then
                    scrVScroll.Value += scrVScroll.SmallChange
                Else
                    scrVScroll.Value = scrVScroll.Maximum - (_RowValidCount * _RowHeight)
                End If
            Else

                If scrVScroll.Value - scrVScroll.SmallChange >= 0 Then
                    scrVScroll.Value -= scrVScroll.SmallChange
                Else
                    scrVScroll.Value = scrVScroll.Minimum
                End If
            End If
            MyBase.OnMouseWheel(e)
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    <DebuggerStepThrough()> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Dim xPos As Integer, yPos As Integer
        Try
            Select Case m.Msg

                ' マウスクリックで行移動
                '選択中の行をアクティブにする
                Case &H210 'WM_PARENTNOTIFY
                    ' The point is unpacked from LParam and handed to SetActiveRow before the base
                    ' handling runs.
                    xPos = GetLoWord(CInt(m.LParam))
                    yPos = GetHiWord(CInt(m.LParam))
                    SetActiveRow(New Point(xPos, yPos), BT_MultiRowDetail.SelectMode.Foreword)

                Case Else
            End Select
            MyBase.WndProc(m)
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Gives designer defaults as colour names. "Empty" is not a known colour name, so it gives
    ''' Color.Empty, while "Red" gives Color.Red.
    ''' </summary>
    Public Class DefaultColorAttribute
        Inherits System.ComponentModel.DefaultValueAttribute
        Public Sub New(ByVal type As Type, ByVal value As String)
            MyBase.New(type, value)
            If Not String.IsNullOrWhiteSpace(value) AndAlso _
                type.Equals(GetType(System.Drawing.Color)) AndAlso Color.FromName(value).IsKnownColor Then
                MyBase.SetValue(Color.FromName(value))
            Else
                MyBase.SetValue(Color.Empty)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The base is built from the integer value and then given the enum value, so the designer
    ''' compares defaults as BorderStyle.
    ''' </summary>
    Public Class DefaultBorderStyleAttribute
        Inherits System.ComponentModel.DefaultValueAttribute
        Public Sub New(ByVal value As BorderStyle)
            MyBase.New(CType(value, Integer))
            MyBase.SetValue(value)
        End Sub
    End Class

#Region "構造体"

    ''' <summary>
    ''' One mapping from a control inside a row to a column, with display settings used by SetData,
    ''' ClearControlData and UpdateDataSource.
    ''' </summary>
    <System.ComponentModel.DesignTimeVisible(False)> _
    Public Class clsItem

        ''' <summary>
        ''' Column read into and written from the control. When empty, the control only gets
        ''' visibility and colours.
        ''' </summary>
        Private _DataPropertyName As String = Nothing
        <DefaultValue(CStr(Nothing))> _
        Public Property DataPropertyName() As String
            Get
                Return _DataPropertyName
            End Get
            Set(ByVal Value As String)
                _DataPropertyName = Value
            End Set
        End Property

        ''' <summary>
        ''' Matched against control Names by a recursive search inside each row; only the first
        ''' match is used.
        ''' </summary>
        Private _ControlName As String = Nothing
        <DefaultValue(CStr(Nothing))> _
        Public Property ControlName() As String
            Get
                Return _ControlName
            End Get
            Set(ByVal Value As String)
                _ControlName = Value
            End Set
        End Property

        Private _Visible As Boolean = True
        <DefaultValue(True)> _
        Public Property Visible() As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal Value As Boolean)
                _Visible = Value
            End Set
        End Property

        Private _ForeColor As Color = Color.Empty
        <DefaultColor(GetType(Drawing.Color), "Empty")> _
        Public Property ForeColor() As Color
            Get
                Return _ForeColor
            End Get
            Set(ByVal Value As Color)
                _ForeColor = Value
            End Set
        End Property

        ''' <summary>
        ''' A literal byte such as "128" or the name of a column holding one. All three parts must
        ''' parse for this colour to replace ForeColor.
        ''' </summary>
        Private _ForeColorR As String = Nothing
        <DefaultValue(CStr(Nothing))> _
        Public Property ForeColorR() As String
            Get
                Return _ForeColorR
            End Get
            Set(ByVal Value As String)
                _ForeColorR = Value
            End Set
        End Property

        Private _ForeColorG As String = Nothing
        <DefaultValue(CStr(Nothing))> _
        Public Property ForeColorG() As String
            Get
                Return _ForeColorG
            End Get
            Set(ByVal Value As String)
                _ForeColorG = Value
            End Set
        End Property

        Private _ForeColorB As String = Nothing
        <DefaultValue(CStr(Nothing))> _
        Public Property ForeColorB() As String
            Get
                Return _ForeColorB
            End Get
            Set(ByVal Value As String)
                _ForeColorB = Value
            End Set
        End Property

        Private _FontStyle As FontStyle = FontStyle.Regular
        <DefaultValue(GetType(FontStyle), "Regular")> _
        Public Property FontStyle() As FontStyle
            Get
                Return _FontStyle
            End Get
            Set(ByVal Value As FontStyle)
                _FontStyle = Value
            End Set
        End Property

        ''' <summary>
        ''' Column holding an integer FontStyle value for each row.
        ''' </summary>
        Private _FontStyleColumnName As String = Nothing
        <DefaultValue(CStr(Nothing))> _
        Public Property FontStyleColumnName() As String
            Get
                Return _FontStyleColumnName
            End Get
            Set(ByVal Value As String)
                _FontStyleColumnName = Value
            End Set
        End Property

        ''' <summary>
        ''' Placed inside "{0:...}", so "yyyy/MM/dd" gives "{0:yyyy/MM/dd}". The same string is used
        ''' for display and for the write-back comparison.
        ''' </summary>
        Private _Format As String = Nothing
        <DefaultValue(CStr(Nothing))> _
        Public Property Format() As String
            Get
                Return _Format
            End Get
            Set(ByVal Value As String)
                _Format = Value
            End Set
        End Property

        ''' <summary>
        ''' List given to combos in the row. Each combo receives a serialized copy, and the designer
        ''' does not save it.
        ''' </summary>
        Private _DataSource As Object = Nothing
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        <Browsable(False)> _
        Public Property DataSource() As Object
            Get
                Return _DataSource
            End Get
            Set(ByVal Value As Object)
                _DataSource = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' An ArrayList with a typed indexer. Add still accepts any object, but every loop in the grid
    ''' treats each element as a clsItem.
    ''' </summary>
    Public Class clsItemsCollection
        Inherits ArrayList

        <Description("項目を取得、設定する。")> _
        <Category("カスタムプロパティ")> _
        Default Public Shadows Property Item(ByVal Index As Integer) As clsItem
            Get
                Return MyBase.Item(Index)
            End Get
            Set(ByVal Value As clsItem)
                MyBase.Item(Index) = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Index is the position in _DataSource.Rows, ViewIndex the position in the DataView, and
    ''' DetailIndex the slot. A value of -1 means the position does not apply, as for header
    ''' controls or the blank add row.
    ''' </summary>
    Public Class MultiRowEventArgs
        Inherits EventArgs

        Public Flg As BT_MultiRowDetail.SelectMode '選択モード
        Public Index As Integer                     'データテーブル上のインデックス
        Public ViewIndex As Integer                 'データビュー上のインデックス
        Public DetailIndex As Integer               'ディテールコントロール上のインデックス
        Public CurrentControl As Control            '対象となるコントロールのインスタンス

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal pFlg As BT_MultiRowDetail.SelectMode, ByVal pIndex As Integer, ByVal pViewIndex As Integer, ByVal pDetailIndex As Integer)

            MyBase.New()
            Me.Flg = pFlg
            Me.Index = pIndex
            Me.ViewIndex = pViewIndex
            Me.DetailIndex = pDetailIndex
        End Sub

        ''' <summary>
        ''' The extra control is filled in by Row_Added, where it holds the control whose change
        ''' created the row.
        ''' </summary>
        Public Sub New(ByVal pFlg As BT_MultiRowDetail.SelectMode, ByVal pIndex As Integer, ByVal pViewIndex As Integer, ByVal pDetailIndex As Integer, ByVal pCurrentControl As Control)

            MyBase.New()
            Me.Flg = pFlg
            Me.Index = pIndex
            Me.ViewIndex = pViewIndex
            Me.DetailIndex = pDetailIndex
            Me.CurrentControl = pCurrentControl
        End Sub
    End Class

    ''' <summary>
    ''' Key counterpart of MultiRowEventArgs. It is built from KeyCode, so its modifier properties
    ''' are always False.
    ''' </summary>
    Public Class MultiRowKeyEventArgs
        Inherits KeyEventArgs

        Public Index As Integer                     'データテーブル上のインデックス
        Public ViewIndex As Integer                 'データビュー上のインデックス
        Public DetailIndex As Integer               'ディテールコントロール上のインデックス

        Public Sub New(ByVal KeyData As Keys)
            MyBase.New(KeyData)
        End Sub

        Public Sub New(ByVal pKeyData As Keys, ByVal pIndex As Integer, ByVal pViewIndex As Integer, ByVal pDetailIndex As Integer)

            MyBase.New(pKeyData)
            Me.Index = pIndex
            Me.ViewIndex = pViewIndex
            Me.DetailIndex = pDetailIndex
        End Sub

    End Class

#End Region

End Class
