' 011_MSR jobs on the seeded rows alone (db/seed): the condition view's preview (print setting MSR010F020/MSR010R010) and
' the CSV output (MTM_SEARCH_CSV_* masters and their pattern 0); the tests put no print-setting or CSV-master rows, nor report names.
Imports TELREMEX
Imports Xunit

Public Class SeedTests
    ' 検索条件 (MSR010F020, opened by search slot 1's condition button): preview fills the condition work table for the report
    ' and shows the report (its line in the Access stand-in's Access.txt).
    <Fact>
    Public Sub ConditionViewPreviewFillsItsWorkTable()
        StartUp()
        PutPatients()
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4mdb.mde")     'the seeded setting's report file, the shipped one (stubs/Office/mdb) where the program looks for it
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mde))
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "mdb", "BT4mdb.mde"), mde, True)
        Dim txt = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output", "Access.txt")      'the Access stand-in's lines
        IO.File.Delete(txt)
        Dim shown = Function() IO.File.Exists(txt) AndAlso IO.File.ReadAllText(txt).Contains(",MSR010R010")
        Dim work As Integer = -1
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    ListTests.RunSearch(frm)
                    Ctl(Of Button)(frm, "btn026MSR010F010").PerformClick()          '条件 (slot 1)
                    Dim cnd As Form = frm.OwnedForms.OfType(Of MSR.MSR010F020)().Single()
                    Ctl(Of ComboBox)(cnd, "cmb002MSR010F020").SelectedIndex = 1           '検索１
                    Ctl(Of Button)(cnd, "btn007MSR010F020").PerformClick()          'プレビュー
                    Dim t0 = Now
                    While Not (shown() AndAlso cnd.Cursor Is Cursors.Default) AndAlso (Now - t0).TotalSeconds < 20     'shown, and the Access thread done
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    End While
                    work = Query("SELECT SEARCH_NO FROM MTW_SEARCH_CND_WORK WHERE HOST_NM='" & clsConst.CST_HOST_NM & "'").Rows.Count
                    cnd.Close()
                End Using
            End Sub)
        Assert.DoesNotContain(msgs, Function(m) m.Contains("(E") OrElse m.Contains("(S"))
        Assert.Equal(1, work)
        Assert.True(shown(), "MSR010R010 not shown")
    End Sub

    ' CSV項目設定 (MSR200F010) opens on pattern 0 with the seeded tables; a pattern of the seeded birth date writes it as yyyy/MM/dd.
    <Fact>
    Public Sub CsvSettingsOpenOnPatternZeroAndDatesKeepTheirFormat()
        StartUp()
        PutPatients()
        Exec("DELETE FROM MTM_SEARCH_CSV_PTN_FIELD WHERE SCREEN_CD='MSR030F020' AND PTN_NO=1", "DELETE FROM MTM_SEARCH_CSV_PATTERN WHERE SCREEN_CD='MSR030F020' AND PTN_NO=1",
             "INSERT INTO MTM_SEARCH_CSV_PATTERN (SCREEN_CD,UNIT_CD,PTN_NO,REPEAT_COUNT1,OPT1_FLG,OPT2_FLG,OPT3_FLG,PTN_NM,LASTUPDUSER_CD) VALUES ('MSR030F020','0',1,'0',0,0,0,N'生年月日','0001')",
             "INSERT INTO MTM_SEARCH_CSV_PTN_FIELD (TABLE_CD,FIELD_CD,SCREEN_CD,UNIT_CD,PTN_NO,CSV_NO,LASTUPDUSER_CD) VALUES ('1','4','MSR030F020','0',1,1,'0001')")
        Dim tables As Integer = -1
        Dim msgs = ListTests.WithList("btn007MSR020F010",
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                Dim dlg As Form = list.OwnedForms.Single()
                Ctl(Of Button)(dlg, "btn050MSR000F030").PerformClick()       'ＣＳＶ登録
                Dim setting = dlg.OwnedForms.OfType(Of MSR.MSR200F010)().Single()
                Assert.True(setting.Visible)
                tables = CType(Ctl(Of ListBox)(setting, "lst004MSR200F010").DataSource, DataTable).Rows.Count
                setting.Close()
                Ctl(Of ComboBox)(dlg, "cmb049MSR000F030").SelectedValue = 1
                Ctl(Of Button)(dlg, "btn051MSR000F030").Enabled = True        'as leaving the pattern combo does
                Ctl(Of Button)(dlg, "btn051MSR000F030").PerformClick()       'ＣＳＶ出力
            End Sub)
        Assert.Equal(3, tables)
        Dim done = msgs.FirstOrDefault(Function(m) m.Contains("出力場所："))
        Assert.True(done IsNot Nothing, String.Join(" | ", msgs))
        Dim csv = IO.Path.Combine(done.Substring(done.IndexOf("出力場所：") + 5).Split({vbCr, vbLf, " "}, StringSplitOptions.RemoveEmptyEntries)(0), "BT4KJ0.CSV")
        Dim lines = IO.File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
        IO.File.Delete(csv)
        Assert.Equal({"患者番号,生年月日", "9000000001,1950/01/02"}, lines.Take(2).ToArray())
    End Sub
End Class
