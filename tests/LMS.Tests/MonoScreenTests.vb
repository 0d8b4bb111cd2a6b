' Screens under Mono: filtering a master list to another item hides the grid's current row; the header buttons' captions
' fit their 30-px buttons (Mono draws no line taller than the button's text box).
Imports Xunit

Public Class MonoScreenTests
    <Fact>
    Public Sub HeaderButtonCaptionsFitTheirButtons()
        Run(Sub(msgs)
                ' The check passes only if the measured caption leaves 8 px spare in both height
                ' and width; for example, a 30-px-high button accepts text measuring at most 22 px
                ' tall. The failure message names the form, the button and the measured size.
                Dim fits = Sub(f As Form)
                               For Each b In Ctl(Of Panel)(f, "pnl001LMS000F010").Controls.OfType(Of Button)().Where(Function(x) x.Visible)
                                   Dim sz = TextRenderer.MeasureText(b.Text, b.Font)
                                   Assert.True(sz.Height <= b.Height - 8 AndAlso sz.Width <= b.Width - 8, f.Name & " " & b.Name & " " & sz.ToString())
                               Next
                           End Sub
                Dim lms = OpenMenu("LMS", "LMS010F010")
                fits(lms)
                ' Each of these five menu buttons opens a child screen, which is checked and then
                ' closed before the next click, so at most one child screen is open when Child(Of
                ' Form) looks for it.
                For Each n In {"btn011LMS010F010", "btn012LMS010F010", "btn013LMS010F010", "btn014LMS010F010", "btn015LMS010F010"}
                    Click(lms, n)
                    Dim f = Child(Of Form)(lms)
                    fits(f)
                    f.Close()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusListFiltersToEachItem()
        ' Rows left by an earlier run for T4 and T5 are removed first, so each run starts from the
        ' same two items.
        For Each t In {"LTM_MNGITEM", "LTM_MNGITEMMNGSTATUS"}
            Exec("DELETE FROM " & t & " WHERE MNGITEM_CD IN ('T4','T5')")
        Next
        ' Each item gets exactly one status row with code '1'. Grid rows for the two items
        ' therefore differ only in their item code.
        For Each i In {"T4", "T5"}
            Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, LASTUPDUSER_CD) VALUES ('" & i & "', N'物" & i & "', N'" & i & "', '0001')")
            Exec("INSERT INTO LTM_MNGITEMMNGSTATUS (MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, LASTUPDUSER_CD) VALUES ('" & i & "', '1', N'在庫', N'在', '0001')")
        Next
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn012LMS010F010")                          '管理状況
                Dim f = Child(Of LMS.LMS030F010)(lms)
                ' The item combo is set to T4 first and then changed to T5. This makes the screen
                ' filter once and then filter again to a different item.
                SetText(f, "cmb002LMS030F010", "T4", "cmb002LMS030F010", "T5")
                Dim g = Ctl(Of DataGridView)(f, "dgv022LMS030F010")
                ' Only visible rows are read, and Distinct reduces them to their item codes. A
                ' result of just {"T5"} means that no row of T4 stays visible after the switch.
                Assert.Equal({"T5"}, g.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) CStr(r.Cells("c01022LMS030F010").Value)).Distinct().ToArray())
                Assert.Empty(msgs)
                f.Close()
                lms.Close()
            End Sub)
    End Sub
End Class
