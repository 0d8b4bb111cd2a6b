Imports TELREMEX
Imports Xunit

''' <summary>Statistics (MST) from the search slot and from the diagnosis/surgery lists; the DPC screen of the admissions list.</summary>
Public Class StatisticsTests
    ''' <summary>
    ''' The statistics screens bind their dgvList to a DataTable; CType throws if the DataSource is
    ''' some other type.
    ''' </summary>
    Private Shared Function Grid(f As Form) As DataTable
        Return CType(Ctl(Of DataGridView)(f, "dgvList").DataSource, DataTable)
    End Function

    ''' <summary>the screen as the user sees it: window title and the status bar's screen name</summary>
    Private Shared Function Shown(f As Form) As String
        ' Joins the window title with the text of tsl006frmBase on the first StatusStrip found;
        ' the expected values show that item holding the screen code, e.g. "検索結果統計|MST020F010".
        Return f.Text & "|" & AllControls(f).OfType(Of StatusStrip)().First().Items("tsl006frmBase").Text
    End Function

    <Fact>
    Public Sub SearchStatisticsCountByDepartment()
        StartUp()
        PutPatients()
        Dim rows As DataTable = Nothing, title As String = Nothing, bottom, top As Integer
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    ListTests.RunSearch(frm)
                    Dim btn = Ctl(Of Button)(frm, "btn025MSR010F010")        '統計 (slot 1)
                    ' PerformClick raises Click only when the button can be selected, which needs
                    ' it enabled, so the button is switched on first.
                    btn.Enabled = True
                    btn.PerformClick()
                    Dim st As Form = frm.OwnedForms.Single()
                    Assert.IsType(Of MST.MST020F010)(st)
                    rows = Grid(st)
                    title = Shown(st)
                    ' The grid's Bottom is compared with the status strip's Top; the assertion
                    ' below requires the grid to end at or above the strip.
                    bottom = Ctl(Of DataGridView)(st, "dgvList").Bottom       'its grid ends above frmBase's status strip
                    top = CType(st, frmBase).sst001frmBase.Top
                    st.Close()
                    frm.Close()
                End Using
            End Sub)
        ' Two department rows are expected, and the third column of the first row holds that
        ' department's count of 1.
        Assert.True(rows IsNot Nothing AndAlso rows.Rows.Count = 2, String.Join(" | ", msgs))
        Assert.Equal(1, CInt(rows.Rows(0)(2)))
        Assert.Equal("検索結果統計|MST020F010", title)
        Assert.True(bottom <= top, bottom & " > " & top)
    End Sub

    ''' <summary>
    ''' Runs once per list button; the expected name repeats the screen code because both the form's
    ''' type name and its status-strip name are checked, e.g. "MST030F010|病名統計|MST030F010".
    ''' </summary>
    <Theory>
    <InlineData("btn019MSR020F010", "MST030F010", "病名統計")>
    <InlineData("btn024MSR020F010", "MST040F010", "手術統計")>
    Public Sub ListStatisticsCountTheSelectedRows(menuButton As String, screen As String, title As String)
        StartUp()
        PutPatients()
        Dim rows As DataTable = Nothing, name As String = Nothing
        Dim msgs = ListTests.WithList(menuButton,
            Sub(list)
                ' Every row is selected so the statistics count all of them; one row with a count
                ' of 2 is expected.
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Dim btn = Ctl(Of Button)(list, "btn008MSR000F020")           '統計へ
                ' The 統計へ button is made visible for the same reason as Enabled above:
                ' PerformClick does nothing on a button that cannot be selected.
                btn.Visible = True
                btn.PerformClick()
                Dim st As Form = list.OwnedForms.Single()
                name = st.GetType().Name & "|" & Shown(st)
                rows = Grid(st)
            End Sub)
        Assert.Equal(screen & "|" & title & "|" & screen, name)
        Assert.True(rows IsNot Nothing AndAlso rows.Rows.Count = 1 AndAlso CInt(rows.Rows(0)(2)) = 2, String.Join(" | ", msgs))
    End Sub

    <Fact>
    Public Sub DpcScreenShowsTheSelectedAdmissions()
        StartUp()
        PutPatients()
        ' The patients' earlier DPC rows are removed, and exactly one admission is inserted for
        ' 9000000001, the one row the screen must then show.
        Exec("DELETE FROM LORRIRIA_DPC WHERE PATIENT_NO LIKE '90000000%'",
             "INSERT INTO LORRIRIA_DPC (PATIENT_NO,HSP_HISTORY_NO,HSP_DT,DEPT_CD,MODEL_YEAR,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9000000001',1,'2020-04-01','01','2020','0001',GETDATE())")
        Dim rows As DataTable = Nothing
        ' The DPC button stays behind BRIVIVEL's DPC licence check (no licence here): the screen is opened directly
        ' with the admissions list's grid, as the button does.
        Dim msgs = ListTests.WithList("btn011MSR020F010",
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()
                ' The admissions list keeps its 統計へ button hidden.
                Assert.False(Ctl(Of Button)(list, "btn008MSR000F020").Visible)
                Dim dgv = Ctl(Of DataGridView)(list, "dgv001MSR040F010")
                Dim owner = CType(list, frmBase)
                ' nextForm is called on the list with the list's grid, so MSR040F050 becomes the
                ' list's single owned form, read on the next line.
                owner.nextForm(New MSR.MSR040F050(dgv))
                rows = Grid(list.OwnedForms.Single())
            End Sub)
        Assert.True(rows IsNot Nothing AndAlso rows.Rows.Count = 1, String.Join(" | ", msgs))
    End Sub
End Class
