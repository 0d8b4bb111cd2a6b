' バックアップ設定 XSY020F020's 世代数 (a left-aligned BT_NumericUpDown) edited after a click just right of its text.
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Partial Public Class XSYTests

    ''' <summary>バックアップ's バックアップ設定 (XSY020F020), opened by its button.</summary>
    Private Shared Function OpenBackupSettings(frm As Form) As Form
        Ctl(Of Button)(frm, "btn001XSY020F010").PerformClick() ' バックアップ設定
        Pump(300)
        Return Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "XSY020F020")
    End Function

    ''' <summary>A window message as Mono's message loop hands it to c.</summary>
    Private Shared Sub Send(c As Control, msg As Integer, wp As Integer, x As Integer, y As Integer)
        Dim m = Message.Create(c.Handle, msg, New IntPtr(wp), New IntPtr((y << 16) Or x))
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {m})
    End Sub

    ''' <summary>世代数 5: a click where the 5 ends, BackSpace and 2 give 2.</summary>
    <Fact>
    Public Sub XSY020F020_GenerationsTakeAnEditAfterAClickRightOfTheText()
        RunForm("XSY020F010",
            Sub(frm, msgs)
                Dim nud = Ctl(Of NumericUpDown)(OpenBackupSettings(frm), "nud003XSY020F020")
                Dim box = nud.Controls(1)                                    ' its text box
                Dim x = TextRenderer.MeasureText(nud.Text, nud.Font, Size.Empty, TextFormatFlags.NoPadding).Width
                Send(box, &H201, 1, x, box.Height \ 2)                       ' left button down, up
                Send(box, &H202, 0, x, box.Height \ 2)
                Send(box, &H100, Keys.Back, 0, 0)                            ' BackSpace
                Send(box, &H102, 8, 0, 0)
                Send(box, &H102, AscW("2"c), 0, 0)
                Assert.Equal("2", nud.Text)
            End Sub)
    End Sub

End Class
