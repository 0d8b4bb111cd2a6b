Imports TELREMEX
Imports Xunit

''' <summary>
''' MSS010F010 opened from the menu over the rows of MssTest.PutRows: each counter family shows its counts, and a click on a
''' count writes its keys to MTT_SEARCH_RESULT and opens the MSR list; btn001/btn002 open the top-3 pop-up MSS010F030.
''' </summary>
Public Class MSS010F010Tests

    ''' <summary>Opens the dashboard, ticks every counter, sets base date yesterday, period a month ago .. today, day today, presses Refresh.</summary>
    Private Shared Function WithDashboard(work As Action(Of Form)) As List(Of String)
        ' The rows are written before the screen opens, so the Refresh below counts them.
        StartUp()
        PutRows()
        Return RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSS010F010")
                    Assert.IsType(Of MSS.MSS010F010)(frm)
                    ' Pump lets pending load messages run before the dates are set, so loading
                    ' does not overwrite them.
                    Pump()
                    ' dte005 is the base date D, dte023..dte025 the period and dte036 the day of
                    ' the date, all matching the dates PutRows computes from today.
                    Ctl(Of BT_Date)(frm, "dte005MSS010F010").DateValue = Date.Today.AddDays(-1)
                    Ctl(Of BT_Date)(frm, "dte023MSS010F010").DateValue = Date.Today.AddMonths(-1)
                    Ctl(Of BT_Date)(frm, "dte025MSS010F010").DateValue = Date.Today
                    Ctl(Of BT_Date)(frm, "dte036MSS010F010").DateValue = Date.Today
                    ' Each checkbox number is one below the number of its count button
                    ' (006→btn007, 045→btn046); the fifteen counters here are all the ones the
                    ' tests click.
                    For Each chk In {"006", "008", "010", "015", "017", "019", "026", "028", "030", "032", "037", "039", "041", "043", "045"}
                        Ctl(Of BT_CheckBox)(frm, "chk" & chk & "MSS010F010").Checked = True     'the counters to take
                    Next
                    ' btn005MSS000F010 is Refresh; the 最新化処理 message it raises is recorded by
                    ' RunSta's timer.
                    Ctl(Of Button)(frm, "btn005MSS000F010").PerformClick()
                    ' Finally closes the dashboard even when an assertion in work throws; RunSta
                    ' then rethrows that exception together with the recorded messages.
                    Try
                        work(frm)
                    Finally
                        frm.Close()
                    End Try
                End Using
            End Sub)
    End Function

    ''' <summary>Clicks each count button: its count, the list it opens (one row) and the keys it wrote (search no → patients).</summary>
    Private Shared Sub ClickCounts(frm As Form, listType As Type, counts As Dictionary(Of String, KeyValuePair(Of Integer, String)))
        For Each kv In counts
            Dim btn = Ctl(Of BT_Button)(frm, kv.Key)
            ' Each counter is expected to count exactly one patient from PutRows, so its button
            ' text is "1".
            Assert.True(btn.ButtonText = "1", kv.Key & " shows " & btn.ButtonText)
            ' The click goes to the BT_Button's first child control, cast to Button.
            CType(btn.Controls(0), Button).PerformClick()
            Pump()
            ' SingleOrDefault returns Nothing when no list opened, so the assertion can name the
            ' button; it throws if more than one form is owned.
            Dim list As Form = frm.OwnedForms.SingleOrDefault()
            Assert.True(list IsNot Nothing, kv.Key & " opened no list")
            Assert.IsType(listType, list)
            ' kv.Value.Key is the search number the counter writes under; the query has no ORDER
            ' BY, so the expected value holds a single patient.
            Dim rows = Query("SELECT PATIENT_NO FROM MTT_SEARCH_RESULT WHERE USER_CD='0001' AND SEARCH_NO=" & kv.Value.Key)
            Assert.Equal(kv.Value.Value, String.Join(",", rows.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
            ' dgvList is private to MSR000F020 and read by reflection; GetValue works only when
            ' the opened list is an MSR000F020 or derives from it.
            Dim dgv = CType(GetType(MSR.MSR000F020).GetField("dgvList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(list), DataGridView)
            Assert.True(dgv.Rows.Count = 1, kv.Key & ": " & list.Name & " shows " & dgv.Rows.Count & " rows")
            list.Close()
            Pump()
        Next
    End Sub

    ''' <summary>
    ''' Takes flat triples of button name, search number and expected patients, e.g.
    ''' ("btn007MSS010F010", 11, "9100000001"); a length that is not a multiple of three overruns
    ''' the array, and a repeated button makes Add throw.
    ''' </summary>
    Private Shared Function Counts(ParamArray items() As Object) As Dictionary(Of String, KeyValuePair(Of Integer, String))
        Dim d As New Dictionary(Of String, KeyValuePair(Of Integer, String))
        For n = 0 To items.Length - 1 Step 3
            d.Add(CStr(items(n)), New KeyValuePair(Of Integer, String)(CInt(items(n + 1)), CStr(items(n + 2))))
        Next
        Return d
    End Function

    ''' <summary>
    ''' The patient counters write search numbers 11 to 15; 9100000001 is the patient admitted on D
    ''' and still in hospital, and 9100000002 the one who died on D.
    ''' </summary>
    <Fact>
    Public Sub PatientCountsOpenMSR040F010()
        Dim msgs = WithDashboard(
            Sub(frm) ClickCounts(frm, GetType(MSR.MSR040F010),
                Counts("btn007MSS010F010", 11, "9100000001", "btn009MSS010F010", 12, "9100000002", "btn011MSS010F010", 13, "9100000002",
                       "btn016MSS010F010", 14, "9100000001", "btn018MSS010F010", 15, "9100000001")))
        ' The refresh message only shows that Refresh ran; the counts themselves are checked in
        ' ClickCounts.
        Assert.Contains(msgs, Function(m) m.Contains("最新化処理"))
    End Sub

    ''' <summary>
    ''' The stay counters write search numbers 19 to 21 for the discharged patient and the one whose
    ''' status finished today.
    ''' </summary>
    <Fact>
    Public Sub StayCountsOpenMSR050F010()
        WithDashboard(
            Sub(frm) ClickCounts(frm, GetType(MSR.MSR050F010),
                Counts("btn031MSS010F010", 19, "9100000002", "btn033MSS010F010", 20, "9100000002", "btn038MSS010F010", 21, "9100000003")))
    End Sub

    ''' <summary>
    ''' The loan counters write 16, 24 and 25: 9100000002 has a chart lent today, and 9100000003 a
    ''' chart returned today.
    ''' </summary>
    <Fact>
    Public Sub LoanCountsOpenMSR170F010()
        WithDashboard(
            Sub(frm) ClickCounts(frm, GetType(MSR.MSR170F010),
                Counts("btn020MSS010F010", 16, "9100000002", "btn044MSS010F010", 24, "9100000002", "btn046MSS010F010", 25, "9100000003")))
    End Sub

    ''' <summary>
    ''' The chart and summary counters write 17, 18, 22 and 23: 9100000002 handed in neither, and
    ''' 9100000003 handed in both today.
    ''' </summary>
    <Fact>
    Public Sub ChartAndSummaryCountsOpenMSR160F010()
        WithDashboard(
            Sub(frm) ClickCounts(frm, GetType(MSR.MSR160F010),
                Counts("btn027MSS010F010", 17, "9100000002", "btn040MSS010F010", 22, "9100000003",
                       "btn029MSS010F010", 18, "9100000002", "btn042MSS010F010", 23, "9100000003")))
    End Sub

    ' 上位３疾病 and 上位３手術 take the main division by the seed's FIXED_CD 1.
    <Fact>
    Public Sub TopThreeOfLastMonth()
        ' Gets one string for each pop-up, in the order the two buttons are pressed.
        Dim seen As New List(Of String)
        WithDashboard(
            Sub(frm)
                For Each b In {"btn001MSS010F010", "btn002MSS010F010"}
                    Ctl(Of Button)(frm, b).PerformClick()
                    Pump()
                    Dim pop As Form = frm.OwnedForms.Single()
                    Assert.IsType(Of MSS.MSS010F030)(pop)
                    ' Eight labels per pop-up, three for the first rank, three for the second and
                    ' two for the third, joined with commas.
                    seen.Add(String.Join(",", {"001", "002", "003", "005", "006", "007", "009", "011"}.Select(Function(n) Ctl(Of Label)(pop, "lbl" & n & "MSS010F030").Text)))
                    pop.Close()
                    Pump()
                Next
            End Sub)
        ' From PutRows: A00 appears twice and has a group name; B01 appears once with no
        ' MTM_DISEASE_GRP row, so its name is empty; the third rank is empty with 0; 0101 comes
        ' from the single operation row.
        Assert.Equal({"A00,コレラ,2,B01,,1,,0", "0101,頭蓋手術,1,,,0,,0"}, seen.ToArray())
    End Sub
End Class
