' Screens under Mono: the search screen's status strip shows the whole user (職員番号/職員名).
Imports Xunit

Public Class MonoScreenTests
    <Fact>
    Public Sub SearchStatusStripShowsTheUser()
        Run(Sub(msgs)
                Dim u = OpenMenu("LSR", "LSR010F010").tsl003frmBase
                Assert.StartsWith("0001/", u.Text)
                Assert.True(u.Width >= u.GetPreferredSize(Size.Empty).Width, u.Width & " < " & u.GetPreferredSize(Size.Empty).Width)
            End Sub)
    End Sub
End Class
