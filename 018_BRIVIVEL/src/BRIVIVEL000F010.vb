''' <summary>
''' A form base that shows a header title and closes itself without running validation. Setting
''' Title stores the text, shows it in the title label, and sizes a picture box to match the label,
''' offset 3 pixels right and down. EndProc turns off auto-validation before Close, so an invalid
''' control cannot keep the form open. FormClosing then selects the owner form, if there is one.
''' </summary>
Public Class BRIVIVEL000F010

    ' メンバー変数宣言
    Private _title As String = "処理名称"

    ''' <summary>
    ''' IniSettingsのTitleに対するゲッター、およびセッター
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DefaultValue("処理名称"), System.ComponentModel.Category("カスタムプロパティ"),
    System.ComponentModel.Browsable(True), System.ComponentModel.Description("ヘッダー部のタイトルを設定します。")>
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)

            ' An empty string is replaced by the default text, so the label is never given an
            ' empty title.
            If value.Length() = 0 Then
                value = "処理名称"
            End If

            _title = value

            lbl002BRIVIVEL000F010.Text = Me._title
            lbl002BRIVIVEL000F010.Invalidate()

            pct003BRIVIVEL000F010.Height() = lbl002BRIVIVEL000F010.Height()
            pct003BRIVIVEL000F010.Width() = lbl002BRIVIVEL000F010.Width()
            pct003BRIVIVEL000F010.Location() = New System.Drawing.Point(lbl002BRIVIVEL000F010.Location().X + 3, lbl002BRIVIVEL000F010.Location().Y + 3)
            pct003BRIVIVEL000F010.Invalidate()

        End Set

    End Property

    Public Overridable Sub EndProc()

        log(TELREMEX.clsSysMst.logLevel.DBG, "EndProc", "終了処理 Start")

        Try
            Me.AutoValidate() = System.Windows.Forms.AutoValidate.Disable
            Me.Close()
        Catch ex As Exception

            Throw
        End Try
    End Sub

    Private Sub BRIVIVEL000F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(TELREMEX.clsSysMst.logLevel.NRM, "BRIVIVEL000F010_FormClosing", "フォームクローズ START")

        Try
            ' Any error from selecting the owner is swallowed, so closing still goes ahead.
            If Me.Owner IsNot Nothing Then Me.Owner.Select()

        Catch
        Finally

        End Try

    End Sub

End Class
