' 018_BRIVIVEL disease search 110F010 (detail 110F020, lists 110R010/R020) and operation search 140F010 (detail 140F020,
' lists 140R010/R020): search, print the list (work table + Access report, on the shipped print settings), open the detail and
' print it, pick and confirm; the detail's print-icon button prints.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class DiseaseOpeTests
    ''' <summary>
    ''' True when any Access call recorded after the first c0 entries starts with "OpenReport " and
    ''' the report name. Callers take Calls.Count just before a click, so only calls made by that
    ''' click count.
    ''' </summary>
    Private Shared Function Called(c0 As Integer, rpt As String) As Boolean
        Return Microsoft.Office.Interop.Access.Application.Calls.Skip(c0).Any(Function(x) x.StartsWith("OpenReport " & rpt))
    End Function

    ''' <summary>Opened for extraction (New()): search by code, print the list, open the detail by its number cell and print it.
    ''' Opened for a pick (make): search, confirm.</summary>
    Private Shared Sub Drive(list As Func(Of frmBase), make As Func(Of frmBase), code As String, box As String, search As String, grid As String, printList As String,
                             rptList As String, work As String, numCol As String, Of2 As Type, print2 As String, rpt2 As String)
        'the shipped print settings (db/seed/60_PRINTSETTING.sql) and report file (stubs/Office/mdb) where the program looks for it
        ShippedReports()
        Run(Sub(msgs)
                ' o, d and g are declared outside find so the rest of the lambda sees what it set;
                ' each call to find replaces all three with a new owner, dialog and grid.
                Dim o As Owner = Nothing, d As Form = Nothing, g As DataGridView = Nothing
                Dim find = Sub(f As Func(Of frmBase))
                               o = New Owner
                               d = o.Open(f())
                               Ctl(Of Control)(d, box).Text = code
                               Click(d, search)
                               g = Ctl(Of DataGridView)(d, grid)
                               ' Exactly one row is required, so the seeded code must match only
                               ' its own master row.
                               Assert.True(g.Rows.Count = 1, d.Name & " rows " & g.Rows.Count & ": " & String.Join(" / ", msgs))
                           End Sub
                find(list)
                ' A visible cell of the only row is made current before the list print.
                g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                Dim c0 = Microsoft.Office.Interop.Access.Application.Calls.Count
                Click(d, printList)
                Assert.True(Called(c0, rptList), String.Join(" / ", msgs) & " calls: " & String.Join(" / ", Microsoft.Office.Interop.Access.Application.Calls.Skip(c0)))
                ' The list print must leave one work-table row for this host.
                Assert.Equal(1, Rows("SELECT 1 FROM " & work & " WHERE HOST_NM=@H", "@H", clsConst.CST_HOST_NM).Rows.Count)
                '詳細: a click on the number cell opens it
                Dim nc = g.Rows(0).Cells(numCol)
                ' The number cell is made current, then the protected OnCellClick is invoked by
                ' reflection for column nc and row 0, as a click on that cell would be.
                g.CurrentCell = nc
                GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(nc.ColumnIndex, 0)})
                Pump()
                ' Single requires that exactly one open form has the detail type Of2.
                Dim det = Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType() Is Of2)
                c0 = Microsoft.Office.Interop.Access.Application.Calls.Count
                Click(det, print2)
                Assert.True(Called(c0, rpt2), "detail: " & String.Join(" / ", msgs))
                ' The detail and then the search dialog are closed before find(make), so the pick
                ' pass starts with no search dialog left open.
                Click(det, "btn005BRIVIVEL000F010")
                Click(d, "btn005BRIVIVEL000F010")
                '確定
                find(make)
                g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                Click(d, "btn004BRIVIVEL000F010")
                Assert.Equal(frmBase.Enum_FormReturn.OK, o.Got.Last().Key)
            End Sub)
    End Sub

    <Fact>
    Public Sub Disease110()
        StartUp()
        Dim u As New List(Of String) From {
            Ensure("MTM_DISEASE", "MNG_DIV='T' AND MNG_NO=9011", "MNG_DIV,MNG_NO,DISEASE_NM,DISEASE_KNM,ICD10_CD,NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG",
                   "'T',9011,'試験病名','ｼｹﾝﾋﾞｮｳﾒｲ','T901',0,0,0,0,0,0")}
        Try
            ' Arguments follow Drive's parameter order: extraction and pick constructors, code,
            ' search box and button, grid, list print button, list report, work table, number
            ' column, detail type, detail print button and detail report.
            Drive(Function() New BRIVIVEL110F010(), Function() New BRIVIVEL110F010("a", clsConst.Enum_OverWrite.OverWrite, "", ""), "T901", "txt029BRIVIVEL110F010", "btn033BRIVIVEL110F010",
                  "dgv059BRIVIVEL110F010", "btn004BRIVIVEL110F010", "BRIVIVEL110R010", "MTW_DISEASE_SEARCH", "c05059BRIVIVEL110F010", GetType(BRIVIVEL110F020), "btn002BRIVIVEL110F020", "BRIVIVEL110R020")
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub

    <Fact>
    Public Sub Operation140()
        StartUp()
        Dim u As New List(Of String) From {
            Ensure("MTM_OPE_NM", "MNG_DIV='T' AND MNG_NO=9014", "MNG_DIV,MNG_NO,OPE_KANJI,OPE_KNM,ICD9CM1_CD,NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG",
                   "'T',9014,'試験術','ｼｹﾝｼﾞｭﾂ','T9014',0,0,0,0,0,0")}
        Try
            ' Unlike 110F010, the pick constructor here takes two OverWrite values.
            Drive(Function() New BRIVIVEL140F010(), Function() New BRIVIVEL140F010("a", clsConst.Enum_OverWrite.OverWrite, clsConst.Enum_OverWrite.OverWrite, ""), "T9014", "txt031BRIVIVEL140F010", "btn035BRIVIVEL140F010",
                  "dgv051BRIVIVEL140F010", "btn006BRIVIVEL140F010", "BRIVIVEL140R010", "MTW_OPE_NM_SEARCH", "c04051BRIVIVEL140F010", GetType(BRIVIVEL140F020), "btn002BRIVIVEL140F020", "BRIVIVEL140R020")
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub

    ''' <summary>病名マスタ参照 (110F020): the button that shows the print icon prints the detail (PrintOut), as on 140F020.</summary>
    <Fact>
    Public Sub DiseaseDetailPrintIconPrints()
        StartUp()
        Dim u As New List(Of String) From {
            Ensure("MTM_DISEASE", "MNG_DIV='T' AND MNG_NO=9011", "MNG_DIV,MNG_NO,DISEASE_NM,DISEASE_KNM,ICD10_CD,NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG",
                   "'T',9011,'試験病名','ｼｹﾝﾋﾞｮｳﾒｲ','T901',0,0,0,0,0,0")}
        ShippedReports()
        Try
            Run(Sub(msgs)
                    ' "T" and 9011 are the MNG_DIV and MNG_NO of the row that Ensure added.
                    Dim det = New Owner().Open(New BRIVIVEL110F020("T", 9011, clsConst.Enum_NonPrt_Flg.Prt))
                    Dim icon = New clsBmp().getBmp(clsBmp.Enum_BmpType.Print)
                    ' The button is matched by reference (Is) against the bitmap from getBmp, and
                    ' Single requires exactly one of the two buttons to carry it.
                    Dim b = {"btn001BRIVIVEL110F020", "btn002BRIVIVEL110F020"}.Select(Function(n) Ctl(Of Button)(det, n)).Single(Function(x) x.Image Is icon)
                    Dim c0 = Microsoft.Office.Interop.Access.Application.Calls.Count
                    b.PerformClick()
                    Pump()
                    ' The detail print is checked by a "PrintOut" call, not an OpenReport call.
                    Assert.True(Microsoft.Office.Interop.Access.Application.Calls.Skip(c0).Any(Function(x) x.StartsWith("PrintOut")),
                                b.Name & ": " & String.Join(" / ", msgs) & " calls: " & String.Join(" / ", Microsoft.Office.Interop.Access.Application.Calls.Skip(c0)))
                End Sub)
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub
End Class

