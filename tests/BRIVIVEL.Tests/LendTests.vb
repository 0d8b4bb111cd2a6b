' 018_BRIVIVEL management status 080F010 and its children: receipt (080F020), lend / return (080F030), loan history
' (080F060), items on loan (080F070) with its report 080R070 (Access stand-in), the lending slip 080E010 (Excel stand-in).
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class LendTests
    ''' <summary>
    ''' Patient number for every lend test, and for the other test classes that call Seed.
    ''' </summary>
    Public Const PNO As String = "0009018002"

    ''' <summary>
    ''' Deletes PNO's rows from the five patient tables that Seed and the tests write; it is Friend
    ''' so the other test classes can call it in their Finally blocks.
    ''' </summary>
    Friend Shared Sub Clean()
        For Each t In {"QUAVOTEC_BASICINFO", "LORRIRIA_HSP", "LORRIRIA_CH", "LORRIRIA_LENDITM", "LORRIRIA_LEND"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO=@P", "@P", PNO)
        Next
    End Sub

    ''' <summary>Lend-item masters as this test needs them (1 診療録, 2 サマリ: the seed's rows where they stand; 3-5 the seed's), a purpose, a place, a staff member; one discharged patient.</summary>
    Friend Shared Function Seed() As List(Of String)
        ' StartUp and Clean run before any Ensure or INSERT, so the patient rows below are the
        ' only ones for PNO.
        StartUp()
        Clean()
        Dim u As New List(Of String)
        For Each it In {"1", "2"}
            ' Ensures the item master with its name used as both full and short name, unit '1' and
            ' RGB 255,255,255; code '1' is 診療録 and '2' is サマリ.
            u.Add(Ensure("MTM_LENDITEM", "LENDITEM_CD='" & it & "'", "LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD,COLOR_CD_R,COLOR_CD_G,COLOR_CD_B", "'" & it & "','" & If(it = "1", "診療録", "サマリ") & "','" & If(it = "1", "診療録", "サマリ") & "','1',255,255,255"))
            Dim st = {"入院中", "退院", "所内", "貸出中", "返却"}
            For i As Integer = 1 To 5
                ' Five status rows per item, codes '01' to '05', named from st(i - 1).
                ' MNGSTATUS2_RNM, FIXED_CD1 and DSPORDER all take i, and FIXED_CD2 is NULL; for
                ' example i = 3 gives code '03', named 所内, with fixed code '3'.
                u.Add(Ensure("MTM_LENDITEM_MNGSTATUS", "LENDITEM_CD='" & it & "' AND MNGSTATUS_CD='0" & i & "'", "LENDITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS1_RNM,MNGSTATUS2_RNM,FIXED_CD1,FIXED_CD2,DSPORDER",
                             "'" & it & "','0" & i & "','" & st(i - 1) & "','" & st(i - 1) & "','" & i & "','" & i & "',NULL," & i))
            Next
            u.Add(Ensure("MTM_LENDITEM_KEEPLCT", "LENDITEM_CD='" & it & "' AND KEEPLCT_CD='001'", "LENDITEM_CD,KEEPLCT_CD,KEEPLCT_NM,KEEPLCT_RNM,FIXED_CD,DSPORDER", "'" & it & "','001','カルテ庫','カルテ庫','1',1"))
            u.Add(Ensure("MTM_LENDITEM_ARG_STATUS", "LENDITEM_CD='" & it & "' AND ARG_STATUS_CD='01'", "LENDITEM_CD,ARG_STATUS_CD,ARG_STATUS_NM,ARG_STATUS_RNM,FIXED_CD,DSPORDER", "'" & it & "','01','整理済','整理済','3',1"))
        Next
        ' Purpose '01' 診療 with LENDDAYS 14; the lend screen's cmb009 picks it by value.
        u.Add(Ensure("MTM_LENDAIM", "LENDAIM_CD='01'", "LENDAIM_CD,LENDAIM_NM,LENDAIM_RNM,LENDDAYS,DSPORDER", "'01','診療','診療',14,1"))
        u.Add(Ensure("MTM_LENDITEM_LCT", "LCT_CD='001'", "LCT_CD,LCT_NM,LCT_RNM,DSPORDER", "'001','外来','外来',1"))
        u.Add(Ensure("XTM_STAFFDIV", "STAFFDIV_CD='901'", "STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM,NONDSP_FLG", "'901','試験部','試験',0"))
        u.Add(Ensure("XTM_STAFF", "STAFF_CD='T9018'", "STAFF_CD,STAFF_NM,STAFF_KNM,STAFFDIV_CD,STAFFOPK_CD", "'T9018','試験　医師','ｼｹﾝ ｲｼ','901','01'"))
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@N,'ｼｹﾝ ﾊﾅｺ','2','1970-04-01','ZZZZ',GETDATE())", "@P", PNO, "@N", "試験　花子")
        ' One stay, history 1, admitted 2026-10-01 and discharged 2026-10-20, the dates the slip
        ' shows.
        Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,HSP_DT,OUT_HSP_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,1,'B902','01','2026-10-01','2026-10-20','ZZZZ',GETDATE())", "@P", PNO)
        Exec("INSERT INTO LORRIRIA_CH (PATIENT_NO,HSP_HISTORY_NO,CH_NO,BYOREKI_NO,DEPT_CD,HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,1,1,'B902','01',1,1,1,'ZZZZ',GETDATE())", "@P", PNO)
        ' The patient's lend-item row for stay 1 with CH_NO 0; the receipt below updates its
        ' RECORD_ columns.
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,1,0,'ZZZZ',GETDATE())", "@P", PNO)
        ' The Ensure results are returned so the caller can pass them to BrivivelTest.Undo.
        Return u
    End Function

    ''' <summary>
    ''' Reads one column of PNO's lend-item row, or Nothing when there is no row; only the first row
    ''' is used.
    ''' </summary>
    Private Shared Function Item(col As String) As Object
        Dim t = Rows("SELECT " & col & " FROM LORRIRIA_LENDITM WHERE PATIENT_NO=@P", "@P", PNO)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    Private Shared ReadOnly Tmp As String = IO.Path.Combine(IO.Path.GetTempPath(), "brivivel-tests")

    ''' <summary>The seeded print settings' files: the slip's template (015_ZALVANO/Template/BRIVIVEL080E010.xls, copied to the
    ''' Template folder beside the output) and the shipped report file BT4mdb.mde (stubs/Office/mdb, which lists BRIVIVEL080R070 for
    ''' the Access stand-in) where the program looks for it.</summary>
    Private Shared Function PutTemplate() As String
        ' The template folder is Template, one level above the test's base directory.
        clsSysMst.ctlConfigData.TemplateDir = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Template"))
        ShippedReports()
        Return Nothing
    End Function

    ' sqlLORRIRIA_LENDITM.sqlSelLORRIRIA_LENDITM for one stay of the patient, when another patient's lend items have the same
    ' history and CH numbers: only the patient's five item rows come back.
    <Fact>
    Public Sub LendItemsAreReadForThePatientOnly()
        ' A second patient with the same history and CH numbers, so a query that ignored the
        ' patient number would return its rows too.
        Const OTHER As String = "0009018003"
        StartUp()
        Clean()
        For Each p In {PNO, OTHER}
            ' Deleted first, because Clean does not cover OTHER.
            Exec("DELETE FROM LORRIRIA_LENDITM WHERE PATIENT_NO=@P", "@P", p)
            Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,1,0,'ZZZZ',GETDATE())", "@P", p)
        Next
        Try
            ' Parameters alternate name and value: PNO, then three per item. For example, i = 2
            ' adds @LENDITEM_CD2 '2', @HSP_HISTORY_NO2 '1' and @CH_NO2 '0'.
            Dim prm As New List(Of Object) From {sqlLORRIRIA_LENDITM.prmPATIENT_NO, PNO}
            For i As Integer = 1 To 5
                prm.AddRange({"@LENDITEM_CD" & i, CStr(i), "@HSP_HISTORY_NO" & i, "1", "@CH_NO" & i, "0"})
            Next
            Dim dt = Rows(sqlLORRIRIA_LENDITM.sqlSelLORRIRIA_LENDITM, prm.ToArray())
            ' Five rows, one per item code; Assert.All then requires PNO on each.
            Assert.Equal(5, dt.Rows.Count)
            Assert.All(dt.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(PNO, CStr(r("PATIENT_NO"))))
        Finally
            Clean()
            ' OTHER's row is removed separately because Clean only covers PNO.
            Exec("DELETE FROM LORRIRIA_LENDITM WHERE PATIENT_NO=@P", "@P", OTHER)
        End Try
    End Sub

    ' 貸出履歴 (080F060) opened on two finished loans of the chart (serial 1, and the newer 2, first in the list).
    Private Sub OnTwoFinishedLoans(check As Action(Of BRIVIVEL080F060, DataGridView, List(Of String)))
        ' Seed runs before Try, and its result is undone in Finally.
        Dim undo = Seed()
        Try
            ' Serial 1 was lent 10-05 and back 10-07; serial 2 was lent 10-10 and back 10-12. Both
            ' have BACK_DT set, so both loans are finished.
            For Each l In {New Object() {1, "2026-10-05", "2026-10-07"}, New Object() {2, "2026-10-10", "2026-10-12"}}
                Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,LENDAIM_CD,LCT_CD,ISSUE_DT,BACK_DT,LASTUPDUSER_CD,LASTUPD_DT) " &
                     "VALUES (@P,1,0,'1',@N,'01','001',@I,@B,'ZZZZ',GETDATE())", "@P", PNO, "@N", l(0), "@I", CDate(l(1)), "@B", CDate(l(2)))
            Next
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim f = o.Open(New BRIVIVEL080F010(BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL080F010.Enum_ExecMode.MENMode, PNO, 1, 1))
                    Click(f, "btn057BRIVIVEL080F010")
                    Dim h = Child(Of BRIVIVEL080F060)(msgs)
                    ' check receives the history form, its grid and the message list.
                    check(h, Ctl(Of DataGridView)(h, "dgv008BRIVIVEL080F060"), msgs)
                End Sub)
        Finally
            Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub

    ' Cancelling the newer loan's return opens that loan again, so it leaves the list and cancelling the older one's
    ' return is no longer offered.
    <Fact>
    Public Sub CancelledReturnLeavesNoSecondCancel()
        OnTwoFinishedLoans(Sub(h, g, msgs)
                               Assert.Equal(2, g.Rows.Count)
                               Assert.True(Ctl(Of Control)(h, "btn001BRIVIVEL080F060").Enabled)
                               Click(h, "btn001BRIVIVEL080F060")
                               ' After the cancel, serial 2's BACK_DT must be NULL, which reopens
                               ' the loan.
                               Assert.True(IsDBNull(Rows("SELECT BACK_DT FROM LORRIRIA_LEND WHERE PATIENT_NO=@P AND LENDSERIAL_NO=2", "@P", PNO).Rows(0)(0)), String.Join(" / ", msgs))
                               Assert.Equal(1, g.Rows.Count)
                               Assert.False(Ctl(Of Control)(h, "btn001BRIVIVEL080F060").Enabled)
                               ' No message with an "(E" code may have appeared.
                               Assert.Empty(msgs.Where(Function(m) m.Contains("(E")))
                           End Sub)
    End Sub

    ' Deleting the newer loan removes it, and cancelling the older one's return is still offered.
    <Fact>
    Public Sub DeletedLoanLeavesTheOlderReturnCancellable()
        OnTwoFinishedLoans(Sub(h, g, msgs)
                               Click(h, "btn003BRIVIVEL080F060") ' 削除, the newest loan
                               ' Only one LORRIRIA_LEND row for PNO may remain after the delete.
                               Assert.Equal(1, Rows("SELECT 1 FROM LORRIRIA_LEND WHERE PATIENT_NO=@P", "@P", PNO).Rows.Count)
                               Assert.Equal(1, g.Rows.Count)
                               Assert.True(Ctl(Of Control)(h, "btn001BRIVIVEL080F060").Enabled, String.Join(" / ", msgs))
                           End Sub)
    End Sub

    <Fact>
    Public Sub ReceiveLendReturnHistoryAndSlip()
        Dim undo = Seed()
        undo.Add(PutTemplate())
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim f = o.Open(New BRIVIVEL080F010(BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL080F010.Enum_ExecMode.MENMode, PNO, 1, 1))
                    Assert.True(f.Visible, String.Join(" / ", msgs))
                    '受領 (080F020)
                    Click(f, "btn002BRIVIVEL080F010")
                    Dim r = Child(Of BRIVIVEL080F020)(msgs)
                    ' Receipt date, count and status '03' are set, then read back with Item after
                    ' confirming.
                    CObj(Ctl(Of Control)(r, "dte007BRIVIVEL080F020")).DateValue = New Date(2026, 10, 25)
                    CObj(Ctl(Of Control)(r, "nud009BRIVIVEL080F020")).Value = 1
                    CObj(Ctl(Of Control)(r, "cmb011BRIVIVEL080F020")).SelectedValue = "03"
                    Click(r, "btn004BRIVIVEL000F010")
                    Assert.Equal(New Date(2026, 10, 25), CDate(Item("RECORD_RECEIPT_DT")))
                    Assert.Equal("03", CStr(Item("RECORD_MNGSTATUS_CD")))
                    '貸出 (080F030): borrower's department and staff member, purpose, place, date
                    Click(f, "btn003BRIVIVEL080F010")
                    Dim l = Child(Of BRIVIVEL080F030)(msgs)
                    ' Purpose '01', place '001' and staff division '901' are picked by value; the
                    ' staff member is typed as text into cmb020.
                    CObj(Ctl(Of Control)(l, "cmb009BRIVIVEL080F030")).SelectedValue = "01"
                    CObj(Ctl(Of Control)(l, "cmb012BRIVIVEL080F030")).SelectedValue = "001"
                    CObj(Ctl(Of Control)(l, "cmb023BRIVIVEL080F030")).SelectedValue = "901"
                    Ctl(Of Control)(l, "cmb020BRIVIVEL080F030").Text = "T9018"
                    CObj(Ctl(Of Control)(l, "dte015BRIVIVEL080F030")).DateValue = New Date(2026, 11, 2)
                    Click(l, "btn004BRIVIVEL000F010")
                    ' Exactly one loan must exist, with the issue date and borrower that were
                    ' entered.
                    Dim ln = Rows("SELECT LENDITEM_CD, LENDSERIAL_NO, ISSUE_DT, BORROWER_CD, BACK_DT FROM LORRIRIA_LEND WHERE PATIENT_NO=@P", "@P", PNO)
                    Assert.Equal(1, ln.Rows.Count)
                    Assert.Equal(New Date(2026, 11, 2), CDate(ln.Rows(0)("ISSUE_DT")))
                    Assert.Equal("T9018", ln.Rows(0)("BORROWER_CD").ToString())
                    '貸出票 (080E010): the loan's row selected, print; the printed workbook is saved and read back
                    Dim g = Ctl(Of DataGridView)(f, "dgv059BRIVIVEL080F010")
                    g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    ' The Printed count is taken before the print, so exactly one new sheet must
                    ' follow.
                    Dim n0 = Microsoft.Office.Interop.Excel.Application.Printed.Count
                    Click(f, "btn054BRIVIVEL080F010")
                    Assert.Equal(n0 + 1, Microsoft.Office.Interop.Excel.Application.Printed.Count)
                    Dim ws = Microsoft.Office.Interop.Excel.Application.Printed.Last()
                    Assert.Equal("貸出票", ws.Name)
                    Dim saved = IO.Path.Combine(Tmp, "slip.xls")
                    ' The printed sheet's workbook is saved under Tmp so NPOI can read it; row
                    ' index 1 of sheet データ must hold the patient number and name.
                    ws.Parent.SaveAs(saved)
                    Using fs = IO.File.OpenRead(saved)
                        Dim data = NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheet("データ").GetRow(1)
                        Assert.Contains(PNO, data.Cells.Select(Function(c) c.ToString()))
                        Assert.Contains("試験　花子", data.Cells.Select(Function(c) c.ToString()))
                    End Using
                    '貸出中一覧 (080F070, as 080F030 opens it for the borrower) and its report 080R070: work table, header, Access report
                    Dim li = New Owner().Open(New BRIVIVEL080F070("T9018", "試験　医師", "901"))
                    Assert.Equal(1, Ctl(Of DataGridView)(li, "dgv001BRIVIVEL080F070").Rows.Count)
                    Dim c0 = Microsoft.Office.Interop.Access.Application.Calls.Count
                    Click(li, "btn004BRIVIVEL000F010")
                    Dim w = Rows("SELECT PATIENT_NO FROM MTW_LENDING_LIST WHERE HOST_NM=@H", "@H", clsConst.CST_HOST_NM)
                    ' Single requires exactly one work-table row for this host, and it must belong
                    ' to PNO.
                    Assert.Equal(PNO, CStr(w.Rows.Cast(Of DataRow).Single()(0)))
                    Assert.Equal(1, Rows("SELECT 1 FROM XTW_HEADER_WORK WHERE HOST_NM=@H AND PRT_ID='BRIVIVEL080R070'", "@H", clsConst.CST_HOST_NM).Rows.Count)
                    Assert.Contains(Microsoft.Office.Interop.Access.Application.Calls.Skip(c0), Function(x) x.StartsWith("OpenReport BRIVIVEL080R070"))
                    Click(li, "btn005BRIVIVEL000F010")
                    '返却 (080F030 in return mode) on the selected loan
                    g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    Click(f, "btn056BRIVIVEL080F010")
                    Dim b = Child(Of BRIVIVEL080F030)(msgs)
                    CObj(Ctl(Of Control)(b, "dte038BRIVIVEL080F030")).DateValue = New Date(2026, 11, 9)
                    Click(b, "btn004BRIVIVEL000F010")
                    ' The return date entered, 2026-11-09, must be stored as BACK_DT.
                    Assert.Equal(New Date(2026, 11, 9), CDate(Rows("SELECT BACK_DT FROM LORRIRIA_LEND WHERE PATIENT_NO=@P", "@P", PNO).Rows(0)(0)))
                    '貸出履歴 (080F060): the finished loan is listed
                    Click(f, "btn057BRIVIVEL080F010")
                    Dim h = Child(Of BRIVIVEL080F060)(msgs)
                    ' The returned loan is now finished, so the history lists one row.
                    Assert.Equal(1, Ctl(Of DataGridView)(h, "dgv008BRIVIVEL080F060").Rows.Count)
                    Assert.Empty(msgs.Where(Function(m) m.Contains("(E")))
                End Sub)
        Finally
            Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub
End Class
