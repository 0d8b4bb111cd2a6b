' A RadioButton whose check state drives other controls named in string arrays. On each change,
' controls in BackColorLinkControls are recoloured and controls in LinkControls are enabled or
' disabled to match Checked. When checked, the first LinkControls entry also gets focus. Each name
' is looked up again at every change, first under the parent and then across the whole top-level
' form; only the first match is used, and names with no match are skipped. CanInput locks the
' button through AutoCheck and TabStop. Arrow keys are claimed as input keys and reported through
' OnAllowKeyDown.
Option Explicit On
Option Strict On

Imports System.ComponentModel

Public Class BT_RadioButton
    Inherits RadioButton

    ''' <summary>
    ''' These are names of controls whose BackColor follows the check state. Blank entries are
    ''' ignored.
    ''' </summary>
    Private _backcolorlinkcontrols() As String = {}  '背景色を変更するコントロール群
    ''' <summary>
    ''' These are names of controls that are enabled only while this button is checked. The first
    ''' entry is also the focus target in setLinkFocus.
    ''' </summary>
    Private _linkcontrols() As String = {}  'ラジオボタンのチェックに連動して有効／無効にUIコントロール群
    Private _caninput As Boolean = True
    Private _comment As String = Nothing
    ''' <summary>
    ''' This is the colour given to the linked controls while checked. Its default,
    ''' SystemColors.Control, matches the DefaultValue attribute on the property.
    ''' </summary>
    Private _linkcontrolbackcolor As Color = SystemColors.Control

    ' リンクコントロールの有効／無効を設定します
    Private Sub setLinkEnabled()
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setLinkEnabled", String.Format("リンクコントロールの有効／無効を設定 Start"))
        End If
        Try
            Dim controlname As String
            Dim controls() As Control
            ' Find with True searches all nested controls, so a name inside a panel under Parent
            ' is found. The top-level search covers controls elsewhere on the form. Example:
            ' LinkControls {"txtA", ""} enables txtA when checked, disables it when unchecked, and
            ' skips the blank entry.
            For Each controlname In _linkcontrols
                If Not String.IsNullOrEmpty(controlname) Then
                    controls = Parent.Controls.Find(controlname, True)
                    If controls.Length > 0 Then
                        controls(0).Enabled = Checked
                    Else
                        controls = TopLevelControl.Controls.Find(controlname, True)
                        If controls.Length > 0 Then
                            controls(0).Enabled = Checked
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Errors go to OnCheckedChanged, the only caller here, which passes them to ErrorProc.
            Throw
        End Try
    End Sub

    'リンクコントロールへ移動
    '２重チェックボックスを押すとリンクコントロールへフォーカスを移動します
    Private Sub setLinkFocus()
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setLinkFocus", String.Format("リンクコントロールへフォーカス移動 Start"))
        End If
        Try
            ' Focus is not moved before the window handle exists, for example when Checked is set
            ' while the form is still being built.
            If Not IsHandleCreated Then
                Exit Sub
            End If
            Dim controls() As Control
            ' Only a button that has just been checked moves focus; unchecking leaves focus where
            ' it is. Only LinkControls(0) is used as the target.
            If Checked Then
                If _linkcontrols.GetLength(0) > 0 Then
                    If Not String.IsNullOrEmpty(_linkcontrols(0)) Then
                        controls = Parent.Controls.Find(_linkcontrols(0), True)
                        If controls.Length > 0 Then
                            clsMisc.setParentTabSel(controls(0))
                            controls(0).Focus()
                        Else
                            controls = TopLevelControl.Controls.Find(_linkcontrols(0), True)
                            If controls.Length > 0 Then
                                clsMisc.setParentTabSel(controls(0))
                                controls(0).Focus()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '背景色を変更する
    Private Sub setLinkBackColor()
        Try
            Dim controlname As String
            Dim controls() As Control
            For Each controlname In _backcolorlinkcontrols
                If Not String.IsNullOrEmpty(controlname) Then
                    controls = Parent.Controls.Find(controlname, True)
                    If controls.Length > 0 Then
                        If Checked = True Then
                            controls(0).BackColor = _linkcontrolbackcolor
                        Else
                            ' When the button is unchecked, Nothing resets the linked control's
                            ' BackColor to its default.
                            controls(0).BackColor = Nothing
                        End If
                    Else
                        controls = TopLevelControl.Controls.Find(controlname, True)
                        If controls.Length > 0 Then
                            If Checked = True Then
                                controls(0).BackColor = _linkcontrolbackcolor
                            Else
                                controls(0).BackColor = Nothing
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Delegate Sub DoubleClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' This Shadows the base event, so handlers attached through a BT_RadioButton reference are
    ''' raised by RaiseEvent in OnDoubleClick. Handlers attached through a base-type reference are
    ''' served by MyBase.OnDoubleClick.
    ''' </summary>
    Public Shadows Event DoubleClick As DoubleClickEventHandler

    Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnDoubleClick", String.Format("ダブルクリック処理 Start"))
        End If
        Try
            MyBase.OnDoubleClick(e)
            RaiseEvent DoubleClick(Me, e)
        Catch ex As Exception
            If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
                DirectCast(MyBase.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    'ラジオボタンをチェックしたら背景色の変更/IME制御変更/リンクコントロールの有効／無効設定を行う
    Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnDoubleClick", String.Format("ダブルクリック処理 Start"))
        End If
        Try
            ' The order matters. Colours and Enabled are set before the focus moves, so the first
            ' linked control is already enabled when it is focused; a disabled control cannot take
            ' focus. The base call, which raises CheckedChanged, runs last, so subscribers see the
            ' linked controls already updated.
            setLinkBackColor()
            setLinkEnabled()
            setLinkFocus()
            MyBase.OnCheckedChanged(e)
        Catch ex As Exception
            If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
                DirectCast(MyBase.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' キーを押下された際の処理（ここでは矢印キーの押下のみ処理する）
    ''' </summary>
    ''' <param name="kevent">キーイベント:KeyEventArgs</param>
    Protected Overrides Sub OnKeyDown(ByVal kevent As System.Windows.Forms.KeyEventArgs)
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnDoubleClick", String.Format("ダブルクリック処理 Start"))
        End If
        Try
            ' Arrow keys pressed without Alt are passed to OnAllowKeyDown subscribers before the
            ' base key handling runs.
            If (kevent.Modifiers And Keys.Alt) <> Keys.Alt Then
                Select Case kevent.KeyCode And Keys.KeyCode  'ここはコード中に含まれている
                    Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                        RaiseEvent OnAllowKeyDown(kevent)
                End Select
            End If

            MyBase.OnKeyDown(kevent)
        Catch ex As Exception
            If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
                DirectCast(MyBase.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Public Delegate Sub OnAllowKeyDownEventHandler(ByVal kevent As KeyEventArgs)
    Public Event OnAllowKeyDown As OnAllowKeyDownEventHandler

    ''' <summary>
    ''' Marking the arrow keys (without Alt) as input keys keeps them from being used for navigation
    ''' before OnKeyDown, so OnAllowKeyDown receives them.
    ''' </summary>
    Protected Overrides Function IsInputKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            If (keyData And Keys.Alt) <> Keys.Alt Then
                Select Case keyData And Keys.KeyCode  'ここはコード中に含まれている
                    Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                        Return True
                End Select
            End If
            Return MyBase.IsInputKey(keyData)
        Catch ex As Exception
            If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
                DirectCast(MyBase.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Function

    '入力可
    <Browsable(True)> _
    <DefaultValue(True)> _
    <Category("カスタムプロパティ")> _
    <Description("True:入力可，False:入力不可")> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal value As Boolean)
            ' Unlike BT_NumericUpDown, no earlier AutoCheck or TabStop is saved, and unlocking
            ' sets both to True. With AutoCheck False a click does not change Checked, but code
            ' can still set it.
            _caninput = value
            If Not MyBase.DesignMode Then
                If _caninput = True Then  'プロパティの入力可かを有効（選択可、背景色変更有）にする
                    AutoCheck = True
                    TabStop = True
                Else
                    AutoCheck = False
                    TabStop = False
                End If
            End If
        End Set
    End Property

    '項目説明（ToolTipで使用する）
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultValue(CStr(Nothing))> _
    <Description("項目説明")> _
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    'ラジオボタンを変更する場合に背景色を変更するコントロールを指定する
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <Description("ラジオボタンが変更されて背景色を変更するコントロールを指定します")> _
    Public Property BackColorLinkControls() As String()
        Get
            Return _backcolorlinkcontrols
        End Get
        Set(ByVal value As String())
            ' The array is stored as given and read again at each check change, so a new list
            ' takes effect on the next change.
            _backcolorlinkcontrols = value
        End Set
    End Property

    'ラジオボタンを変更する場合で、チェックが付いている場合の背景色
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultValue(GetType(SystemColors), "Control")> _
    <Description("ラジオボタンが変更されてチェックが付いている場合の背景色を指定します")> _
    Public Property LinkContorolBackColor As Color
        Get
            Return _linkcontrolbackcolor
        End Get
        Set(ByVal value As Color)
            _linkcontrolbackcolor = value
        End Set
    End Property

    'ラジオボタンチェック時に有効／無効にするコントロール群
    <Browsable(True)>
    <Category("カスタムプロパティ")>
    <Description("ラジオボタンチェック時に有効／無効にするコントロールを指定します")>
    Public Property LinkControls() As String()
        Get
            Return _linkcontrols
        End Get
        Set(ByVal value As String())
            ' Changing the list here does not update Enabled on its own; the new controls follow
            ' Checked from the next check change.
            _linkcontrols = value
        End Set
    End Property

End Class
