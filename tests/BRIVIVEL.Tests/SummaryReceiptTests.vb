' 018_BRIVIVEL on the seeded masters (db/seed/80_MASTERS.sql): the summary's receipt (080F020) takes the stay's main doctor as
' its author, the seeded staff 0001 whose job type 1 is a doctor's; a summary already received, confirmed with F7, comes back to
' its caller as a cancel.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class SummaryReceiptTests
    <Fact>
    Public Sub SummaryReceiptTakesTheMainDoctorAsAuthor()
        Dim undo = LendTests.Seed()
        Exec("UPDATE LORRIRIA_HSP SET DOCTOR_CD='0001' WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
        Try
            Run(Sub(msgs)
                    Dim f = New Owner().Open(New BRIVIVEL080F010(BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL080F010.Enum_ExecMode.MENMode, LendTests.PNO, 1, 1))
                    Click(f, "btn016BRIVIVEL080F010")                     '受領 (サマリ)
                    Dim r = Child(Of BRIVIVEL080F020)(msgs)
                    CObj(Ctl(Of Control)(r, "dte007BRIVIVEL080F020")).DateValue = New Date(2026, 10, 25)
                    CObj(Ctl(Of Control)(r, "nud009BRIVIVEL080F020")).Value = 1
                    CObj(Ctl(Of Control)(r, "cmb011BRIVIVEL080F020")).SelectedValue = "03"
                    Click(r, "btn025BRIVIVEL080F020")                     '代表医師より
                    r.ActiveControl = Ctl(Of Control)(r, "cmb023BRIVIVEL080F020")
                    Click(r, "btn004BRIVIVEL000F010")
                    Dim t = Rows("SELECT SUMMARY_MAKER_CD FROM LORRIRIA_LENDITM WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
                    Assert.True("0001" = t.Rows(0)(0).ToString(), "author not saved: " & String.Join(" / ", msgs))
                End Sub)
        Finally
            LendTests.Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub

    ''' <summary>受領 (080F020) of a summary already received, confirmed with F7: the receipt is refused (E0012) and the caller gets a
    ''' cancel, not OK.</summary>
    <Fact>
    Public Sub F7OnAReceivedSummaryReturnsCancel()
        Dim undo = LendTests.Seed()
        Exec("UPDATE LORRIRIA_LENDITM SET SUMMARY_RECEIPT_DT='2026-10-21' WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim r = o.Open(New BRIVIVEL080F020(BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL080F010.Enum_Mode.RECEIPT, LendTests.PNO, 1, 1,
                                                       clsConst.Enum_Lenditem.SUMMARY, "サマリ"))
                    CObj(Ctl(Of Control)(r, "dte007BRIVIVEL080F020")).DateValue = New Date(2026, 10, 25)
                    CObj(Ctl(Of Control)(r, "nud009BRIVIVEL080F020")).Value = 1
                    CObj(Ctl(Of Control)(r, "cmb011BRIVIVEL080F020")).SelectedValue = "03"
                    GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(r, {Message.Create(r.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero), Keys.F7})
                    Pump()
                    Assert.True(msgs.Count = 1 AndAlso msgs(0).Contains("E0012"), String.Join(" / ", msgs))
                    Assert.Equal(frmBase.Enum_FormReturn.CANSEL, o.Got.Single().Key)
                End Sub)
        Finally
            LendTests.Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub
End Class
