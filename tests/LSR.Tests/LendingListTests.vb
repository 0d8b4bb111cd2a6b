' 013_LSR: 貸出一覧's 並べ替え reorders its rows; 出力 with 出力先 empty gives E0001.
Imports TELREMEX
Imports Xunit

Partial Public Class LSRTests

    ' 並べ替え (BRIVIVEL020F010) on 貸出一覧 by 貸出日 descending: the dialog's choice comes back and reorders the rows.
    <Fact>
    Public Sub LendingListSortReordersTheRows()
        Run(Sub(msgs)
                Dim list = Search(Of LSR.LSR010F080)(msgs, OpenMenu("LSR", "LSR010F010"), 1)
                Click(list, "btn006LSR000F020")
                Dim dlg = Child(Of BRIVIVEL.BRIVIVEL020F010)(list)
                Ctl(Of ComboBox)(dlg, "cmb002BRIVIVEL020F010").SelectedValue = "ISSUE_DT"
                Ctl(Of RadioButton)(dlg, "rdo004BRIVIVEL020F010").Checked = True
                Click(dlg, "btn004BRIVIVEL000F010")
                Pump()
                Dim got = Ctl(Of DataGridView)(list, "dgv001LSR010F080").Rows.Cast(Of DataGridViewRow).Select(Function(r) CDate(CType(r.DataBoundItem, DataRowView)("ISSUE_DT"))).ToList()
                Assert.Equal({#4/10/2024#, #4/3/2024#}, got)
                NoErrors(msgs)
            End Sub)
    End Sub

    ' 出力 (LSR010F070) of 管理物一覧 with 出力先 emptied: E0001, no system error.
    <Fact>
    Public Sub OutputWithNoFileGivesE0001()
        Run(Sub(msgs)
                Dim list = Search(Of LSR.LSR010F060)(msgs, OpenMenu("LSR", "LSR010F010"), 0)
                Click(list, "btn014LSR000F020")
                Dim dlg = Child(Of LSR.LSR010F070)(list)
                Ctl(Of TextBox)(dlg, "txt001LSR010F070").Text = ""
                Click(dlg, "btn003LSR010F070")
                Assert.Contains(msgs, Function(x) x.Contains("(E0001)"))
                NoErrors(msgs.Where(Function(x) Not x.Contains("(E0001)")).ToList())
            End Sub)
    End Sub

End Class
