Imports TELREMEX
Imports Xunit

''' <summary>CSV output with a saved pattern (MTM_SEARCH_CSV_*) from the patients list's output dialog; the seeded name fields
''' (CONVERTING MASK_NAME, MASK_KNAME) are written masked when 個人情報 is 無し.</summary>
Public Class CsvTests
    ''' <summary>
    ''' With privacy on, the names are written as stored. With it off, the same fields come out
    ''' masked, one mask character for each character.
    ''' </summary>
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
                ' Selects saved pattern 1 by value. Setting SelectedValue in code does not leave
                ' the combo, hence the explicit Enabled line that follows.
                Ctl(Of ComboBox)(dlg, "cmb049MSR000F030").SelectedValue = 1
                Ctl(Of Button)(dlg, "btn051MSR000F030").Enabled = True        'as leaving the pattern combo does
                Ctl(Of Button)(dlg, "btn051MSR000F030").PerformClick()       'ＣＳＶ出力
            End Sub)
        ' the output's folder is in the program's completion message (出力場所：folder)
        Dim done = msgs.FirstOrDefault(Function(m) m.Contains("出力場所："))
        Assert.True(done IsNot Nothing, String.Join(" | ", msgs))
        ' Takes the text after the marker (5 characters long, hence +5), splits it on CR, LF and
        ' space, and uses the first non-empty piece as the folder. The file name BT4KJ0.CSV is
        ' added to it.
        Dim csv = IO.Path.Combine(done.Substring(done.IndexOf("出力場所：") + 5).Split({vbCr, vbLf, " "}, StringSplitOptions.RemoveEmptyEntries)(0), "BT4KJ0.CSV")
        Assert.True(IO.File.Exists(csv), csv)
        ' Read as Shift-JIS. Three lines are expected: the header and one line per seeded patient,
        ' of which only the first patient's line is checked.
        Dim lines = IO.File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
        Assert.Equal(3, lines.Length)
        Assert.Equal("患者番号,患者氏名,カナ氏名", lines(0))
        Assert.Equal("9000000001," & names, lines(1))
        ' Only reached when every assertion above passes, so a failing run leaves the file in
        ' place.
        IO.File.Delete(csv)
    End Sub

    ''' <summary>A pattern of the diagnosis (LORRIRIA_DISEASE, several per chart) from the patients list: each patient's
    ''' diagnoses fill 病名1, 病名2 in their serial order.</summary>
    <Fact>
    Public Sub PatternOutputListsEachPatientsDiagnoses()
        StartUp()
        PutPatients()
        ' Patient 9000000001 gets a second diagnosis. Table 9 and its DISEASE field are defined in
        ' the CSV metadata, and pattern 1 repeats table 9 twice (REPEAT_COUNT9 '2'), which
        ' produces the columns 病名1 and 病名2.
        Exec("INSERT INTO LORRIRIA_DISEASE (PATIENT_NO,HSP_HISTORY_NO,CH_NO,DISEASE_SERIAL_NO,DISEASE,ICD10_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9000000001',1,1,2,N'病名二','A01','0001',GETDATE())",
             "DELETE FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD='9'", "DELETE FROM MTM_SEARCH_CSV_TBL WHERE TABLE_CD='9'",
             "INSERT INTO MTM_SEARCH_CSV_TBL (TABLE_NM,TABLE_CD,DSPORDER,TABLE_DSP_NM,LASTUPDUSER_CD) VALUES ('LORRIRIA_DISEASE','9',9,N'病名','0001')",
             "INSERT INTO MTM_SEARCH_CSV_FIELD (DSP_FIELD_NM,FIELD_NM,NONDSP_FLG,TABLE_CD,FIELD_CD,HSP_SPT,LASTUPDUSER_CD) VALUES (N'病名','DISEASE',0,'9','1',0,'0001')",
             "DELETE FROM MTM_SEARCH_CSV_PTN_FIELD WHERE SCREEN_CD='MSR030F020' AND PTN_NO=1", "DELETE FROM MTM_SEARCH_CSV_PATTERN WHERE SCREEN_CD='MSR030F020' AND PTN_NO=1",
             "INSERT INTO MTM_SEARCH_CSV_PATTERN (SCREEN_CD,UNIT_CD,PTN_NO,REPEAT_COUNT9,OPT1_FLG,OPT2_FLG,OPT3_FLG,PTN_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('MSR030F020','0',1,'2',0,0,0,N'病名','0001',GETDATE())",
             "INSERT INTO MTM_SEARCH_CSV_PTN_FIELD (TABLE_CD,FIELD_CD,SCREEN_CD,UNIT_CD,PTN_NO,CSV_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9','1','MSR030F020','0',1,1,'0001',GETDATE())")
        ' lines is read after Finally, so the cleanup runs before the assertion and does not
        ' depend on its result.
        Dim lines As String() = Nothing
        Try
            Dim msgs = ListTests.WithList("btn007MSR020F010",
                Sub(list)
                    Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                    Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                    Dim dlg As Form = list.OwnedForms.Single()
                    Ctl(Of ComboBox)(dlg, "cmb049MSR000F030").SelectedValue = 1
                    Ctl(Of Button)(dlg, "btn051MSR000F030").Enabled = True        'as leaving the pattern combo does
                    Ctl(Of Button)(dlg, "btn051MSR000F030").PerformClick()       'ＣＳＶ出力
                End Sub)
            Dim done = msgs.FirstOrDefault(Function(m) m.Contains("出力場所："))
            Assert.True(done IsNot Nothing, String.Join(" | ", msgs))
            Dim csv = IO.Path.Combine(done.Substring(done.IndexOf("出力場所：") + 5).Split({vbCr, vbLf, " "}, StringSplitOptions.RemoveEmptyEntries)(0), "BT4KJ0.CSV")
            lines = IO.File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
            IO.File.Delete(csv)
        Finally
            ' Only the table 9 metadata is removed here. The pattern and the extra diagnosis are
            ' not deleted.
            Exec("DELETE FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD='9'", "DELETE FROM MTM_SEARCH_CSV_TBL WHERE TABLE_CD='9'")
        End Try
        ' The first patient fills both columns in serial order. The second has one diagnosis, so
        ' its second column is empty and its line ends with a comma.
        Assert.Equal({"患者番号,病名1,病名2", "9000000001,病名,病名二", "9000000002,病名,"}, lines)
    End Sub

    ''' <summary>CSV項目設定 (MSR200F010): a new pattern keeps the repeat count of the table whose count is REPEAT_COUNT31.</summary>
    <Fact>
    Public Sub NewPatternKeepsTheRepeatCountOfTable31()
        StartUp()
        PutPatients()
        ' Defines table 31 with one field, sets the base pattern 0's REPEAT_COUNT31 to '1', and
        ' removes every saved pattern above 0 for this screen.
        Exec("DELETE FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD='31'", "DELETE FROM MTM_SEARCH_CSV_TBL WHERE TABLE_CD='31'",
             "INSERT INTO MTM_SEARCH_CSV_TBL (TABLE_NM,TABLE_CD,DSPORDER,TABLE_DSP_NM,LASTUPDUSER_CD) VALUES ('LORRIRIA_CBCOMMENT','31',31,N'分娩コメント','0001')",
             "INSERT INTO MTM_SEARCH_CSV_FIELD (DSP_FIELD_NM,FIELD_NM,NONDSP_FLG,TABLE_CD,FIELD_CD,HSP_SPT,LASTUPDUSER_CD) VALUES (N'コメント','COMMENT',0,'31','1',0,'0001')",
             "UPDATE MTM_SEARCH_CSV_PATTERN SET REPEAT_COUNT31='1' WHERE SCREEN_CD='MSR030F020' AND PTN_NO=0",
             "DELETE FROM MTM_SEARCH_CSV_PTN_FIELD WHERE SCREEN_CD='MSR030F020' AND PTN_NO>0", "DELETE FROM MTM_SEARCH_CSV_PATTERN WHERE SCREEN_CD='MSR030F020' AND PTN_NO>0")
        Dim ptn As Integer
        Try
            Dim msgs = ListTests.WithList("btn007MSR020F010",
                Sub(list)
                    Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                    Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                    Dim dlg As Form = list.OwnedForms.Single()
                    Ctl(Of Button)(dlg, "btn050MSR000F030").PerformClick()       'ＣＳＶ登録
                    Dim setting = dlg.OwnedForms.OfType(Of MSR.MSR200F010)().Single()
                    Ctl(Of BT_Number)(setting, "num009MSR200F010").Text = "3"      'the fourth table's box: 分娩コメント
                    ' UpdProc is called directly in insert mode with ptn. The row checked
                    ' afterwards is the pattern numbered by ptn's value once this returns.
                    setting.UpdProc(MSR.MSR200F010.ENUM_UPD_MODE.INS, ptn, "コメント3")     'as MSR200F020's 登録 calls it
                    setting.Close()
                End Sub)
        Finally
            ' Resets the base pattern's REPEAT_COUNT31 to NULL and drops the table 31 metadata.
            ' The new pattern row is left in place.
            Exec("DELETE FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD='31'", "DELETE FROM MTM_SEARCH_CSV_TBL WHERE TABLE_CD='31'",
                 "UPDATE MTM_SEARCH_CSV_PATTERN SET REPEAT_COUNT31=NULL WHERE SCREEN_CD='MSR030F020' AND PTN_NO=0")
        End Try
        Dim dt = Query("SELECT REPEAT_COUNT31 FROM MTM_SEARCH_CSV_PATTERN WHERE SCREEN_CD='MSR030F020' AND PTN_NO=" & ptn)
        ' Exactly one row must exist, and its count must be "3", the value typed in, not the base
        ' pattern's "1". ptn is shown in the failure text.
        Assert.True(dt.Rows.Count = 1 AndAlso dt.Rows(0)(0).ToString = "3", ptn & ": " & String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
    End Sub
End Class
