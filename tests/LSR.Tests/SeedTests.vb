' 013_LSR's lend-item list on the seeded column list (db/seed/40_XTM_ITEMLIST.sql, LSR010F060 / dgv001LSR010F060):
' 表示項目 (BRIVIVEL040F010) lists the grid's columns and 初期値 restores the seeded choice.
Imports TELREMEX
Imports Xunit

Public Class SeedTests
    <Fact>
    Public Sub DisplayItemsListTheColumnsAndRestoreTheSeededChoice()
        Dim data As New LSRTests()                                   'its patient's items and loans
        Dim seeded = Rows("SELECT CHKSTATE FROM XTM_ITEMLIST WHERE SCREEN_CD='LSR010F060' AND GRID_CD='dgv001LSR010F060'").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList()
        Run(Sub(msgs)
                Dim srch = OpenMenu("LSR", "LSR010F010")
                SetText(srch, "txt001LSR010F010", "0000004001")
                Ctl(Of ComboBox)(srch, "cmb004LSR010F010").SelectedIndex = 0
                Click(srch, "btn005LSR010F010")
                Dim list = Child(Of LSR.LSR010F060)(srch)
                Click(list, "btn007LSR000F020")                              '表示項目
                Dim dlg = Child(Of BRIVIVEL.BRIVIVEL040F010)(list)
                Pump()                                                       '(its list is filled when shown)
                Dim g = Ctl(Of DataGridView)(dlg, "dgv006BRIVIVEL040F010")
                Dim sel = g.Columns("c01006BRIVIVEL040F010").DataPropertyName
                Dim shown = Function() CType(g.DataSource, DataTable).Select(sel & "<>0").Length
                Assert.Equal(seeded.Count, g.Rows.Count)
                Click(dlg, "btn002BRIVIVEL040F010")                          '全解除
                Assert.Equal(0, shown())
                Click(dlg, "btn003BRIVIVEL040F010")                          '初期値 (Q0005 answered Yes)
                Assert.Equal(seeded.Where(Function(c) c <> 0).Count(), shown())
                Assert.DoesNotContain(msgs, Function(m) m.Contains("(E"))
            End Sub)
    End Sub
End Class
