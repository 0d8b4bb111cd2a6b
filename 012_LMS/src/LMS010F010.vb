''' <summary>
''' 貸出管理のマスタ保守メニュー（メニューの FNC_CD LMS010F010、DLL_CD LMS）。
''' 各ボタンが貸出管理のマスタ画面（管理物・管理状況・保管場所・貸出コンボ・区分コンボ）を開く。
''' マスタ画面は端末全体で一つ（frmBase の CST_MAST_CD）：開くとき setStartStatus、閉じるとき delStartStatus。
''' </summary>
Public Class LMS010F010
    Inherits LMS000F010

    ''' <summary>
    ''' Set only after setStartStatus succeeds, so closing releases only a registration that this
    ''' form made.
    ''' </summary>
    Private flgStatus As Boolean = False            '起動状況登録済み
    Private HashNetForm As New Hashtable            'ボタン名 → 画面の型

    Public Sub New()
        Me.Name = "LMS010F010"
        Me.Title = "マスタ保守"
        Me.Text = "マスタ保守（貸出管理）"
        Me.ClientSize = New Size(560, 320)
        pnl001LMS000F010.Width = Me.ClientSize.Width
        btn004LMS000F010.Visible = False
        btn005LMS000F010.Visible = False
        btn006LMS000F010.Visible = False
        btn007LMS000F010.Visible = False
        btn008LMS000F010.Location = New Point(440, 3)
        ' Flat list of triples: button name, caption, and the form type the button opens.
        Dim btns() As Object = {"btn011LMS010F010", "管理物", GetType(LMS020F010), _
                                "btn012LMS010F010", "管理状況", GetType(LMS030F010), _
                                "btn013LMS010F010", "保管場所", GetType(LMS040F010), _
                                "btn014LMS010F010", "貸出コンボ", GetType(LMS070F010), _
                                "btn015LMS010F010", "区分コンボ", GetType(LMS080F010)}
        For i As Integer = 0 To btns.Length - 1 Step 3
            ' i \ 3 is the button index, its column is that index Mod 3, and its row is i \ 9. The
            ' fourth button (i = 9) lands at x 20, 85 pixels below the panel, and the fifth at x
            ' 195 on the same row.
            Dim b As New Button With {.Name = CStr(btns(i)), .Text = CStr(btns(i + 1)), .Size = New Size(160, 50), _
                                      .Location = New Point(20 + (i \ 3 Mod 3) * 175, pnl001LMS000F010.Height + 20 + (i \ 9) * 65)}
            HashNetForm.Add(b.Name, btns(i + 2))
            AddHandler b.Click, AddressOf btnNet_Click
            Controls.Add(b)
        Next
    End Sub

    Private Sub LMS010F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        log(TELREMEX.clsSysMst.logLevel.DBG, "LMS010F010_Load", "画面ロード START")
        Try
            ' When registration fails, the form closes at once with flgStatus still False, so
            ' delStartStatus is skipped.
            If setStartStatus(False) = False Then
                setCloseFlg()
                Me.Close()
                Exit Sub
            End If
            flgStatus = True
        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    Private Sub LMS010F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If flgStatus Then delStartStatus()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            flgStatus = False
        End Try
    End Sub

    'マスタ画面を開く
    Private Sub btnNet_Click(ByVal sender As Object, ByVal e As EventArgs)
        log(TELREMEX.clsSysMst.logLevel.DBG, "btnNet_Click", "『" & CType(sender, Control).Text & "』画面起動")
        Try
            ' The clicked button's name selects the type, and each click opens a new instance of
            ' it through nextForm.
            nextForm(DirectCast(Activator.CreateInstance(CType(HashNetForm(CType(sender, Control).Name), Type)), Form))
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
End Class
