' Issue 45 item 1: Enter in a cell of 登録（診療情報）'s grid (MEN010F010 from its menu row) leaves the keys with a control, and F7
' there registers what was typed.
Imports Xunit
Imports TELREMEX

Public Class Issue45EnterTests
    <Fact>
    Public Sub EnterInAGridCellKeepsTheKeys()
        ZalvanoTests.SeedData()
        Run(Sub(msgs)
                Dim men = OpenMenu("MEN010F010")
                Dim n = Child(Of BRIVIVEL.BRIVIVEL170F010)(men)
                Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = ZalvanoTests.PNO
                Click(n, "btn004BRIVIVEL000F010")
                Dim g = Ctl(Of DataGridView)(men, "dgv002MEN010F010")
                g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(0).Value) = "REMARKS").Cells(1)
                g.BeginEdit(True)
                g.EditingControl.Text = "Enterの後"
                g.EditingControl.PreProcessMessage(Message.Create(g.EditingControl.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
                Pump()
                Dim c = MenTests.Focused(men)
                Assert.True(c IsNot Nothing, "keys with no control after Enter")
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero))
                Pump()
                Assert.Equal("Enterの後", Rows("SELECT REMARKS FROM LORRIRIA_HSP WHERE PATIENT_NO='" & ZalvanoTests.PNO & "'").Rows(0)(0).ToString())
            End Sub)
    End Sub
End Class
