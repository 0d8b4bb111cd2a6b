Imports System.Reflection
Imports TELREMEX
Imports Xunit

''' <summary>Screens that Mono drew cut or covered.</summary>
Public Class ScreenLayoutTests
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

    ''' <summary>検索 特殊's left tabs: after one tab is drawn the Graphics (which Mono hands to every tab) is left unmoved.</summary>
    <Fact>
    Public Sub LeftTabLeavesTheGraphicsUnmoved()
        StartUp()
        Dim moved As Drawing2D.Matrix = Nothing
        RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010"), bmp As New Bitmap(200, 400), g = Graphics.FromImage(bmp)
                    Ctl(Of Button)(frm, "btn011MSR010F010").PerformClick()          '特殊
                    Dim tab = Ctl(Of TabControl)(frm, "tab001MSR000C020")
                    GetType(TabControl).GetMethod("OnDrawItem", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tab,
                        {New DrawItemEventArgs(g, tab.Font, tab.GetTabRect(0), 0, DrawItemState.None)})
                    moved = g.Transform
                    frm.Close()
                End Using
            End Sub)
        Assert.True(moved.IsIdentity, String.Join(",", moved.Elements))
    End Sub
End Class
