Imports TELREMEX
Imports Xunit

''' <summary>CSV output with a saved pattern (MTM_SEARCH_CSV_*) from the patients list's output dialog; the seeded name fields
''' (CONVERTING MASK_NAME, MASK_KNAME) are written masked when 個人情報 is 無し.</summary>
Public Class CsvTests
    <Theory>
    <InlineData(True, "検索　一郎,ｹﾝｻｸ ｲﾁﾛｳ")>
    <InlineData(False, "＊＊　＊＊＊,** ***")>
    Public Sub PatternOutputWritesTheSelectedPatients(privacy As Boolean, names As String)
        StartUp()
        PutPatients()
        'a saved pattern 1 of the seeded fields 患者氏名 and カナ氏名 (table 1, fields 1 and 2)
        Exec("DELETE FROM MTM_SEARCH_CSV_PTN_FIELD WHERE SCREEN_CD='MSR030F020' AND PTN_NO=1", "DELETE FROM MTM_SEARCH_CSV_PATTERN WHERE SCREEN_CD='MSR030F020' AND PTN_NO=1",
             "INSERT INTO MTM_SEARCH_CSV_PATTERN (SCREEN_CD,UNIT_CD,PTN_NO,OPT1_FLG,OPT2_FLG,OPT3_FLG,PTN_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('MSR030F020','0',1,0,0,0,N'氏名','0001',GETDATE())",
             "INSERT INTO MTM_SEARCH_CSV_PTN_FIELD (TABLE_CD,FIELD_CD,SCREEN_CD,UNIT_CD,PTN_NO,CSV_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('1','1','MSR030F020','0',1,1,'0001',GETDATE())",
             "INSERT INTO MTM_SEARCH_CSV_PTN_FIELD (TABLE_CD,FIELD_CD,SCREEN_CD,UNIT_CD,PTN_NO,CSV_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('1','2','MSR030F020','0',1,2,'0001',GETDATE())")
        Dim msgs = ListTests.WithList("btn007MSR020F010",
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                Dim dlg As Form = list.OwnedForms.Single()
                Ctl(Of RadioButton)(dlg, If(privacy, "rdo006MSR000F030", "rdo007MSR000F030")).Checked = True   '個人情報 有り/無し
                Ctl(Of ComboBox)(dlg, "cmb049MSR000F030").SelectedValue = 1
                Ctl(Of Button)(dlg, "btn051MSR000F030").Enabled = True        'as leaving the pattern combo does
                Ctl(Of Button)(dlg, "btn051MSR000F030").PerformClick()       'ＣＳＶ出力
            End Sub)
        ' the output's folder is in the program's completion message (出力場所：folder)
        Dim done = msgs.FirstOrDefault(Function(m) m.Contains("出力場所："))
        Assert.True(done IsNot Nothing, String.Join(" | ", msgs))
        Dim csv = IO.Path.Combine(done.Substring(done.IndexOf("出力場所：") + 5).Split({vbCr, vbLf, " "}, StringSplitOptions.RemoveEmptyEntries)(0), "BT4KJ0.CSV")
        Assert.True(IO.File.Exists(csv), csv)
        Dim lines = IO.File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
        Assert.Equal(3, lines.Length)
        Assert.Equal("患者番号,患者氏名,カナ氏名", lines(0))
        Assert.Equal("9000000001," & names, lines(1))
        IO.File.Delete(csv)
    End Sub
End Class
