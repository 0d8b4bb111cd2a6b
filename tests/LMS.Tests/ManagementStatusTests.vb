' T-SQL select items of the form alias = expression, through 管理状況 (LMS030F010).
Imports Xunit

Public Class ManagementStatusTests
    ' 複写 from the lending item 診療録 (MTM_LENDITEM_MNGSTATUS, fixed codes 1 to 5) to a managed item, Q0005 Yes, I0006:
    ' the INSERT ... SELECT's items FIXED_CD1 = CASE ... END and FIXED_CD3 = CASE ... END give 4 → 2, 5 → 3 and 3 → code 3 of 1
    <Fact>
    Public Sub StatusCopyFromLendingItemRemapsFixedCodes()
        Exec("DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD='T8'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='T8'")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, LASTUPDUSER_CD) VALUES ('T8', N'複写先', N'先', '0001')")
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn012LMS010F010")                          '管理状況
                Dim f = Child(Of LMS.LMS030F010)(lms)
                SetText(f, "cmb030LMS030F010", "1", "cmb002LMS030F010", "T8")
                Click(f, "btn033LMS030F010")                            '複写 (Q0005 → Yes, I0006)
                Assert.Equal(2, msgs.Count)
                f.Close()
                lms.Close()
            End Sub)
        Dim r = Rows("SELECT MNGSTATUS_CD, ISNULL(FIXED_CD1, '-') + ISNULL(FIXED_CD3, '-') FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD='T8' ORDER BY MNGSTATUS_CD")
        Assert.Equal({"01 --", "02 --", "03 -1", "04 2-", "05 3-"}, r.Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString() & " " & x(1).ToString()).ToArray())
    End Sub
End Class
