' Shows a title in the header label and sizes and positions a picture box to match it whenever the
' title changes. Also provides an overridable close routine that logs the start, turns off
' automatic validation and then closes the form.
Imports System.ComponentModel
Imports TELREMEX

Public Class XSY000F010

    Private Const WM_KEYDOWN As Integer = &H100

    Private _title As String = "処理名称"

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' ヘッダー部のタイトルを設定します。
    ''' </summary>
    <Category("カスタムプロパティ")>
    <Description("ヘッダー部のタイトルを設定します。")>
    <Browsable(True)>
    <DefaultValue("処理名称")>
    Public Property Title As String
        Get
            Return _title
        End Get

        Set(value As String)
            ' An empty string is replaced by the default name, matching the DefaultValue
            ' attribute.
            If value.Length = 0 Then
                value = "処理名称"
            End If
            Me._title = value
            Me.lbl002XSY000F010.Text = Me._title
            Me.lbl002XSY000F010.Invalidate()
            ' The picture box copies the label's size and sits 3 pixels right and below it, so a
            ' label at (10,20) puts it at (13,23).
            Me.pct003XSY000F010.Height = Me.lbl002XSY000F010.Height
            Me.pct003XSY000F010.Width = Me.lbl002XSY000F010.Width
            Me.pct003XSY000F010.Location = New System.Drawing.Point(Me.lbl002XSY000F010.Location.X + 3, Me.lbl002XSY000F010.Location.Y + 3)
            Me.pct003XSY000F010.Invalidate()
        End Set
    End Property


    ''' <summary>
    ''' 画面終了処理
    ''' </summary>
    Public Overridable Sub EndProc()
        Call log(clsSysMst.logLevel.NRM, "EndProc", "画面終了処理 START")
        Try
            ' Validation is disabled first so a failing Validating handler on the focused control
            ' cannot cancel the close.
            AutoValidate = Windows.Forms.AutoValidate.Disable
            ' 画面オブジェクトを破棄します。
            Me.Close()
        Catch ex As Exception
            ' The exception is rethrown unchanged, keeping its stack trace, so callers decide how
            ' to handle it.
            Throw
        End Try

    End Sub

End Class
