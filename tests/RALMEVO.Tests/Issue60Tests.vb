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

End Class
