Imports TELREMEX
Imports Xunit

''' <summary>Screens under Mono: a dialog that closes itself on opening.</summary>
Public Class MonoScreenTests
    <Fact>
    Public Sub CsvItemChoiceWithoutMastersClosesWithoutError()
        StartUp()
        PutPatients()
        'without the list's default pattern 0 (the seed's row, put back afterwards) MSR200F010 closes in its Load
        Exec("DELETE FROM MTM_SEARCH_CSV_PATTERN WHERE SCREEN_CD='MSR030F020' AND PTN_NO=0")
        ' msgs is set only if WithList returns. If it throws, Finally still restores the pattern,
        ' and the exception leaves before the asserts.
        Dim enabled As Boolean, msgs As List(Of String)
        Try
            msgs = ListTests.WithList("btn007MSR020F010",
                Sub(list)
                    Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                    Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                    Dim dlg As Form = list.OwnedForms.Single()
                    Ctl(Of Button)(dlg, "btn050MSR000F030").PerformClick()       '項目選択: MSR200F010 closes in its Load
                    ' 20 rounds of 20 ms let RunSta's 100 ms timer see and answer any message box.
                    For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
                    ' Read after pumping; True means the dialog is usable again once the child has
                    ' closed.
                    enabled = dlg.Enabled
                End Sub)
        Finally
            ' Puts back the pattern 0 row that was deleted, so later tests find the default again.
            Exec("INSERT INTO MTM_SEARCH_CSV_PATTERN (SCREEN_CD,UNIT_CD,PTN_NO,REPEAT_COUNT1,REPEAT_COUNT2,REPEAT_COUNT3,OPT1_FLG,OPT2_FLG,OPT3_FLG,PTN_NM,LASTUPDUSER_CD) VALUES ('MSR030F020','0',0,'0','0','0',0,0,0,N'初期値','ZZZZ')")
        End Try
        Assert.DoesNotContain(msgs, Function(m) m.Contains("S0007"))
        Assert.True(enabled)
    End Sub

    ''' <summary>返納督促 from the list menu with nothing to remind: ZALVANO020F010 answers E0004, closes, the menu stays usable.</summary>
    <Fact>
    Public Sub ReminderWithNoDataLeavesTheListMenuEnabled()
        StartUp()
        PutPatients()
        ' Clears loans and lending items of the seeded patients so 返納督促 has nothing to show.
        Exec("DELETE FROM LORRIRIA_LEND WHERE PATIENT_NO LIKE '90000000%'", "DELETE FROM LORRIRIA_LENDITM WHERE PATIENT_NO LIKE '90000000%'")
        Dim enabled As Boolean
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    ListTests.RunSearch(frm)
                    Ctl(Of Button)(frm, "btn024MSR010F010").PerformClick()
                    Dim menu As Form = frm.OwnedForms.Single()
                    ' Same one-item choice as in ListTests: the four other boxes unticked, chk078
                    ' ticked.
                    For Each c In {"chk079MSR020F010", "chk080MSR020F010", "chk081MSR020F010", "chk082MSR020F010"} : Ctl(Of CheckBox)(menu, c).Checked = False : Next
                    Ctl(Of CheckBox)(menu, "chk078MSR020F010").Checked = True
                    Dim btn = Ctl(Of Button)(menu, "btn087MSR020F010")
                    btn.Enabled = True
                    btn.PerformClick()
                    For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
                    ' Read before Close, while the menu is still live.
                    enabled = menu.Enabled
                    menu.Close()
                    frm.Close()
                End Using
            End Sub)
        Assert.Contains(msgs, Function(m) m.Contains("E0004"))
        Assert.DoesNotContain(msgs, Function(m) m.Contains("S0007"))
        Assert.True(enabled, String.Join(" | ", msgs))
    End Sub
End Class
