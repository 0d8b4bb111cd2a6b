Imports TELREMEX
Imports Xunit

''' <summary>MSR020F010 list menu on a search number, opened from the search screen's slot 1 list button; each result list fills its grid.</summary>
Public Class ListTests
    ''' <summary>list button of MSR020F010 → (list form, rows expected from the test data; -1: opens with an empty grid)</summary>
    Private Shared ReadOnly Lists As New Dictionary(Of String, KeyValuePair(Of String, Integer)) From {
        {"btn007MSR020F010", New KeyValuePair(Of String, Integer)("MSR030F010", 2)},
        {"btn011MSR020F010", New KeyValuePair(Of String, Integer)("MSR040F010", 2)},
        {"btn015MSR020F010", New KeyValuePair(Of String, Integer)("MSR050F010", 2)},
        {"btn019MSR020F010", New KeyValuePair(Of String, Integer)("MSR060F010", 2)},
        {"btn024MSR020F010", New KeyValuePair(Of String, Integer)("MSR070F010", 2)},
        {"btn028MSR020F010", New KeyValuePair(Of String, Integer)("MSR080F010", 2)},
        {"btn032MSR020F010", New KeyValuePair(Of String, Integer)("MSR090F010", 2)},
        {"btn036MSR020F010", New KeyValuePair(Of String, Integer)("MSR100F010", 2)},
        {"btn039MSR020F010", New KeyValuePair(Of String, Integer)("MSR110F010", 2)},
        {"btn046MSR020F010", New KeyValuePair(Of String, Integer)("MSR120F010", 2)},
        {"btn049MSR020F010", New KeyValuePair(Of String, Integer)("MSR130F010", 2)},
        {"btn053MSR020F010", New KeyValuePair(Of String, Integer)("MSR140F010", 2)},
        {"btn042MSR020F010", New KeyValuePair(Of String, Integer)("MSR150F010", 2)},
        {"btn058MSR020F010", New KeyValuePair(Of String, Integer)("MSR160F010", 2)},
        {"btn064MSR020F010", New KeyValuePair(Of String, Integer)("MSR170F010", 2)},
        {"btn067MSR020F010", New KeyValuePair(Of String, Integer)("MSR180F010", 2)}}

    ''' <summary>
    ''' Ticks the patient number range and sets it to 9000000001–9000000002 so both seeded patients
    ''' match, then searches. Callers open the list menu on this search.
    ''' </summary>
    Public Shared Sub RunSearch(frm As Form)
        Ctl(Of CheckBox)(frm, "chk002MSR010C010").Checked = True
        Ctl(Of Control)(frm, "msk003MSR010C010").Text = "9000000001"
        Ctl(Of Control)(frm, "msk005MSR010C010").Text = "9000000002"
        Ctl(Of Button)(frm, "btn070MSR010F010").PerformClick()
    End Sub

    ''' <summary>From the menu: search slot 1, its list menu, one list (button of MSR020F010); work gets the list form.</summary>
    Public Shared Function WithList(menuButton As String, work As Action(Of Form)) As List(Of String)
        ' The search form, list menu and chosen list are opened in turn and the list is handed to
        ' work. An exception from work still closes every window in Finally, then reaches the
        ' caller wrapped by RunSta.
        Return RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    RunSearch(frm)
                    Ctl(Of Button)(frm, "btn024MSR010F010").PerformClick()
                    ' The list menu is expected to be the search form's only owned form.
                    Dim menu As Form = frm.OwnedForms.Single()
                    Dim btn = Ctl(Of Button)(menu, menuButton)
                    ' Forced on because PerformClick does nothing on a disabled button.
                    btn.Enabled = True
                    btn.PerformClick()
                    ' The list is expected to be the menu's only owned form; a list that closed in
                    ' its Load makes Single() throw.
                    Dim list As Form = menu.OwnedForms.Single()
                    Try
                        work(list)
                    Finally
                        For Each f In list.OwnedForms : f.Close() : Next
                        list.Close() : menu.Close() : frm.Close()
                    End Try
                End Using
            End Sub)
    End Function

    <Fact>
    Public Sub EachListOpensOnTheSearchAndFillsItsGrid()
        StartUp()
        PutPatients()
        ' Maps each opened form's type name to its grid row count. -99 marks a button that opened
        ' no list, and a "menu closed before" key marks an early stop; the asserts below fail on
        ' either.
        Dim seen As New Dictionary(Of String, Integer)
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    RunSearch(frm)
                    Ctl(Of Button)(frm, "btn024MSR010F010").PerformClick()
                    Dim menu As Form = frm.OwnedForms.Single()
                    Assert.IsType(Of MSR.MSR020F010)(menu)
                    For Each kv In Lists
                        ' Stops before clicking on a disposed menu, which would throw.
                        If menu.IsDisposed Then seen("menu closed before " & kv.Value.Key) = 0 : Exit For
                        Dim btn = Ctl(Of Button)(menu, kv.Key)
                        btn.Enabled = True
                        btn.PerformClick()
                        Dim list As Form = menu.OwnedForms.SingleOrDefault()
                        ' SingleOrDefault gives Nothing when the list closed during its Load.
                        If list Is Nothing Then seen(kv.Value.Key) = -99 : Continue For
                        ' dgvList is read by reflection from the opened list's own type.
                        Dim dgv = CType(list.GetType().GetField("dgvList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.FlattenHierarchy).GetValue(list), DataGridView)
                        ' Keyed by the form actually opened, so a button that opens a different
                        ' form than Lists names leaves the expected key absent.
                        seen(list.GetType().Name) = dgv.Rows.Count
                        list.Close()
                        ' Lets the closing finish before the next button is clicked.
                        Application.DoEvents()
                    Next
                    menu.Close()
                    frm.Close()
                End Using
            End Sub)
        ' Every list should have opened with 2 rows, one per seeded patient.
        For Each kv In Lists
            Assert.True(seen.ContainsKey(kv.Value.Key), String.Join(",", seen.Select(Function(x) x.Key & "=" & x.Value)) & " :: " & String.Join(" | ", msgs))
            Assert.True(seen.ContainsKey(kv.Value.Key), kv.Value.Key & " did not open: " & String.Join(" | ", msgs))
            Assert.True(seen(kv.Value.Key) = kv.Value.Value, kv.Value.Key & " rows " & seen(kv.Value.Key) & ": " & String.Join(" | ", msgs))
        Next
    End Sub

    ''' <summary>The list menu's 返却 button opens ZALVANO010F010 on its return tab with the loans of the searched patients;
    ''' 返納督促 (one lending item) opens ZALVANO020F010 on its tab with their records not handed in.</summary>
    <Fact>
    Public Sub LendingButtonsOpenTheReturnAndReminderScreensOnTheSearch()
        StartUp()
        PutPatients()
        'the loans lent, the records not handed in
        Exec("UPDATE LORRIRIA_LEND SET ISSUE_DT='2020-05-01' WHERE PATIENT_NO LIKE '90000000%'")
        ' Both stay -1 if a screen does not open or shows another tab, which fails the asserts.
        Dim rows As Integer = -1, reminderRows As Integer = -1
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    RunSearch(frm)
                    Ctl(Of Button)(frm, "btn024MSR010F010").PerformClick()
                    Dim menu As Form = frm.OwnedForms.Single()
                    Ctl(Of CheckBox)(menu, "chk078MSR020F010").Checked = True
                    Dim btn = Ctl(Of Button)(menu, "btn085MSR020F010")
                    btn.Enabled = True
                    btn.PerformClick()
                    Application.DoEvents()
                    ' Looked up by Name so that other forms the menu owns are ignored.
                    Dim z As Form = menu.OwnedForms.SingleOrDefault(Function(f) f.Name = "ZALVANO010F010")
                    If z IsNot Nothing Then
                        If Ctl(Of TabControl)(z, "tab001ZALVANO010F010").SelectedTab.Name = "tpg214ZALVANO010F010" Then rows = Ctl(Of DataGridView)(z, "dgv241ZALVANO010F010").Rows.Count
                        z.Close()
                    End If
                    ' Unticks four boxes and leaves chk078 ticked, so 返納督促 runs for one lending
                    ' item.
                    For Each c In {"chk079MSR020F010", "chk080MSR020F010", "chk081MSR020F010", "chk082MSR020F010"} : Ctl(Of CheckBox)(menu, c).Checked = False : Next
                    btn = Ctl(Of Button)(menu, "btn087MSR020F010")
                    btn.Enabled = True
                    btn.PerformClick()
                    Application.DoEvents()
                    ' Not IsDisposed skips a screen that has already closed itself.
                    z = menu.OwnedForms.SingleOrDefault(Function(f) f.Name = "ZALVANO020F010" AndAlso Not f.IsDisposed)
                    If z IsNot Nothing Then
                        If Ctl(Of TabControl)(z, "tab001ZALVANO020F010").SelectedTab.Name = "tpg002ZALVANO020F010" Then reminderRows = Ctl(Of DataGridView)(z, "dgv053ZALVANO020F010").Rows.Count
                        z.Close()
                    End If
                    menu.Close()
                    frm.Close()
                End Using
            End Sub)
        ' One loan per seeded patient gives 2 rows on each tab.
        Assert.True(rows = 2, "return tab rows " & rows & ": " & String.Join(" | ", msgs))
        Assert.True(reminderRows = 2, "reminder tab rows " & reminderRows & ": " & String.Join(" | ", msgs))
    End Sub
End Class
