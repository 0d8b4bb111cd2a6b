''' <summary>
''' 一覧画面の基底フォーム（LSR010F060 / LSR010F080 が継承する）。ヘッダー、全選択・全解除・並べ替え・表示項目・
''' 出力・閉じる・検索へのボタン、件数ラベル、詳細画面後の一覧更新ラジオを持つ。処理は各画面が Handles で行う。
''' </summary>
Public Class LSR000F020

    Private _Title As String = "処理名称"
    <System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue("処理名称"), _
     System.ComponentModel.Description("ヘッダー部のタイトルを設定します。")> _
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            ' Nothing or an empty string falls back to the default title, so this setter does not
            ' leave the header label blank.
            If value Is Nothing OrElse value.Length = 0 Then value = "処理名称"
            _Title = value
            Me.lbl002LSR000F020.Text = _Title
            ' The picture box takes the label's size and sits 3 pixels right of and below it,
            ' following each new title.
            pct003LSR000F020.Size = lbl002LSR000F020.Size
            pct003LSR000F020.Location = New Point(lbl002LSR000F020.Location.X + 3, lbl002LSR000F020.Location.Y + 3)
        End Set
    End Property

End Class
