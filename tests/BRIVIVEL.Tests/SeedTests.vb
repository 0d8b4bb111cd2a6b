' 018_BRIVIVEL's disease and operation searches (110F010, 140F010) on the seeded fixed-master rows (db/seed/80_MASTERS.sql):
' each finds its entry by code, as its owner opens it.
Imports BRIVIVEL
Imports Xunit

Public Class SeedTests
    <Theory>
    <InlineData("C169", "txt029BRIVIVEL110F010", "btn033BRIVIVEL110F010", "dgv059BRIVIVEL110F010", "胃癌")>
    <InlineData("4399", "txt031BRIVIVEL140F010", "btn035BRIVIVEL140F010", "dgv051BRIVIVEL140F010", "胃切除術")>
    Public Sub SearchFindsTheSeededEntry(code As String, box As String, search As String, grid As String, name As String)
        StartUp()
        Run(Sub(msgs)
                Dim d As Form = New Owner().Open(If(code = "C169", CType(New BRIVIVEL110F010(), TELREMEX.frmBase), New BRIVIVEL140F010()))
                Ctl(Of Control)(d, box).Text = code
                Click(d, search)
                Dim g = Ctl(Of DataGridView)(d, grid)
                Assert.True(g.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.FormattedValue) = name)),
                            d.Name & " rows " & g.Rows.Count & ": " & String.Join(" / ", msgs))
                Click(d, "btn005BRIVIVEL000F010")
            End Sub)
    End Sub
End Class
