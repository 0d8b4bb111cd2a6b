Imports TELREMEX
Imports Xunit

''' <summary>A list opened from the list menu that closes in its Load (no rows).</summary>
Public Class EmptyListTests
    ''' <summary>分娩 すべて with no childbirth rows: E0010 alone; the list's Shown (its grid released on closing) does not run.</summary>
    <Fact>
    Public Sub ListWithNoRowsGivesE0010Alone()
        StartUp()
        PutPatients()
        Exec("DELETE FROM LORRIRIA_CB WHERE PATIENT_NO LIKE '90000000%'")
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    ListTests.RunSearch(frm)
                    Ctl(Of Button)(frm, "btn024MSR010F010").PerformClick()
                    Dim menu As Form = frm.OwnedForms.Single()
                    Dim btn = Ctl(Of Button)(menu, "btn046MSR020F010")          '分娩 すべて
                    btn.Enabled = True
                    btn.PerformClick()
                    For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
                    menu.Close()
                    frm.Close()
                End Using
            End Sub)
        Assert.True(msgs.Last().Contains("(E0010)") AndAlso Not msgs.Any(Function(m) m.Contains("(S0007)")), String.Join(" | ", msgs))     'after the search's I0006
    End Sub
End Class
