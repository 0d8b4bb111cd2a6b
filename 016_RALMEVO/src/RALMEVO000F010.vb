' Provides a screen header whose title label is framed by a picture box drawn 3 pixels right and
' down from it, plus a shared way to close the form. Both the end button click and the F12 key
' call EndProc, which turns off automatic validation and then closes the form. The click handler
' shows a wait cursor, sends any error to ErrorProc, and always restores the cursor. F12KeyProc
' passes errors on to its caller.
Imports System.ComponentModel
Imports TELREMEX

Public Class RALMEVO000F010

    ''' <summary>
    ''' 処理名称
    ''' </summary>
    Private _Title As String = "処 理 名 称"

    ''' <summary>
    ''' These attributes show the property in the designer. DefaultValue matches the field's
    ''' starting value, so the designer does not save the default.
    ''' </summary>
    <DefaultValue("処 理 名 称")> _
    <Category("病歴大将")> _
    <Browsable(True)> _
    <Description("ヘッダーのタイトルを設定します。")>
    Public Property Title() As String
        Set(ByVal value As String)
            ' An empty title is replaced with the default text without spaces, so the header never
            ' goes blank.
            If value.Length = 0 Then
                value = "処理名称"
            End If

            _Title = value

            '表示テキストを設定する
            lbl002RALMEVO000F010.Text = _Title
            lbl002RALMEVO000F010.Invalidate()

            '画面タイトルの枠
            pct003RALMEVO000F010.Height = lbl002RALMEVO000F010.Height
            pct003RALMEVO000F010.Width = lbl002RALMEVO000F010.Width
            pct003RALMEVO000F010.Location _
            = New Point(lbl002RALMEVO000F010.Location.X + 3, _
            lbl002RALMEVO000F010.Location.Y + 3)

            pct003RALMEVO000F010.Invalidate()
        End Set
        Get
            Return (_Title)
        End Get
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' 終了ボタンクリック処理
    ''' </summary>
    Private Sub btn004RALMEVO000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004RALMEVO000F010.Click
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "終了ボタンクリックイベント start")

        Try

            '待機カーソルの表示
            Cursor = Cursors.WaitCursor

            ' The try block and its Finally are here so the cursor is restored even when closing
            ' fails.
            Call EndProc()

        Catch ex As Exception
            '共通エラー処理
            Call ErrorProc(ex, True)

        Finally
            '通常カーソルに戻す
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 終了ボタンクリック時の処理
    ''' </summary>
    Protected Overridable Sub EndProc()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "終了処理 Start")
        Try
            '検証プロパティを無効にする
            MyBase.AutoValidate = AutoValidate.Disable

            ' Validation is turned off first so that a control failing validation cannot stop the
            ' form from closing.
            Me.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' F12キーの処理
    ''' </summary>
    ''' <returns>True = 閉じる画面を閉じる</returns>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "Ｆ１２キー押下 Start")

        Try

            '終了処理
            Call EndProc()

        Catch ex As Exception
            Throw
        End Try
        ' This is reached only when EndProc does not throw.
        Return True

    End Function

End Class
