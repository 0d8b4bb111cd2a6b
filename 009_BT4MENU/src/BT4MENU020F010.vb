''' <summary>
''' メニュー画面：製品ごとのタブに機能のボタン（clsBmp のアイコン、FNC_NM の 'CRLF' は改行）。
''' ボタンで画面を開き（clsBT4Menu.openFunction）、その画面が閉じるまでボタンを止める。
''' </summary>
Public Class BT4MENU020F010
    Inherits Form

    ''' <summary>frmBase が閉じる時に (行=タブ, 列=ボタン) で呼ぶ</summary>
    Private Delegate Sub closeDelegate(ByVal r As Integer, ByVal c As Integer)

    ''' <summary>
    ''' Each tab page holds exactly one FlowLayoutPanel as Controls(0), and frmClosed depends on
    ''' that layout.
    ''' </summary>
    Private tabMenu As New TabControl With {.Dock = DockStyle.Fill}
    Friend WithEvents btnInfo As New Button With {.Text = "情報", .Width = 85, .Dock = DockStyle.Right}
    Friend WithEvents btnEnd As New Button With {.Text = "終了", .Width = 85, .Dock = DockStyle.Right}

    Public Sub New(ByVal menuRows As DataTable)
        Text = "メニュー  " & clsSysMst.getLoginId() & "/" & clsSysMst.getLoginName()
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(640, 420)
        Dim bmp As New clsBmp
        Dim flow As FlowLayoutPanel = Nothing
        For Each row As DataRow In menuRows.Rows
            ' A new tab starts whenever PRD_NO differs from the current panel's Tag, so rows must
            ' arrive grouped by product. PRD_NO sequence 1,1,2 gives two tabs, but 1,2,1 gives
            ' three.
            If flow Is Nothing OrElse Not row("PRD_NO").Equals(flow.Tag) Then
                flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .Tag = row("PRD_NO")}
                tabMenu.TabPages.Add(row("PRD_NM").ToString)
                tabMenu.TabPages(tabMenu.TabPages.Count - 1).Controls.Add(flow)
            End If
            ' The DataRow is kept in Tag so the click handler can pass it to openFunction.
            Dim btn As New Button With {.Size = New Size(140, 100), .Tag = row, .Text = clsBT4Menu.getFncNm(row), _
                                        .TextImageRelation = TextImageRelation.ImageAboveText}
            ' Rows with a DBNull ICON_ID get a text-only button.
            If Not IsDBNull(row("ICON_ID")) Then btn.Image = bmp.getBmp(CType(Convert.ToInt32(row("ICON_ID")), clsBmp.Enum_BmpType))
            AddHandler btn.Click, AddressOf btnFnc_Click
            flow.Controls.Add(btn)
        Next
        Dim pnl As New Panel With {.Dock = DockStyle.Bottom, .Height = 32}
        pnl.Controls.AddRange(New Control() {btnInfo, btnEnd})
        Controls.Add(tabMenu)
        Controls.Add(pnl)
    End Sub

    Private Sub btnFnc_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim btn As Button = CType(sender, Button)
        Try
            ' The button stays disabled while its form is open. frmClosed re-enables it through
            ' the delegate, and the Catch re-enables it if opening fails.
            btn.Enabled = False
            ' The clicked button sits on the visible tab, so SelectedIndex and its index inside
            ' the panel give the (tab, button) pair handed back to frmClosed.
            clsBT4Menu.openFunction(CType(btn.Tag, DataRow), tabMenu.SelectedIndex, btn.Parent.Controls.IndexOf(btn), _
                                    New closeDelegate(AddressOf frmClosed))
        Catch ex As Exception
            btn.Enabled = True
            ' Reflection failures usually arrive wrapped, so the inner message is shown when there
            ' is one.
            clsSysMst.showMsgEx("S0007", If(ex.InnerException Is Nothing, ex.Message, ex.InnerException.Message))
        End Try
    End Sub

    Private Sub frmClosed(ByVal r As Integer, ByVal c As Integer)
        ' r is the tab index and c is the button's position in that tab's panel, as captured in
        ' btnFnc_Click.
        tabMenu.TabPages(r).Controls(0).Controls(c).Enabled = True
        Activate()
    End Sub

    Private Sub btnInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInfo.Click
        Using dlg As New dlgInfo
            dlg.setDBInfo(clsSysMst.ctlConfigData.DS, clsSysMst.ctlConfigData.IC)
            dlg.setLogInfo(clsBT4Menu.ctlLog.getPutLogDir(), clsBT4Menu.ctlLog.getLog2FileDate(), clsSysMst.logMode)
            dlg.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnd.Click
        Close()
    End Sub

End Class
