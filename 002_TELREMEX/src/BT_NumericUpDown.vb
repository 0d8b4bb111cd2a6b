' A NumericUpDown that pins every value assigned through this type into Minimum..Maximum, can be
' locked against input, and carries a tooltip comment and a required flag. Text and Value shadow
' the base properties: non-numeric text falls back to Minimum, and an out-of-range value is set to
' the nearer bound. CanInput saves ReadOnly and Increment when the control is locked and puts them
' back when it is unlocked. Enter, Leave and Validating log through the top-level form and change
' the back colour. Validating also rewrites empty, non-numeric or out-of-range text to a bound
' before the base handler runs, and exceptions go to the form's ErrorProc.
Option Explicit On
Option Strict On

Imports System.ComponentModel

Public Class BT_NumericUpDown
    Inherits NumericUpDown

    Private _caninput As Boolean = True
    Private _comment As String = Nothing
    Private _required As Boolean = False
    Private _text As String = Nothing


    '初期化
    Public Sub New()
        InitializeComponent()
    End Sub

    'Valueと同じ
    <DefaultValue(CStr(Nothing))> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <Description("テキストプロパティ")> _
    Public Shadows Property Text As System.String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As System.String)
            ' A numeric string goes through the shadowing Value setter below, so "150" with
            ' Maximum 100 stores 100. Anything else, including Nothing or "", stores Minimum.
            If IsNumeric(value) Then
                Me.Value = CDec(value)
            Else
                Me.Value = MyBase.Minimum
            End If
            ' Empty or null text stays the displayed text even though Value is now Minimum, so the
            ' box can look blank. Otherwise the text is rebuilt from the stored value, so "150" is
            ' shown as "100".
            If String.IsNullOrEmpty(value) Then
                MyBase.Text = value
            Else
                MyBase.Text = CStr(MyBase.Value)
            End If
        End Set
    End Property

    <DefaultValue(CStr(Nothing))> _
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <Description("Valueプロパティ")> _
    Public Shadows Property Value As Decimal
        Get
            Return MyBase.Value
        End Get
        Set(ByVal value As Decimal)
            If IsNumeric(value) Then
                ' The value is pinned here because the base setter throws on out-of-range values.
                ' With Minimum 0 and Maximum 100, 120 stores 100 and -5 stores 0.
                If Maximum < value Then
                    MyBase.Value = Me.Maximum
                ElseIf Minimum > value Then
                    MyBase.Value = Me.Minimum
                Else
                    MyBase.Value = value
                End If
            Else
                MyBase.Value = Me.Minimum
            End If
        End Set
    End Property

    '入力可
    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <DefaultValue(True)> _
    <Description("True:入力可，False:入力不可")> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal value As Boolean)
            ' wasLocked is the state before the change. ReadOnly and Increment are saved only on
            ' an unlocked-to-locked change and restored only on a locked-to-unlocked one. Without
            ' this, setting False twice would overwrite the saved values with the locked ones
            ' (True and 0).
            Dim wasLocked As Boolean = Not _caninput
            _caninput = value
            ' In design mode only the flag is stored, so the designer keeps the normal ReadOnly,
            ' Increment, TabStop and colour.
            If Not MyBase.DesignMode Then
                If _caninput = True Then  'プロパティの入力可かを有効（編集可、ボタン押下有／キーUP/DOWN変化有）にする
                    If wasLocked Then MyBase.ReadOnly = Me.oldReadOnly
                    If wasLocked Then MyBase.Increment = Me.oldIncrement
                    TabStop = True
                    BackColor = SystemColors.Window
                Else
                    If Not wasLocked Then Me.oldReadOnly = MyBase.ReadOnly
                    MyBase.ReadOnly = True
                    If Not wasLocked Then Me.oldIncrement = MyBase.Increment
                    ' With Increment 0, the spin buttons and arrow keys leave the value unchanged
                    ' while the control is locked.
                    MyBase.Increment = 0
                    TabStop = False
                    BackColor = clsConst.CST_INACTIVE_BACK_COLOR
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' These hold the ReadOnly and Increment in effect before the control was locked. They are read
    ''' only when CanInput goes from False back to True.
    ''' </summary>
    Dim oldReadOnly As Boolean
    Dim oldIncrement As Decimal

    '項目説明（ToolTipで使用する）
    <Browsable(True)> _
    <DefaultValue(CStr(Nothing))> _
    <Category("カスタムプロパティ")> _
    <Description("項目説明")> _
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    ' 必須入力フラグ（フォーカス移動する際にチェックする）
    <Category("カスタムプロパティ")> _
    <DefaultValue(False)> _
    <Description("必須入力の場合Trueを指定します。")> _
    Public Property Required() As Boolean
        Get
            Return _required
        End Get
        Set(ByVal value As Boolean)
            _required = value
        End Set
    End Property

    ' Mono lays the text box under the spin buttons, which hide right-aligned numbers; Windows ends it at the buttons.
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        ' Controls(0) is used as the spin buttons and Controls(1) as the text box. The Count check
        ' skips the step until both exist.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Controls.Count > 1 Then Controls(1).Width = Controls(0).Left
    End Sub

    ' Mono's text box can leave the caret one past the text after a click just right of it, and its next edit throws:
    ' the caret and selection end at the text's end
    Protected Overrides Sub OnMouseUp(ByVal mevent As MouseEventArgs)
        MyBase.OnMouseUp(mevent)
        If Type.GetType("Mono.Runtime") Is Nothing OrElse Controls.Count < 2 Then Return
        Dim t = DirectCast(Controls(1), TextBox)
        ' Example: the text is "12" and the caret is at 3 with length 0, so the selection becomes
        ' start 2, length 0. A selection that runs past the end is cut to end at TextLength.
        If t.SelectionStart + t.SelectionLength > t.TextLength Then t.Select(Math.Min(t.SelectionStart, t.TextLength), Math.Max(0, t.TextLength - t.SelectionStart))
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        ' Logging comes first. Only the base call and the recolouring are inside the Try, so only
        ' their exceptions reach ErrorProc.
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnEnter", String.Format("編集開始 Start"))
        End If
        Try
            MyBase.OnEnter(e)
            If Not DesignMode AndAlso _caninput = True Then
                BackColor = clsConst.CST_ACTIVE_BACK_COLOR
            End If
        Catch ex As Exception
            If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
                DirectCast(MyBase.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnLeave", String.Format("編集終了 Start"))
        End If
        Try
            MyBase.OnLeave(e)
            If Not DesignMode AndAlso _caninput = True Then
                ' Nothing gives Color.Empty, which resets BackColor to its default. A locked
                ' control skips this branch and keeps the inactive colour set by CanInput.
                BackColor = Nothing
            End If
        Catch ex As Exception
            If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
                DirectCast(MyBase.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
            DirectCast(MyBase.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnValidating", String.Format("編集終了（Validate） Start"))
        End If

        Try
            ' For a required field, empty text is replaced by Minimum, so with Minimum 1 a blank
            ' box becomes "1". This method itself does not set e.Cancel.
            If _required = True AndAlso
               String.IsNullOrEmpty(MyBase.Text) = True Then  '必須入力の場合の未入力はエラーとする
                MyBase.Value = MyBase.Minimum
                MyBase.Text = CStr(MyBase.Minimum)
            End If
            ' Blank text on a field that is not required stays blank. Otherwise three checks run
            ' in order: non-numeric text becomes Minimum, text below Minimum becomes Minimum, and
            ' text above Maximum becomes Maximum. With Minimum 0 and Maximum 99, "150" becomes
            ' "99" and "abc" becomes "0".
            If String.IsNullOrEmpty(MyBase.Text) = False Then
                If IsNumeric(MyBase.Text) = False Then
                    MyBase.Value = MyBase.Minimum
                    MyBase.Text = CStr(MyBase.Minimum)
                End If

                ' The text is parsed with Double.Parse, so the Decimal bounds are converted to
                ' Double for the comparison.
                If IsNumeric(MyBase.Text) AndAlso
                   Convert.ToDouble(MyBase.Minimum) > Double.Parse(MyBase.Text) Then
                    MyBase.Value = MyBase.Minimum
                    MyBase.Text = CStr(MyBase.Minimum)
                End If
                If IsNumeric(MyBase.Text) AndAlso
                   Convert.ToDouble(MyBase.Maximum) < Double.Parse(MyBase.Text) Then
                    MyBase.Value = MyBase.Maximum
                    MyBase.Text = CStr(MyBase.Maximum)
                End If
            End If
            MyBase.OnValidating(e)
        Catch ex As Exception
            If Not DesignMode AndAlso MyBase.TopLevelControl IsNot Nothing Then
                DirectCast(MyBase.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

End Class
