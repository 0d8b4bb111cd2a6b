' Captions at 14.25 pt (a 20 px line under Mono, which draws no text taller than its box) on
' 管理状況 (080F010 with 000F020's patient name), its 受領 080F020 and the calendar XCM010F010 080F020's date opens.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class CaptionTests
    ''' <summary>Every 14.25 pt caption (label or button) on c and within it is as high as its line.</summary>
    Private Shared Sub LinesFit(c As Control)
        For Each l In c.Controls.Cast(Of Control)().Where(Function(x) (TypeOf x Is Label OrElse TypeOf x Is Button) AndAlso x.Font.Size = 14.25! AndAlso x.Text <> "")
            Dim h = TextRenderer.MeasureText(l.Text, l.Font).Height
            Dim inner = l.ClientSize.Height - If(TypeOf l Is Button, 8, 0)       ' Mono draws a button's caption 4 px inside its edge
            Assert.True(inner >= h, l.Name & " " & inner & " < " & h)
        Next
        For Each ch As Control In c.Controls
            LinesFit(ch)
        Next
    End Sub

    <Fact>
    Public Sub CaptionsAt14PtFitTheirLines()
        Dim u = LendTests.Seed()
        Try
            Run(Sub(msgs)
                    Dim f = New Owner().Open(New BRIVIVEL080F010(BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL080F010.Enum_ExecMode.MENMode, LendTests.PNO, 1, 1))
                    LinesFit(f)
                    Click(f, "btn002BRIVIVEL080F010")                                  '受領
                    Dim r = Child(Of BRIVIVEL080F020)(msgs)
                    LinesFit(r)
                    Click(Ctl(Of Control)(r, "dte007BRIVIVEL080F020"), "btn002BT_Date")
                    LinesFit(Child(Of XCM010F010)(msgs))
                End Sub)
        Finally
            LendTests.Clean()
            Undo(u)
        End Try
    End Sub
End Class
