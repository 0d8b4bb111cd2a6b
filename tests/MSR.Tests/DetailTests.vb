Imports TELREMEX
Imports Xunit

''' <summary>MSR010F010's 詳細１ panel (MSR010C020): its dropdowns list their masters (性別, 血液型, 国籍, 出生地 the seeded ones), a search on a chosen 診療科 / 病棟 /
''' 医療機関 finds the matching admissions, and an institution picked through each of the four buttons stays in its dropdown.</summary>
Public Class DetailTests
    ''' <summary>
    ''' Master rows for the two seeded patients: two departments, two wards, two institutions, and
    ''' count Y9 under 院内項目 006. Clean deletes the same codes again. The MTM_HSP_ITM insert is
    ''' guarded by NOT EXISTS, so an existing item 006 keeps its own row, and only a row inserted
    ''' here carries LASTUPDUSER_CD 'ZMSR'.
    ''' </summary>
    Private Shared ReadOnly Masters As String() = {
        "INSERT INTO MTM_DEPT (DEPT_CD,DEPT_NM,NONDSP_FLG,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('Y1',N'詳細科１',0,1,'0001',GETDATE())",
        "INSERT INTO MTM_DEPT (DEPT_CD,DEPT_NM,NONDSP_FLG,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('Y2',N'詳細科２',0,2,'0001',GETDATE())",
        "INSERT INTO MTM_WARD (WARD_CD,WARD_NM,NONDSP_FLG,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('Y91',N'詳細病棟１',0,1,'0001',GETDATE())",
        "INSERT INTO MTM_WARD (WARD_CD,WARD_NM,NONDSP_FLG,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('Y92',N'詳細病棟２',0,2,'0001',GETDATE())",
        "INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD,MED_AGENCY_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('T9201',N'詳細病院１',1,'0001',GETDATE())",
        "INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD,MED_AGENCY_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('T9202',N'詳細病院２',2,'0001',GETDATE())",
        "INSERT INTO MTM_HSP_ITM (ITEM_CD,ITEM_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) SELECT '006',N'詳細自由６',6,'ZMSR',GETDATE() WHERE NOT EXISTS (SELECT 1 FROM MTM_HSP_ITM WHERE ITEM_CD='006')",
        "INSERT INTO MTM_HSP_ITM_CNT (ITEM_CD,CNT_CD,CNT_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('006','Y9',N'詳細回数',1,'ZMSR',GETDATE())"}

    ''' <summary>
    ''' Deletes by the exact codes that Masters and the group test insert, plus any MTM_HSP_ITM row
    ''' marked 'ZMSR'. Both tests call it before seeding and again in Finally, so rows left by an
    ''' earlier run cannot collide with the inserts.
    ''' </summary>
    Private Shared Sub Clean()
        Exec("DELETE FROM MTM_DEPT WHERE DEPT_CD IN ('Y1','Y2')", "DELETE FROM MTM_WARD WHERE WARD_CD IN ('Y91','Y92')",
             "DELETE FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD IN ('T9201','T9202')", "DELETE FROM MTM_HSP_ITM WHERE LASTUPDUSER_CD='ZMSR'",
             "DELETE FROM MTM_HSP_ITM_CNT WHERE ITEM_CD='006' AND CNT_CD='Y9'", "DELETE FROM MTM_MED_AGENCY_GRP WHERE MED_AGENCY_GRP_CD IN ('YG1','YG2')")
    End Sub

    ''' <summary>the criterion's tab brought to the front and its check box ticked, as a person does</summary>
    Friend Shared Sub Tick(frm As Form, chk As String)
        ' Walks up through every ancestor, so each enclosing tab page, outer and nested, is
        ' selected before the box is ticked.
        Dim c = Ctl(Of CheckBox)(frm, chk), p As Control = c.Parent
        While p IsNot Nothing
            ' A TabPage's parent is taken to be its TabControl; the cast throws if it is not.
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        End While
        c.Checked = True
    End Sub

    ''' <summary>
    ''' Runs the search, then reads back the patient numbers stored for user 0001, search slot 1.
    ''' They are sorted so the joined string can be compared, e.g. "9000000001,9000000002"; no rows
    ''' give "".
    ''' </summary>
    Private Shared Function Found(frm As Form) As String
        Ctl(Of Button)(frm, "btn070MSR010F010").PerformClick()
        Return String.Join(",", Query("SELECT PATIENT_NO FROM MTT_SEARCH_RESULT WHERE USER_CD='0001' AND SEARCH_NO=1 ORDER BY PATIENT_NO").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Function

    <Fact>
    Public Sub DropdownsListTheirMastersAndSearch()
        StartUp()
        PutPatients()
        ' Runs before Exec(Masters) so duplicate keys from an interrupted earlier run cannot fail
        ' the inserts.
        Clean()
        Exec(Masters)
        ' For p = "1", patient 9000000001 gets department Y1, ward Y91 and institution T9201 on
        ' both admission and chart; p = "2" gives Y2, Y92 and T9202. Each criterion below
        ' therefore tells the two patients apart.
        For Each p In {"1", "2"}
            Exec(String.Format("UPDATE LORRIRIA_HSP SET DEPT_CD='Y{0}', WARD_CD='Y9{0}', INTRODUCED_CD='T920{0}' WHERE PATIENT_NO='900000000{0}'", p),
                 String.Format("UPDATE LORRIRIA_CH SET INTRODUCED_CD='T920{0}' WHERE PATIENT_NO='900000000{0}'", p))
            ' Only patient 2 carries count Y9 in free item 6, so the 院内項目 search is expected to
            ' find 9000000002 alone.
            If p = "2" Then Exec("UPDATE LORRIRIA_HSP SET HSP_FREEITEM6='Y9' WHERE PATIENT_NO='9000000002'")
        Next
        ' got fills in order: eight "combo:rowcount" entries, the 院内項目 label entry, three
        ' single-criterion searches and the final institution search, 13 in all. picked holds the
        ' value each institution button leaves in its combo.
        Dim got As New List(Of String), picked As New List(Of String)
        Try
            ' RunSta returns the texts of the message boxes it answered; they go into the
            ' assertion messages.
            Dim msgs = RunSta(
                Sub()
                    Using frm As frmBase = OpenFromMenu("MSR010F010")
                        Ctl(Of Button)(frm, "btn002MSR010F010").PerformClick()          '詳細１
                        ' Only the presence of rows is checked later, not exact counts, so other
                        ' rows in these masters do not matter.
                        For Each c In {"cmb091MSR010C020", "cmb095MSR010C020", "cmb426MSR010C020", "cmb109MSR010C020", "cmb013MSR010C020", "cmb020MSR010C020", "cmb032MSR010C020", "cmb035MSR010C020"}
                            got.Add(c & ":" & CType(Ctl(Of ComboBox)(frm, c).DataSource, DataTable).Rows.Count)
                        Next
                        ' After this search the box is unticked again, so each search runs on one
                        ' criterion. Department Y1 is expected to give 9000000001.
                        Tick(frm, "chk090MSR010C020")                                    '診療科(主科)
                        Ctl(Of ComboBox)(frm, "cmb091MSR010C020").SelectedValue = "Y1"
                        got.Add(Found(frm))
                        Ctl(Of CheckBox)(frm, "chk090MSR010C020").Checked = False
                        Tick(frm, "chk094MSR010C020")                                    '病棟(主病棟)
                        ' Ward Y92 is expected to give 9000000002.
                        Ctl(Of ComboBox)(frm, "cmb095MSR010C020").SelectedValue = "Y92"
                        got.Add(Found(frm))
                        Ctl(Of CheckBox)(frm, "chk094MSR010C020").Checked = False
                        ' 院内項目 006: its name on the 6th free item, its counts in the list, searched in HSP_FREEITEM6
                        got.Add(Ctl(Of CheckBox)(frm, "chk224MSR010C020").Text & ":" & String.Join(",", CType(Ctl(Of ComboBox)(frm, "cmb225MSR010C020").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("ITEM_CD").ToString).Distinct()))
                        Tick(frm, "chk224MSR010C020")
                        Ctl(Of ComboBox)(frm, "cmb225MSR010C020").SelectedValue = "Y9"
                        got.Add(Found(frm))
                        Ctl(Of CheckBox)(frm, "chk224MSR010C020").Checked = False
                        ' each institution button: BRIVIVEL100F010, the code searched and its row taken (確定)
                        For Each b In {"424:425:426", "437:438:439", "562:563:564", "575:576:577"}
                            Dim n = b.Split(":"c)
                            Tick(frm, "chk" & n(0) & "MSR010C020")
                            Ctl(Of Button)(frm, "btn" & n(1) & "MSR010C020").PerformClick()
                            ' Single() fails the test if the button opened no dialog, or more than
                            ' one.
                            Dim dlg As Form = frm.OwnedForms.OfType(Of BRIVIVEL.BRIVIVEL100F010)().Single()
                            Ctl(Of CheckBox)(dlg, "chk001BRIVIVEL100F010").Checked = True
                            ' Every pass searches by code T9201, so all four combos should end on
                            ' T9201.
                            Ctl(Of Control)(dlg, "txt002BRIVIVEL100F010").Text = "T9201"
                            Ctl(Of Button)(dlg, "btn010BRIVIVEL100F010").PerformClick()
                            Dim g = Ctl(Of DataGridView)(dlg, "dgv011BRIVIVEL100F010")
                            ' The current cell is set to the first visible cell of row 0, because
                            ' a hidden cell cannot become current.
                            g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                            Ctl(Of Button)(dlg, "btn004BRIVIVEL000F010").PerformClick()
                            picked.Add(CStr(Ctl(Of ComboBox)(frm, "cmb" & n(2) & "MSR010C020").SelectedValue))
                            ' Criterion 424 stays ticked and feeds the final Found, which is
                            ' expected to give 9000000001 alone. The other three are unticked so
                            ' they stay out of that search.
                            If n(0) <> "424" Then Ctl(Of CheckBox)(frm, "chk" & n(0) & "MSR010C020").Checked = False
                        Next
                        got.Add(Found(frm))                                              '紹介元 医療機関名 (科歴)
                        frm.Close()
                    End Using
                End Sub)
            ' 8 counts + 1 label + 3 searches + 1 final search = 13. The message joins got with
            ' the answered boxes to show how far the run got.
            Assert.True(got.Count = 13, String.Join(" | ", got.Concat(msgs)))
            ' An entry ending in ":0" would mean a dropdown bound to an empty table.
            Assert.DoesNotContain(got.Take(8), Function(s) s.EndsWith(":0"))
            ' The name is read from the database because the guarded insert may have kept an
            ' existing item 006 with another name.
            Dim item = Query("SELECT ITEM_NM FROM MTM_HSP_ITM WHERE ITEM_CD='006'").Rows(0)(0).ToString
            ' Expected order: Y1 → patient 1, Y92 → patient 2, the check box text plus ":006" (the
            ' count list holds only item 006 codes), Y9 → patient 2, T9201 through 424 → patient
            ' 1.
            Assert.Equal({"9000000001", "9000000002", item & ":006", "9000000002", "9000000001"}, got.Skip(8))
            Assert.Equal({"T9201", "T9201", "T9201", "T9201"}, picked)
        Finally
            Clean()
        End Try
    End Sub

    ''' <summary>医療機関グループ: 紹介元 (科歴) group YG1 finds only the chart referred by its institution T9201, 紹介先 (入退院) group YG2 only the admission sent to T9202.</summary>
    <Fact>
    Public Sub InstitutionGroupSearchFindsOnlyItsInstitutions()
        StartUp()
        PutPatients()
        Clean()
        Exec(Masters)
        ' Patient p gets institution T920p as chart referrer (INTRODUCED_CD) and as admission
        ' REFERENCE_CD, and T920p joins group YGp. So group YG1 on the chart side should find
        ' patient 1, and YG2 on the admission side patient 2.
        For Each p In {"1", "2"}
            Exec(String.Format("INSERT INTO MTM_MED_AGENCY_GRP (MED_AGENCY_GRP_CD,MED_AGENCY_GRP_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('YG{0}',N'詳細グループ{0}',{0},'0001',GETDATE())", p),
                 String.Format("UPDATE MTM_MED_AGENCY SET MED_AGENCY_GRP_CD='YG{0}' WHERE MED_AGENCY_CD='T920{0}'", p),
                 String.Format("UPDATE LORRIRIA_CH SET INTRODUCED_CD='T920{0}' WHERE PATIENT_NO='900000000{0}'", p),
                 String.Format("UPDATE LORRIRIA_HSP SET REFERENCE_CD='T920{0}' WHERE PATIENT_NO='900000000{0}'", p))
        Next
        Dim got As New List(Of String)
        Try
            Dim msgs = RunSta(
                Sub()
                    Using frm As frmBase = OpenFromMenu("MSR010F010")
                        Ctl(Of Button)(frm, "btn002MSR010F010").PerformClick()          '詳細１
                        Tick(frm, "chk421MSR010C020")                                    '紹介元医療機関グループ (科歴)
                        Ctl(Of ComboBox)(frm, "cmb422MSR010C020").SelectedValue = "YG1"
                        got.Add(Found(frm))
                        ' Unticked so the second search runs on group YG2 alone.
                        Ctl(Of CheckBox)(frm, "chk421MSR010C020").Checked = False
                        Tick(frm, "chk572MSR010C020")                                    '紹介先医療機関グループ (入退院)
                        Ctl(Of ComboBox)(frm, "cmb573MSR010C020").SelectedValue = "YG2"
                        got.Add(Found(frm))
                        frm.Close()
                    End Using
                End Sub)
            ' SequenceEqual also checks order: the YG1 result first, then YG2.
            Assert.True(got.SequenceEqual({"9000000001", "9000000002"}), String.Join(" | ", got.Concat(msgs)))
        Finally
            ' Clean also removes groups YG1 and YG2 along with the institutions that were pointed
            ' at them.
            Clean()
        End Try
    End Sub
End Class
