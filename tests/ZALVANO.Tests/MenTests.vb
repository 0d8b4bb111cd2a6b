' 登録／参照（診療情報） (MEN010F010 / MEN140F010) opened from their menu rows: keys after the patient is picked and after 管理状況's 受領, layout.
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

    ''' <summary>Enter in a cell of 登録's grid leaves the keys with a control, and F7 there registers what was typed.</summary>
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

    ''' <summary>管理状況 from 登録 on a stay whose 診療録 is not yet received, its 受領 clicked (the button
    ''' has the keys), 保管場所 001 and F7 on 080F020: back on 080F010, which has hidden that button, F12 closes it.</summary>
    <Fact>
    Public Sub StatusTakesF12AfterAReceipt()
        ZalvanoTests.SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_RECIPIENT_CD=NULL, RECORD_KEEPLCT_CD=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Run(Sub(msgs)
                Dim men = PatientPicked()
                Click(men, "btn005MEN010F010")                                 '管理状況
                Dim st = Child(Of BRIVIVEL.BRIVIVEL080F010)(men)
                Ctl(Of Button)(st, "btn002BRIVIVEL080F010").Focus()            'a click gives the button the keys
                Click(st, "btn002BRIVIVEL080F010")                             '受領
                Dim r = Child(Of BRIVIVEL.BRIVIVEL080F020)(st)
                CObj(Ctl(Of Control)(r, "cmb014BRIVIVEL080F020")).SelectedValue = "001"
                For Each f As Form In {r, st}
                    Dim c = Focused(f)
                    Assert.True(c IsNot Nothing, f.Name & ": no control has the keyboard; " & String.Join(" / ", msgs))
                    c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(If(f Is r, Keys.F7, Keys.F12)), IntPtr.Zero))
                    Pump()
                    Assert.True(f.IsDisposed, f.Name & " still open: " & String.Join(" / ", msgs))
                Next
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
