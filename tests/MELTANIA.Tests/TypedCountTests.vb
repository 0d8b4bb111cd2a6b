' A 台数 typed in its box (not set through Value) is the count the licence file holds.
Imports System.IO
Imports Xunit

Partial Public Class MELTANIA010F010Tests

    <Fact>
    Public Sub Create_WritesTheTypedCount()
        Dim dir = NewDir()
        RunForm(
            Sub(frm, msgs)
                Ctl(Of TextBox)(frm, "txt007MELTANIA010F010").Text = "テスト病院"
                Ctl(Of TextBox)(frm, "txt009MELTANIA010F010").Text = dir
                Ctl(Of CheckBox)(frm, "chk024MELTANIA010F010").Checked = True
                Dim num = Ctl(Of NumericUpDown)(frm, "num025MELTANIA010F010")
                num.Focus()
                num.Controls.OfType(Of TextBox).Single().Text = "5"
                num.PreProcessMessage(Message.Create(num.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero)) ' F7 作成
            End Sub)
        Assert.Equal("5", XElement.Load(Path.Combine(dir, "BT4License3.XML")).Element("LIC_NUM").Value)
        Directory.Delete(dir, True)
    End Sub

End Class
