' Screens under Mono: captions of the 23-px buttons (Mono draws no text taller than the button's text box).
Imports Xunit

Public Class MonoScreenTests
    <Fact>
    Public Sub GridButtonCaptionsFitTheirButtons()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO010F010")
                For Each n In {"btn029ZALVANO010F010", "btn033ZALVANO010F010"}      '全選択, 全クリア
                    Dim b = Ctl(Of Button)(frm, n)
                    Assert.True(TextRenderer.MeasureText(b.Text, b.Font).Height <= b.Height - 8, n)
                Next
                frm.Close()
            End Sub)
    End Sub
End Class
