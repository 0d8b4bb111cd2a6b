' 013_LSR: 管理物一覧 (LSR010F060) keeps the row the user chose when a column header sorts the list.
Imports System.Reflection
Imports TELREMEX
Imports Xunit

Partial Public Class LSRTests

    ' The second item (serial 2) chosen, then the list sorted by a header click: the chosen row stays the current row.
    <Fact>
    Public Sub HeaderSortKeepsTheChosenRow()
        Run(Sub(msgs)
                Dim list = Search(Of LSR.LSR010F060)(msgs, OpenMenu("LSR", "LSR010F010"), 0)
                Dim dgv = Ctl(Of DataGridView)(list, "dgv001LSR010F060")
                Dim r = dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) CType(x.DataBoundItem, DataRowView)("SERIAL_NO").ToString = "2")
                Dim c = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(x) x.Visible AndAlso x.Name <> "c01001LSR010F060" AndAlso x.Name <> "c02001LSR010F060")
                dgv.CurrentCell = r.Cells(c.Index)
                GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dgv,
                    {New DataGridViewCellMouseEventArgs(c.Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                Pump()
                Assert.Equal("2", CType(dgv.CurrentRow.DataBoundItem, DataRowView)("SERIAL_NO").ToString)
                NoErrors(msgs)
            End Sub)
    End Sub

End Class
