' 督促 (ZALVANO020F010)'s 返納督促 / 件数集計票 header shows both its lines (Mono draws no line taller than
' the label's box).
Imports Xunit

Public Class ReminderHeaderTests
    <Fact>
    Public Sub ReminderCountHeaderShowsBothLines()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                Dim l = Ctl(Of Label)(frm, "lbl055ZALVANO020F010")
                Assert.True(TextRenderer.MeasureText(l.Text, l.Font).Height <= l.ClientSize.Height, TextRenderer.MeasureText(l.Text, l.Font).Height & " > " & l.ClientSize.Height)
                frm.Close()
            End Sub)
    End Sub
End Class
