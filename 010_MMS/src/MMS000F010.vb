' Header form that other screens build on, inheriting frmBase. The Title setter writes the label
' text and then sizes and places the picture box from that label. HeaderButtonCount decides how
' many header buttons show. SetButtonStyle applies that count when the property changes and again
' once the window handle exists. The close button and the F12 key both end in EndProc, which turns
' off automatic validation and then closes the form.
Imports System.ComponentModel
Imports XCM.clsCtl
Imports TELREMEX.clsLog
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsDB

Public Class MMS000F010
    Inherits TELREMEX.frmBase
    ''' <summary>
    ''' Backing field for Title; its start value matches the property's DefaultValue attribute.
    ''' </summary>
    Dim _Title As String = "処理名称"
    ''' <summary>
    ''' Backing field for HeaderButtonCount, read through the property by SetButtonStyle; 2 matches
    ''' DefaultValue(2).
    ''' </summary>
    Dim _HeaderButtonCount As Integer = 2

#Region "プロパティー"
    ''' <summary>
    ''' 処理名称の取得は設定
    ''' </summary>
    <Category("病歴大将"),
    Browsable(True),
    Description("ヘッダーのタイトルを設定します。"),
    DefaultValue("処理名称")>
    Public Property Title As String
        Get
            Return _Title
        End Get
        Set(value As String)
            ' An empty title falls back to the default text, so the header label never shows
            ' blank.
            If value.Length = 0 Then
                value = "処理名称"
            End If
            _Title = value
            lbl002MMS000F010.Text = _Title
            lbl002MMS000F010.Invalidate()
            ' The label is updated first so the picture box copies its current size; the box then
            ' sits 3 pixels right of and below the label, e.g. label at (10,5) puts it at (13,8).
            pct003MMS000F010.Height = lbl002MMS000F010.Height
            pct003MMS000F010.Width = lbl002MMS000F010.Width
            pct003MMS000F010.Location = New Point(lbl002MMS000F010.Location.X + 3, lbl002MMS000F010.Location.Y + 3)
            pct003MMS000F010.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' ヘッダーのボタン数の設定
    ''' </summary>
    <Description("ヘッダーのボタン数を設定します。"),
    Category("病歴大将"),
    Browsable(True),
    DefaultValue(2)>
    Public Property HeaderButtonCount As Integer
        Get
            Return _HeaderButtonCount
        End Get
        Set(value As Integer)
            ' The new count takes effect at once; a value outside 0 to 5 matches no Case and
            ' leaves every button's visibility as it was.
            _HeaderButtonCount = value
            SetButtonStyle()
        End Set
    End Property
#End Region

#Region "コントロールイベント"
    ''' <summary>
    ''' フォームクロースイベント
    ''' </summary>
    Private Sub MMS000F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Runs in Finally so both fields are reset on close; assigning Nothing to the Integer
            ' field gives 0.
            _Title = Nothing
            _HeaderButtonCount = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ハンドル生成完了イベント
    ''' </summary>
    Private Sub frmBase_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated
        ' Applies the button layout once the window exists, so a count set before the handle was
        ' created still shows.
        SetButtonStyle()
    End Sub

    ''' <summary>
    ''' 閉じるボタン←フォームを終了する
    ''' </summary>
    Private Sub btn007MMS000F010_Click(sender As Object, e As System.EventArgs) Handles btn007MMS000F010.Click
        Dim myName As String = "btn007MMS000F010_Click"
        Const LogMsg As Integer = TELREMEX.clsSysMst.logLevel.ERR
        log(LogMsg, myName, "終了ボタンクリック START")
        Try
            ' EndProc rethrows, so any failure while closing is handled here by ErrorProc.
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "プライベートメソッド"
    ''' <summary>
    ''' ヘッダーエリアのボタン数を設定する
    ''' </summary>
    Private Sub SetButtonStyle()
        ' Buttons are shown from btn007 downward: a count n shows btn007 and the next n-1 buttons,
        ' e.g. 3 shows btn007, btn006 and btn005 and hides btn004 and btn003.
        Select Case HeaderButtonCount
            Case 5
                btn007MMS000F010.Visible = True
                btn006MMS000F010.Visible = True
                btn005MMS000F010.Visible = True
                btn004MMS000F010.Visible = True
                btn003MMS000F010.Visible = True
            Case 4
                btn007MMS000F010.Visible = True
                btn006MMS000F010.Visible = True
                btn005MMS000F010.Visible = True
                btn004MMS000F010.Visible = True
                btn003MMS000F010.Visible = False
            Case 3
                btn007MMS000F010.Visible = True
                btn006MMS000F010.Visible = True
                btn005MMS000F010.Visible = True
                btn004MMS000F010.Visible = False
                btn003MMS000F010.Visible = False
            Case 2
                btn007MMS000F010.Visible = True
                btn006MMS000F010.Visible = True
                btn005MMS000F010.Visible = False
                btn004MMS000F010.Visible = False
                btn003MMS000F010.Visible = False
            Case 1
                btn007MMS000F010.Visible = True
                btn006MMS000F010.Visible = False
                btn005MMS000F010.Visible = False
                btn004MMS000F010.Visible = False
                btn003MMS000F010.Visible = False
            Case 0
                btn007MMS000F010.Visible = False
                btn006MMS000F010.Visible = False
                btn005MMS000F010.Visible = False
                btn004MMS000F010.Visible = False
                btn003MMS000F010.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Protected Sub EndProc()
        Dim myName As String = "EndProc"
        Const LogMsg As Integer = TELREMEX.clsSysMst.logLevel.NRM
        log(LogMsg, myName, "画面クロース START")
        Try
            ' With validation disabled, a Validating handler on the focused control cannot cancel
            ' the Close that follows.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            Me.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' 画面ファンクションキー(F12)押下イベント
    ''' </summary>
    ''' <remarks>閉じる</remarks>
    Public Overrides Function F12KeyProc() As Boolean
        Dim myName As String = "F12KeyProc"
        Const LogMsg As Integer = TELREMEX.clsSysMst.logLevel.ERR
        log(LogMsg, myName, "Ｆ１２キー押下 Start")
        Try
            ' Base F12 handling runs before the form closes; the function returns True only if
            ' both steps finish, and any exception goes to the caller.
            MyBase.F12KeyProc()
            EndProc()
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
End Class
