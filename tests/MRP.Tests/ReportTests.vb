Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Xunit
Imports TELREMEX
Imports Access = Microsoft.Office.Interop.Access

''' <summary>Each Access report as its MSR output dialog runs it (print mode, on the caller's thread): the work table and
''' the header row (XTW_HEADER_WORK) are written for real, then the report is printed through the Access stand-in.</summary>
<Collection("MRP")>
Public Class ReportTests
    ''' <summary>
    ''' Theory rows of (screen code, report class name), filled once by the shared constructor
    ''' below. Each row is one run of FillsWorkAndPrints.
    ''' </summary>
    Public Shared ReadOnly Outputs As TheoryData(Of String, String) = New TheoryData(Of String, String)
    Shared Sub New()
        For Each c In {"030R010", "030R020", "030R030", "040R010", "040R020", "040R030", "040R070", "040R080", "040R090", "040R100", "040R110",
                       "050R010", "050R020", "050R030", "050R070", "050R080", "050R090", "050R100", "050R110", "060R010", "060R020", "070R010",
                       "070R020", "080R010", "090R010", "100R010", "110R010", "120R010", "130R010", "130R020", "140R010", "150R010", "150R020",
                       "160R010", "160R020", "160R030", "160R040", "170R010", "170R020", "170R030", "170R040", "170R050", "180R010", "180R020"}
            ' The screen code comes from the first three characters of the report code. For
            ' example, "040R110" gives ("MSR040F020", "MRP040R110"), so all reports of one group
            ' run under the same output dialog.
            Outputs.Add("MSR" & c.Substring(0, 3) & "F020", "MRP" & c)
        Next
    End Sub

    <Theory, MemberData(NameOf(Outputs))>
    Public Sub FillsWorkAndPrints(screenCd As String, cls As String)
        MrpTest.StartUp()
        MrpTest.PutReportFile()
        ' These are declared outside the delegate so that the delegate can set them and the
        ' assertions after RunSta can read them. delSql stays Nothing when the report class has no
        ' parameterless getDelSql.
        Dim ok As Boolean, delSql As Object = Nothing
        Dim msgs = MrpTest.RunSta(
            Sub()
                Dim dgv As DataGridView = Nothing
                Using frm = MrpTest.NewForm(screenCd, dgv)
                    ' With throwOnError True, a report code that has no class in the assembly of
                    ' clsMakeWork fails the row with an exception instead of giving a null type.
                    Dim t = GetType(MRP.clsMakeWork).Assembly.GetType("MRP." & cls, True)
                    ' Takes the first public constructor with a DataGridView parameter. First
                    ' throws if there is none.
                    Dim ctor = t.GetConstructors().First(Function(c) c.GetParameters().Any(Function(p) p.ParameterType Is GetType(DataGridView)))
                    'the arguments MSR passes: print, privacy off, make the work, item "1", unit 0, page 1
                    Dim args = ctor.GetParameters().Select(Function(p) As Object
                                                               ' Case order matters. pPrivacy is matched by name
                                                               ' before the general Boolean case, so it alone gets
                                                               ' False and every other Boolean gets True.
                                                               Select Case True
                                                                   Case p.ParameterType Is GetType(frmBase) : Return frm
                                                                   Case p.ParameterType Is GetType(DataGridView) : Return dgv
                                                                   Case p.Name = "pPrivacy" : Return False
                                                                   Case p.ParameterType Is GetType(Boolean) : Return True
                                                                   ' Any String parameter other than pLendUnit and
                                                                   ' pLendItem receives the report class name itself.
                                                                   Case p.ParameterType Is GetType(String) : Return If(p.Name = "pLendUnit", "0", If(p.Name = "pLendItem", "1", cls))
                                                                   ' MakeByRefType also catches ByRef Integer
                                                                   ' parameters. They receive a boxed 1 in args, and
                                                                   ' anything written back there is not read.
                                                                   Case p.ParameterType Is GetType(Integer) OrElse p.ParameterType Is GetType(Integer).MakeByRefType() : Return 1
                                                                   ' Any other parameter type needs a public
                                                                   ' parameterless constructor, or Activator throws.
                                                                   Case Else : Return Activator.CreateInstance(p.ParameterType)
                                                               End Select
                                                           End Function).ToArray()
                    ' The recorded calls are cleared just before the report is built, so the
                    ' checks at the end only see calls made by this report.
                    Access.Application.Calls.Clear()
                    ' The report must implement IDisposable, or CType throws. Using disposes it
                    ' after exeReport, still inside the form's Using.
                    Using r = CType(ctor.Invoke(args), IDisposable)
                        Dim m = t.GetMethod("getDelSql", BindingFlags.NonPublic Or BindingFlags.Instance)
                        ' Only a non-public instance getDelSql with no parameters is used. It is
                        ' read before exeReport runs, and its result may be a String or a String
                        ' array (see below).
                        If m IsNot Nothing AndAlso m.GetParameters().Length = 0 Then delSql = m.Invoke(r, Nothing)
                        ok = CBool(t.GetMethod("exeReport").Invoke(r, Nothing))
                    End Using
                End Using
            End Sub)
        Assert.True(ok, String.Join(" / ", msgs))
        ' Exactly one header row for this host and report id must exist, so a second row for the
        ' same pair also fails.
        Assert.Equal(1, MrpTest.Query("SELECT PRT_ID FROM XTW_HEADER_WORK WHERE HOST_NM='" & clsConst.CST_HOST_NM & "' AND PRT_ID='" & cls & "'").Rows.Count)
        If delSql IsNot Nothing Then
            ' Uses the array's first element, then captures the first word after FROM, ignoring
            ' case. For example, "DELETE FROM MTW_SEARCH_LEND WHERE …" gives MTW_SEARCH_LEND.
            Dim work = Regex.Match(If(TypeOf delSql Is String, CStr(delSql), CType(delSql, String())(0)), "FROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            ' The work table must hold at least one row written for this host.
            Assert.NotEqual(0, MrpTest.Query("SELECT * FROM " & work & " WHERE HOST_NM='" & clsConst.CST_HOST_NM & "'").Rows.Count)
        End If
        ' The trailing space makes the report name match in full, not as the prefix of a longer
        ' report name.
        Assert.Contains(Access.Application.Calls, Function(c) c.StartsWith("OpenReport " & cls & " "))
        Assert.Contains("PrintOut 1", Access.Application.Calls)
    End Sub

    ''' <summary>MRP040R110 (admissions, all): a supplementary extraction item whose type the report does not know (table 14
    ''' type 3, table 15 type 2) leaves its cell blank, and the work and the print go on.</summary>
    <Fact>
    Public Sub AdmissionsSkipItemsOfOtherExtractTypes()
        MrpTest.StartUp()
        ' Item types 3 and 2 on tables 14 and 15 are the ones the report does not handle. The
        ' cleanup below deletes by the same L_GRP_CD 1 and M_GRP_CD 1 and 2.
        MrpTest.Exec("INSERT INTO MTM_EXTRACT_ITM (L_GRP_CD,M_GRP_CD,CONTENT,TABLE_CD,FIELD_NM,EXTRACT_OBJECT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (1,1,N'補足１','14','ASST_ITM001',3,'0001',GETDATE())",
                     "INSERT INTO MTM_EXTRACT_ITM (L_GRP_CD,M_GRP_CD,CONTENT,TABLE_CD,FIELD_NM,EXTRACT_OBJECT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (1,2,N'補足２','15','ASST_ITM001',2,'0001',GETDATE())")
        Try
            ' Calling the theory body directly reuses all of its assertions for this one report.
            ' The Finally removes the inserted items even when an assertion fails.
            FillsWorkAndPrints("MSR040F020", "MRP040R110")
        Finally
            MrpTest.Exec("DELETE FROM MTM_EXTRACT_ITM WHERE L_GRP_CD=1 AND M_GRP_CD IN (1,2)")
        End Try
    End Sub

    ''' <summary>MRP160R040 (managed items with loans): an item that has never been lent gets no loan row.</summary>
    <Fact>
    Public Sub ManagedItemWithoutLoanGetsNoLoanRow()
        MrpTest.StartUp()
        ' FillsWorkAndPrints passes pLendItem "1", so moving the patient's loans to item 5 leaves
        ' the listed item with no loan.
        MrpTest.Exec("UPDATE LORRIRIA_LEND SET LENDITEM_CD='5' WHERE PATIENT_NO='" & MrpTest.PNO & "'")     'the listed item 1 has no loan
        Try
            FillsWorkAndPrints("MSR160F020", "MRP160R040")
        Finally
            ' Restores the loans in Finally, so that later tests still find item 1's loan rows.
            MrpTest.Exec("UPDATE LORRIRIA_LEND SET LENDITEM_CD='1' WHERE PATIENT_NO='" & MrpTest.PNO & "'")
        End Try
        ' This runs after the restore. That is harmless, because the work rows were written during
        ' the run, and MTW_SEARCH_LEND must have no row for this host.
        Assert.Equal(0, MrpTest.Query("SELECT * FROM MTW_SEARCH_LEND WHERE HOST_NM='" & clsConst.CST_HOST_NM & "'").Rows.Count)
    End Sub
End Class
