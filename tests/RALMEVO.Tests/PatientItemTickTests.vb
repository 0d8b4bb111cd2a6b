' RALMEVO030F010: the item of 患者基本情報から (BT4KJL) is ticked with a click on its grid's select cell.
Imports System.Reflection
Imports Xunit

Partial Public Class RalmevoTests

    ' The click on item 81's select cell of dgv086 ticks it; the import then writes the patient's item 81 and its log rows.
    <Fact>
    Public Sub PatientItemTickedByClick()
        LendingItems()
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Dim csv = WriteCsv("BT4KJL.CSV", Row(23, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "2", "1980/01/23", "2024/04/01", "2024/04/01", "01"), Row(23, "A", "12X"))
        Dim msgs = RunScreen("RALMEVO030F010",
            Sub(frm)
                Pick(frm, "chk080RALMEVO030F010", "txt081RALMEVO030F010", csv)
                Dim g = Ctl(Of DataGridView)(frm, "dgv086RALMEVO030F010")
                Dim r = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CType(x.DataBoundItem, DataRowView)("MNGITEM_CD").ToString = "81").Index
                GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(g.Columns("c11086RALMEVO030F010").Index, r)})
                Click(frm, "btn005RALMEVO000F010")
            End Sub)
        Assert.True(2 = Query("SELECT ERR_FLG FROM LTT_IMP_LOG_BASIC").Rows.Count, String.Join(" | ", msgs))
        Assert.Equal(1, Query("SELECT MNGITEM_CD FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345' AND MNGITEM_CD = '81'").Rows.Count)
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
    End Sub

End Class
