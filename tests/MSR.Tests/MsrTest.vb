Imports System.Reflection
Imports System.Threading
Imports TELREMEX
Imports BT4MENU

''' <summary>
''' The start-up state the launcher sets (BT4.config pointed at the SQL Server stand-in, login 0001), the test rows,
''' and running a screen on an STA thread where each message box is recorded and answered with OK/Yes.
''' </summary>
Public Module MsrTest
    ''' <summary>
    ''' Set only after StartUpOnce completes, so a failed start-up is retried by the next StartUp
    ''' call.
    ''' </summary>
    Private started As Boolean
    Private ReadOnly gate As New Object

    Public Sub StartUp()
        ' The lock keeps concurrent tests from starting up twice in one process.
        SyncLock gate
            If Not started Then StartUpOnce()
        End SyncLock
    End Sub

    Private Sub StartUpOnce()
        Dim cfg As datConfig
        Using fs As IO.Stream = IO.File.OpenRead(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, clsConfig.CST_CONF_NM))
            cfg = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)
        End Using
        cfg.DS = "127.0.0.1," & If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330")
        ' The database name changes only when SQLSS_DB is set.
        cfg.IC = If(Environment.GetEnvironmentVariable("SQLSS_DB"), cfg.IC)
        'the Excel templates MRP.vbproj copies to <parent of the output>\Template
        cfg.TemplateDir = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Template"))
        ' A nonzero startUp result and any non-Nothing login result are treated as failure.
        If clsBT4Menu.startUp(cfg) <> 0 Then Throw New Exception("startUp")
        If clsBT4Menu.login("0001", "admin") IsNot Nothing Then Throw New Exception("login")
        clsBT4Menu.startMenu()
        'the lists' XTM_ITEMLIST rows come from db/seed (loaded here when the database predates that seed file)
        If CInt(Query("SELECT COUNT(*) FROM XTM_ITEMLIST WHERE SCREEN_CD LIKE 'MSR%'").Rows(0)(0)) = 0 Then
            ' The seed file is four folders above the output folder; lines starting with "--" are
            ' dropped.
            Dim seed = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "db", "seed", "40_XTM_ITEMLIST.sql")).Where(Function(l) Not l.StartsWith("--"))
            ' Split on ";" at a line end, so each statement must end its line with a semicolon. A
            ' semicolon inside a line stays in its statement, and empty pieces are removed.
            Exec(String.Join(vbLf, seed).Split({";" & vbLf}, StringSplitOptions.RemoveEmptyEntries))
        End If
        started = True
    End Sub

    ''' <summary>
    ''' Runs the statements in order on one connection; the first one that throws stops the rest.
    ''' </summary>
    Public Sub Exec(ParamArray sqls() As String)
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            For Each s In sqls
                db.setSQL(s, False)
                db.execNonQuery()
            Next
        End Using
    End Sub

    Public Function Query(sql As String) As DataTable
        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQLDa(sql, False)
            db.execQueryDa(dt)
        End Using
        Return dt
    End Function

    ''' <summary>tables of the lists that hold rows per chart: (table, its serial column or Nothing)</summary>
    Public ReadOnly ChartTables As String(,) = {{"LORRIRIA_DISEASE", "DISEASE_SERIAL_NO"}, {"LORRIRIA_OPE", "OPE_SERIAL_NO"}, {"LORRIRIA_CARE", "CARE_SERIAL_NO"},
        {"LORRIRIA_TEST", "TEST_SERIAL_NO"}, {"LORRIRIA_ASST1", Nothing}, {"LORRIRIA_ASST2", Nothing}, {"LORRIRIA_CB", Nothing}, {"LORRIRIA_CB_CHILD", "CB_SERIAL_NO"},
        {"LORRIRIA_EMERGENCY", "EMERGENCY_SERIAL_NO"}, {"LORRIRIA_PATH", "PATH_SERIAL_NO"}, {"LORRIRIA_LENDITM", Nothing}, {"LORRIRIA_INSPECT", Nothing}}

    ''' <summary>
    ''' Two patients: 9000000001 (admission 1, department 01, chart 1) and 9000000002 (department 02), each with one row in
    ''' every list's table and a loan of item 1; the lending items 1-5 (unit 0: per chart).
    ''' </summary>
    Public Sub PutPatients()
        ' List tables are emptied first, before the chart, admission and loan rows of the same
        ' patients.
        For i = 0 To ChartTables.GetUpperBound(0)
            Exec("DELETE FROM " & ChartTables(i, 0) & " WHERE PATIENT_NO LIKE '90000000%'")
        Next
        Exec("DELETE FROM LORRIRIA_CH WHERE PATIENT_NO LIKE '90000000%'",
             "DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO LIKE '90000000%'",
             "DELETE FROM LORRIRIA_LEND WHERE PATIENT_NO LIKE '90000000%'",
             "DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO LIKE '90000000%'",
             "DELETE FROM MTM_LENDITEM WHERE LENDITEM_CD IN ('1','2','3','4','5')",
             "DELETE FROM QUAVOTEC_STARTSTATUS",
             "INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9000000001',N'検索　一郎',N'ｹﾝｻｸ ｲﾁﾛｳ','1','1950-01-02','0001',GETDATE())",
             "INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9000000002',N'検索　花子',N'ｹﾝｻｸ ﾊﾅｺ','2','1960-03-04','0001',GETDATE())")
        For Each p In {"1", "2", "3", "4", "5"}
            Exec(String.Format("INSERT INTO MTM_LENDITEM (LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('{0}',N'管理物{0}',N'物{0}','0','0001',GETDATE())", p))
        Next
        For Each p In {"1", "2"}
            ' Patient p gets department "0p", e.g. '01' for p = "1".
            Exec(String.Format("INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,HSP_DT,OUT_HSP_DT,DEPT_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('900000000{0}',1,'2020-04-01','2020-04-10','0{0}','0001',GETDATE())", p),
                 String.Format("INSERT INTO LORRIRIA_CH (PATIENT_NO,HSP_HISTORY_NO,CH_NO,DEPT_CD,START_DT,END_DT,HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('900000000{0}',1,1,'0{0}','2020-04-01','2020-04-10',-1,-1,-1,'0001',GETDATE())", p),
                 String.Format("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('900000000{0}',1,1,1,1,'0001',GETDATE())", p))
            ' Where a table has a serial column, it is added with value 1, e.g. LORRIRIA_OPE gets
            ' "(…,CH_NO,OPE_SERIAL_NO,…) VALUES ('9000000001',1,1,1,…)". Without one, both parts
            ' are empty.
            For i = 0 To ChartTables.GetUpperBound(0)
                Exec(String.Format("INSERT INTO {1} (PATIENT_NO,HSP_HISTORY_NO,CH_NO{2},LASTUPDUSER_CD,LASTUPD_DT) VALUES ('900000000{0}',1,1{3},'0001',GETDATE())",
                                   p, ChartTables(i, 0), If(ChartTables(i, 1) Is Nothing, "", "," & ChartTables(i, 1)), If(ChartTables(i, 1) Is Nothing, "", ",1")))
            Next
        Next
        ' Gives the seeded disease rows a name and an ICD10 code.
        Exec("UPDATE LORRIRIA_DISEASE SET DISEASE=N'病名', ICD10_CD='A00' WHERE PATIENT_NO LIKE '90000000%'")
    End Sub

    ''' <summary>Runs work on an STA thread with a WinForms timer that records each message box and answers it.</summary>
    Public Function RunSta(work As Action) As List(Of String)
        ' The thread writes msgs and err. err is rethrown after Join, so a failure inside work
        ' reaches the test as the inner exception.
        Dim msgs As New List(Of String), err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                ' A WinForms timer ticks on this thread's message loop, so it also runs while a
                ' modal dialog or DoEvents is pumping.
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        ' ToList copies OpenForms because closing forms while looping would change
                        ' the collection.
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            ' Forms with a non-public msgbox_text field are handled as the
                            ' program's message boxes.
                            Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            ' The file dialog is recognised by type name within the WinForms
                            ' assembly, and only while it is visible.
                            If fi Is Nothing AndAlso f.Visible AndAlso f.GetType().Assembly Is GetType(Form).Assembly AndAlso f.GetType().FullName.Contains("CommonDialog+DialogForm") Then
                                'save dialogs: the offered file name and folder, saved as the user does
                                msgs.Add("file dialog: " & f.Text)
                                AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                            End If
                            If fi IsNot Nothing AndAlso f.Visible Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                ' More than one button is answered Yes, one button OK; setting
                                ' DialogResult closes a modal form.
                                f.DialogResult = If(f.Controls.OfType(Of Button)().Count() > 1, DialogResult.Yes, DialogResult.OK)
                            End If
                        Next
                    End Sub
                tm.Start()
                Try
                    work()
                Catch ex As Exception
                    err = ex
                Finally
                    tm.Stop()
                End Try
            End Sub)
        ' WinForms forms and the timer need an STA thread.
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw New Exception("run failed", err)
        Return msgs
    End Function

    ''' <summary>Opens a screen the way the menu does (XTM_FUNCTION row read behind the activation check, by reflection).</summary>
    Public Function OpenFromMenu(fncCd As String) As frmBase
        ' Rows are filtered by FNC_CD; (0) throws when the screen code has no row.
        Dim rows As DataTable = Query(sqlBT4MenuMenu.selMenu2)
        Return clsBT4Menu.openFunction(rows.Select("FNC_CD='" & fncCd & "'")(0), -1, -1, Nothing)
    End Function

    Public Function AllControls(c As Control) As IEnumerable(Of Control)
        ' Depth-first: each control, then all of its descendants.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Public Function Ctl(Of T As Control)(owner As Control, name As String) As T
        ' Searches all nested children and takes the first match; CType throws if that control is
        ' not a T.
        Dim found = owner.Controls.Find(name, True)
        If found.Length = 0 Then Throw New Exception(owner.Name & " has no control " & name)
        Return CType(found(0), T)
    End Function
End Module
