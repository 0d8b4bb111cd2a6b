' Issue 47 item 3: captions at 14.25 pt (a 20 px line under Mono, which draws no text taller than its label) on 管理状況
' (080F010 with 000F020's patient name) and on the calendar XCM010F010 its 受領 (080F020) date opens.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class Issue47Tests
    ''' <summary>Every 14.25 pt caption on c and within it is as high as its line.</summary>
    Private Shared Sub LinesFit(c As Control)
        For Each l In c.Controls.OfType(Of Label)().Where(Function(x) x.Font.Size = 14.25! AndAlso x.Text <> "")
            Dim h = TextRenderer.MeasureText(l.Text, l.Font).Height
            Assert.True(l.ClientSize.Height >= h, l.Name & " " & l.ClientSize.Height & " < " & h)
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
                    Click(Ctl(Of Control)(Child(Of BRIVIVEL080F020)(msgs), "dte007BRIVIVEL080F020"), "btn002BT_Date")
                    LinesFit(Child(Of XCM010F010)(msgs))
                End Sub)
        Finally
            LendTests.Clean()
            Undo(u)
        End Try
    End Sub
End Class
