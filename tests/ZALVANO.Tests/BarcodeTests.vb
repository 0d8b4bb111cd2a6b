' BCP010F010 (印刷（診療情報）) lists the patients it picks; ZALVANO010F010's barcode receipt writes and
' lists every ticked row.
Imports Xunit
Imports TELREMEX

Public Class BarcodeTests
    Const PNO As String = ZalvanoTests.PNO

    ''' <summary>印刷（診療情報） from its menu row: each patient picked by number is listed (a number typed short is padded
    ''' as it leaves the field), under the columns' Japanese headers; its buttons and 印刷（貸出管理）'s stand above the status strip.</summary>
    <Fact>
    Public Sub BcpMenuListsEachPickedPatient()
        ZalvanoTests.SeedData()
        ' Clears any 0000000937 stay left by an earlier run so the insert below cannot collide
        ' with it; 0000000937 is what "937" becomes once padded.
        Exec("DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO='0000000937'")
        ' Gives the short-typed patient one stay so the search has a row to list for that number.
        Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,HSP_DT,OUT_HSP_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('0000000937',1,'B937','02','2026-09-01','2026-09-10','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim bcp = CType(OpenMenu("BCP010F010"), BCP.BCP010F010)
                ' PNO is typed at full length and "937" short, so the loop checks both an unpadded
                ' and a padded pick.
                For Each typed In {PNO, "937"}
                    Dim m = Ctl(Of Control)(bcp, "txt005BCP010F010")
                    m.Focus()
                    m.Text = typed
                    ' Focus leaves the number field before the click, because the padding happens
                    ' as the field is left; clicking with the field still focused would search for
                    ' "937" as typed.
                    Ctl(Of Button)(bcp, "btn006BCP010F010").Focus()
                    Click(bcp, "btn006BCP010F010")
                Next
                Dim g = Ctl(Of DataGridView)(bcp, "dgv001BCP010F010")
                ' Expects one row per pick, in the order picked; on failure the message shows the
                ' row count and the collected messages.
                Assert.True(PNO & ",0000000937" = String.Join(",", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("PATIENT_NO").Value))), "listed: " & g.Rows.Count & " " & String.Join(" / ", msgs))
                Assert.Equal("患者番号,入番,科番,バーコード", String.Join(",", g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
                ' This opens BCP020F010 from its menu row, which the header check below then finds
                ' by name among the open forms.
                For Each f As frmBase In {bcp, OpenMenu("BCP020F010")}
                    For Each b In f.Controls.OfType(Of Button)()
                        ' A button whose bottom passes the status strip's top would be overlapped
                        ' by the strip.
                        Assert.True(b.Bottom <= f.sst001frmBase.Top, f.Name & " " & b.Name & " " & b.Bottom & " > " & f.sst001frmBase.Top)
                    Next
                Next
                Assert.Equal("患者番号,氏名,カナ,管理物コード,管理物,バーコード", String.Join(",", Ctl(Of DataGridView)(Application.OpenForms("BCP020F010"), "dgv001BCP020F010").Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
            End Sub)
    End Sub

    ''' <summary>受領, barcode: the stay's label (patient, department, admission date) lists its 診療録 and サマリ; 全選択, F7
    ''' receives both, and 受領一覧 lists both.</summary>
    <Fact>
    Public Sub BarcodeReceiptWritesAndListsEveryTickedRow()
        PutOutputs()
        ZalvanoTests.SeedData(barcodeUse:="1")
        ' Resets the record row to unreceived with status '02', so a rerun starts from the same
        ' state.
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_RECIPIENT_CD=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Exec("UPDATE MTM_LENDITEM SET UNIT_CD='0' WHERE LENDITEM_CD='2'")
        ' The stay starts on 2026-10-01, the date the scanned label below carries.
        Exec("UPDATE LORRIRIA_CH SET START_DT='2026-10-01', END_DT='2026-10-20' WHERE PATIENT_NO='" & PNO & "'")
        ' Adds a second row on CH_NO 1 whose summary barcode is PNO followed by "0101"; the check
        ' below reads its summary receipt date.
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,SUMMARY_COUNT,SUMMARY_MNGSTATUS_CD,SUMMARY_BARCODE,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',1,1,1,'02','" & PNO & "0101','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Ctl(Of CheckBox)(frm, "chk003ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk004ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk028ZALVANO010F010").Checked = False
                Ctl(Of RadioButton)(frm, "rdo022ZALVANO010F010").Checked = True
                ' The label is patient number, then "01", then the admission date 20261001,
                ' matching the START_DT set above.
                ZalvanoTests.EnterIn(frm, "tpg002ZALVANO010F010", "msk023ZALVANO010F010", PNO & "01" & "20261001")
                Dim g = Ctl(Of DataGridView)(frm, "dgv038ZALVANO010F010")
                ' Two rows expected: the record row and the summary row inserted above.
                Assert.True(g.Rows.Count = 2, "barcode rows: " & g.Rows.Count & " " & String.Join(" / ", msgs))
                Click(frm, "btn029ZALVANO010F010")
                Ctl(Of Control)(frm, "cmb056ZALVANO010F010").Text = "0001"
                For Each d In {"043", "061", "080", "091", "102"}
                    ' All five date fields get the same date, so whichever one a row's receipt
                    ' uses, the stored date is 2026/10/25.
                    Ctl(Of BT_Date)(frm, "dte" & d & "ZALVANO010F010").DateValue = #10/25/2026#
                Next
                Click(frm, "btn114ZALVANO010F010")
                ' Style 111 gives yyyy/mm/dd. With ORDER BY CH_NO, row 0 is checked for its record
                ' receipt and the CH_NO 1 row for its summary receipt.
                Dim r = Rows("SELECT CONVERT(varchar, RECORD_RECEIPT_DT, 111), CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) FROM LORRIRIA_LENDITM WHERE PATIENT_NO='" & PNO & "' ORDER BY CH_NO")
                Assert.True("2026/10/25" = r.Rows(0)(0).ToString() AndAlso "2026/10/25" = r.Rows(1)(1).ToString(), "not received: " & String.Join(" / ", msgs))
                ' Empties this host's list rows so the query below sees only what this listing
                ' writes.
                Exec("DELETE FROM MTW_RECEIPT_LIST WHERE HOST_NM='" & clsConst.CST_HOST_NM & "'")
                Ctl(Of RadioButton)(frm, "rdo118ZALVANO010F010").Checked = True
                Click(frm, "btn122ZALVANO010F010")
                Dim l = Rows("SELECT LENDITEM_CD FROM MTW_RECEIPT_LIST WHERE HOST_NM='" & clsConst.CST_HOST_NM & "' ORDER BY LENDITEM_CD")
                ' Both lend items, 1 and 2, must be written to the list.
                Assert.True("1,2" = String.Join(",", l.Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString())), "受領一覧: " & l.Rows.Count & " " & String.Join(" / ", msgs))
                '患者番号 again, the mode the screen keeps for the next opening (the other receipt tests search in it)
                Ctl(Of RadioButton)(frm, "rdo019ZALVANO010F010").Checked = True
                frm.Close()
            End Sub)
    End Sub
End Class
