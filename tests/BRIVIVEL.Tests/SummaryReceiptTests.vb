' 018_BRIVIVEL on the seeded masters (db/seed/80_MASTERS.sql): the summary's receipt (080F020) takes the stay's main doctor as
' its author, the seeded staff 0001 whose job type 1 is a doctor's.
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
End Class
