Imports TELREMEX
Imports Xunit

Public Class SearchNumberTests
    ' 検索条件 (MSR010F020) with 検索１ chosen twice: プレビュー lists E0002 with the call's 「同じ検索番号は」 in a text that reads right.
    <Fact>
    Public Sub SameSearchNumberTwiceIsToldInPlainWords()
        StartUp()
        PutPatients()
        Dim shown As String = Nothing
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    ListTests.RunSearch(frm)
                    Ctl(Of Button)(frm, "btn026MSR010F010").PerformClick()          '条件 (slot 1)
                    ' The condition button opens MSR010F020 as a form owned by the search screen,
                    ' and Single fails the test unless exactly one such form is open.
                    Dim cnd As Form = frm.OwnedForms.OfType(Of MSR.MSR010F020)().Single()
                    ' Index 1 in both search-number combos picks the same search twice, which is
                    ' the duplicate the preview has to refuse.
                    Ctl(Of ComboBox)(cnd, "cmb002MSR010F020").SelectedIndex = 1           '検索１
                    Ctl(Of ComboBox)(cnd, "cmb003MSR010F020").SelectedIndex = 1           '検索１ again
                    Ctl(Of Button)(cnd, "btn007MSR010F020").PerformClick()          'プレビュー
                    ' The error list opens as an XCM020F010 owned by the condition form, not by
                    ' the search screen.
                    Dim errs = cnd.OwnedForms.OfType(Of XCM020F010)().Single()
                    ' Every cell's formatted value from every row is joined with spaces, so the
                    ' message is found whichever row or column holds it.
                    shown = String.Join(" ", Ctl(Of DataGridView)(errs, "dgv002XCM020F010").Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).Select(Function(c) CStr(c.FormattedValue)))
                    errs.Close() : cnd.Close()
                End Using
            End Sub)
        Assert.True(shown IsNot Nothing AndAlso shown.Contains("同じ検索番号は選択できません。"), shown & " | " & String.Join(" | ", msgs))
    End Sub
End Class
