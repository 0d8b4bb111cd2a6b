' Gives a form a header title and one closing path. Setting Title updates a header label and sizes
' and shifts a picture box to match it. The close button and F12 both call the overridable
' EndProc, which turns off validation and closes the form.
Option Explicit On

Imports System.ComponentModel
Imports XCM.clsComFnc

Public Class MSS000F010

#Region "クラス内変数の宣言"
    ''' <summary>
    ''' ヘッダータイトル
    ''' </summary>
    ''' <remarks></remarks>
    Private _Title As String = "処理名称"

#End Region

#Region "プロパティの定義"

    ''' <summary>
    ''' ヘッダータイトルプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue("処理名称"), _
    Description("ヘッダーのタイトルを設定します。"), _
    Browsable(True), Category("病歴大将")> _
    Public Property Title As String
        Get
            Return Me._Title
        End Get
        Set(ByVal value As String)
            ' An empty title falls back to the default text, so the header is never blank.
            If value.Length = 0 Then value = "処理名称"
            Me._Title = value
            Me.lbl002MSS000F010.Text = Me._Title
            Me.lbl002MSS000F010.Invalidate()
            ' The picture box takes the label's size and sits 3 pixels right and down from it; a
            ' label at (10,5) puts the picture at (13,8).
            Me.pct003MSS000F010.Height = Me.lbl002MSS000F010.Height
            Me.pct003MSS000F010.Width = Me.lbl002MSS000F010.Width

            Me.pct003MSS000F010.Location = New Point(Me.lbl002MSS000F010.Location.X + 3, Me.lbl002MSS000F010.Location.Y + 3)

            Me.pct003MSS000F010.Invalidate()
        End Set
    End Property
#End Region

#Region "メソッドの定義"

    ''' <summary>
    ''' 閉じるボタンのイベントプロシージャ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn004MSS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004MSS000F010.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "終了ボタンクリックイベント start")

        Try
            Me.Cursor = Cursors.WaitCursor

            EndProc()

        Catch ex As Exception
            ' The button handler handles its own errors through ErrorProc, while F12KeyProc
            ' rethrows them to its caller.
            ErrorProc(ex, True)

        Finally
            ' The cursor is reset in Finally, so a failed close does not leave the wait cursor
            ' showing.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 終了ボタンの処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub EndProc()
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "終了処理 Start")

        Try

            ' Validation is turned off before Close so that a control failing validation cannot
            ' stop the form from closing.
            Me.AutoValidate = AutoValidate.Disable
            Me.Close()

        Catch ex As Exception
            'キャッチした例外をスロー
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' ファンクションキーF12ボタンの処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ１２キー押下 Start")
        Try

            Me.Cursor = Cursors.WaitCursor

            EndProc()
            ' True is returned only when EndProc finishes without throwing.
            Return True

        Catch ex As Exception
            'キャッチした例外をスロー
            Throw

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Function


#End Region

End Class
