' 017_XMS and 010_MMS: the master-maintenance menu opened from the menu rows, its four XMS screens and one Access form,
' and each XMS master's add / update / delete through its own buttons, read back from the tables.
Imports Xunit
Imports TELREMEX

''' <summary>
''' Each test drives the screens inside Ui.Run on one STA thread. There it opens MMS010F010 through
''' OpenMenu, clicks its buttons to reach each XMS screen as the owned form Child returns, and reads
''' the results back from the tables with Rows and Val.
''' </summary>
Public Class XMSTests

    <Fact>
    Public Sub MenuOpensMmsThenStaffScreenSavesUpdatesAndDeletesAStaffMember()
        ' The row is removed before Run, so the first save at 207 has to insert T901 even when an
        ' earlier run left it behind.
        Exec("DELETE FROM XTM_STAFF WHERE STAFF_CD='T901'")
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Assert.IsType(Of MMS.MMS010F010)(mms)
                Click(mms, "btn011MMS010F010")                          '職員
                Dim stf = Child(Of XMS.XMS020F010)(mms)
                '職員部門 (XMS020F020) and 職員職種 (XMS020F030), opened from the staff screen
                Click(stf, "btn007XMS020F010")
                Dim dv = Child(Of XMS.XMS020F020)(stf)
                ' SetText raises the leave events field by field, so the code T9 is entered and
                ' left first (a code field loads its record on leaving) before the name fields are
                ' typed.
                SetText(dv, "txt002XMS020F020", "T9", "txt004XMS020F020", "試験部門", "txt006XMS020F020", "試部")
                ' btn006XMS000F010 is the same button on every XMS screen tested here, and each
                ' test checks its save by reading the table back.
                Click(dv, "btn006XMS000F010")
                ' Val fails with the texts of the message boxes and error lists collected in msgs,
                ' so a rejected save shows why.
                Assert.Equal("試験部門", Val("SELECT STAFFDIV_NM FROM XTM_STAFFDIV WHERE STAFFDIV_CD='T9'", msgs))
                dv.Close()
                ' The division T9 and the occupation T9 are saved before the staff member, because
                ' the staff combos at 206 pick those codes. Nothing deletes them, so later runs
                ' save over the same rows.
                Click(stf, "btn010XMS020F010")
                Dim op = Child(Of XMS.XMS020F030)(stf)
                SetText(op, "txt002XMS020F030", "T9", "txt004XMS020F030", "試験職種", "txt006XMS020F030", "試職")
                Click(op, "btn006XMS000F010")
                Assert.Equal("試験職種", Val("SELECT STAFFOPK_NM FROM XTM_STAFFOPK WHERE STAFFOPK_CD='T9'", msgs))
                op.Close()
                ' Lets the closing of the occupation screen finish before typing goes back to the
                ' staff screen.
                Application.DoEvents()
                '職員: add, update, delete
                SetText(stf, "txt002XMS020F010", "T901", "txt004XMS020F010", "試験　太郎", "txt006XMS020F010", "ｼｹﾝ ﾀﾛｳ")
                SetText(stf, "cmb008XMS020F010", "T9", "cmb011XMS020F010", "T9")
                Click(stf, "btn006XMS000F010")
                Dim r = Rows("SELECT STAFF_NM, STAFFDIV_CD, STAFFOPK_CD FROM XTM_STAFF WHERE STAFF_CD='T901'")
                Assert.Equal({"試験　太郎", "T9", "T9"}, r.Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
                ' The same code T901 again: leaving the code field loads the saved record, so this
                ' save changes the name of an existing row.
                SetText(stf, "txt002XMS020F010", "T901", "txt004XMS020F010", "試験　次郎", "txt006XMS020F010", "ｼｹﾝ ｼﾞﾛｳ")
                SetText(stf, "cmb008XMS020F010", "T9", "cmb011XMS020F010", "T9")
                Click(stf, "btn006XMS000F010")
                Assert.True("試験　次郎" = CStr(Val("SELECT STAFF_NM FROM XTM_STAFF WHERE STAFF_CD='T901'", msgs)), String.Join(" / ", msgs))
                SetText(stf, "txt002XMS020F010", "T901")
                ' btn007XMS000F010 deletes. Run's timer answers its confirmation box Yes and keeps
                ' its text for the check at 217.
                Click(stf, "btn007XMS000F010")
                Assert.Equal(0, Rows("SELECT STAFF_NM FROM XTM_STAFF WHERE STAFF_CD='T901'").Rows.Count)
                Assert.Contains(msgs, Function(m) m.Contains("削除"))       'Q0005 asked first
                stf.Close()
                mms.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MmsXmsButtonsOpenTheirScreens()
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Assert.True(mms.Visible AndAlso Not mms.IsDisposed, "MMS010F010 closed: " & String.Join(" / ", msgs))
                ' Each pair is a menu button and the screen type it must open.
                For Each b In {New KeyValuePair(Of String, Type)("btn011MMS010F010", GetType(XMS.XMS020F010)),
                               New KeyValuePair(Of String, Type)("btn012MMS010F010", GetType(XMS.XMS030F010)),
                               New KeyValuePair(Of String, Type)("btn043MMS010F010", GetType(XMS.XMS130F010)),
                               New KeyValuePair(Of String, Type)("btn124MMS010F010", GetType(XMS.XMS040F010))}
                    Click(mms, b.Key)
                    ' Child takes the last form MMS010F010 owns, so each screen is closed, with
                    ' the close left to finish, before the next click.
                    Dim f = Child(Of Form)(mms)
                    Assert.IsType(b.Value, f)
                    f.Close()
                    Application.DoEvents()
                Next
                ' No message box or error list appeared while the four screens opened and closed.
                Assert.Empty(msgs)
                mms.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MmsAccessButtonOpensTheAccessFormByName()
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4MENTE.mde")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mde))
        ' made records whether this test created the file, so that 262 deletes only a file it
        ' created.
        Dim made = Not IO.File.Exists(mde)
        If made Then IO.File.WriteAllText(mde, "")             'the .mde files are not in the repo: an empty stand-in file
        ' The recorded Access calls are cleared so that the assertions see only this test's calls.
        Microsoft.Office.Interop.Access.Application.Calls.Clear()
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn013MMS010F010")                          '病名 → F_DISEASE
                Dim t0 = Now
                ' Polls every 50 ms and stops once the button is enabled again, or after 20
                ' seconds.
                While Not Ctl(Of Button)(mms, "btn013MMS010F010").Enabled AndAlso (Now - t0).TotalSeconds < 20
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                mms.Close()
            End Sub)
        Dim calls = String.Join(vbLf, Microsoft.Office.Interop.Access.Application.Calls)
        Assert.Contains("OpenCurrentDatabase " & mde, calls)
        If made Then IO.File.Delete(mde)
        ' The argument string must start with 0001, the user StartUp logs in, followed by -, any
        ' field, - and the form name.
        Assert.Matches("OpenForm F_Dummy \S+ 0001,-,[^,]*,-,F_病名マスタ保守", calls)   'F_DISEASE's form
    End Sub

    <Fact>
    Public Sub UsersScreenSetsPasswordAndPermissions()
        ' Both the user and the staff member T902 are removed, and the staff row is inserted
        ' fresh, so the screen has a staff member with no user yet.
        Exec("DELETE FROM XTM_USER WHERE USER_CD='T902'")
        Exec("DELETE FROM XTM_STAFF WHERE STAFF_CD='T902'")
        Exec("INSERT INTO XTM_STAFF (STAFF_CD, STAFF_NM, STAFF_KNM, STAFFDIV_CD, STAFFOPK_CD, NONDSP_FLG, DSPORDER, NONPRINT_FLG, LASTUPDUSER_CD) VALUES ('T902', N'試験　花子', N'ｼｹﾝ ﾊﾅｺ', 'T9', 'T9', 0, 1, 0, '0001')")
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn012MMS010F010")                          '使用者
                Dim usr = Child(Of XMS.XMS030F010)(mms)
                Ctl(Of ComboBox)(usr, "cmb002XMS030F010").SelectedValue = "T902"
                Ctl(Of CheckBox)(usr, "chk006XMS030F010").Checked = True     'パスワードを更新する
                SetText(usr, "txt005XMS030F010", "pw1234")
                Click(usr, "btn006XMS000F010")
                Dim r = Rows("SELECT PASSWORD FROM XTM_USER WHERE USER_CD='T902'")
                Assert.Equal(1, r.Rows.Count)
                ' Hashes the program's password prefix joined with the plain text, through the
                ' program's own function, so that the stored string must match exactly.
                Assert.Equal(clsMisc.getSha1Hash(clsConst.CST_PASSWORD_CHAR & "pw1234"), r.Rows(0)("PASSWORD").ToString())
                'the new user logs in with it, as the start checks it
                Assert.Null(BT4MENU.clsBT4Menu.login("T902", "pw1234"))
                ' Logs back in as 0001 so that the tests after this one keep the admin session.
                ' StartUp logs in only once.
                Assert.Null(BT4MENU.clsBT4Menu.login("0001", "admin"))
                usr.Close()
                mms.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub HospitalNameIsSaved()
        '(the one row an installation has, seeded; the screen updates it)
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn124MMS010F010")                          '病院名
                Dim hsp = Child(Of XMS.XMS040F010)(mms)
                SetText(hsp, "txt004XMS040F010", "試験病院", "txt008XMS040F010", "東京都千代田区1-1")
                Click(hsp, "btn006XMS000F010")
                ' There is no WHERE clause, so the check reads the first row.
                Dim r = Rows("SELECT HSP_NM, ADDRESS_NM FROM XTM_HSPNAME")
                Assert.Equal("試験病院", r.Rows(0)("HSP_NM"))
                Assert.Equal("東京都千代田区1-1", r.Rows(0)("ADDRESS_NM"))
                hsp.Close()
                mms.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MedicalInstitutionAndGroupAddAndDelete()
        ' Both rows are removed so that the saves below insert them.
        Exec("DELETE FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD='T903'")
        Exec("DELETE FROM MTM_MED_AGENCY_GRP WHERE MED_AGENCY_GRP_CD='T9'")
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn043MMS010F010")                          '医療機関
                Dim agc = Child(Of XMS.XMS130F010)(mms)
                Click(agc, "btn006XMS130F010")                          'グループ
                Dim grp = Child(Of XMS.XMS130F020)(agc)
                SetText(grp, "txt002XMS130F020", "T9", "txt004XMS130F020", "試験グループ")
                Click(grp, "btn006XMS000F010")
                Assert.Equal("試験グループ", Val("SELECT MED_AGENCY_GRP_NM FROM MTM_MED_AGENCY_GRP WHERE MED_AGENCY_GRP_CD='T9'", msgs))
                grp.Close()
                Application.DoEvents()
                SetText(agc, "txt003XMS130F010", "T903", "txt005XMS130F010", "試験医院", "cmb007XMS130F010", "T9")
                Click(agc, "btn006XMS000F010")
                Assert.Equal("試験医院", Val("SELECT MED_AGENCY_NM FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD='T903'", msgs))
                SetText(agc, "txt003XMS130F010", "T903")
                Click(agc, "btn007XMS000F010")
                Assert.Equal(0, Rows("SELECT MED_AGENCY_NM FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD='T903'").Rows.Count)
                agc.Close()
                mms.Close()
            End Sub)
    End Sub
    <Fact>
    Public Sub StaffListPreviewOpensItsAccessReport()
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4mdb.mde")     'the seeded print setting's report file
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mde))
        ' The line is appended only when it is missing, so repeated runs do not add it twice.
        If Not IO.File.Exists(mde) OrElse Not IO.File.ReadAllLines(mde).Contains("XMS020R010") Then IO.File.AppendAllText(mde, "XMS020R010" & vbLf) 'the stand-in reads the report names from the file
        Microsoft.Office.Interop.Access.Application.Calls.Clear()
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn011MMS010F010")
                Dim stf = Child(Of XMS.XMS020F010)(mms)
                Ctl(Of RadioButton)(stf, "rdo021XMS020F010").Checked = True     '職員一覧
                ' Button.PerformClick does nothing on a button that cannot be selected, and a
                ' hidden button cannot be, so it is shown first.
                Ctl(Of Button)(stf, "btn004XMS000F010").Visible = True
                Click(stf, "btn004XMS000F010")                                 'プレビュー
                Dim t0 = Now
                ' Each Pump lasts about 250 ms. Waiting stops at the first recorded call naming
                ' XMS020R010, or after 20 seconds.
                While Not Microsoft.Office.Interop.Access.Application.Calls.Any(Function(c) c.Contains("XMS020R010")) AndAlso (Now - t0).TotalSeconds < 20
                    Pump()
                End While
                stf.Close()
                mms.Close()
            End Sub)
        Dim calls = String.Join(vbLf, Microsoft.Office.Interop.Access.Application.Calls)
        ' The report name must be the end of the token that follows the dummy form's two names,
        ' with any prefix allowed before it.
        Assert.Matches("OpenForm F_Dummy \S+ \S*XMS020R010", calls)            'preview: the .mde's dummy form shows the report
    End Sub
    ' 職員 CSV output: the save dialog is given a path in the temp folder and saved; the file has the title line and the staff.
    <Fact>
    Public Sub StaffCsvOutputWritesTheListedStaff()
        Dim csv = IO.Path.Combine(IO.Path.GetTempPath(), "xms-staff.csv")
        ' The old file is deleted so that File.Exists at 381 proves this run wrote it.
        IO.File.Delete(csv)
        Dim seen As String = ""
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn011MMS010F010")
                Dim stf = Child(Of XMS.XMS020F010)(mms)
                ' The listed rows are counted before the export. 384 expects one line more, for
                ' the title line.
                Dim n = Ctl(Of DataGridView)(stf, "dgv019XMS020F010").Rows.Count
                ' This timer runs on the same thread, so its ticks fire inside the save dialog's
                ' modal message loop while Click waits.
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()     'the save dialog: the path typed into its name box, then its save button
                            Dim all = AllControls(f)
                            ' The save dialog is recognised by its name box, which holds the
                            ' default file name.
                            Dim box = all.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text = "職員.CSV")
                            If box Is Nothing Then Continue For
                            ' The button captions are kept for the failure message at 381 in case
                            ' no file is written.
                            seen = String.Join(",", all.OfType(Of Button)().Select(Function(b) b.Text))
                            box.Text = csv
                            ' The access-key & is removed, and the caption is matched in English
                            ' or Japanese.
                            all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "").StartsWith("Save") OrElse b.Text.Contains("保存")).PerformClick()
                        Next
                    End Sub
                tm.Start()
                Click(stf, "btn020XMS020F010")
                ' Stopped once Click has returned, so it cannot touch later forms.
                tm.Stop()
                Assert.True(IO.File.Exists(csv), "buttons: " & seen & " / messages: " & String.Join(" / ", msgs))
                ' The file is read as Shift_JIS so that the Japanese title compares equal.
                Dim lines = IO.File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift_JIS"))
                Assert.StartsWith("""職員コード"",""職員名""", lines(0))
                Assert.Equal(n + 1, lines.Length)
                stf.Close()
                mms.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' Walks the tree depth first, each parent before its children, because the dialog's controls
    ''' are found by type and text rather than by name.
    ''' </summary>
    Private Function AllControls(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each x As Control In c.Controls
            l.Add(x)
            l.AddRange(AllControls(x))
        Next
        Return l
    End Function
End Class
