' RALMEVO030F010 (システム連携 貸出管理): its F7 key runs the import as its 実行(F7) button does; 明細一括(基本情報)'s
' 氏名変更患者 (lbl060) counts a patient imported under another name.
Imports Xunit

Partial Public Class RalmevoTests

    ' 患者基本情報 (BT4KJ) picked, F7 pressed in its path box: the patient is read and counted (lbl053).
    <Fact>
    Public Sub LendingF7RunsTheImport()
        LendingItems()
        Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ", "1", "1980/01/23"))
        Dim msgs = RunScreen("RALMEVO030F010",
            Sub(frm)
                Pick(frm, "chk050RALMEVO030F010", "txt051RALMEVO030F010", csv)
                Dim c = Ctl(Of TextBox)(frm, "txt051RALMEVO030F010")
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero))
                Assert.Equal("1", Ctl(Of Label)(frm, "lbl053RALMEVO030F010").Text)
            End Sub)
        Assert.Contains(msgs, Function(m) m.Contains("(I0006)"))
    End Sub

    ' The test patient (山田　花子) imported as 山田　太郎: 氏名変更患者 shows 1, as 診療情報管理 does.
    <Fact>
    Public Sub LendingPatientImportCountsTheNameChange()
        LendingItems()
        Stay()
        Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23"))
        RunScreen("RALMEVO030F010",
            Sub(frm)
                Pick(frm, "chk050RALMEVO030F010", "txt051RALMEVO030F010", csv)
                Click(frm, "btn005RALMEVO000F010")
                Assert.Equal("1", Ctl(Of Label)(frm, "lbl060RALMEVO030F010").Text)
            End Sub)
        Stay(False)
    End Sub

End Class
