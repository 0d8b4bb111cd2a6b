Imports System.Reflection
Imports TELREMEX
Imports Xunit

''' <summary>Issue 47: screens that Mono drew cut or covered.</summary>
Public Class Issue47Tests
    ''' <summary>一覧メニュー MSR020F010 from search slot 1: its status strip is the control seen at the strip, not the lines' container.</summary>
    <Fact>
    Public Sub ListMenuShowsItsStatusStrip()
        StartUp()
        PutPatients()
        Dim seen As String = Nothing
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    ListTests.RunSearch(frm)
                    Ctl(Of Button)(frm, "btn024MSR010F010").PerformClick()
                    Dim menu = CType(frm.OwnedForms.Single(), frmBase)
                    Application.DoEvents()
                    seen = menu.GetChildAtPoint(New Point(menu.sst001frmBase.Left + 5, menu.sst001frmBase.Top + 5)).Name
                    menu.Close()
                    frm.Close()
                End Using
            End Sub)
        Assert.True(seen = "sst001frmBase", seen & " | " & String.Join(" | ", msgs))
    End Sub
End Class
