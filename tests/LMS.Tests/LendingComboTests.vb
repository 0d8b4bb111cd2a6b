' 012_LMS on the seeded rows: 貸出コンボ (LMS070F010) in its lending mode lists the lending combos whose titles the seed's
' LTM_LENDFREEITEM row gives (db/seed/30_LSR_LST.sql), and a division typed that is none of them is told in the status bar.
Imports Xunit
Imports TELREMEX

Public Class LendingComboTests
    <Fact>
    Public Sub LendingComboModeListsTheSeededTitles()
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn014LMS010F010")                          '貸出コンボ
                Dim c = Child(Of LMS.LMS070F010)(lms)
                Dim rdo = Ctl(Of RadioButton)(c, "rdo005LMS070F010")
                c.ActiveControl = rdo                                   '貸出, clicked
                rdo.Checked = True
                Dim cmb = Ctl(Of ComboBox)(c, "cmb007LMS070F010")
                Assert.Equal({"3", "4"}, CType(cmb.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("DIV_CD").ToString()).ToArray())
                'a division typed that the list lacks: the status bar says so (S0008)
                cmb.Text = "9"
                c.ActiveControl = cmb
                c.ValidateChildren()
                Assert.Equal("一覧にない値が入力されています。 (S0008)", c.sst001frmBase.Items("tsl002frmBase").Text)
                cmb.Text = ""
                Ctl(Of RadioButton)(c, "rdo002LMS070F010").Checked = True     'back to the item mode (its item combo is then free)
                Assert.Empty(msgs)
                c.Close() : Pump()
                lms.Close()
            End Sub)
    End Sub
End Class
