' Screens under Mono: the address search (BRIVIVEL090F010) picked through its prefecture / municipality drill-down from
' the medical institutions master (XMS130F010), whose rcvData disposes the closing dialog.
Imports Xunit

''' <summary>
''' Seeds a test prefecture '99' with one address row per level, then opens the address search from
''' the medical institutions screen and picks the seeded row in each of its three grids. It then
''' checks that confirming the pick fills the institution's postal code.
''' </summary>
Public Class MonoScreenTests
    <Fact>
    Public Sub AddressPickedThroughTheDrillDownIsReturned()
        ' Clears rows left by an earlier run so each level holds only the rows inserted below.
        Exec("DELETE FROM MTM_ADDRESS WHERE PREFECTURE_CD='99'")
        For Each r In {"'000', '000'", "'999', '000'", "'999', '999'"}       'the prefecture, its municipality, its district
            Exec("INSERT INTO MTM_ADDRESS (PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, ZIP_CD, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('99', " & r & ", N'試験県', N'試験市', N'試験町', '9999999', 1, '0001', GETDATE())")
        Next
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn043MMS010F010")                          '医療機関
                Dim agc = Child(Of XMS.XMS130F010)(mms)
                Click(agc, "btn009XMS130F010")                          '郵便番号: the address search
                Dim dlg = Child(Of BRIVIVEL.BRIVIVEL090F010)(agc)
                For Each g In {"dgv022BRIVIVEL090F010", "dgv023BRIVIVEL090F010", "dgv024BRIVIVEL090F010"}
                    Dim grid = Ctl(Of DataGridView)(dlg, g)
                    Dim tp = TryCast(grid.Parent, TabPage)
                    If tp IsNot Nothing Then CType(tp.Parent, TabControl).SelectedTab = tp
                    Pump()
                    Dim r = grid.Rows.Cast(Of DataGridViewRow).Last(Function(x) x.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.FormattedValue).StartsWith("試験") OrElse CStr(c.FormattedValue) = "99"))
                    ' Setting CurrentCell needs a visible cell, so the first visible cell of the
                    ' matched row is used.
                    grid.CurrentCell = r.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    r.Selected = True
                    Application.DoEvents()
                Next
                Click(dlg, "btn004BRIVIVEL000F010")                     '確定
                Assert.Empty(msgs)
                ' Hyphens are stripped so the seeded ZIP_CD matches whatever mask the field
                ' applies.
                Assert.Equal("9999999", Ctl(Of Control)(agc, "msk010XMS130F010").Text.Replace("-", ""))
                agc.Close()
                mms.Close()
            End Sub)
        Exec("DELETE FROM MTM_ADDRESS WHERE PREFECTURE_CD='99'")
    End Sub
End Class
