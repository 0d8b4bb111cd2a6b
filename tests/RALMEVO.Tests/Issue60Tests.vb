' Issue 60: the imports of 016_RALMEVO on plain rows that the mended lines handle (RALMEVO010F010's input check, the
' patient-number check, the admission import's death division, the chart-lending imports).
Imports System.IO
Imports TELREMEX
Imports Xunit

Partial Public Class RalmevoTests

    ' 基本／入退院 ticked on a file in a folder that does not exist: the error list gives E0015, no S0007 (DirectoryNotFound).
    <Fact>
    Public Sub ImportFileInMissingFolderGivesE0015()
        Dim shown As String = ""
        Dim msgs = RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", Path.Combine(Dir, "nofolder", "BT4KJNY1.CSV"))
                Click(frm, "btn005RALMEVO000F010")
                For Each f In Application.OpenForms.OfType(Of XCM020F010)().ToList()   'the error list, read and closed
                    For Each r As DataGridViewRow In Ctl(Of DataGridView)(f, "dgv002XCM020F010").Rows
                        shown &= String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)))
                    Next
                    f.Close()
                Next
            End Sub)
        Assert.True(shown.Contains("E0015") AndAlso Not msgs.Any(Function(m) m.Contains("S0007")), shown & " | " & String.Join(" | ", msgs))
    End Sub

    ' 患者基本情報 (BT4KJ.CSV): a ten-character patient number with a decimal point is not digits only; it is logged as
    ' E0030 and no patient lands under it.
    <Fact>
    Public Sub PatientNumberWithADecimalPointIsRefused()
        Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012.45'")
        Try
            Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012.45", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23"))
            Dim msgs = RunScreen("RALMEVO010F010",
                Sub(frm)
                    Pick(frm, "chk092RALMEVO010F010", "txt093RALMEVO010F010", csv)
                    frm.F7KeyProc()
                End Sub)
            Dim lg = Query("SELECT ERR_FLG, ERR_CD FROM MTT_IMP_LOG_BASIC ORDER BY SERIAL_NO")
            Assert.True(1 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.Equal("E0030", lg.Rows(0)("ERR_CD").ToString)
            Assert.Equal(0, Query("SELECT PATIENT_NO FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012.45'").Rows.Count)
        Finally
            Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012.45'")
        End Try
    End Sub

End Class
