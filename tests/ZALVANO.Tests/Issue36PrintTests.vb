' The lend slip (BRIVIVEL080E010) printed from 受領貸出's 貸出 tab on the shipped print setting and template
' (015_ZALVANO/Template/BRIVIVEL080E010.xls): the slip sheet of the printed workbook shows the loan's values. A part of
' ZalvanoTests, whose helpers it uses.
Imports Xunit

Partial Public Class ZalvanoTests
    <Fact>
    Public Sub LendSlipFromTheLendTabShowsTheLoan()
        SeedData()
        Dim said As String = Nothing
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                LendIt(frm, msgs)
                Output(True)
                Click(frm, "btn197ZALVANO010F010")                               '貸出票 印刷
                said = Dbg(msgs)
                frm.Close()
            End Sub)
        Dim lend = Rows("SELECT SLIP_CD, CONVERT(varchar, ISSUE_DT, 111), CONVERT(varchar, EXPECTBACK_DT, 111) FROM LORRIRIA_LEND WHERE PATIENT_NO='" & PNO & "'").Rows(0)
        Dim files = IO.Directory.GetFiles(Output(), "*.xls")
        Assert.True(files.Length = 1, "slip not printed: " & said)
        Dim ws = CType(New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(files(0)).Worksheets("貸出票"), Microsoft.Office.Interop.Excel.Worksheet)
        Dim cell = Function(r As Integer, c As Integer) CStr(ws.Cells(r, c).Value)
        Dim staff = CStr(Rows("SELECT STAFF_NM FROM XTM_STAFF WHERE STAFF_CD='0001'").Rows(0)(0))                     'borrower and clerk
        '伝票番号, 貸出日, 返却予定日, 貸出目的, 借用者, 貸出取扱者, 病歴番号名
        Assert.Equal({CStr(lend(0)), CStr(lend(1)), CStr(lend(2)), "診療", staff, staff, CStr(Rows("SELECT SET_VAL FROM XTM_ENV WHERE OPERATING_SET_CD='00001'").Rows(0)(0))},
                     {cell(3, 2), cell(4, 2), cell(5, 2), cell(6, 2), cell(8, 2), cell(10, 2), cell(17, 1)})
    End Sub
End Class
