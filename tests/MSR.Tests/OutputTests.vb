Imports TELREMEX
Imports Xunit

''' <summary>Excel output of a list through MRP (the patients list's output dialog, template and sheet from the print setting).</summary>
Public Class OutputTests
    <Fact>
    Public Sub ExcelOutputOfThePatientsList()
        StartUp()
        PutPatients()
        Dim tpl As String = Nothing
        ' the program writes Excel outputs to <parent of its folder>\Excel, which must exist
        Dim outDir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(Application.StartupPath), "Excel")).FullName
        For Each f In IO.Directory.GetFiles(outDir, "*.xls") : IO.File.Delete(f) : Next
        Dim msgs = ListTests.WithList("btn007MSR020F010",
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                Dim dlg As Form = list.OwnedForms.Single()
                tpl = Ctl(Of Control)(dlg, "txt033MSR000F030").Text
                Ctl(Of Button)(dlg, "btn037MSR000F030").PerformClick()       'ＥＸＣＥＬ実行
            End Sub)
        Assert.True(tpl.EndsWith("MRP030E010.xls"), tpl)
        Dim xls = IO.Directory.GetFiles(outDir, "*.xls")
        Assert.True(xls.Length = 1, outDir & ": " & String.Join(" | ", msgs))
        IO.File.Delete(xls(0))
    End Sub

    ''' <summary>書式作成 (MSR190F010) writes the new format into the list's 個別書式 folder, and an export then uses it.</summary>
    <Fact>
    Public Sub NewFormatIsWrittenAndUsed()
        StartUp()
        PutPatients()
        Dim outDir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(Application.StartupPath), "Excel")).FullName
        For Each f In IO.Directory.GetFiles(outDir, "*.xls") : IO.File.Delete(f) : Next
        Dim own = IO.Path.Combine(clsSysMst.getTemplatePath(), "個別書式")
        If IO.Directory.Exists(own) Then IO.Directory.Delete(own, True)
        ' the dialog keeps the last format chosen (QUAVOTEC_LASTVALUE): the test starts and ends on the default one
        Dim last = "DELETE FROM QUAVOTEC_LASTVALUE WHERE USER_CD='0001' AND FNC_CD='MSR030F020' AND OBJECT_NM='txt033MSR000F030'"
        Exec(last)
        Dim tpl As String = Nothing
        Dim msgs = ListTests.WithList("btn007MSR020F010",
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                Dim dlg As Form = list.OwnedForms.Single()
                Ctl(Of Button)(dlg, "btn035MSR000F030").PerformClick()       '書式作成
                Dim fmt As Form = dlg.OwnedForms.OfType(Of MSR.MSR190F010)().Single()
                Ctl(Of Control)(fmt, "txt006MSR190F010").Text = "myfmt"
                Ctl(Of Button)(fmt, "btn010MSR190F010").PerformClick()       '作成
                fmt.Close()
                For Each f In IO.Directory.GetFiles(outDir, "*.xls") : IO.File.Delete(f) : Next
                tpl = Ctl(Of Control)(dlg, "txt033MSR000F030").Text
                Ctl(Of Button)(dlg, "btn037MSR000F030").PerformClick()       'ＥＸＣＥＬ実行
            End Sub)
        Try
            Assert.Equal(IO.Path.Combine(own, "基本", "myfmt.xls"), tpl)
            Assert.True(IO.File.Exists(tpl), String.Join(" | ", msgs))
            Assert.True(IO.Directory.GetFiles(outDir, "*.xls").Length = 1, String.Join(" | ", msgs))
        Finally
            IO.Directory.Delete(own, True)
            Exec(last)
            For Each f In IO.Directory.GetFiles(outDir, "*.xls") : IO.File.Delete(f) : Next
        End Try
    End Sub

    ''' <summary>入退院 出力 → ＥＸＣＥＬ (MRP040E010): 個人情報 有り writes the real name, 無し the mask.</summary>
    <Theory>
    <InlineData("rdo006MSR000F030", "検索　一郎")>
    <InlineData("rdo007MSR000F030", "＊＊　＊＊＊")>
    Public Sub ExcelOutputMasksNamesWithoutPrivacy(privacy As String, name As String)
        StartUp()
        PutPatients()
        Dim outDir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(Application.StartupPath), "Excel")).FullName
        For Each f In IO.Directory.GetFiles(outDir, "*.xls") : IO.File.Delete(f) : Next
        Dim msgs = ListTests.WithList("btn011MSR020F010",
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                Dim dlg As Form = list.OwnedForms.Single()
                Ctl(Of RadioButton)(dlg, privacy).Checked = True            '個人情報 有り/無し
                Ctl(Of Button)(dlg, "btn037MSR000F030").PerformClick()       'ＥＸＣＥＬ実行
            End Sub)
        Dim xls = IO.Directory.GetFiles(outDir, "*.xls")
        Assert.True(xls.Length = 1, String.Join(" | ", msgs))
        Dim data = CType(New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(xls(0)).Worksheets("データ"), Microsoft.Office.Interop.Excel.Worksheet)
        IO.File.Delete(xls(0))
        Assert.Contains(name, Enumerable.Range(1, 30).Select(Function(c) CStr(data.Cells(2, c).Value)))
    End Sub

    ''' <summary>補足項目２ 出力 (MSR110F020) with thirteen date items, more than its three report pages hold: the dialog opens
    ''' with its print buttons, without an error.</summary>
    <Fact>
    Public Sub Asst2OutputOpensWithThirteenDateItems()
        StartUp()
        PutPatients()
        Exec("DELETE FROM MTM_ASST2_ITM WHERE ITEM_CD LIKE '9%'")
        For i = 1 To 13
            Exec(String.Format("INSERT INTO MTM_ASST2_ITM (ITEM_CD,ITEM_NM,ITEM_RNM,ITEM_TYPE,SPT_FIELD_NM,DSPORDER,OUT_DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9{0:00}',N'日付{0}',N'日付{0}','4','DATE{0}',{1},{1},'0001',GETDATE())", i, 100 + i))
        Next
        Dim opened As Boolean, msgs As List(Of String)
        Try
            msgs = ListTests.WithList("btn039MSR020F010",
                Sub(list)
                    Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                    Ctl(Of Button)(list, "btn006MSR000F020").PerformClick()      '出力
                    Dim dlg = list.OwnedForms.OfType(Of MSR.MSR110F020)().SingleOrDefault(Function(f) Not f.IsDisposed)
                    opened = dlg IsNot Nothing AndAlso Ctl(Of Button)(dlg, "btn026MSR000F030").Enabled
                End Sub)
        Finally
            Exec("DELETE FROM MTM_ASST2_ITM WHERE ITEM_CD LIKE '9%'")
        End Try
        Assert.DoesNotContain(msgs, Function(m) m.Contains("(S"))
        Assert.True(opened, String.Join(" | ", msgs))
    End Sub
End Class
