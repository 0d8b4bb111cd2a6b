Imports System.IO
Imports Xunit
Imports TELREMEX
Imports Microsoft.Office.Interop.Excel

''' <summary>Each Excel output as its MSR output dialog runs it (MSR000F030.exeExcel: template from the print-setting row,
''' the output name and folder), read back through the Excel stand-in.</summary>
<Collection("MRP")>
Public Class ExcelTests
    Public Shared ReadOnly Outputs As TheoryData(Of String, String) = New TheoryData(Of String, String) From {
        {"MSR030F020", "MRP030E010"}, {"MSR040F020", "MRP040E010"}, {"MSR040F020", "MRP040E020"}, {"MSR050F020", "MRP050E020"},
        {"MSR050F020", "MRP050E030"}, {"MSR060F020", "MRP060E010"}, {"MSR070F020", "MRP070E010"}, {"MSR080F020", "MRP080E010"},
        {"MSR090F020", "MRP090E010"}, {"MSR100F020", "MRP100E010"}, {"MSR110F020", "MRP110E010"}, {"MSR120F020", "MRP120E010"},
        {"MSR130F020", "MRP130E010"}, {"MSR140F020", "MRP140E010"}, {"MSR150F020", "MRP150E010"}, {"MSR160F020", "MRP160E010"},
        {"MSR160F020", "MRP160E020"}, {"MSR160F020", "MRP160E030"}, {"MSR170F020", "MRP170E010"}, {"MSR170F020", "MRP170E020"},
        {"MSR170F020", "MRP170E030"}, {"MSR180F020", "MRP180E010"}}

    <Theory, MemberData(NameOf(Outputs))>
    Public Sub WritesWorkbook(screenCd As String, cls As String)
        MrpTest.StartUp()
        Dim outDir = Path.Combine(Path.GetTempPath(), "mrp-tests")
        Directory.CreateDirectory(outDir)
        File.Delete(Path.Combine(outDir, cls & ".xls"))
        Dim ok As Boolean
        Dim msgs = MrpTest.RunSta(
            Sub()
                Dim dgv As DataGridView = Nothing
                Using frm = MrpTest.NewForm(screenCd, dgv)
                    Dim t = GetType(MRP.MRP000E010).Assembly.GetType("MRP." & cls, True)
                    Dim args As New List(Of Object) From {frm, dgv, Path.Combine(clsSysMst.getTemplatePath(), cls & ".xls"), cls, outDir, False}
                    If t.GetConstructors()(0).GetParameters().Length = 7 Then args.Add("1")
                    Using e = CType(Activator.CreateInstance(t, args.ToArray()), IDisposable)
                        ok = CBool(t.GetMethod("exeExcel").Invoke(e, Nothing))
                    End Using
                End Using
            End Sub)
        Assert.True(ok, String.Join(" / ", msgs))
        Dim book = New Application().Workbooks.Open(Path.Combine(outDir, cls & ".xls"))
        Dim data = CType(book.Worksheets("データ"), Worksheet)
        Assert.Equal(cls, CStr(CType(book.Worksheets("パラメータ"), Worksheet).Cells(1, 2).Value))
        Assert.False(String.IsNullOrEmpty(CStr(data.Cells(1, 1).Value)))     'header row
        Dim row2 = Enumerable.Range(1, 30).Select(Function(c) CStr(data.Cells(2, c).Value)).ToList()
        Assert.Contains(MrpTest.PNO, row2)                                    'the ticked patient's row
    End Sub

    ''' <summary>MRP160E030 (managed items, a row per chart): the カルテ count, receipt date and status are filled (its
    ''' lend-unit CASE needs the unit values bound, per department 0 included).</summary>
    <Fact>
    Public Sub ManagedItemsHoldChartColumns()
        MrpTest.StartUp()
        MrpTest.Exec("DELETE FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD='1' AND MNGSTATUS_CD='1'",
                     "INSERT INTO MTM_LENDITEM_MNGSTATUS (LENDITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('1','1',N'保管中','0001',GETDATE())",
                     "UPDATE MTM_LENDITEM SET UNIT_CD='0' WHERE LENDITEM_CD='1'")     'the test's カルテ is kept per department
        Try
            WritesWorkbook("MSR160F020", "MRP160E030")
        Finally
            MrpTest.Exec("DELETE FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD='1' AND MNGSTATUS_CD='1'", "UPDATE MTM_LENDITEM SET UNIT_CD='1' WHERE LENDITEM_CD='1'")
        End Try
        Dim data = CType(New Application().Workbooks.Open(Path.Combine(Path.GetTempPath(), "mrp-tests", "MRP160E030.xls")).Worksheets("データ"), Worksheet)
        Dim cell = Function(title As String) CStr(data.Cells(2, Enumerable.Range(1, 200).First(Function(c) CStr(data.Cells(1, c).Value) = title)).Value)
        Assert.Equal("1", cell("カルテ数"))
        Assert.Equal("2020/04/01", cell("カルテ受領日"))
        Assert.Equal("保管中", cell("カルテ管理状況"))
    End Sub

    ''' <summary>MRP030E010 (patients): the summary's receipt and approval dates follow the summary's lending unit, not the
    ''' カルテ's (here the summary is kept per patient, the カルテ per admission).</summary>
    <Fact>
    Public Sub PatientSummaryDatesFollowSummaryUnit()
        MrpTest.StartUp()
        MrpTest.Exec("UPDATE MTM_LENDITEM SET UNIT_CD='2' WHERE LENDITEM_CD='2'")     'サマリ per patient, カルテ stays '1'
        Try
            WritesWorkbook("MSR030F020", "MRP030E010")
        Finally
            MrpTest.Exec("UPDATE MTM_LENDITEM SET UNIT_CD='1' WHERE LENDITEM_CD='2'")
        End Try
        Dim data = CType(New Application().Workbooks.Open(Path.Combine(Path.GetTempPath(), "mrp-tests", "MRP030E010.xls")).Worksheets("データ"), Worksheet)
        Dim cell = Function(title As String) CStr(data.Cells(2, Enumerable.Range(1, 300).First(Function(c) CStr(data.Cells(1, c).Value) = title)).Value)
        Assert.Equal("2020/04/01", cell("サマリ受領日"))
        Assert.Equal("2020/04/01", cell("サマリ承認日"))
    End Sub

    ''' <summary>MRP070E010 (operations): while another terminal's search work holds the same operation, each doctor slot
    ''' holds its own doctor: slot 2 the second doctor (staff 0001), not the first one again.</summary>
    <Fact>
    Public Sub OperationDoctorSlotsWithOtherTerminal()
        MrpTest.StartUp()
        Dim key = "'" & MrpTest.PNO & "',1,1,1"
        MrpTest.Exec("INSERT INTO MTW_SEARCH_WORK (HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('MRP-TESTS-OTHER'," & key & ",'0001',GETDATE())",
                     "INSERT INTO LORRIRIA_OPE_DOCTOR (PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO,OPE_DOCTOR_SERIAL_NO,OPE_DOCTOR_DIV,DOCTOR_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES (" & key & ",2,'1','0001','0001',GETDATE())")
        Try
            WritesWorkbook("MSR070F020", "MRP070E010")
        Finally
            MrpTest.Exec("DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM='MRP-TESTS-OTHER'",
                         "DELETE FROM LORRIRIA_OPE_DOCTOR WHERE PATIENT_NO='" & MrpTest.PNO & "' AND OPE_DOCTOR_SERIAL_NO=2")
        End Try
        Dim data = CType(New Application().Workbooks.Open(Path.Combine(Path.GetTempPath(), "mrp-tests", "MRP070E010.xls")).Worksheets("データ"), Worksheet)
        Dim slots = Enumerable.Range(1, 300).Where(Function(c) CStr(data.Cells(1, c).Value) = "手術医師区分").ToList()
        Assert.Equal(5, slots.Count)
        Assert.True(String.IsNullOrEmpty(CStr(data.Cells(2, slots(0) + 2).Value)))      'doctor 1 (code 1, no staff row)
        Assert.Equal("管理者", CStr(data.Cells(2, slots(1) + 2).Value))          'doctor 2
        Assert.True(String.IsNullOrEmpty(CStr(data.Cells(2, slots(2) + 2).Value)))      'no doctor 3
    End Sub

    ''' <summary>MRP120E010 (deliveries) and MRP040E020 (admissions, all) while another terminal's work holds the same
    ''' stay: the second newborn's slot holds the second child, not the first one again, and the admission is listed once.</summary>
    <Fact>
    Public Sub OtherTerminalWorkLeavesRowsAlone()
        MrpTest.StartUp()
        Dim key = "'" & MrpTest.PNO & "',1,1"
        MrpTest.Exec("INSERT INTO MTW_SEARCH_WORK (HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('MRP-TESTS-OTHER'," & key & ",1,'0001',GETDATE())",
                     "INSERT INTO MTW_SEARCH_DPC (HOST_NM,PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('MRP-TESTS-OTHER','" & MrpTest.PNO & "',1,'0001',GETDATE())",
                     "INSERT INTO LORRIRIA_CB_CHILD (PATIENT_NO,HSP_HISTORY_NO,CH_NO,CB_SERIAL_NO,NEWBORN_NO,LASTUPDUSER_CD) VALUES (" & key & ",2,'2','0001')")
        Try
            WritesWorkbook("MSR120F020", "MRP120E010")
            WritesWorkbook("MSR040F020", "MRP040E020")
        Finally
            MrpTest.Exec("DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM='MRP-TESTS-OTHER'", "DELETE FROM MTW_SEARCH_DPC WHERE HOST_NM='MRP-TESTS-OTHER'",
                         "DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO='" & MrpTest.PNO & "' AND CB_SERIAL_NO=2")
        End Try
        Dim data = CType(New Application().Workbooks.Open(Path.Combine(Path.GetTempPath(), "mrp-tests", "MRP120E010.xls")).Worksheets("データ"), Worksheet)
        Dim slots = Enumerable.Range(1, 300).Where(Function(c) CStr(data.Cells(1, c).Value) = "新生児番号").ToList()
        Assert.Equal({"1", "2"}, slots.Select(Function(c) CStr(data.Cells(2, c).Value)))
        data = CType(New Application().Workbooks.Open(Path.Combine(Path.GetTempPath(), "mrp-tests", "MRP040E020.xls")).Worksheets("データ"), Worksheet)
        Assert.True(String.IsNullOrEmpty(CStr(data.Cells(3, 1).Value)))          'no second row
    End Sub

    ''' <summary>MRP050E020 (department stays): every title stands over its column, also where MTM_INFECTION lacks an
    ''' infection name (code 3 taken out for the run): 登録完了日 holds the stay's completion date; 病歴番号 has its title.</summary>
    <Fact>
    Public Sub StayTitlesStandOverTheirColumns()
        MrpTest.StartUp()
        Dim kept = MrpTest.Query("SELECT INFECTION_NM FROM MTM_INFECTION WHERE INFECTION_CD='3'")
        MrpTest.Exec("DELETE FROM MTM_INFECTION WHERE INFECTION_CD='3'",
                     "UPDATE LORRIRIA_CH SET REG_FINISHED_DT='2021-05-06' WHERE PATIENT_NO='" & MrpTest.PNO & "'")
        Try
            WritesWorkbook("MSR050F020", "MRP050E020")
        Finally
            For Each r As DataRow In kept.Rows
                MrpTest.Exec("INSERT INTO MTM_INFECTION (INFECTION_CD,INFECTION_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('3',N'" & r(0).ToString & "','0001',GETDATE())")
            Next
        End Try
        Dim data = CType(New Application().Workbooks.Open(Path.Combine(Path.GetTempPath(), "mrp-tests", "MRP050E020.xls")).Worksheets("データ"), Worksheet)
        Dim col = Enumerable.Range(1, 300).First(Function(c) CStr(data.Cells(1, c).Value) = "登録完了日")
        Assert.Equal("2021/05/06", CStr(data.Cells(2, col).Value))
        col = Enumerable.Range(1, 300).First(Function(c) CStr(data.Cells(1, c).Value) = "剖検番号")
        Assert.Equal("病歴番号", CStr(data.Cells(1, col + 1).Value))          'the seeded header (XTM_ENV 00178)
    End Sub

    ''' <summary>MRP050E010 (department-stay information, the print button): a 20-sheet workbook per stay, printed.</summary>
    <Fact>
    Public Sub PrintsStayWorkbook()
        MrpTest.StartUp()
        Dim ok As Boolean
        Application.Printed.Clear()
        Dim msgs = MrpTest.RunSta(
            Sub()
                Dim dgv As DataGridView = Nothing
                Using frm = MrpTest.NewForm("MSR050F020", dgv), e As New MRP.MRP050E010(frm, True, dgv, "科歴情報", False, True)
                    ok = e.exeExcel()
                End Using
            End Sub)
        Assert.True(ok, String.Join(" / ", msgs))
        Dim sheet = Assert.Single(Application.Printed)
        Assert.Equal("基本情報", sheet.Name)
        Assert.Contains(MrpTest.PNO, Enumerable.Range(1, 30).Select(Function(c) CStr(sheet.Cells(2, c).Value)))
        Assert.Equal(20, sheet.Parent.Worksheets.Count)
    End Sub
End Class
