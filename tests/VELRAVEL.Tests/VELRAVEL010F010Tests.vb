' 004_VELRAVEL: VELRAVEL010F010 (V3 -> V4 migration and data check) driven through its own buttons, under Mono and Xvfb,
' with the SQL Server stand-in up (SQLSS_PORT, SQLSS_DIR as for stubs/SqlServer/start.sh). The V3 .mdb files are made
' through the Jet stand-in; the V4 database is a fresh one from db/create.sh.
Imports System.Collections.Concurrent
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

''' <summary>
''' Every test queues its form onto one shared STA thread through RunForm, and a timer on that
''' thread answers the form's dialogs. Results are checked in SQL Server, the V3 .mdb folder, or the
''' written CSV and log files.
''' </summary>
Public Class VELRAVEL010F010Tests

    ' A database of its own per run (the migration empties every table it writes).
    Private Shared ReadOnly DB As String = "VELRAVEL_" & Process.GetCurrentProcess().Id
    ''' <summary>
    ''' Taken from SQLSS_PORT, falling back to 14330.
    ''' </summary>
    Private Shared ReadOnly Port As String = If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330")
    ''' <summary>
    ''' Used by Scalar and by the seeding in Migrate_WritesPatientMasterUpdateTablesAndView to read
    ''' and write the per-run database directly, with the same credentials SetConfig gives the form.
    ''' </summary>
    Private Shared ReadOnly SqlConn As String = "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & DB & ";User ID=bt4;Password=bt4p"
    ''' <summary>
    ''' Covers the private instance members reached by reflection throughout: the form's manager,
    ''' its handlers and the dialogs' fields.
    ''' </summary>
    Private Const NF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' The form holds its named mutex for the life of the thread that opened it: every form runs on this one thread.
    Private Shared ReadOnly Work As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Declared after Work, because shared fields initialise in declaration order and StartUi's
    ''' thread consumes Work. The thread starts the first time the class is used.
    ''' </summary>
    Private Shared ReadOnly UiThread As Thread = StartUi()
    ''' <summary>
    ''' Shared across tests, so CreateDb builds the database at most once per process, and only
    ''' after create.sh succeeds.
    ''' </summary>
    Private Shared dbReady As Boolean

    Private Shared Function StartUi() As Thread
        ' The loop never ends on its own: it blocks for the next action and runs each to
        ' completion before taking another, so two tests' forms never overlap.
        Dim t As New Thread(Sub()
                                For Each a In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub) With {.IsBackground = True}
        ' Windows Forms dialogs need a single-threaded apartment. IsBackground lets the process
        ' exit while the thread still waits.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ' What Load reads from BT4.config beside the program (Application.StartupPath): here the test host's folder,
    ' shared by every test run, so the config is handed to the form's manager as Load would have (logs to a temp folder).
    Private Shared Sub SetConfig(frm As VELRAVEL.VELRAVEL010F010)
        Dim c As New VELRAVEL.datConfig
        ' Cleared first, so only the values set here and the defaults Clear gives apply.
        c.Clear()
        c.DS = "127.0.0.1," & Port
        c.IC = DB
        c.UI = "bt4"
        c.PW = "bt4p"
        ' Each form logs to a fresh temp folder rather than to the shared host folder.
        c.LogDir = NewDir("log")
        ' The config goes into the manager's private _bt4config field, then initCtl is invoked so
        ' the form's controls are initialised with it.
        Dim mgr = GetType(VELRAVEL.VELRAVEL010F010).GetField("manager", NF).GetValue(frm)
        mgr.GetType().GetField("_bt4config", NF).SetValue(mgr, c)
        GetType(VELRAVEL.VELRAVEL010F010).GetMethod("initCtl", NF).Invoke(frm, Nothing)
    End Sub

    ' The checkout's root (the folder holding db/create.sh).
    Private Shared Function Root() As String
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up one folder at a time. The trailing '/' is trimmed first, since GetDirectoryName
        ' of a path ending in '/' returns the same folder.
        Do Until File.Exists(Path.Combine(dir, "db", "create.sh"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return dir
    End Function

    ' A fresh V4 database from db/ (db/create.sh through the running stand-in), once.
    Private Shared Sub CreateDb()
        If dbReady Then Return
        ' The database name is passed as create.sh's argument, and the script path is quoted so a
        ' checkout path with spaces stays one argument.
        Using p = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root(), "db", "create.sh") & """ " & DB) With {
                                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            ' Both streams are kept only for the failure message when the exit code is not zero.
            Dim out = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            p.WaitForExit()
            Assert.True(p.ExitCode = 0, out)
        End Using
        ' Set only after the assertion passes, so a failed build is tried again by the next test
        ' that needs it.
        dbReady = True
    End Sub

    ' Opens the form on the UI thread; message boxes are answered OK and their text recorded; a save dialog gets csvPath.
    ' body runs with the form shown; then the pump runs until doneWhen holds (or 5 minutes).
    Private Shared Function RunForm(body As Action(Of VELRAVEL.VELRAVEL010F010), doneWhen As Func(Of List(Of String), Boolean),
                                    Optional csvPath As String = Nothing) As List(Of String)
        ' err and finished carry the outcome back from the UI thread: the test thread waits on
        ' finished and rethrows any error there.
        Dim err As Exception = Nothing
        Dim msgs As New List(Of String)
        Dim finished As New ManualResetEventSlim
        Work.Add(
            Sub()
                Dim frm As VELRAVEL.VELRAVEL010F010 = Nothing
                ' Polls every 100 ms on the UI thread, so it still ticks inside the modal loops of
                ' message boxes and file dialogs.
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            ' Skips hidden forms and the form under test, leaving only its
                            ' dialogs.
                            If Not f.Visible OrElse f Is frm Then Continue For
                            ' A form with a private msgbox_text field is taken as a message box:
                            ' its text is recorded and it is answered OK.
                            Dim fi = f.GetType().GetField("msgbox_text", NF)
                            If fi IsNot Nothing Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                f.DialogResult = DialogResult.OK
                                Continue For
                            End If
                            ' Any other form holding a FileDialog in a private field is taken as
                            ' the save dialog. csvPath is typed into its file name box, and its
                            ' save button is clicked through the dialog's private fields.
                            Dim owner = f.GetType().GetFields(NF).Select(Function(x) x.GetValue(f)).OfType(Of FileDialog).FirstOrDefault()
                            If owner IsNot Nothing Then
                                CType(GetType(FileDialog).GetField("fileNameComboBox", NF).GetValue(owner), ComboBox).Text = csvPath
                                CType(GetType(FileDialog).GetField("openSaveButton", NF).GetValue(owner), Button).PerformClick()
                            End If
                        Next
                    End Sub
                tm.Start()
                Try
                    ' The log writer is one per process, made with the first form: each test's form makes its own.
                    GetType(VELRAVEL.Common.Logger).GetField("instrance", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
                    Application.SetCompatibleTextRenderingDefault(False) ' as the program's Main (VB application framework) does
                    frm = New VELRAVEL.VELRAVEL010F010
                    frm.Show()
                    ' DoEvents lets Load run and lets the timer answer Load's message box before
                    ' the assertion.
                    Application.DoEvents()
                    Assert.True(msgs.Count = 1 AndAlso msgs(0).Contains("BT4.config"), String.Join(vbLf, msgs)) ' no BT4.config in the test host's folder
                    SetConfig(frm)
                    ' The startup message is cleared, so body, doneWhen and the caller see only
                    ' the test's own messages.
                    msgs.Clear()
                    body(frm)
                    ' doneWhen is polled between message pumps every 20 ms. After five minutes the
                    ' loop stops and the test goes on to assert on whatever was recorded.
                    Dim limit = DateTime.Now.AddMinutes(5)
                    Do Until doneWhen(msgs) OrElse DateTime.Now > limit
                        Application.DoEvents()
                        Thread.Sleep(20)
                    Loop
                Catch ex As Exception
                    err = ex
                Finally
                    ' The Finally block runs even on failure, so the test thread's Wait always
                    ' returns and the UI thread moves on to the next queued form.
                    tm.Stop()
                    If frm IsNot Nothing Then frm.Dispose()
                    finished.Set()
                End Try
            End Sub)
        finished.Wait()
        ' Rethrown on the test thread with the original as the inner exception, since an exception
        ' on the UI thread would not reach xUnit.
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
        Return msgs
    End Function

    Private Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        ' Searches nested controls and takes the first match; a name that is absent throws on the
        ' index.
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The control with the keyboard, where Mono's message loop hands a key.</summary>
    Private Shared Function Focused(frm As Form) As Control
        ' Searches only two levels: the form's own controls and their direct children.
        Return frm.Controls.Cast(Of Control).SelectMany(Function(x) x.Controls.Cast(Of Control).Concat({x})).FirstOrDefault(Function(x) x.Focused)
    End Function

    Private Shared Sub Click(frm As Form, name As String)
        ' Calls the form's private handler named name_Click directly, with the form as sender,
        ' rather than clicking the button.
        frm.GetType().GetMethod(name & "_Click", NF).Invoke(frm, {frm, EventArgs.Empty})
    End Sub

    Private Shared Function NewDir(tag As String) As String
        ' Each call gets a new folder under the temp path; a GUID without dashes keeps the names
        ' unique across runs.
        Dim d = Path.Combine(Path.GetTempPath(), "VELRAVEL_" & tag & "_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' Runs Jet SQL on dir/mdb through the stand-in (the file is made if absent); values bind to @p0, @p1, ...
    Private Shared Sub Jet(dir As String, mdb As String, sql As String, ParamArray values() As Object)
        If Not File.Exists(Path.Combine(dir, mdb)) Then File.WriteAllBytes(Path.Combine(dir, mdb), {}) ' a new, empty database
        Using c As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dir & "\\" & mdb & ";")
            c.Open()
            Dim cmd = c.CreateCommand()
            cmd.CommandText = sql
            ' OleDb binds parameters by position, so values must come in the order the @p markers
            ' appear in sql.
            For i = 0 To values.Length - 1
                cmd.Parameters.Add(New OleDbParameter("@p" & i, values(i)))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' A V3 folder: the five .mdb files and BT3.INI, with the tables each test fills.
    Private Shared Function NewV3() As String
        Dim dir = NewDir("v3")
        For Each m In {"BT3DINF1.mdb", "BT3DINF2.mdb", "BT3DINF3.mdb", "BT3DMAST.mdb", "BT3DKSDS.mdb"}
            ' A throwaway table is created in each of the five files, so every file exists as a
            ' database.
            Jet(dir, m, "CREATE TABLE TX_DUMMY (X INT)")
        Next
        ' BT3.INI holds only the [RENKE] section header.
        File.WriteAllText(Path.Combine(dir, "BT3.INI"), "[RENKE]" & vbCrLf)
        ' Every V3 folder gets TI_病棟情報, since several tests insert into it.
        Jet(dir, "BT3DINF1.mdb", "CREATE TABLE TI_病棟情報 (患者番号 TEXT, 入退院歴番号 INT, 科歴番号 INT, 病棟連番 INT, 主病棟フラグ INT, 病棟コード TEXT, " &
                                 "病棟開始日 DATETIME, 病棟終了日 DATETIME, 最終更新日 DATETIME, 病棟日数 INT)")
        Return dir
    End Function

    Private Shared Function Scalar(sql As String) As Object
        Using c As New SqlConnection(SqlConn)
            c.Open()
            ' Opens a new connection per call. ExecuteScalar gives the first column of the first
            ' row; callers also use it for a DELETE, whose result they ignore.
            Return New SqlCommand(sql, c).ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub Load_TitleLabelHoldsItsText()
        ' doneWhen returns True at once, so the form is disposed as soon as the checks in body
        ' end.
        RunForm(Sub(frm)
                    Dim lbl = Ctl(Of Label)(frm, "lbl002VELRAVEL010F010")
                    Assert.True(lbl.UseCompatibleTextRendering)
                    Using g = lbl.CreateGraphics() ' Mono draws no line taller than the label's inside
                        Assert.True(g.MeasureString(lbl.Text, lbl.Font).Height <= lbl.ClientSize.Height, lbl.ClientSize.ToString())
                    End Using
                End Sub, Function(m) True)
    End Sub

    <Fact>
    Public Sub Migrate_RefusesFolderWithoutV3File()
        Dim dir = NewV3()
        ' Deleting one of the five files leaves the folder incomplete for the migration's file
        ' check.
        File.Delete(Path.Combine(dir, "BT3DKSDS.mdb"))
        Dim closedByF12 As Boolean
        Dim msgs = RunForm(Sub(frm)
                               Dim box = Ctl(Of TextBox)(frm, "txt008VELRAVEL010F010")
                               box.Text = dir
                               Ctl(Of CheckBox)(frm, "chk024VELRAVEL010F010").Checked = True
                               box.Focus()
                               ' &H100 is WM_KEYDOWN. Handing F7 to the focused text box's
                               ' PreProcessMessage goes through the form's key handling as a
                               ' keypress would.
                               box.PreProcessMessage(Message.Create(box.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero)) ' 実行
                               ' then F12, to the control with the keyboard
                               Dim c = Focused(frm)
                               ' If no control has the keyboard, F12 is not sent and closedByF12
                               ' stays False, which fails the test.
                               If c IsNot Nothing Then c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                               closedByF12 = frm.IsDisposed
                           End Sub, Function(m) m.Count > 0)
        ' Exactly one message, the missing-file one, shows the run stopped before any
        ' confirmation.
        Assert.True(msgs.Count = 1, String.Join(vbLf, msgs))
        Assert.StartsWith("Ｖ３データ格納先に必要なファイルが存在しません", msgs(0))
        Assert.True(closedByF12)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub FolderButton_TakesF12AfterTheFolderDialogIsCancelled()
        Dim closedByF12 As Boolean
        RunForm(Sub(frm)
                    Dim tm As New System.Windows.Forms.Timer With {.Interval = 100} ' the folder dialog, cancelled
                    ' The timer answers the folder dialog with Cancel, finding it by Mono's dialog
                    ' form type name.
                    AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm").ToList().ForEach(Sub(f) f.DialogResult = DialogResult.Cancel)
                    tm.Start()
                    ' Focus goes to the button first, so the check after the dialog shows where
                    ' the keyboard went back.
                    Ctl(Of Button)(frm, "btn009VELRAVEL010F010").Focus()
                    Click(frm, "btn009VELRAVEL010F010") ' 「…」
                    tm.Stop()
                    Dim c = Focused(frm)
                    Assert.True(c IsNot Nothing, "no control has the keyboard")
                    c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                    closedByF12 = frm.IsDisposed
                End Sub, Function(m) True)
        Assert.True(closedByF12)
    End Sub

    <Fact>
    Public Sub Migrate_WritesPatientMasterUpdateTablesAndView()
        CreateDb()
        Dim dir = NewV3()
        ' One ward row for patient 0000000001 in ward W1 with 12 ward days, which the V4 table and
        ' view are checked against.
        Jet(dir, "BT3DINF1.mdb", "INSERT INTO TI_病棟情報 VALUES (@p0, 1, 1, 1, 1, @p1, @p2, @p3, @p4, 12)",
            "0000000001", "W1", New DateTime(2020, 4, 1), New DateTime(2020, 4, 12), New DateTime(2020, 4, 12))
        Jet(dir, "BT3DMAST.mdb", "CREATE TABLE TM_続柄マスタ (続柄コード TEXT, 続柄 TEXT, 続柄略称名 TEXT, 表示順 INT)")
        Jet(dir, "BT3DMAST.mdb", "INSERT INTO TM_続柄マスタ VALUES (@p0, @p1, @p2, 1)", "01", "配偶者", "配")
        Jet(dir, "BT3DMAST.mdb", "CREATE TABLE TM_貸出物マスタ (貸出物コード TEXT, 貸出物 TEXT, 貸出物略称名 TEXT, 単位 TEXT, [1入院１カルテ開始日] DATETIME)")
        ' The V3 lend item 1 carries a new name; the V4 row seeded below under the same code is
        ' what the migration's UPDATE must overwrite.
        Jet(dir, "BT3DMAST.mdb", "INSERT INTO TM_貸出物マスタ VALUES (@p0, @p1, @p2, @p3, NULL)", "1", "カルテＶ３", "カ", "1")
        Using c As New SqlConnection(SqlConn) ' the V4 row that the UPDATE of MTM_LENDITEM finds
            c.Open()
            ' The V4 table is emptied and given only item 1 with user "seed", so the later name
            ' and ZZZZ show the UPDATE wrote this row.
            Dim cmd As New SqlCommand("DELETE FROM MTM_LENDITEM; INSERT INTO MTM_LENDITEM (LENDITEM_CD, LENDITEM_NM, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@cd, @nm, @u, @dt)", c)
            cmd.Parameters.AddWithValue("@cd", "1")
            cmd.Parameters.AddWithValue("@nm", "カルテ")
            cmd.Parameters.AddWithValue("@u", "seed")
            cmd.Parameters.AddWithValue("@dt", DateTime.Now)
            cmd.ExecuteNonQuery()
        End Using
        ' form is kept so that doneWhen, which gets only the message list, can send F12 to it.
        Dim form As Form = Nothing, closedByF12 As Boolean
        Dim msgs = RunForm(Sub(frm)
                               form = frm
                               Ctl(Of TextBox)(frm, "txt008VELRAVEL010F010").Text = dir
                               Ctl(Of CheckBox)(frm, "chk024VELRAVEL010F010").Checked = True ' データ
                               Ctl(Of CheckBox)(frm, "chk025VELRAVEL010F010").Checked = True ' マスタ
                               Click(frm, "btn004VELRAVEL010F010") ' 実行
                           End Sub, Function(m)
                                        ' Returning False keeps the pump running until a message
                                        ' starting with 移行 arrives.
                                        If Not m.Any(Function(s) s.StartsWith("移行")) Then Return False
                                        ' F12 after the run, handed as Mono's message loop hands a key: to the control with the keyboard
                                        Dim c = Focused(form)
                                        If c IsNot Nothing Then c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                                        closedByF12 = form.IsDisposed
                                        Return True
                                    End Function)
        ' The first recorded message is the confirmation, which the timer answers OK; the last is
        ' the completion notice.
        Assert.Contains("よろしいですか", msgs(0))
        Assert.Equal("移行が終了しました。", msgs.Last())
        Assert.True(closedByF12)
        Assert.Equal("W1", Scalar("SELECT WARD_CD FROM LORRIRIA_WARD WHERE PATIENT_NO = '0000000001'"))   ' patient data
        Assert.Equal("配偶者", Scalar("SELECT RELATION_NM FROM MTM_RELATION WHERE RELATION_CD = '01'"))  ' master
        Assert.Equal("カルテＶ３", Scalar("SELECT LENDITEM_NM FROM MTM_LENDITEM WHERE LENDITEM_CD = '1'")) ' UPDATE table
        Assert.Equal("ZZZZ", Scalar("SELECT LASTUPDUSER_CD FROM MTM_LENDITEM WHERE LENDITEM_CD = '1'"))
        ' 病棟日数 is read back through TI_病棟情報 in V4, the view the migration writes.
        Assert.Equal(12, Convert.ToInt32(Scalar("SELECT 病棟日数 FROM TI_病棟情報 WHERE 患者番号 = '0000000001'"))) ' its view
        Directory.Delete(dir, True)
    End Sub

    ' As the README starts it: from the exe's folder, with the shipped BT4.config's LogDir (..\log), which the build makes.
    <Fact>
    Public Sub Migrate_LogsIntoTheBuildsLogFolder()
        CreateDb()
        Dim dir = NewV3()
        Dim exeDir = Path.Combine(Root(), "004_VELRAVEL", "src", "bin", "Debug")
        ' The log folder sits beside the Debug folder, where the shipped config's relative LogDir
        ' points when the program runs from exeDir.
        Dim logDir = Path.Combine(exeDir, "..", "log")
        Assert.True(Directory.Exists(logDir), logDir & " is not made by the build")
        ' A snapshot of the existing files, so Except below leaves only the log this run made.
        Dim before = Directory.GetFiles(logDir)
        Dim cwd = Environment.CurrentDirectory
        ' The current directory is switched to exeDir so the relative LogDir resolves from there.
        ' It is restored in Finally even if the run fails.
        Environment.CurrentDirectory = exeDir
        Try
            Dim msgs = RunForm(Sub(frm)
                                   Dim mgr = GetType(VELRAVEL.VELRAVEL010F010).GetField("manager", NF).GetValue(frm)
                                   ' manager is held as Object, so BT4Config is reached
                                   ' late-bound. Its LogDir is replaced with the value of the
                                   ' LogDir element in the shipped BT4.config.
                                   mgr.BT4Config.LogDir = XElement.Load(Path.Combine(Root(), "009_BT4MENU", "src", "BT4.config")).Element("LogDir").Value
                                   Ctl(Of TextBox)(frm, "txt008VELRAVEL010F010").Text = dir
                                   Ctl(Of CheckBox)(frm, "chk024VELRAVEL010F010").Checked = True ' データ
                                   Click(frm, "btn004VELRAVEL010F010") ' 実行
                               End Sub, Function(m) m.Any(Function(s) s.StartsWith("移行")))
            Assert.Equal("移行が終了しました。", msgs.Last())
        Finally
            Environment.CurrentDirectory = cwd
        End Try
        ' Exactly one new exchange*.log must appear; it is read in the system's default encoding.
        Dim logs = Directory.GetFiles(logDir, "exchange*.log").Except(before).ToArray()
        Assert.Single(logs)
        Assert.Contains("データ移行開始", File.ReadAllText(logs(0), Text.Encoding.Default))
        File.Delete(logs(0))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub DataCheck_WritesWarningsCsvInShiftJis()
        Dim dir = NewV3()
        Jet(dir, "BT3DINF1.mdb", "INSERT INTO TI_病棟情報 VALUES (@p0, 1, 1, 1, 1, @p1, @p2, NULL, @p3, 1)",
            "0000000002", "W1", New DateTime(1800, 1, 1), New DateTime(2020, 1, 1)) ' date before 1869
        Jet(dir, "BT3DINF3.mdb", "CREATE TABLE TI_治療処置情報 (患者番号 TEXT, 入退院歴番号 INT, 科歴番号 INT, 治療処置連番 INT, 治療処置区分コード TEXT, " &
                                 "治療処置名 TEXT, 実施日 DATETIME, 補助区分コード TEXT, 備考１ TEXT, 備考２ TEXT, ＩＣＤ９ＣＭコード TEXT, 大分類コード TEXT, " &
                                 "中分類コード TEXT, [３桁分類コード] TEXT, 管理記号 TEXT, 管理番号 INT, データ取込日 DATETIME, 新規登録日 DATETIME, " &
                                 "最終更新日 DATETIME, 点数表コード TEXT, 院内手術コード TEXT)")
        ' Only the keys, the 区分 code and the date are filled, so 治療処置名 is empty and is warned
        ' about.
        Jet(dir, "BT3DINF3.mdb", "INSERT INTO TI_治療処置情報 (患者番号, 入退院歴番号, 科歴番号, 治療処置連番, 治療処置区分コード, 実施日) VALUES (@p0, 1, 1, 1, @p1, @p2)",
            "0000000003", "01", New DateTime(2020, 1, 1)) ' no name
        ' This path is handed to RunForm as csvPath, which types it into the save dialog.
        Dim csv = Path.Combine(NewDir("csv"), "ConvertWarningList.CSV")
        Dim msgs = RunForm(Sub(frm)
                               Ctl(Of TextBox)(frm, "txt008VELRAVEL010F010").Text = dir
                               Click(frm, "btn026VELRAVEL010F010") ' データチェック
                           End Sub, Function(m) m.Any(Function(s) s.Contains("保存しました") OrElse s.Contains("終了")), csv)
        Assert.Contains("保存しました", msgs.Last())
        Dim lines = File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
        ' The header row comes first, each field quoted.
        Assert.StartsWith("""項番"",""区分"",""患者番号""", lines(0))
        Assert.Contains(lines, Function(l) l.Contains("0000000002") AndAlso l.Contains("病棟開始日"))
        Assert.Contains(lines, Function(l) l.Contains("0000000003") AndAlso l.Contains("治療処置名"))
        Directory.Delete(dir, True)
    End Sub

    ' A fresh database has no MTM_ASST_SPT rows: the DPC assist masters are copied all the same, with no field name.
    <Fact>
    Public Sub Migrate_CopiesDpcAssistMastersWithoutAssistSupportRows()
        CreateDb()
        Dim dir = NewV3()
        Dim years = {"2006", "2008", "2010"}
        For Each y In years
            ' Each year's table gets one row: item codes 1 and 2, field name 病名, target "1" and
            ' input flag "0".
            Jet(dir, "BT3DMAST.mdb", "CREATE TABLE TM_DPC" & y & "補足対応マスタ (大項目コード INT, 小項目コード INT, テーブルフィールド名 TEXT, 更新対象 TEXT, 入力フラグ TEXT)")
            Jet(dir, "BT3DMAST.mdb", "INSERT INTO TM_DPC" & y & "補足対応マスタ VALUES (1, 2, @p0, @p1, @p2)", "病名", "1", "0")
        Next
        ' Emptying MTM_ASST_SPT gives the case in this test's header: no support rows for the copy
        ' to draw a field name from.
        Scalar("DELETE FROM MTM_ASST_SPT")
        Dim msgs = RunForm(Sub(frm)
                               Ctl(Of TextBox)(frm, "txt008VELRAVEL010F010").Text = dir
                               ' Only the master copy runs.
                               Ctl(Of CheckBox)(frm, "chk024VELRAVEL010F010").Checked = False ' データ
                               Ctl(Of CheckBox)(frm, "chk025VELRAVEL010F010").Checked = True ' マスタ
                               Click(frm, "btn004VELRAVEL010F010") ' 実行
                           End Sub, Function(m) m.Any(Function(s) s.StartsWith("移行")))
        Assert.Equal("移行が終了しました。", msgs.Last())
        ' Each year's table must hold one row with codes 1 and 2 and a NULL field name, so the
        ' joined text reads "2006:1 2008:1 2010:1".
        Assert.Equal("2006:1 2008:1 2010:1", String.Join(" ", years.Select(Function(y) y & ":" & Scalar("SELECT COUNT(*) FROM MTM_DPC" & y & "_ASST " &
                                                                                                       "WHERE L_ITM_CD = 1 AND S_ITM_CD = 2 AND TABLE_FIELD_NM IS NULL").ToString())))
        Directory.Delete(dir, True)
    End Sub

    ' A warned value that merely parses as a date (1.5 hours) is written as it stands, not as a date of this year.
    <Fact>
    Public Sub DataCheck_WritesANumberLikeValueAsItStands()
        Dim dir = NewV3()
        Jet(dir, "BT3DINF3.mdb", "CREATE TABLE TI_救命救急情報 (患者番号 TEXT, 入退院歴番号 INT, 科歴番号 INT, 救命救急連番 INT, 入法コード TEXT, 出法コード TEXT, " &
                                 "入室日 DATETIME, 退室日 DATETIME, 入室時年齢 INT, 入室時月齢 INT, 入室時日齢 INT, 退室時年齢 INT, 退室時月齢 INT, 退室時日齢 INT, " &
                                 "在室日数 INT, 重症コード TEXT, 最終更新日 DATETIME, 入室時刻 TEXT, 退室時刻 TEXT, 救命所要時間 TEXT)")
        ' 救命所要時間 gets the text "1.5", the only filled column besides the keys.
        Jet(dir, "BT3DINF3.mdb", "INSERT INTO TI_救命救急情報 (患者番号, 入退院歴番号, 科歴番号, 救命救急連番, 救命所要時間) VALUES (@p0, 1, 1, 1, @p1)",
            "0000000004", "1.5")
        Dim csv = Path.Combine(NewDir("csv"), "ConvertWarningList.CSV")
        Dim msgs = RunForm(Sub(frm)
                               Ctl(Of TextBox)(frm, "txt008VELRAVEL010F010").Text = dir
                               Click(frm, "btn026VELRAVEL010F010") ' データチェック
                           End Sub, Function(m) m.Any(Function(s) s.Contains("保存しました") OrElse s.Contains("終了")), csv)
        Assert.Contains("保存しました", msgs.Last())
        ' Single also fails if the warning appears on more or fewer than one line.
        Dim line = File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS")).Single(Function(l) l.Contains("救命所要時間"))
        ' The value sits unchanged as the quoted CSV field "1.5" between its neighbours.
        Assert.Contains(""",""1.5"",""", line)
        Directory.Delete(dir, True)
    End Sub
End Class
