' A user control that stacks a button and a label of the same size, showing the button when input
' is allowed and the label when it is not. Text, alignment, padding, size and font set on the
' control are copied to both inner controls, so switching between them keeps the same look. Clicks
' on the inner button are raised again as the control's own Click event. A debug log is written
' before that, and any exception from a handler goes to the top-level form's error handler.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Public Class BT_Button

    ''' <summary>
    ''' Backing value for CanInput; it starts True to match DefaultValue, but the children's
    ''' visibility only changes when the setter runs.
    ''' </summary>
    Private _caninput As Boolean = True
    ' カスタムイベント Click を定義。
    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    <Category("カスタムプロパティ"), Description("ボタンに表示するテキストを指定します。")> _
    Public Property ButtonText() As String
        Get
            Return Me.btn001BT_Button.Text
        End Get
        Set(ByVal Value As String)
            Me.btn001BT_Button.Text = Value
            ' The label copies the button's text rather than the incoming value, so both always
            ' show the same string.
            Me.lbl002BT_Button.Text = Me.btn001BT_Button.Text
        End Set
    End Property

    <Browsable(True), _
    Category("カスタムプロパティ"), _
    DefaultValue(True), _
    Description("True:入力可，False:入力不可")> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal Value As Boolean)
            _caninput = Value

            ' In the designer the visibility swap is skipped, so both children stay as laid out
            ' there.
            If Not Me.DesignMode Then
                'ボタンの表示を変える
                If _caninput = True Then
                    Me.btn001BT_Button.Visible = True
                    Me.lbl002BT_Button.Visible = False
                Else
                    Me.btn001BT_Button.Visible = False
                    Me.lbl002BT_Button.Visible = True
                End If
            End If

        End Set
    End Property

    <Browsable(True), _
    Category("カスタムプロパティ"), _
    DefaultValue(GetType(ContentAlignment), "MiddleCenter"), _
    Description("文字配置")> _
    Public Property TextAlign() As ContentAlignment
        Get
            Return Me.btn001BT_Button.TextAlign
        End Get
        Set(ByVal Value As ContentAlignment)
            Me.btn001BT_Button.TextAlign = Value
            Me.lbl002BT_Button.TextAlign = Value
        End Set
    End Property

    <Browsable(True), _
    Category("カスタムプロパティ"), _
    DefaultValue(GetType(Padding), "0, 0, 0, 0"), _
    Description("内部余白")> _
    Public Property Padding() As Padding
        Get
            Return Me.btn001BT_Button.Padding
        End Get
        Set(ByVal Value As Padding)
            Me.btn001BT_Button.Padding = Value
            Me.lbl002BT_Button.Padding = Value
        End Set
    End Property

    Private Sub btn001BT_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn001BT_Button.Click

        ' Logging and error reporting cast the top-level control to frmBase, so the form hosting
        ' this control is expected to be of that type.
        If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then _
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "mst001BT_Date_KeyDown", "キー入力 Start")

        ' Exceptions from Click handlers are caught and reported here instead of leaving the
        ' button's click handler.
        Try
            RaiseEvent Click(Me, e)
        Catch excpt As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then _
                CType(Me.TopLevelControl, frmBase).ErrorProc(excpt, True)
        End Try

    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        Try
            MyBase.OnSizeChanged(e)

            '親と自分置き場所とサイズを同じにする
            Me.btn001BT_Button.Size = New System.Drawing.Size(Me.Size.Width, Me.Size.Height)
            Me.lbl002BT_Button.Size = New System.Drawing.Size(Me.Size.Width, Me.Size.Height)
        Catch excpt As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(excpt, True)
        End Try

    End Sub

    Protected Overrides Sub OnFontChanged(ByVal e As System.EventArgs)

        Try
            MyBase.OnFontChanged(e)
            ' The font is pushed to both children explicitly after the base handling.
            Me.btn001BT_Button.Font = Me.Font
            Me.lbl002BT_Button.Font = Me.Font

        Catch excpt As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(excpt, True)
        End Try
    End Sub
End Class
