' The lend slip (BRIVIVEL080E010) printed from 受領貸出's 貸出 tab on the shipped print setting and template
' (015_ZALVANO/Template/BRIVIVEL080E010.xls): the slip sheet of the printed workbook shows the loan's values; 返納督促's,
' 返却督促's and 返却督促準備's reports printed without 病歴番号 or 氏名 (ZALVANO020R011-R013, R081, R091; 返納督促's Excel list
' ZALVANO020E011) on the shipped print settings. A part of ZalvanoTests, whose helpers it uses.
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
    <Fact>
    Public Sub RemindersPrintWithoutNumberOrName()
        PutOutputs()
        SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Dim printed As New List(Of String)
        Dim said = Sub(msgs As List(Of String))         'the reports the Access stand-in opened (its Access.txt), else the messages
                       Dim f = IO.Path.Combine(Output(), "Access.txt")
                       printed.Add(If(IO.File.Exists(f), String.Join(" ", IO.File.ReadAllLines(f).Where(Function(l) l.StartsWith("OpenReport")).Select(Function(l) l.Split(" "c)(1))), Dbg(msgs)))
                   End Sub
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                Dim print = Sub(rdos As String(), btn As String)
                                Output(True)
                                For Each r In rdos
                                    Ctl(Of RadioButton)(frm, r & "ZALVANO020F010").Checked = True
                                Next
                                Click(frm, btn)
                                said(msgs)
                            End Sub
                '返納督促 (searched): 病歴番号 rdo077/078, 氏名 rdo081/082
                Click(frm, "btn028ZALVANO020F010")
                print({"rdo066", "rdo077", "rdo082"}, "btn070ZALVANO020F010")
                print({"rdo078", "rdo081"}, "btn070ZALVANO020F010")
                print({"rdo078", "rdo082"}, "btn070ZALVANO020F010")
                Output(True)                                                    '... as Excel: ZALVANO020E011, printed by its macro
                Microsoft.Office.Interop.Excel.Application.Ran.Clear()
                Ctl(Of RadioButton)(frm, "rdo067ZALVANO020F010").Checked = True
                Click(frm, "btn070ZALVANO020F010")
                Assert.True(Microsoft.Office.Interop.Excel.Application.Ran.Any(Function(m) m.EndsWith("!パラメータ.Run_Print")), "E011 not printed: " & Dbg(msgs))
                Assert.Contains(PrintedCells(), Function(c) c.Contains(PNO))
                '返却督促 (an overdue loan searched, selected, reminder date written): 病歴番号 無し
                PutLoan(#11/1/2026#, #11/15/2026#)
                Ctl(Of CheckBox)(frm, "chk091ZALVANO020F010").Checked = True
                Ctl(Of Control)(frm, "nud092ZALVANO020F010").Text = "1"
                Click(frm, "btn098ZALVANO020F010")
                Click(frm, "btn111ZALVANO020F010")
                Ctl(Of TELREMEX.BT_Date)(frm, "dte122ZALVANO020F010").DateValue = Today
                Click(frm, "btn123ZALVANO020F010")
                print({"rdo127", "rdo139"}, "btn131ZALVANO020F010")
                For Each r In {"rdo066", "rdo077", "rdo081", "rdo138"}          'the options back to report and 有り (the screen keeps its last ones)
                    Ctl(Of RadioButton)(frm, r & "ZALVANO020F010").Checked = True
                Next
                frm.Close()
            End Sub)
        '返却督促準備 (searched, due date set): 病歴番号 無し; an earlier stay's record lent for the readmission without a due date
        SeedData()
        ReadmissionLoan()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                Click(frm, "btn147ZALVANO020F010")
                Ctl(Of Control)(frm, "nud160ZALVANO020F010").Text = "14"
                Click(frm, "btn168ZALVANO020F010")
                Output(True)
                Ctl(Of RadioButton)(frm, "rdo172ZALVANO020F010").Checked = True
                Ctl(Of RadioButton)(frm, "rdo180ZALVANO020F010").Checked = True
                Click(frm, "btn176ZALVANO020F010")
                said(msgs)
                Ctl(Of RadioButton)(frm, "rdo179ZALVANO020F010").Checked = True
                frm.Close()
            End Sub)
        Assert.True({"ZALVANO020R011", "ZALVANO020R012", "ZALVANO020R013", "ZALVANO020R081", "ZALVANO020R091"}.SequenceEqual(printed), String.Join(" | ", printed))
    End Sub
End Class
