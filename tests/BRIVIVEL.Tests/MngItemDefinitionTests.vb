' 018_BRIVIVEL clsLTM_MNGITEM_DEFINITION as 016's CSV import asks it which columns a record may supply (checkAvailableItem),
' with the definition row set beforehand.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class MngItemDefinitionTests
    ' Rule set KBN2 (Out), per-admission unit, a record with only the discharge flag set: the B list decides, so the
    ' discharge date is taken from the record and the admission date, on the A list alone, is not.
    <Fact>
    Public Sub DischargeOnlyRecordSuppliesTheBListUnderKbn2()
        Dim def As New DataTable
        def.Columns.Add("UNIT_CD")
        def.Rows.Add(CStr(clsConst.Enum_LendUnit.Each_Hosp))
        Dim d As New clsLTM_MNGITEM_DEFINITION("0001") With {.MNGITEM_DEFINITION = def.Rows(0)}
        Dim kbn2 = CStr(clsConst.Enum_ImpMethod.Out), off = CStr(clsConst.Enum_CheckBox_Flg.CheckOff), chk = CStr(clsConst.Enum_CheckBox_Flg.CheckOn)
        Assert.True(d.checkAvailableItem("OUT_HSP_DT", kbn2, "B", off, chk))
        Assert.False(d.checkAvailableItem("HSP_DT", kbn2, "B", off, chk))
    End Sub
End Class
