' RALMEVO010F010's 入退院歴 (BT4KJNY1.CSV) keeps the summary's lending status of each department row (LORRIRIA_LENDITM).
Imports Xunit

Partial Public Class RalmevoTests

    ' Summaries kept per department (MTM_LENDITEM 2's UNIT_CD 0) and no discharged status configured for them
    ' (MTM_LENDITEM_MNGSTATUS 2, FIXED_CD1 2): the stay's discharge (type B) leaves the ended department row's
    ' in-hospital summary status (01) as the admission (type A) set it.
    <Fact>
    Public Sub DischargeKeepsSummaryStatusWithoutDischargedCode()
        Stay(False)
        ChartItems(True)
        Exec("DELETE FROM LORRIRIA_LENDITM WHERE PATIENT_NO = '0000012345'")
        ' The unit and whether a discharged-status row exists are kept, so the Finally block can
        ' put the master back as it was.
        Dim unit = Query("SELECT UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_CD = '2'").Rows(0)(0).ToString
        Dim seeded = Query("SELECT MNGSTATUS_CD FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = '2' AND FIXED_CD1 = '2'").Rows.Count > 0
        Exec("UPDATE MTM_LENDITEM SET UNIT_CD = '0' WHERE LENDITEM_CD = '2'")
        Exec("DELETE FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = '2' AND FIXED_CD1 = '2'")
        Dim msgs As New List(Of String)
        Try
            ' Runs two imports in order for the same stay: an empty out date gives a type A row
            ' (admission), then a filled one gives type B (discharge).
            For Each outDt In {"", "2024/04/10"}
                Dim f() As String = Row(50, If(outDt = "", "A", "B"), "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23", "", "", "", "01", "1", "", "2024/04/01", "1").Split(","c)
                ' Fields 15 and 16 are the out date and its flag. Both are empty for the admission
                ' and set to the date and "1" for the discharge.
                f(15) = outDt : f(16) = If(outDt = "", "", "1")
                Dim csv = WriteCsv("BT4KJNY1.CSV", String.Join(",", f))
                msgs.AddRange(RunScreen("RALMEVO010F010",
                    Sub(frm)
                        Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", csv)
                        frm.F7KeyProc()
                    End Sub))
            Next
            ' END_DT set on department history 1 shows the discharge was processed, so an
            ' unchanged status below does not come from a skipped import.
            Dim ch = Query("SELECT END_DT FROM LORRIRIA_CH WHERE PATIENT_NO = '0000012345' AND CH_NO = 1")
            Assert.True(1 = ch.Rows.Count AndAlso Not IsDBNull(ch.Rows(0)(0)), String.Join(" | ", msgs))
            Dim lt = Query("SELECT SUMMARY_MNGSTATUS_CD FROM LORRIRIA_LENDITM WHERE PATIENT_NO = '0000012345' AND HSP_HISTORY_NO = 1 AND CH_NO = 1")
            Assert.True(1 = lt.Rows.Count, String.Join(" | ", msgs))
            Assert.Equal("01", lt.Rows(0)(0).ToString)
        Finally
            Exec("UPDATE MTM_LENDITEM SET UNIT_CD = '" & unit & "' WHERE LENDITEM_CD = '2'")
            ' The row is re-inserted with fixed values, and only when one was there before the
            ' test.
            If seeded Then Exec("INSERT INTO MTM_LENDITEM_MNGSTATUS (LENDITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS1_RNM,MNGSTATUS2_RNM,FIXED_CD1,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('2','02',N'退院',N'退院','2','2',2,'ZZZZ',GETDATE())")
            Exec("DELETE FROM LORRIRIA_LENDITM WHERE PATIENT_NO = '0000012345'")
            Stay(False)
            ChartItems(False)
        End Try
    End Sub

End Class
