' 受領貸出 (ZALVANO010F010): the receipt list's header prints the summary maker chosen in its combo; 返却's
' 条件検索 opens with only the fourth lend item ticked. A part of ZalvanoTests, whose helpers it uses.
Imports Xunit
Imports TELREMEX

Partial Public Class ZalvanoTests
    ''' <summary>受領 of 診療録 and サマリ with a maker picked (not 代表医師): the Excel receipt list's parameter sheet shows that
    ''' maker's code beside the summary's storage place.</summary>
    <Fact>
    Public Sub ReceiptListShowsThePickedSummaryMaker()
        PutOutputs()
        SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_RECIPIENT_CD=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Exec("UPDATE MTM_LENDITEM SET UNIT_CD='0' WHERE LENDITEM_CD='2'")
        Exec("UPDATE LORRIRIA_CH SET START_DT='2026-10-01', END_DT='2026-10-20' WHERE PATIENT_NO='" & PNO & "'")
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,SUMMARY_COUNT,SUMMARY_MNGSTATUS_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',1,1,1,'02','ZZZZ',GETDATE())")
        Dim said As String = Nothing
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Ctl(Of CheckBox)(frm, "chk003ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk004ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk028ZALVANO010F010").Checked = False
                Ctl(Of RadioButton)(frm, "rdo019ZALVANO010F010").Checked = True
                EnterIn(frm, "tpg002ZALVANO010F010", "msk023ZALVANO010F010", PNO)
                Assert.True(Ctl(Of DataGridView)(frm, "dgv038ZALVANO010F010").Rows.Count = 2, "receipt rows: " & Dbg(msgs))
                Click(frm, "btn029ZALVANO010F010")
                Ctl(Of Control)(frm, "cmb056ZALVANO010F010").Text = "0001"
                For Each d In {"043", "061", "080", "091", "102"}
                    Ctl(Of BT_Date)(frm, "dte" & d & "ZALVANO010F010").DateValue = #10/25/2026#
                Next
                Ctl(Of Control)(frm, "cmb066ZALVANO010F010").Text = "001"
                Ctl(Of RadioButton)(frm, "rdo070ZALVANO010F010").Checked = True
                Ctl(Of Control)(frm, "cmb072ZALVANO010F010").Text = "0001"
                Click(frm, "btn114ZALVANO010F010")
                Output(True)
                Ctl(Of RadioButton)(frm, "rdo119ZALVANO010F010").Checked = True
                Click(frm, "btn122ZALVANO010F010")
                said = Dbg(msgs)
                frm.Close()
            End Sub)
        Dim files = IO.Directory.GetFiles(Output(), "*.xls*")
        Assert.True(files.Length > 0, "list not printed: " & said)
        Using fs = IO.File.OpenRead(files.Max())
            Dim sh = NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheet("パラメータ")
            'B12 the summary's storage place, B13 its maker
            Assert.Equal({"001", "0001"}, {sh.GetRow(11).GetCell(1).ToString(), sh.GetRow(12).GetCell(1).ToString()})
        End Using
    End Sub

    ''' <summary>返却: with only the fourth lend item ticked, 条件検索 opens its search screen.</summary>
    <Fact>
    Public Sub ReturnSearchOpensWithOnlyTheFourthItem()
        SeedData()
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                For Each c In {"215", "216", "217", "218", "219"}
                    Ctl(Of CheckBox)(frm, "chk" & c & "ZALVANO010F010").Checked = (c = "218")
                Next
                Click(frm, "btn230ZALVANO010F010")
                Dim srch = Child(Of ZALVANO.ZALVANO020F020)(frm)
                Assert.Empty(msgs)
                srch.Close()
                frm.Close()
            End Sub)
    End Sub
End Class
