' 015_ZALVANO on the seeded rows: 受領貸出 (its 貸出更新 search) and 督促 on the seeded lend masters alone (db/seed/80_MASTERS.sql), and the lend
' slip from 受領貸出 through the seeded print setting (ZALVANO010F010 / BRIVIVEL080E010) and the shipped template
' (015_ZALVANO/Template/BRIVIVEL080E010.xls). A part of ZalvanoTests, whose helpers it uses.
Imports Xunit

Partial Public Class ZalvanoTests
    <Fact>
    Public Sub ReceiptAndReminderOpenOnTheSeededMasters()
        SeedData()
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,'1',1,'01','001','" & Today.ToString("yyyy/MM/dd") & "','" & Today.AddDays(14).ToString("yyyy/MM/dd") & "','1','0001','0001','ZZZZ',GETDATE())")
        'the lend masters as db/seed/80_MASTERS.sql has them, items 1-5 (other tests put their own)
        For Each t In {"MTM_LENDITEM", "MTM_LENDITEM_MNGSTATUS", "MTM_LENDITEM_KEEPLCT", "MTM_LENDITEM_ARG_STATUS"}
            Exec("DELETE FROM " & t & " WHERE LENDITEM_CD IN ('1','2','3','4','5')")
        Next
        For Each l In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "db", "seed", "80_MASTERS.sql")).Where(Function(x) x.StartsWith("INSERT INTO MTM_LENDITEM") AndAlso Not x.StartsWith("INSERT INTO MTM_LENDITEM_LCT"))
            Exec(l)
        Next
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Assert.True(frm.Visible AndAlso Not frm.IsDisposed, "closed: " & String.Join(" / ", msgs))
                '貸出更新: the search reads all five lend items
                Ctl(Of CheckBox)(frm, "chk387ZALVANO010F010").Checked = True
                EnterIn(frm, "tpg381ZALVANO010F010", "msk386ZALVANO010F010", PNO)
                Assert.True(Ctl(Of DataGridView)(frm, "dgv397ZALVANO010F010").Rows.Count = 1, "no loan: " & String.Join(" / ", msgs))
                frm.Close()
                Dim rem2 = OpenMenu("ZALVANO020F010")
                rem2.Close()
                Assert.DoesNotContain(msgs, Function(m) m.Contains("(E0015)") OrElse m.Contains("(E0009)") OrElse m.Contains("(S"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LendSlipPrintsFromTheLendUpdateTab()
        SeedData()
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,'1',1,'D2612-0902','01','001','" & Today.ToString("yyyy/MM/dd") & "','" & Today.AddDays(14).ToString("yyyy/MM/dd") & "','1','0001','0001','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Ctl(Of CheckBox)(frm, "chk387ZALVANO010F010").Checked = True
                EnterIn(frm, "tpg381ZALVANO010F010", "msk386ZALVANO010F010", PNO)
                Ctl(Of Control)(frm, "txt421ZALVANO010F010").Text = "貸出票"
                Click(frm, "btn426ZALVANO010F010")                               '変更: the slip prints the changed loans
                Microsoft.Office.Interop.Excel.Application.Printed.Clear()
                Click(frm, "btn431ZALVANO010F010")                               '貸出票 印刷
                Assert.True(Microsoft.Office.Interop.Excel.Application.Printed.Any(Function(w) w.Name = "貸出票"), "slip not printed: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub
End Class
