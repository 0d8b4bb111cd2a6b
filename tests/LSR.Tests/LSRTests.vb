' 013_LSR / 014_LST: the lending search LSR010F010 opened from the menu, its two result lists on a search number over rows
' this test puts in, their output dialogs, the item detail's lend and return, and the lending statistics read back from
' the workbooks LST writes.
Imports System.Reflection
Imports Xunit
Imports TELREMEX
Imports Microsoft.Office.Interop.Excel

Public Class LSRTests
    ''' <summary>
    ''' This patient number is on every row the constructor inserts, and Search types it by default.
    ''' </summary>
    Private Const PNO As String = "0000004001"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this reset runs before every test. It leaves
    ''' item TL with serial 1 at status 02 and serial 2 at status 03. Serial 1 has two lending rows:
    ''' one returned on 4/5 and one still out since 4/10.
    ''' </summary>
    Public Sub New()
        For Each s In {"DELETE FROM LTI_LENDINFO WHERE PATIENT_NO='" & PNO & "'", "DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO='" & PNO & "'",
                       "DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='TL'", "DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD='TL'",
                       "DELETE FROM LTM_LENDAIM WHERE LENDAIM_CD='T1'", "DELETE FROM XTM_STAFF WHERE STAFF_CD='LSRT0001'",
                       "DELETE FROM XTM_STAFFDIV WHERE STAFFDIV_CD='T99'",
                       "INSERT INTO LTM_MNGITEM (MNGITEM_CD,MNGITEM_NM,MNGITEM_RNM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('TL','試験カルテ','試験','0001','2024-04-01')",
                       "INSERT INTO LTM_MNGITEMMNGSTATUS (MNGITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS_RNM,FIXED_CD1,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('TL','02','貸出中','貸','2','0001','2024-04-01')",
                       "INSERT INTO LTM_MNGITEMMNGSTATUS (MNGITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS_RNM,FIXED_CD1,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('TL','03','返却','返','3','0001','2024-04-01')",
                       "INSERT INTO LTM_LENDAIM (LENDAIM_CD,LENDAIM_NM,LENDAIM_RNM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('T1','試験目的','試目','0001','2024-04-01')",
                       "INSERT INTO XTM_STAFFDIV (STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM,NONDSP_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('T99','試験部門','試部',0,'0001','2024-04-01')",
                       "INSERT INTO XTM_STAFF (STAFF_CD,STAFF_NM,STAFF_KNM,STAFFDIV_CD,STAFFOPK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('LSRT0001','試験職員','ｼｹﾝ','T99','01','0001','2024-04-01')",
                       "INSERT INTO LTI_MNGITEMINFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,BYOREKI_NO,MNGSTATUS_CD,FIRSTRECEIVING_DT,RECIPIENT_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "','TL',1,'B1','02','2024-04-02','LSRT0001','0001','2024-04-01')",
                       "INSERT INTO LTI_MNGITEMINFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,BYOREKI_NO,MNGSTATUS_CD,FIRSTRECEIVING_DT,RECIPIENT_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "','TL',2,'B2','03','2024-04-02','LSRT0001','0001','2024-04-01')",
                       "INSERT INTO LTI_LENDINFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,LENDSERIAL_NO,ISSUE_DT,BACK_DT,BORROWER_CD,LENDAIM_CD,LENDCLERK_CD,BACKCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "','TL',1,1,'2024-04-03','2024-04-05','LSRT0001','T1','LSRT0001','LSRT0001','0001','2024-04-01')",
                       "INSERT INTO LTI_LENDINFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,LENDSERIAL_NO,ISSUE_DT,BORROWER_CD,LENDAIM_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "','TL',1,2,'2024-04-10','LSRT0001','T1','LSRT0001','0001','2024-04-01')"}
            ' Statements run in array order, so every delete finishes before the inserts begin.
            Exec(s)
        Next
    End Sub

    ''' <summary>Searches from LSR010F010 (menu) and returns the list it opened.</summary>
    Private Function Search(Of T As Form)(msgs As List(Of String), srch As frmBase, mode As Integer, Optional lendingOnly As Boolean = False, Optional typed As String = PNO) As T
        ' The mode index picks an entry of cmb004LSR010F010, and lendingOnly sets the checkbox,
        ' before the search button is clicked.
        SetText(srch, "txt001LSR010F010", typed)
        Ctl(Of ComboBox)(srch, "cmb004LSR010F010").SelectedIndex = mode
        Ctl(Of CheckBox)(srch, "chk003LSR010F010").Checked = lendingOnly
        Click(srch, "btn005LSR010F010")
        ' The collected messages form the failure text, so a search that opens no list of type T
        ' shows what the screen reported instead.
        Assert.True(srch.OwnedForms.OfType(Of T).Any(), String.Join(" / ", msgs))
        Return Child(Of T)(srch)
    End Function

    ''' <summary>Output dialog of a list: the ticked rows go to a CSV file, read back.</summary>
    Private Function Output(Of T As Form)(list As Form, msgs As List(Of String)) As String()
        Click(list, "btn014LSR000F020")
        Dim dlg = Child(Of T)(list)
        ' The file goes to the temp folder under the dialog's name, so the managed-item and
        ' lending outputs write to different files.
        Dim f = IO.Path.Combine(IO.Path.GetTempPath(), dlg.Name & ".csv")
        Ctl(Of TextBox)(dlg, "txt001LSR010F070").Text = f
        Click(dlg, "btn003LSR010F070")
        ' The completion message must appear before the file is read; otherwise a stale or missing
        ' file could be read.
        Assert.Contains(msgs, Function(x) x.StartsWith("CSV出力が終了しました。"))
        dlg.Close()
        Pump()
        ' The file is read as Shift-JIS, and it is deleted right after reading so the next run
        ' cannot pick it up.
        Dim lines = IO.File.ReadAllLines(f, Text.Encoding.GetEncoding("Shift-JIS"))
        IO.File.Delete(f)
        Return lines
    End Function

    Private Sub NoErrors(msgs As List(Of String))
        Assert.False(msgs.Any(Function(x) x.Contains("(E") OrElse x.Contains("(S")), String.Join(" / ", msgs))
    End Sub

    <Fact>
    Public Sub ManagedItemListAndItsOutputAndBackToSearch()
        Run(Sub(msgs)
                Dim srch = OpenMenu("LSR", "LSR010F010")
                Dim list = Search(Of LSR.LSR010F060)(msgs, srch, 0)
                ' Two rows are expected, serials 1 and 2, and the count label must agree.
                Assert.Equal(2, Ctl(Of DataGridView)(list, "dgv001LSR010F060").Rows.Count)
                Assert.Equal("2", Ctl(Of Label)(list, "lbl017LSR000F020").Text)
                Dim lines = Output(Of LSR.LSR010F070)(list, msgs)
                ' Three lines means one line before two data rows. Line index 2 must contain 返,
                ' the short name of status 03.
                Assert.Equal(3, lines.Length)
                Assert.Contains("返", lines(2))
                Click(list, "btn016LSR000F020")       '検索へ: the list closes, the search stays
                Assert.True(list.IsDisposed)
                Assert.False(srch.IsDisposed)
                NoErrors(msgs)
            End Sub)
    End Sub

    ' The patient number typed short is padded as it leaves the box.
    <Fact>
    Public Sub SearchFindsAShortPatientNumber()
        Run(Sub(msgs)
                ' "4001" has to be padded to 0000004001 to match the seeded rows, giving the same
                ' two rows.
                Dim list = Search(Of LSR.LSR010F060)(msgs, OpenMenu("LSR", "LSR010F010"), 0, typed:="4001")
                Assert.Equal(2, Ctl(Of DataGridView)(list, "dgv001LSR010F060").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub LendingListInEachModeAndItsOutput()
        Run(Sub(msgs)
                Dim srch = OpenMenu("LSR", "LSR010F010")
                ' Each triple holds the mode index, the expected row count, and whether
                ' lending-only is ticked (1 means ticked).
                For Each m In {New Integer() {1, 2, 0}, New Integer() {2, 1, 1}, New Integer() {3, 1, 0}}
                    Dim list = Search(Of LSR.LSR010F080)(msgs, srch, m(0), m(2) = 1)
                    Assert.Equal(m(1), Ctl(Of DataGridView)(list, "dgv001LSR010F080").Rows.Count)
                    ' Only mode 1's output is read back: three lines for its two rows.
                    If m(0) = 1 Then Assert.Equal(3, Output(Of LSR.LSR010F090)(list, msgs).Length)
                    ' 検索へ closes the list and returns to srch, which the next loop pass searches
                    ' again.
                    Click(list, "btn016LSR000F020")
                Next
                Dim last = Search(Of LSR.LSR010F080)(msgs, srch, 3)
                Click(last, "btn015LSR000F020")       '閉じる: the list and the search close
                Pump()
                Assert.True(srch.IsDisposed)
                NoErrors(msgs)
                ' The searches must have left at least one count row for user 0001 with TABLE_CD
                ' '3'.
                Assert.True(CInt(Val("SELECT COUNT(*) FROM LTT_SEARCH_CNT_INFO WHERE USER_CD='0001' AND TABLE_CD='3'", msgs)) > 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemDetailLendsAndReturns()
        Run(Sub(msgs)
                Dim srch = OpenMenu("LSR", "LSR010F010")
                Dim list = Search(Of LSR.LSR010F060)(msgs, srch, 0)
                Dim dgv = Ctl(Of DataGridView)(list, "dgv001LSR010F060")
                ' Serial 2 is chosen because it has no lending rows before this test, so the SQL
                ' below finds only the row this lend creates.
                Dim r = dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) CType(x.DataBoundItem, DataRowView)("SERIAL_NO").ToString = "2")
                Dim c = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(x) x.Visible AndAlso x.Name <> "c01001LSR010F060" AndAlso x.Name <> "c02001LSR010F060")
                dgv.CurrentCell = r.Cells(c.Index)
                ' The protected OnCellDoubleClick is called through reflection to raise the event
                ' a real double-click would raise on that cell.
                GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(c.Index, r.Index)})
                Pump()
                Dim dtl = Child(Of LSR.LMN.LMN010F060)(list)
                SetText(dtl, "txt002LMN010F060", "LSRT0001")
                Click(dtl, "btn003LMN010F060")        '貸出
                Dim sql = "SELECT L.BORROWER_CD, L.BORROWER_NM, L.BACK_DT, M.MNGSTATUS_CD FROM LTI_LENDINFO L INNER JOIN LTI_MNGITEMINFO M ON L.PATIENT_NO=M.PATIENT_NO AND L.MNGITEM_CD=M.MNGITEM_CD AND L.SERIAL_NO=M.SERIAL_NO WHERE L.PATIENT_NO='" & PNO & "' AND L.SERIAL_NO=2"
                Dim lent = Rows(sql)
                Assert.Equal("LSRT0001", lent.Rows(0)("BORROWER_CD").ToString)
                Assert.Equal("試験職員", lent.Rows(0)("BORROWER_NM").ToString)
                ' While the item is out, BACK_DT is null and the item's status is 02.
                Assert.True(IsDBNull(lent.Rows(0)("BACK_DT")))
                Assert.Equal("02", lent.Rows(0)("MNGSTATUS_CD").ToString)
                Click(dtl, "btn004LMN010F060")        '返却
                Dim back = Rows(sql)
                Assert.False(IsDBNull(back.Rows(0)("BACK_DT")))
                Assert.Equal("03", back.Rows(0)("MNGSTATUS_CD").ToString)
                Click(dtl, "btn005LMN010F060")
                Assert.True(dtl.IsDisposed)
                ' Closing the detail must leave the list usable again.
                Assert.True(list.Enabled)
                NoErrors(msgs)
            End Sub)
    End Sub

    ''' <summary>The control Mono's message loop hands a key to: the one holding the keyboard focus.</summary>
    Private Shared Function Focused(c As Control) As Control
        ' The search is depth-first and returns the first focused control it finds, or Nothing
        ' when no control in the tree has focus. A child that contains the focus is searched
        ' twice.
        If c.Focused Then Return c
        For Each ch As Control In c.Controls
            If Focused(ch) IsNot Nothing Then Return Focused(ch)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub StatisticsClosesOnF12AfterAMessage()
        Run(Sub(msgs)
                Dim frm = OpenMenu("LST", "LST010F010")
                Click(frm, "btn012LST010F010")        '出力 with no item: E0022
                ' The exact text is compared, so any extra line appended to the message fails the
                ' test.
                Assert.Contains("管理物を選択してください。 (E0022)", msgs)    'the whole text: no argument added below it
                Dim c = Focused(frm)
                Assert.True(c IsNot Nothing, "after the message no control of the screen has the keyboard")
                ' A WM_KEYDOWN (&H100) for F12 is passed to the focused control's
                ' PreProcessMessage; the screen must close on it.
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                Assert.True(frm.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsOutputsAreReadBackFromTheWorkbook()
        Run(Sub(msgs)
                ' Templates are read from a Template folder one level above the test host's base
                ' directory.
                clsSysMst.ctlConfigData.TemplateDir = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Template"))
                Dim frm = CType(OpenMenu("LST", "LST010F010"), LST.LST010F010)
                Dim cmb = Ctl(Of BT_MultiComboBox)(frm, "cmb003LST010F010")
                Dim cli As New BRIVIVEL.clsCom
                cli.setComboValue(cmb, "TL")
                ' The range April 1–30, 2024 covers both seeded issue dates, 4/3 and 4/10.
                Ctl(Of DateTimePicker)(frm, "dte005LST010F010").Value = #4/1/2024#
                Ctl(Of DateTimePicker)(frm, "dte006LST010F010").Value = #4/30/2024#
                Dim outDir = IO.Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.StartupPath), "Excel")
                ' Only folders that did not exist before this test are recorded, so the cleanup at
                ' the end removes only those.
                Dim made = {outDir, BRIVIVEL.clsCSV.getCSVPath()}.Where(Function(d) Not IO.Directory.Exists(d)).ToList()
                'row label, column label, count for each of the 7 statistics
                Dim expect = {({"T99 試験部門", "T1 試験目的", "1"}), ({"T1 試験目的", "2024/04", "1"}), ({"T99 試験部門", "2024/04", "1"}),
                              ({"LSRT0001 試験職員", "2024/04", "1"}), ({"LSRT0001 試験職員", "TL 試験カルテ", "2"}),
                              ({"LSRT0001 試験職員", "TL 試験カルテ", "2"}), ({"LSRT0001 試験職員", "TL 試験カルテ", "1"})}
                ' Run k selects statistic k, titles it LSRTEST plus k, and ticks chk008LST010F010
                ' only for k = 0.
                For k = 0 To expect.Length - 1
                    Ctl(Of ComboBox)(frm, "cmb007LST010F010").SelectedIndex = k
                    Ctl(Of TextBox)(frm, "txt009LST010F010").Text = "LSRTEST" & k
                    Ctl(Of CheckBox)(frm, "chk008LST010F010").Checked = (k = 0)
                    Assert.True(frm.exeOutput(), String.Join(" / ", msgs))
                    ' Files matching the title are ordered by name and the last one is taken.
                    Dim f = IO.Directory.GetFiles(outDir, "LSRTEST" & k & "_*.xls").OrderBy(Function(x) x).Last()
                    Dim book = New Application().Workbooks.Open(f)
                    Assert.Equal("LSRTEST" & k, book.Worksheets("パラメータ").Cells(1, 1).Value)
                    If k = 0 Then Assert.Equal("TL 試験カルテ", book.Worksheets("パラメータ").Cells(2, 2).Value)
                    Dim ws = book.Worksheets("データ")
                    ' The row label is looked for in column 1 and the column label in row 1, each
                    ' within the first 50 cells. First throws if a label is missing.
                    Dim rowAt = Enumerable.Range(1, 50).First(Function(i) CStr(ws.Cells(i, 1).Value) = expect(k)(0))
                    Dim colAt = Enumerable.Range(1, 50).First(Function(j) CStr(ws.Cells(1, j).Value) = expect(k)(1))
                    ' The count sits where the found row and column cross; for example, for k = 4,
                    ' 試験職員 against 試験カルテ gives 2.
                    Assert.Equal(expect(k)(2), CStr(ws.Cells(rowAt, colAt).Value))
                    IO.File.Delete(f)
                Next
                ' Single requires exactly one CSV, the one from the k = 0 run, where the checkbox
                ' was ticked.
                Dim csv = IO.Directory.GetFiles(BRIVIVEL.clsCSV.getCSVPath(), "LSRTEST0_*.csv").Single()
                Assert.Contains(PNO, IO.File.ReadAllText(csv, Text.Encoding.GetEncoding("Shift-JIS")))
                IO.File.Delete(csv)
                '登録: the settings are saved as definition 11 and read at the next start
                Exec("DELETE FROM MTM_STATISTICS_DEFINITION WHERE DEFINITION_CD='11'")
                ' The settings saved are those left by the last run, k = 6, so the stored title is
                ' LSRTEST6.
                Click(frm, "btn013LST010F010")
                Assert.Equal("LSRTEST6", Val("SELECT LEDGERSHEET_TITLE FROM MTM_STATISTICS_DEFINITION WHERE DEFINITION_CD='11'", msgs))
                ' A second save must still leave exactly one definition-11 row.
                Click(frm, "btn013LST010F010")
                Assert.Equal(1, CInt(Val("SELECT COUNT(*) FROM MTM_STATISTICS_DEFINITION WHERE DEFINITION_CD='11'", msgs)))
                Exec("DELETE FROM MTM_STATISTICS_DEFINITION WHERE DEFINITION_CD='11'")
                ' Directory.Delete without the recursive flag succeeds only if the folder is empty
                ' by then.
                made.ForEach(Sub(d) IO.Directory.Delete(d))     'the output folders beside the test host, if this test made them
                NoErrors(msgs)
            End Sub)
    End Sub
End Class
