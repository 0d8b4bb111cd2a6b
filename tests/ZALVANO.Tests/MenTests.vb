' 登録／参照（診療情報） (MEN010F010 / MEN140F010) opened from their menu rows: keys after the patient is picked, layout.
Imports Xunit
Imports TELREMEX

Public Class MenTests
    Const PNO As String = ZalvanoTests.PNO

    ''' <summary>The control Mono's message loop hands a key to: the one holding the keyboard focus.</summary>
    Private Shared Function Focused(c As Control) As Control
        If c.Focused Then Return c
        For Each ch As Control In c.Controls
            If Focused(ch) IsNot Nothing Then Return Focused(ch)
        Next
        Return Nothing
    End Function

    ''' <summary>登録 from the menu, the patient picked on 170F010.</summary>
    Private Shared Function PatientPicked() As frmBase
        Dim men = OpenMenu("MEN010F010")
        Dim n = Child(Of BRIVIVEL.BRIVIVEL170F010)(men)
        Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PNO
        Click(n, "btn004BRIVIVEL000F010")
        Return men
    End Function

    ''' <summary>登録 from the menu, the patient picked on 170F010: the grid has the keys, and F7 there registers the edit.</summary>
    <Fact>
    Public Sub F7InTheGridRegistersAfterThePatientIsPicked()
        ZalvanoTests.SeedData()
        Run(Sub(msgs)
                Dim men = PatientPicked()
                Dim g = Ctl(Of DataGridView)(men, "dgv002MEN010F010")
                Dim c = Focused(men)
                Assert.True(c Is g, "keys with " & If(c Is Nothing, "no control", c.Name) & " after 170F010")
                g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(0).Value) = "REMARKS").Cells(1).Value = "F7で登録"
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero))
                Pump()
                Assert.Equal("F7で登録", Rows("SELECT REMARKS FROM LORRIRIA_HSP WHERE PATIENT_NO='" & PNO & "'").Rows(0)(0).ToString())
            End Sub)
    End Sub

    ''' <summary>Enter in a cell of 登録's grid leaves the keys with a control, and F7 there registers what was typed (issue 45).</summary>
    <Fact>
    Public Sub EnterInAGridCellKeepsTheKeys()
        ZalvanoTests.SeedData()
        Run(Sub(msgs)
                Dim men = PatientPicked()
                Dim g = Ctl(Of DataGridView)(men, "dgv002MEN010F010")
                g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(0).Value) = "REMARKS").Cells(1)
                g.BeginEdit(True)
                g.EditingControl.Text = "Enterの後"
                g.EditingControl.PreProcessMessage(Message.Create(g.EditingControl.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
                Pump()
                Dim c = Focused(men)
                Assert.True(c IsNot Nothing, "keys with no control after Enter")
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero))
                Pump()
                Assert.Equal("Enterの後", Rows("SELECT REMARKS FROM LORRIRIA_HSP WHERE PATIENT_NO='" & PNO & "'").Rows(0)(0).ToString())
            End Sub)
    End Sub

    ''' <summary>登録 and 参照 from the menu: 管理状況, 登録 and 閉じる stand above the status strip.</summary>
    <Fact>
    Public Sub ButtonsStandAboveTheStatusStrip()
        Run(Sub(msgs)
                For Each fnc In {"MEN010F010", "MEN140F010"}
                    Dim f = OpenMenu(fnc)
                    For Each b In f.Controls.OfType(Of Button)()
                        Assert.True(b.Bottom <= f.sst001frmBase.Top, fnc & " " & b.Name & " " & b.Bottom & " > " & f.sst001frmBase.Top)
                    Next
                Next
            End Sub)
    End Sub
End Class
