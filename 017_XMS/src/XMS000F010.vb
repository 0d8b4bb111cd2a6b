' A base screen built on TELREMEX.frmBase that provides a header title with a matching frame,
' creation and release of the shared initialisation object, print and preview, and closing. On
' load it creates cliCom. If that fails, it reports the error and cancels opening, which flags the
' owner and closes the screen. The Preview and Print buttons both pass pRepId to printProc and
' differ only in the print flag. The Close button and F12 both end in EndProc, and every close
' passes through FormClosing, which drops cliCom.
Option Strict On
Option Explicit On

Partial Public Class XMS000F010

    Inherits TELREMEX.frmBase

    Public Const INSERT_UPDATE_FLG As Integer = 0       '登録処理フラグ
    Public Const DELETE_FLG As Integer = 1              '削除処理フラグ

#Region "プロパティ定義"
    '
    ' * WINDOWSタイトル
    '
    Private _title As String = "処理名称"
    '
    ' * WINDOWSヘッダータイトル
    '
    <System.ComponentModel.Browsable(True), _
     System.ComponentModel.DefaultValue("処理名称"), _
     System.ComponentModel.Description("ヘッダー部のタイトルを設定します。"), _
     System.ComponentModel.Category("カスタムプロパティ")> _
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            ' An empty string restores the default caption, so the header never shows blank.
            If value.Length = 0 Then value = "処理名称"
            _title = value
            lbl002XMS000F010.Text = _title
            lbl002XMS000F010.Invalidate()
            'Labelの場所・大きさを再設定(枠線の設定)
            pct003XMS000F010.Height = lbl002XMS000F010.Height
            pct003XMS000F010.Width = lbl002XMS000F010.Width
            ' The frame picture box takes the label's size and sits 3 pixels right and down from
            ' it. For example, a label at (10,20) puts the frame at (13,23).
            pct003XMS000F010.Location = New Point(lbl002XMS000F010.Location.X + 3, _
                                                  lbl002XMS000F010.Location.Y + 3)
            pct003XMS000F010.Invalidate()
        End Set
    End Property
#End Region

    '
    ' * 画面定義
    '
    Protected cliCom As BRIVIVEL.clsCom = Nothing                 '初期処理クラス
    ''' <summary>
    ''' Both the Preview and Print buttons pass this report ID, so whatever it holds at click time
    ''' decides the report.
    ''' </summary>
    Protected pRepId As BRIVIVEL.clsReportMastFunc.Enum_ReportId '帳票ＩＤプロパティ

    '
    ' * 終了処理
    '
    Public Overridable Sub EndProc()

        log(TELREMEX.clsSysMst.logLevel.NRM, "EndProc", "終了処理 START")
        Try

            '終了処理を行う
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            ' Auto-validation is switched off first so that Validating handlers on the focused
            ' control cannot cancel the close. Any exception goes back to the caller.
            Me.Close()

        Catch ex As System.Exception
            '異常処理
            Throw

        End Try

    End Sub
    '
    ' * 画面開設中止
    '
    Protected Sub CancelProc()

        log(TELREMEX.clsSysMst.logLevel.NRM, "CancelProc", "画面開設中止 Start")

        ' The owner must be an TELREMEX.frmBase for this cast to succeed; with no owner, only the
        ' screen itself closes.
        Try

            '親ウィンドウの実行キャンセルフラグを設定
            If Not Me.Owner Is Nothing Then CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)

        Catch ex As System.Exception
            '異常処理
            Throw

        Finally

            ' Running EndProc in Finally closes the screen even if flagging the owner throws,
            ' though that exception still propagates afterwards.
            EndProc()

        End Try

    End Sub

    '
    ' * 印刷・プレビュー処理
    '
    Protected Overridable Function printProc _
                                    (ByVal prRepid As BRIVIVEL.clsReportMastFunc.Enum_ReportId, _
                                     ByVal prPrintFlg As Boolean) _
                                    As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "printProc", "印刷・プレビュー処理 START")
        Try

            '帳票ＩＤなしの場合は、処理を抜ける。
            If IsNothing(prRepid) Then Return False

            ' Using disposes the report object on the early False return as well as on normal
            ' completion.
            Using mrfClass As New BRIVIVEL.clsReportMastFunc(Me, prRepid, Me.Name, prPrintFlg)

                ' A failed report run yields False, but both button handlers ignore the return
                ' value.
                If Not mrfClass.exeReport Then Return False

            End Using

            Return True

        Catch ex As System.Exception
            '異常処理
            Throw

        End Try

    End Function

#Region "イベント処理"
    '
    ' * フォームロード
    '
    Private Sub XMS000F010_Load _
                                (ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                Handles MyBase.Load

        'デザイナー時は行わない
        If Me.DesignMode Then Exit Sub

        log(TELREMEX.clsSysMst.logLevel.DBG, "XMS000F010_Load", "フォームロード START")

        Try

            '初期処理クラス生成---------------------------------------------------
            cliCom = New BRIVIVEL.clsCom

        Catch ex As Exception
            ' Report the failure first, then abandon opening the screen, because it cannot work
            ' without cliCom.
            ErrorProc(ex, True)
            CancelProc()

        End Try

    End Sub

    '
    '  * フォームクロージング
    '
    Private Sub XMS000F010_FormClosing _
                                (ByVal sender As System.Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                Handles MyBase.FormClosing

        log(TELREMEX.clsSysMst.logLevel.DBG, "XMS000F010_FormClosing", "フォームクロージング START")

        ' The Try block is empty. The Finally block releases cliCom on every close, whether it
        ' came from the Close button, F12 or a cancelled load.
        Try

        Catch ex As Exception

        Finally

            '初期処理クラスをクリア
            cliCom = Nothing

        End Try

    End Sub
    '
    ' * プレビューボタンクリック
    '
    Private Sub btn004XMS000F010_Click _
                                (ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles btn004XMS000F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn004XMS000F010_Click", "プレビューボタンクリック START")

        Try
            '印刷・プレビュー処理
            printProc(pRepId, False)

        Catch ex As System.Exception
            '例外処理
            ErrorProc(ex, True)

        End Try

    End Sub
    '
    ' * 印刷ボタンクリック
    '
    Private Sub btn005XMS000F010_Click _
                                (ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles btn005XMS000F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn005XMS000F010_Click", "印刷ボタンクリック START")

        Try
            '印刷・プレビュー処理
            printProc(pRepId, True)

        Catch ex As System.Exception
            '例外処理
            ErrorProc(ex, True)

        End Try

    End Sub
    '
    ' * 閉じるボタンクリック
    '
    Private Sub btn008XMS000F010_Click _
                                (ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles btn008XMS000F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn008XMS000F010_Click", "閉じるボタンクリック Start")

        Try

            '終了処理を行う
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            ' Exceptions from closing are shown through ErrorProc here, whereas the F12 path
            ' rethrows them to its caller.
            EndProc()

        Catch ex As System.Exception
            '異常処理
            ErrorProc(ex, True)

        End Try

    End Sub
    '
    ' * Ｆ１２キー押下
    '
    Public Overrides Function F12KeyProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.DBG, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            '親クラスのＦ１２キー処理を実行
            MyBase.F12KeyProc()

            '閉じる処理を行う
            EndProc()

        Catch ex As Exception
            ' The exception is passed back to the base class's key handling instead of being
            ' reported here.
            Throw
        End Try

        ' Returns True once the screen has closed. The result of the base F12 call is discarded.
        Return True

    End Function
#End Region

End Class
