' 006_ZALROREN: the level-up tool's form driven as a person would (BT4.config, Execute, messages), on its own database ZALTEST.
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Data.SqlClient
Imports Xunit

Public Class ZALROREN010F010Tests
    Implements IDisposable

    ' Own database, made once per run
    Private Shared ReadOnly Port As String = If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330")
    Private Shared ReadOnly DB As String = "ZALTEST"
    Private Shared ReadOnly CST_CONN As String = "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & DB & ";User ID=bt4;Password=bt4p"
    Private Shared ReadOnly SvDir As String = Path.Combine(Path.GetTempPath(), "ZALROREN_SV")
    Private Shared ReadOnly SrcDir As String = Path.Combine(Path.GetTempPath(), "ZALROREN_CD")
    Private Shared dbReady As Boolean
    Private lk As String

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

    ' The database from db/ (db/create.sh) at the given XTM_VERSION, and BT4.config beside the program pointing at it.
    Private Sub NewDb(minor As Integer)
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until dbReady OrElse File.Exists(Path.Combine(root, "db", "create.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        If Not dbReady Then
            Using p = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(root, "db", "create.sh") & """ " & DB) With {.UseShellExecute = False})
                p.WaitForExit()
                Assert.Equal(0, p.ExitCode)
            End Using
            dbReady = True
        End If
        Exec("UPDATE XTM_VERSION SET MIN_VER = " & minor)
        For Each d In {SvDir, SrcDir}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
        Directory.CreateDirectory(SvDir)
        Directory.CreateDirectory(Path.Combine(SrcDir, "share", "Template"))
        File.WriteAllText(Path.Combine(SrcDir, "share", "Template", "t.txt"), "4.22")
        Dim cfg As New TELREMEX.datConfig With {.DS = "127.0.0.1," & Port, .IC = DB, .UI = "bt4", .PW = "bt4p", .SvDir = SvDir,
                                                .LTimeOut = 15, .RTimeOut = 60, .STimeOut = 300}
        ' BT4.config where the program reads it (Application.StartupPath: here the test host's folder, so it is removed after the test)
        lk = TakeStartupPathLock()
        Call New TELREMEX.clsConfig().putConfig(cfg)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(TELREMEX.clsConfig.getConfigPath())
        If lk IsNot Nothing Then File.Delete(lk)
    End Sub

    Private Shared Function Exec(sql As String) As Object
        Using cn As New SqlConnection(CST_CONN), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function DbVersion() As String
        Return CStr(Exec("SELECT CONVERT(varchar,MEG_VER)+'.'+CONVERT(varchar,MIN_VER)+'.'+CONVERT(varchar,BLD_VER)+'.'+CONVERT(varchar,REV_VER) FROM XTM_VERSION WHERE ID='1'"))
    End Function

    ' Opens the form on its own STA thread as the program's start does; each message box is answered (Yes) and its text recorded.
    ' The single-instance mutex is released at the end, as the process's end would.
    Private Shared Sub RunForm(body As Action(Of ZALROREN.ZALROREN010F010, List(Of String)))
        Dim err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                Dim msgs As New List(Of String)
                Dim frm As New ZALROREN.ZALROREN010F010
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If fi IsNot Nothing AndAlso f.Visible Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                f.DialogResult = DialogResult.Yes
                            End If
                        Next
                    End Sub
                tm.Start()
                Try
                    frm.Show()
                    Application.DoEvents()
                    body(frm, msgs)
                Catch ex As Exception
                    err = New Exception(ex.Message & vbLf & String.Join(vbLf, msgs), ex)
                Finally
                    tm.Stop()
                    Dim mtx = CType(GetType(ZALROREN.ZALROREN010F010).GetField("_mutex", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Mutex)
                    If mtx IsNot Nothing Then mtx.ReleaseMutex() : mtx.Dispose()
                    frm.Dispose()
                End Try
            End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ' Execute (F7 button) with the CD folder, then waits for the worker's closing message.
    Private Shared Sub Execute(frm As Form, msgs As List(Of String))
        Ctl(Of TextBox)(frm, "txt007ZALROREN010F010").Text = SrcDir
        Ctl(Of Button)(frm, "btn004ZALROREN010F010").PerformClick()
        Dim until = Now.AddMinutes(3)
        Do Until msgs.Any(Function(m) m.StartsWith("レベルアップが完了") OrElse m.StartsWith("レベルアップ中にエラー")) OrElse Now > until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub LevelUpFromOlderVersion_RunsScriptsAndCopiesShare()
        NewDb(11) ' every script of the run list: 4.12 ... 4.22
        Dim items0 = CInt(Exec("SELECT COUNT(*) FROM XTM_ITEMLIST WHERE SCREEN_CD = 'MSR040F010'"))    'the seed's rows for the list
        RunForm(
            Sub(frm, msgs)
                Assert.Equal("4.11.0.0", Ctl(Of TextBox)(frm, "txt012ZALROREN010F010").Text)
                Assert.Equal("4.22.0.0", Ctl(Of TextBox)(frm, "txt015ZALROREN010F010").Text)
                Execute(frm, msgs)
                Assert.Equal({"レベルアップを行いますか？", "レベルアップが完了しました。"}, msgs.ToArray())
            End Sub)
        Assert.Equal("4.22.0.0", DbVersion())
        Assert.Equal(8, CInt(Exec("SELECT COUNT(*) FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD = '2' AND FIELD_CD BETWEEN '100' AND '107'")))
        Assert.Equal(items0 + 8, CInt(Exec("SELECT COUNT(*) FROM XTM_ITEMLIST WHERE SCREEN_CD = 'MSR040F010'")))
        Assert.Equal(0, CInt(Exec("SELECT COUNT(*) FROM LORRIRIA_HSP WHERE INTRODUCED_CD IS NOT NULL")))
        Assert.True(IsDBNull(Exec("SELECT OBJECT_ID(N'[dbo].[LORRIRIA_HSP_TEMP]')")))
        Assert.Equal("4.22", File.ReadAllText(Path.Combine(SvDir, "Template", "t.txt")))
    End Sub

    <Fact>
    Public Sub FailingStatement_RollsItsVersionBack()
        NewDb(20) ' 4.21 commits, 4.22 fails
        Exec("INSERT INTO MTM_SEARCH_CSV_FIELD(TABLE_CD,FIELD_CD,NONDSP_FLG,LASTUPDUSER_CD) VALUES('3','54',1,'ZZZZ')")
        Exec("CREATE TABLE LORRIRIA_HSP_TEMP(X int)") ' sqlVer4_22_0_0.sql003 (SELECT INTO) fails on it, after sql001 ran
        RunForm(
            Sub(frm, msgs)
                Execute(frm, msgs)
                Assert.Equal("レベルアップ中にエラーが発生しました。", msgs.Last())
                Assert.True(Ctl(Of Button)(frm, "btn004ZALROREN010F010").Enabled) ' may be retried
            End Sub)
        Exec("DROP TABLE LORRIRIA_HSP_TEMP")
        Assert.Equal("4.21.0.0", DbVersion())
        Assert.Equal(1, CInt(Exec("SELECT NONDSP_FLG FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD = '3' AND FIELD_CD = '54'")))
        Assert.Empty(Directory.GetFiles(SvDir, "*", SearchOption.AllDirectories))
        Exec("DELETE FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD = '3'")
    End Sub

    <Fact>
    Public Sub SameVersion_ClosesWithNoLevelUpMessage()
        NewDb(22)
        RunForm(
            Sub(frm, msgs)
                Dim until = Now.AddSeconds(10)
                Do While frm.Visible AndAlso Now < until
                    Application.DoEvents()
                    Thread.Sleep(20)
                Loop
                Assert.Equal({"レベルアップは不要です。終了します。"}, msgs.ToArray())
                Assert.False(frm.Visible)
            End Sub)
        Assert.Equal("4.22.0.0", DbVersion())
    End Sub

    ' A client whose culture writes dates otherwise (Thai: Buddhist era, day first) levels up all the same, and the version
    ' row takes today's date. A script's text is made when its class is first used: here it is made again in that culture.
    <Fact>
    Public Sub LevelUpInAnotherCulture_WritesTodaysDate()
        NewDb(21)     ' the last script alone
        Dim culture = Thread.CurrentThread.CurrentCulture
        Dim script = GetType(ZALROREN.sqlVer4_22_0_0).TypeInitializer
        Try
            Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("th-TH")
            script.Invoke(Nothing, Nothing)
            Thread.CurrentThread.CurrentCulture = culture
            RunForm(
                Sub(frm, msgs)
                    Execute(frm, msgs)
                    Assert.Equal("レベルアップが完了しました。", msgs.Last())
                End Sub)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
            script.Invoke(Nothing, Nothing)
            Exec("DELETE FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD = '2' AND FIELD_CD BETWEEN '100' AND '107'")     ' as after ClosesOnF12AfterTheRun
        End Try
        Assert.Equal("4.22.0.0", DbVersion())
        Assert.Equal(Today, CDate(Exec("SELECT LASTUPD_DT FROM XTM_VERSION WHERE ID = '1'")).Date)
    End Sub

End Class
