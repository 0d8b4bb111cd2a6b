' Issue 37 items 9 and 10: the variance-reason dialog's 分類検索 tab (220F010) and leaving the patient face sheet
' (180F010 through 170F010, 070F010) after a save or without one.
Imports System.Reflection
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class Issue37Tests

    ''' <summary>A left click on a grid cell as the window gets it (button down, button up).</summary>
    Private Shared Sub ClickCell(g As DataGridView, row As Integer, col As Integer)
        Dim r = g.GetCellDisplayRectangle(col, row, False)
        Dim lp As New IntPtr(((r.Y + r.Height \ 2) << 16) Or (r.X + r.Width \ 2))
        Dim wp = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        wp.Invoke(g, {Message.Create(g.Handle, &H201, New IntPtr(1), lp)})
        wp.Invoke(g, {Message.Create(g.Handle, &H202, IntPtr.Zero, lp)})
        Pump()
    End Sub

    ''' <summary>分類検索: a click on a 大分類 row lists its 中分類 and reasons, one on a 中分類 row narrows them; 確定 returns the code.</summary>
    <Fact>
    Public Sub Variance220ClassTabListsAndReturnsAReason()
        StartUp()
        Dim u As New List(Of String) From {
            Ensure("MTM_VARIANCE_REASON_LGRP", "L_GRP_CD='Q'", "L_GRP_CD,L_GRP_NM,DSPORDER", "'Q','試験大分類',1"),
            Ensure("MTM_VARIANCE_REASON_MGRP", "M_GRP_CD='Q01'", "M_GRP_CD,M_GRP_NM,DSPORDER", "'Q01','試験中分類１',1"),
            Ensure("MTM_VARIANCE_REASON_MGRP", "M_GRP_CD='Q02'", "M_GRP_CD,M_GRP_NM,DSPORDER", "'Q02','試験中分類２',2"),
            Ensure("MTM_VARIANCE_REASON", "REASON_CD='Q0101'", "REASON_CD,REASON_NM,DSPORDER", "'Q0101','試験理由１',1"),
            Ensure("MTM_VARIANCE_REASON", "REASON_CD='Q0201'", "REASON_CD,REASON_NM,DSPORDER", "'Q0201','試験理由２',2")}
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim d = o.Open(New BRIVIVEL220F010("a"))
                    Ctl(Of TabControl)(d, "tab001BRIVIVEL220F010").SelectedIndex = 0
                    Pump()
                    Dim lg = Ctl(Of DataGridView)(d, "dgv003BRIVIVEL220F010"), mg = Ctl(Of DataGridView)(d, "dgv004BRIVIVEL220F010")
                    Dim g = Ctl(Of DataGridView)(d, "dgv011BRIVIVEL220F010")
                    ClickCell(lg, lg.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "Q").Index, 1)
                    Assert.Equal(2, mg.Rows.Count)
                    Assert.True(g.Rows.Count = 2, "reasons: " & g.Rows.Count & "; " & String.Join(" / ", msgs))
                    ClickCell(mg, 1, 1)
                    Assert.Equal("Q0201", CStr(g.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value))
                    ClickCell(g, 0, 1)
                    Click(d, "btn004BRIVIVEL000F010")
                    Assert.Equal("Q0201", CStr(o.Got.Last().Value.Value))
                    Assert.Empty(msgs)
                End Sub)
        Finally
            B.Undo(u)
        End Try
    End Sub
End Class
