''' <summary>
''' ログイン画面：ユーザーIDとパスワードを clsBT4Menu.login で確かめる。
''' </summary>
Public Class BT4MENU010F010
    Inherits Form

    ''' <summary>
    ''' The box accepts at most 8 characters, so longer user IDs cannot be typed.
    ''' </summary>
    Friend WithEvents txtUser As New TextBox With {.Location = New Point(100, 12), .Width = 180, .MaxLength = 8}
    Friend WithEvents txtPass As New TextBox With {.Location = New Point(100, 42), .Width = 180, .PasswordChar = "*"c}
    Friend WithEvents btnOk As New Button With {.Text = "ログイン", .Location = New Point(100, 78), .Size = New Size(85, 28)}
    ''' <summary>
    ''' DialogResult.Cancel on this button, together with CancelButton, closes the dialog with
    ''' Cancel, and Main then exits without opening the menu.
    ''' </summary>
    Friend WithEvents btnEnd As New Button With {.Text = "終了", .Location = New Point(195, 78), .Size = New Size(85, 28), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "ログイン"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(300, 118)
        Controls.Add(New Label With {.Text = "ユーザーID", .Location = New Point(12, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "パスワード", .Location = New Point(12, 45), .AutoSize = True})
        Controls.AddRange(New Control() {txtUser, txtPass, btnOk, btnEnd})
        AcceptButton = btnOk
        CancelButton = btnEnd
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        Try
            ' login returns Nothing on success, or a message code followed by its replacement
            ' strings.
            Dim err() As String = clsBT4Menu.login(txtUser.Text, txtPass.Text)
            If err Is Nothing Then
                DialogResult = DialogResult.OK
                Return
            End If
            ' The first element is the message code, and the rest (including a trailing Nothing)
            ' become the replacement arguments.
            clsSysMst.showMsgEx(err(0), err.Skip(1).ToArray())
            txtPass.Text = Nothing
            ' After a failure the password is always cleared. Focus goes to the user ID only when
            ' it was left empty, otherwise back to the password.
            If String.IsNullOrEmpty(txtUser.Text) Then txtUser.Focus() Else txtPass.Focus()
        Catch ex As Exception
            clsSysMst.showMsgEx("S0007", ex.Message)
        End Try
    End Sub

End Class
