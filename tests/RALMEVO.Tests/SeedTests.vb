' 016_RALMEVO's admission import (BT4KJNY1) on the seeded lend items 1 and 2 that it maps (db/seed/80_MASTERS.sql): the
' stay is written. A part of RalmevoTests, whose start-up and screen helpers it uses.
Imports Xunit

Partial Public Class RalmevoTests
    <Fact>
    Public Sub AdmissionImportWritesTheStayOnTheSeededLendItems()
        Exec("DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO = '0000012345'")
        Dim csv = WriteCsv("BT4KJNY1.CSV", Row(50, "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23|||01|1||2024/04/01|1".Split("|"c)))
        Dim msgs = RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", csv)
                frm.F7KeyProc()
            End Sub)
        Assert.True(1 = Query("SELECT HSP_DT FROM LORRIRIA_HSP WHERE PATIENT_NO = '0000012345'").Rows.Count, String.Join(" / ", msgs))
    End Sub
End Class
