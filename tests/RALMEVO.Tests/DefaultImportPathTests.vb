' RALMEVO010F010 (システム連携 診療情報管理) on its default import path (clsCom.setRenkeiPath: Renkei beside the
' program's folder, XTM_ENV's "..\Renkei\..."), run from the program's folder (009_BT4MENU/src/bin/Debug) as start.sh runs it.
Imports System.IO
Imports TELREMEX
Imports Xunit

Partial Public Class RalmevoTests

    ' 基本／入退院 ticked on its default file, which is not there: the error list gives E0015, no S0007 (DirectoryNotFound).
    <Fact>
    Public Sub MissingDefaultImportFileGivesE0015()
        Dim exeDir = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "009_BT4MENU", "src", "bin", "Debug"))
        Dim cwd = Environment.CurrentDirectory, shown As String = ""
        Try
            Environment.CurrentDirectory = exeDir
            Dim msgs = RunScreen("RALMEVO010F010",
                Sub(frm)
                    Dim box = Ctl(Of TextBox)(frm, "txt033RALMEVO010F010")
                    Pick(frm, "chk032RALMEVO010F010", box.Name, "..\Renkei\" & Path.GetFileName(box.Text))
                    Click(frm, "btn005RALMEVO000F010")
                    For Each f In Application.OpenForms.OfType(Of XCM020F010)().ToList()   'the error list, read and closed
                        For Each r As DataGridViewRow In Ctl(Of DataGridView)(f, "dgv002XCM020F010").Rows
                            shown &= String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)))
                        Next
                        f.Close()
                    Next
                End Sub)
            Assert.True(shown.Contains("E0015") AndAlso Not msgs.Any(Function(m) m.Contains("S0007")), shown & " | " & String.Join(" | ", msgs))
        Finally
            Environment.CurrentDirectory = cwd
        End Try
    End Sub

End Class
