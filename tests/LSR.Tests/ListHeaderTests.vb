' The list screens' header (LSR000F020): its buttons are drawn on the close buttons' colour, not on the
' panel's dark red; 詳細画面後's radios stand below the group's caption and show their captions whole.
Imports Xunit

Partial Public Class LSRTests
    <Fact>
    Public Sub ListHeaderButtonsHaveTheControlColour()
        Run(Sub(msgs)
                Dim list = Search(Of LSR.LSR010F060)(msgs, OpenMenu("LSR", "LSR010F010"), 0)
                For Each b In Ctl(Of Panel)(list, "pnl001LSR000F020").Controls.OfType(Of Button)()
                    Assert.True(b.BackColor = SystemColors.Control, b.Name & " " & b.BackColor.ToString())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AfterDetailRadiosShowTheirCaptionsWhole()
        Run(Sub(msgs)
                Dim g = Ctl(Of GroupBox)(Search(Of LSR.LSR010F060)(msgs, OpenMenu("LSR", "LSR010F010"), 0), "grp008LSR000F020")
                For Each r In g.Controls.OfType(Of RadioButton)()
                    Dim w = TextRenderer.MeasureText(r.Text, r.Font).Width + 15       'Mono draws the text beside its 13-px glyph and a gap
                    Assert.True(r.Top >= TextRenderer.MeasureText(g.Text, g.Font).Height AndAlso w <= r.Width, r.Text & " " & r.Bounds.ToString() & " " & w)
                Next
            End Sub)
    End Sub
End Class
