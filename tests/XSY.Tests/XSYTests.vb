' 001_XSY: the system administration screens opened as the start (clsBT4Menu) opens them, on their own database XSYTEST.
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Data.SqlClient
Imports Xunit
Imports TELREMEX
Imports BT4MENU

Public Class XSYTests

    ' Own database, made once per run
    Private Shared ReadOnly Port As String = If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330")
    Private Shared ReadOnly DB As String = "XSYTEST"
    Private Shared ReadOnly CST_CONN As String = "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & DB & ";User ID=bt4;Password=bt4p"
    Private Shared ready As Boolean
    Private Shared ReadOnly Work0 As String = Path.Combine(Path.GetTempPath(), "XSY_WORK")

    ' The test host's folder is shared by the test projects running at once: files put there are written under this lock.
    Friend Shared Function TakeStartupPathLock() As String
        Dim lk = Path.Combine(Path.GetTempPath(), "BT4-startuppath.lock")
        Dim until = Now.AddMinutes(3)
        Do Until Now > until
            Try
                File.Open(lk, FileMode.CreateNew).Dispose()
                Return lk
            Catch ex As IOException
                Thread.Sleep(200)
            End Try
        Loop
        Return lk ' left by a run that ended without removing it
    End Function

    ' The start-up state the launcher sets: the database from db/, BT4.config values, login 0001/admin.
    Private Shared Sub StartUp()
        If ready Then Return
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "db", "create.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Using p = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(root, "db", "create.sh") & """ " & DB) With {.UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        If Directory.Exists(Work0) Then Directory.Delete(Work0, True)
        For Each d In {"log", "temp", "Template/CustomizeTemplate", "Template/CustomizeKjTemplate", "target", "dbwork"}
            Directory.CreateDirectory(Path.Combine(Work0, d))
        Next
        File.WriteAllText(Path.Combine(Work0, "Template/CustomizeTemplate/t.xls"), "t")
        Dim cfg As New datConfig With {.DS = "127.0.0.1," & Port, .IC = DB, .UI = "bt4", .PW = "bt4p", .DBGLOG = "NRM", .LTimeOut = 15, .RTimeOut = 60,
                                       .STimeOut = 300, .LogDate = 3, .LogDir = Path.Combine(Work0, "log"),
                                       .TempDir = Path.Combine(Work0, "temp"), .TemplateDir = Path.Combine(Work0, "Template")}
        Assert.Equal(0, clsBT4Menu.startUp(cfg))
        Assert.Null(clsBT4Menu.login("0001", "admin"))
        ready = True
    End Sub

    Private Shared Function Exec(sql As String) As Object
        Using cn As New SqlConnection(CST_CONN), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' One STA thread runs every screen (Mono's WinForms timers tick only on the first UI thread of the process).
    Private Shared ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly UiThread As Thread = StartUi()

    Private Shared Function StartUi() As Thread
        Dim t As New Thread(Sub()
                                For Each a In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ' Opens FNC_CD through clsBT4Menu.openFunction (a menu row of the system product, FNC_CD set) on the UI thread. Each
    ' message box is answered Yes and its text recorded; an error list (XCM020F010) is recorded as "ERRLIST" and closed.
    Private Shared Sub RunForm(fncCd As String, body As Action(Of frmBase, List(Of String)))
        StartUp()
        Exec("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM<>'OTHERPC'") ' no screen open (the menu clears this host's rows)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(
            Sub()
                Dim msgs As New List(Of String)
                Dim frm As frmBase = Nothing
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If fi IsNot Nothing AndAlso f.Visible Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                f.DialogResult = DialogResult.Yes
                            ElseIf f.Name = "XCM020F010" AndAlso f.Visible Then
                                msgs.Add("ERRLIST")
                                f.Close()
                            End If
                        Next
                    End Sub
                tm.Start()
                Try
                    Dim menu As DataTable = clsBT4Menu.getMenuRows()
                    Dim row As DataRow = menu.NewRow()
                    row.ItemArray = menu.Select("FNC_CD='XSY040F010'")(0).ItemArray
                    row("FNC_CD") = fncCd
                    frm = clsBT4Menu.openFunction(row, -1, -1, Nothing)
                    Pump(300)
                    body(frm, msgs)
                Catch ex As Exception
                    err = New Exception(ex.Message & vbLf & String.Join(vbLf, msgs), ex)
                Finally
                    tm.Stop()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                        f.Close()
                    Next
                    If frm IsNot Nothing AndAlso Not frm.IsDisposed Then CType(frm, XSY.XSY000F010).EndProc() : frm.Dispose()
                    done.Set()
                End Try
            End Sub)
        done.Wait()
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Private Shared Sub Pump(ms As Integer)
        Dim until = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Now.AddSeconds(10)
        Do Until cond() OrElse Now > until
            Pump(50)
        Loop
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub XSY040F010_ChangesPassword()
        RunForm("XSY040F010",
            Sub(frm, msgs)
                Ctl(Of TextBox)(frm, "txt003XSY040F010").Text = "admin"
                Ctl(Of TextBox)(frm, "txt005XSY040F010").Text = "newpass1"
                Ctl(Of TextBox)(frm, "txt007XSY040F010").Text = "newpass1"
                Ctl(Of Button)(frm, "btn001XSY040F010").PerformClick()
                WaitFor(Function() msgs.Count >= 2)
                Assert.Equal(2, msgs.Count) ' confirmation, completion
            End Sub)
        Assert.Equal(clsMisc.getSha1Hash(clsConst.CST_PASSWORD_CHAR & "newpass1"), CStr(Exec("SELECT PASSWORD FROM XTM_USER WHERE USER_CD='0001'")))
        Assert.False(IsDBNull(Exec("SELECT LASTPASSWDUPD_DT FROM XTM_USER WHERE USER_CD='0001'")))
        Exec("UPDATE XTM_USER SET PASSWORD='" & clsMisc.getSha1Hash(clsConst.CST_PASSWORD_CHAR & "admin") & "' WHERE USER_CD='0001'")
    End Sub

    <Fact>
    Public Sub XSY040F010_DeletedUserGetsTheErrorList()
        ' The login user's record is gone (another session deleted it): the current password is told wrong in the
        ' error list, where the check read the missing record's password and failed with a null reference.
        RunForm("XSY040F010",
            Sub(frm, msgs)
                Exec("UPDATE XTM_USER SET USER_CD='9001' WHERE USER_CD='0001'")
                Try
                    Ctl(Of TextBox)(frm, "txt003XSY040F010").Text = "admin"
                    Ctl(Of TextBox)(frm, "txt005XSY040F010").Text = "newpass1"
                    Ctl(Of TextBox)(frm, "txt007XSY040F010").Text = "newpass1"
                    Ctl(Of Button)(frm, "btn001XSY040F010").PerformClick()
                    WaitFor(Function() msgs.Count >= 1)
                    Pump(300)
                Finally
                    Exec("UPDATE XTM_USER SET USER_CD='0001' WHERE USER_CD='9001'")
                End Try
                Assert.Equal({"ERRLIST"}, msgs)
            End Sub)
        Assert.Equal(clsMisc.getSha1Hash(clsConst.CST_PASSWORD_CHAR & "admin"), CStr(Exec("SELECT PASSWORD FROM XTM_USER WHERE USER_CD='0001'")))
    End Sub

    <Fact>
    Public Sub XSY010F010_DeletesStaleStartStatus()
        StartUp()
        Exec("INSERT INTO QUAVOTEC_STARTSTATUS(HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,USER_CD) VALUES('OTHERPC','2026/01/02 03:04:05','XSY040F010','パスワード変更',5,'システム','0001')")
        RunForm("XSY010F010",
            Sub(frm, msgs)
                Dim dgv = Ctl(Of DataGridView)(frm, "dgv003XSY010F010")
                Dim r = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.DataBoundItem IsNot Nothing AndAlso CType(x.DataBoundItem, DataRowView)("HOST_NM").ToString() = "OTHERPC")
                dgv.CurrentCell = r.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                Ctl(Of Button)(frm, "btn001XSY010F010").PerformClick()
                WaitFor(Function() msgs.Count >= 1)
                Pump(300)
            End Sub)
        Assert.Equal(0, CInt(Exec("SELECT COUNT(*) FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM='OTHERPC'")))
    End Sub

    <Fact>
    Public Sub XSY030F010_TerminalRegistrationKeepsLicenceCheck()
        StartUp()
        Exec("INSERT INTO XTM_ACTIVATION(PRD_NO,HOST_NM,HASH_CD,LASTUPDUSER_CD) VALUES(7,'OLDPC','not-a-hash','0001')")
        RunForm("XSY030F010",
            Sub(frm, msgs)
                Dim prd = Ctl(Of DataGridView)(frm, "dgv003XSY030F010")
                Assert.True(prd.Rows.Count >= 7)
                ' no product has a valid licence (no HASH_CD anywhere): every row is red
                Assert.All(prd.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(Color.Red, r.DefaultCellStyle.BackColor))
                Dim dlg = OpenTerminalRegistration(frm)
                ' so no product can be chosen for a terminal
                Assert.All({"chk006XSY030F020", "chk010XSY030F020", "chk014XSY030F020", "chk026XSY030F020", "chk030XSY030F020"},
                           Sub(n) Assert.False(Ctl(Of CheckBox)(dlg, n).Enabled))
                Dim hosts = Ctl(Of DataGridView)(dlg, "dgv046XSY030F020")
                Assert.Equal(1, hosts.Rows.Count)
                Assert.Equal(Color.Red, hosts.Rows(0).DefaultCellStyle.BackColor) ' its activation hash fails
                Dim cmb = Ctl(Of Control)(dlg, "cmb004XSY030F020")
                cmb.Text = "NEWPC"
                Ctl(Of Button)(dlg, "btn002XSY030F020").PerformClick() ' 登録: no product chosen
                WaitFor(Function() msgs.Contains("ERRLIST"))
                Assert.Contains("ERRLIST", msgs)
                cmb.Text = "OLDPC"
                Ctl(Of Button)(dlg, "btn001XSY030F020").PerformClick() ' 削除
                WaitFor(Function() msgs.Count > 1)
                CType(dlg, XSY.XSY000F010).EndProc()
                Pump(200)
            End Sub)
        Assert.Equal(0, CInt(Exec("SELECT COUNT(*) FROM XTM_ACTIVATION")))
    End Sub

    <Fact>
    Public Sub XSY050F010_UpdatesSettingValue()
        StartUp()
        ' the seeded print setting's report file beside the program (for the Access stand-in its lines are its reports)
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4mdb.mde")
        Directory.CreateDirectory(Path.GetDirectoryName(mde))
        If Not File.Exists(mde) OrElse Not File.ReadAllLines(mde).Contains("XSY050R010") Then File.AppendAllText(mde, "XSY050R010" & vbLf)
        Exec("INSERT INTO XTM_ENV(OPERATING_SET_CD,GRP_CD,PRD_CD,GRP2_NM,SET_NM,EXPLANATION,SET_VAL,INPUT_DIV,DSPORDER,DSP_CD,LASTUPDUSER_CD) VALUES('99901',1,0,'全般','テスト設定','','A',1,1,'C1001','ZZZZ')")
        RunForm("XSY050F010",
            Sub(frm, msgs)
                Dim tab = Ctl(Of TabControl)(frm, "tab005XSY050F010")
                Assert.True(tab.TabPages.Count >= 3)
                Dim dgv = Ctl(Of DataGridView)(frm, "dgv001XSY050F010")
                Dim dt = CType(dgv.DataSource, DataTable)
                Assert.Equal(1, dt.Rows.Count) ' the common setting; the products' settings need a licence
                Assert.Equal("共通", dt.Rows(0)("PRD_NM"))
                dt.Rows(0)("SET_VAL") = "B"
                Ctl(Of Button)(frm, "btn002XSY050F010").PerformClick() ' 更新
                WaitFor(Function() msgs.Count >= 2)
                Assert.Equal(2, msgs.Count)
                Ctl(Of Button)(frm, "btn003XSY050F010").PerformClick() ' 印刷 (XSY050R010)
                Pump(500)
                Assert.Equal(2, msgs.Count)
            End Sub)
        Assert.Equal("B", CStr(Exec("SELECT SET_VAL FROM XTM_ENV WHERE OPERATING_SET_CD='99901'")))
        Assert.Equal("テスト設定", CStr(Exec("SELECT SET_NM FROM XTW_ENV_WORK WHERE PRT_ID='XSY050R010' AND OPERATING_SET_CD='C1001' AND SET_VAL='B'")))
    End Sub

    <Fact>
    Public Sub XSY020F010_BacksUpDatabaseTemplatesAndConfig()
        ' BT4.config and BT4Backup.config stand beside the program (Application.StartupPath: here the test host's
        ' folder, so the files put there are removed after the test), as the Zip32j stand-in. BT4.config is the shipped one
        ' (beside BT4MENU.exe), read as the start reads it, on this test's database; its folders are relative to the
        ' program's folder, where 009_BT4MENU/start.sh runs it, and the build makes them there.
        StartUp()
        Dim besideExe = Application.StartupPath
        Dim lk = TakeStartupPathLock()
        Dim added = {"BT4.config", "BT4Backup.config", "ZIP32J.DLL"}.Where(Function(f) Not File.Exists(Path.Combine(besideExe, f))).ToList()
        Dim exeDir = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "009_BT4MENU", "src", "bin", "Debug"))
        Dim was = clsSysMst.ctlConfigData, cwd = Environment.CurrentDirectory, t As String = Nothing
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZIP32J.DLL"), Path.Combine(besideExe, "ZIP32J.DLL"), True)
        Exec("INSERT INTO QUAVOTEC_LOG(HOST_NM,LOG_DT,SERIAL_NO,LASTUPD_DT) VALUES('OLDPC','2000/01/01',1,'2000/01/01')")
        Try
            File.Copy(Path.Combine(exeDir, "BT4.config"), Path.Combine(besideExe, "BT4.config"), True)
            Dim cfg = New clsConfig().getConfig()
            cfg.DS = was.DS
            cfg.IC = was.IC
            Environment.CurrentDirectory = exeDir
            Assert.Equal(0, clsBT4Menu.startUp(cfg))
            t = Path.Combine(clsSysMst.getCustomizeTemplatePath(), "t.xls")
            File.WriteAllText(t, "t")
            RunForm("XSY020F010",
                Sub(frm, msgs)
                    Dim dlg = OpenBackupSettings(frm)
                    Ctl(Of NumericUpDown)(dlg, "nud003XSY020F020").Value = 2
                    Ctl(Of TextBox)(dlg, "txt005XSY020F020").Text = Path.Combine(Work0, "target")
                    Ctl(Of TextBox)(dlg, "txt009XSY020F020").Text = Path.Combine(Work0, "dbwork")
                    Ctl(Of TextBox)(dlg, "txt011XSY020F020").Text = Path.Combine(Work0, "dbwork")
                    Ctl(Of Button)(dlg, "btn001XSY020F020").PerformClick() ' 更新
                    WaitFor(Function() dlg.IsDisposed)
                    Assert.True(File.Exists(Path.Combine(besideExe, "BT4Backup.config")))
                    Ctl(Of TextBox)(frm, "txt028XSY020F010").Text = Path.Combine(Work0, "target")
                    Ctl(Of TextBox)(frm, "txt028XSY020F010").Focus()
                    PressKey(frm, Keys.F7) ' 実行, from the folder box, which the run disables until its I0006 has closed
                    WaitFor(Function() Ctl(Of Button)(frm, "btn002XSY020F010").Enabled AndAlso msgs.Count >= 3)
                    Assert.Contains("(I0006)", msgs.Last())
                    Pump(300)
                    PressKey(frm, Keys.F12) ' the screen has the keys back
                    Assert.True(frm.IsDisposed)
                End Sub)
            Dim outDir = Directory.GetDirectories(Path.Combine(Work0, "target")).Single()
            Dim zip = Directory.GetFiles(outDir, "*.zip").Single()
            Dim names = IO.Compression.ZipFile.OpenRead(zip).Entries.Select(Function(z) z.FullName).ToList()
            Assert.Contains(names, Function(n) n.EndsWith(DB & ".bak"))
            Assert.Contains(names, Function(n) n.EndsWith("CustomizeTemplate/t.xls"))
            Assert.Contains(names, Function(n) n.EndsWith("BT4Backup.config"))
            Assert.Equal(0, CInt(Exec("SELECT COUNT(*) FROM QUAVOTEC_LOG WHERE HOST_NM='OLDPC'")))
            ' A registry database (BTGDB, or BG2DB when BtgDir is there) whose file the client-side work folder does not show
            ' (the server writes to another folder; the client's holds a main backup file): the run ends with the folder message.
            Exec("CREATE DATABASE BTGDB") : Exec("CREATE DATABASE BG2DB")
            Dim cl = Directory.CreateDirectory(Path.Combine(Work0, "dbcl")).FullName
            Try
                RunForm("XSY020F010",
                    Sub(frm, msgs)
                        Dim dlg = OpenBackupSettings(frm)
                        Ctl(Of TextBox)(dlg, "txt011XSY020F020").Text = cl
                        Ctl(Of Button)(dlg, "btn001XSY020F020").PerformClick() ' 更新
                        WaitFor(Function() dlg.IsDisposed)
                        For Each btgDir In {Nothing, Work0}
                            clsSysMst.ctlConfigData.BtgDir = btgDir
                            File.WriteAllText(Path.Combine(cl, DB & ".bak"), "")
                            msgs.Clear()
                            Ctl(Of TextBox)(frm, "txt028XSY020F010").Text = Path.Combine(Work0, "target")
                            Ctl(Of TextBox)(frm, "txt028XSY020F010").Focus()
                            PressKey(frm, Keys.F7)
                            WaitFor(Function() Ctl(Of Button)(frm, "btn002XSY020F010").Enabled AndAlso msgs.Any(Function(m) m.Contains("(I000")))
                            Assert.Contains("(I0008)", msgs.Last())
                            Assert.Contains("作業フォルダの設定を確認", msgs.Last())
                        Next
                    End Sub)
            Finally
                SqlConnection.ClearAllPools() ' the run's connections to the two databases
                Exec("DROP DATABASE BTGDB") : Exec("DROP DATABASE BG2DB")
            End Try
        Finally
            If t IsNot Nothing Then File.Delete(t)
            Environment.CurrentDirectory = cwd
            clsBT4Menu.startUp(was)
            For Each f In added
                File.Delete(Path.Combine(besideExe, f))
            Next
            File.Delete(lk)
        End Try
    End Sub

End Class