''' <summary>
''' Checks that the disease list's CSV export, written to the path set in BrivivelTest.SaveAs,
''' decodes as code page 932.
''' </summary>
Public Class DiseaseCsvTests
    <Fact>
    Public Sub Disease110CsvIsShiftJis()
        StartUp()
        Dim u As New List(Of String) From {
            Ensure("MTM_DISEASE", "MNG_DIV='T' AND MNG_NO=9011", "MNG_DIV,MNG_NO,DISEASE_NM,DISEASE_KNM,ICD10_CD,NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG",
                   "'T',9011,'試験病名','ｼｹﾝﾋﾞｮｳﾒｲ','T901',0,0,0,0,0,0")}
        ' The file is deleted before the run, so File.Exists afterwards shows that this run wrote
        ' it.
        Dim csv = IO.Path.Combine(IO.Path.GetTempPath(), "brivivel-tests", "disease.csv")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(csv))
        IO.File.Delete(csv)
        ' SaveAs is set before the dialog opens and reset to Nothing in Finally.
        BrivivelTest.SaveAs = csv
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim d = o.Open(New BRIVIVEL110F010())
                    Ctl(Of Control)(d, "txt029BRIVIVEL110F010").Text = "T901"
                    Click(d, "btn033BRIVIVEL110F010")
                    Click(d, "btn005BRIVIVEL110F010")
                    Assert.True(IO.File.Exists(csv), String.Join(" / ", msgs))
                    ' Reading the file as code page 932 (Shift_JIS) must give back the kanji
                    ' disease name.
                    Assert.Contains("試験病名", IO.File.ReadAllText(csv, Text.Encoding.GetEncoding(932)))
                End Sub)
        Finally
            BrivivelTest.SaveAs = Nothing
            BrivivelTest.Undo(u)
        End Try
    End Sub
End Class
