''' <summary>
''' BT4MENU.exe の起動（Sub Main）：多重起動の禁止、起動処理、ログイン、メニュー。
''' エラーは clsSysMst の msgX（clsMsg.getMessageShare）で知らせる。
''' </summary>
Module modBT4Menu

    ''' <summary>
    ''' Also used as the base name of the lock file in the temp folder.
    ''' </summary>
    Private Const CST_MUTEX_NM As String = "BT4MENU"
    Private Const CST_MSG_TITLE As String = "メッセージ"
    Private Const CST_FRM_ID As String = "BT4MENU"

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        '画面のイベントで起きた例外（組み込まれていない部品・画面のロードの失敗など）はメッセージにしてメニューを続ける
        AddHandler Application.ThreadException, Sub(sender, e) clsSysMst.showMsgEx("S0007", e.Exception.Message)
        Dim createdNew As Boolean = False
        ' Mono の名前付き Mutex は同じプロセス内だけなので、一時フォルダのファイルのロック（プロセス間）でも止める
        Using mtx As New Threading.Mutex(True, CST_MUTEX_NM, createdNew), _
              lck As New IO.FileStream(IO.Path.Combine(IO.Path.GetTempPath(), CST_MUTEX_NM & ".lock"), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
            Try
                ' Locking byte 0 fails with IOException while another process holds it, and that
                ' failure is treated like an existing mutex.
                lck.Lock(0, 1)
            Catch ex As IO.IOException
                createdNew = False
            End Try
            If Not createdNew Then
                showMsgX(clsSysMst.msgX.errMutex, Nothing)
                ' These early returns happen before the inner Try, so endMenu does not run.
                Return
            End If
            Try
                Dim ret As Integer = clsBT4Menu.startUp()
                If ret <> 0 Then
                    showMsgX(ret, Nothing)
                    Return
                End If
                Using frm As New BT4MENU010F010
                    ' Cancelling login returns, but the Finally still calls endMenu. With no login
                    ' ID, endMenu only stops logging.
                    If frm.ShowDialog() <> DialogResult.OK Then Return
                End Using
                clsBT4Menu.startMenu()
                ' Blocks until the menu form closes, and then the Finally runs endMenu.
                Application.Run(New BT4MENU020F010(clsBT4Menu.getMenuRows()))
            Catch ex As Exception
                showMsgX(clsSysMst.msgX.errMenuStart, ex)
            Finally
                Try
                    clsBT4Menu.endMenu()
                Catch ex As Exception
                    showMsgX(clsSysMst.msgX.errMenuEnd, ex)
                End Try
            End Try
        End Using
    End Sub

    Public Sub showMsgX(ByVal no As clsSysMst.msgX, ByVal ex As Exception)
        ' Shows the stored message for the code, with the exception text after a blank line when
        ' ex is given.
        MessageBox.Show(clsMsg.getMessageShare(CST_FRM_ID, no) & If(ex Is Nothing, "", vbCrLf & vbCrLf & ex.Message), CST_MSG_TITLE)
    End Sub

End Module
