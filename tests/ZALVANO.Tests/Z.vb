' Helpers for the 015_ZALVANO screen tests: the start-up state the launcher sets (BT4.config beside the tests, with
' SQLSS_PORT when set), screens opened from their menu rows through the launcher's openFunction (the row read from
' XTM_FUNCTION/XTM_PRODUCT with the launcher's own SQL, behind the activation check), an STA thread whose message boxes
' are answered Yes (their texts kept), ZALVANO's own error list (ZALVANO010F100) read and closed; the printed output
' the Office stand-ins write (Output beside the tests) and the temp folder (Temp beside the tests).
Imports System.Reflection
Imports System.Threading
Imports TELREMEX
Imports Xunit

Public Module Z
    Private started As Boolean

    Public Sub StartUp()
        If started Then Return
        Dim cfg As datConfig
        Using fs As IO.Stream = IO.File.OpenRead(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, clsConfig.CST_CONF_NM))
            cfg = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)
        End Using
        If Environment.GetEnvironmentVariable("SQLSS_PORT") IsNot Nothing Then cfg.DS = "127.0.0.1," & Environment.GetEnvironmentVariable("SQLSS_PORT")
        'the templates ZALVANO.vbproj copies to <parent of the output>\Template
        cfg.TemplateDir = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Template"))
        cfg.TempDir = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Temp")
        Assert.Equal(0, BT4MENU.clsBT4Menu.startUp(cfg))
        Assert.Null(BT4MENU.clsBT4Menu.login("0001", "admin"))
        started = True
    End Sub

    ''' <summary>Runs body on an STA thread; message boxes are answered Yes, error lists read and closed, all into msgs.</summary>
    Public Sub Run(body As Action(Of List(Of String)))
        StartUp()
        Dim err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                Dim msgs As New List(Of String)
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            If (f.Name = "ZALVANO010F100" OrElse f.Name = "XCM020F010") AndAlso f.Visible Then
                                For Each g In f.Controls.Find(If(f.Name = "XCM020F010", "dgv002XCM020F010", "dgv001ZALVANO010F100"), True).OfType(Of DataGridView)()
                                    For Each r As DataGridViewRow In g.Rows
                                        msgs.Add(String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue))))
                                    Next
                                Next
                                f.Close()
                                Continue For
                            End If
                            Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If fi IsNot Nothing AndAlso f.Visible Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                f.DialogResult = DialogResult.Yes
                            End If
                        Next
                    End Sub
                tm.Start()
                Try
                    body(msgs)
                Catch ex As Exception
                    err = New Exception(ex.ToString() & vbLf & "messages: " & String.Join(" / ", msgs), ex)
                Finally
                    tm.Stop()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                        Try
                            f.Close()
                        Catch
                        End Try
                    Next
                End Try
            End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        If Not th.Join(120000) Then Throw New TimeoutException("screen still busy after 2 minutes (a box no one answers?)")
        If err IsNot Nothing Then Throw err
    End Sub

    ''' <summary>Opens a function as the menu does (BT4MENU openFunction), from its XTM_FUNCTION row read behind the activation check.</summary>
    Public Function OpenMenu(fnc As String) As frmBase
        BT4MENU.clsBT4Menu.startMenu()
        Dim row As DataRow = Rows(BT4MENU.sqlBT4MenuMenu.selMenu2).Select("FNC_CD='" & fnc & "'")(0)
        Dim frm As frmBase = BT4MENU.clsBT4Menu.openFunction(row, -1, -1, Nothing)
        Pump()
        Return frm
    End Function

    Public Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Dim c() As Control = frm.Controls.Find(name, True)
        Assert.True(c.Length > 0, name)
        Return CType(c(0), T)
    End Function

    ''' <summary>Clicks a button as a person would: its tab page is brought to the front first.</summary>
    Public Sub Click(frm As Form, name As String)
        Dim b = Ctl(Of Button)(frm, name)
        Dim p As Control = b.Parent
        While p IsNot Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        End While
        Application.DoEvents()
        b.PerformClick()
        Pump()
    End Sub

    ''' <summary>Lets the message loop run a moment (the timer that answers message boxes and error lists).</summary>
    Public Sub Pump(Optional ms As Integer = 300)
        Dim t0 = Now
        While (Now - t0).TotalMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>The last form the owner opened with nextForm, of type T.</summary>
    Public Function Child(Of T As Form)(owner As Form) As T
        Pump()
        Dim f = owner.OwnedForms.OfType(Of T)().LastOrDefault()
        Assert.True(f IsNot Nothing, GetType(T).Name & " not opened; open: " &
                    String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name & If(x.Visible, "", "(hidden)"))))
        Return f
    End Function

    Public Function Rows(sql As String) As DataTable
        StartUp()
        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQLDa(sql)
            db.execQueryDa(dt)
        End Using
        Return dt
    End Function

    ''' <summary>The print-setting rows of db/seed/50_ZALVANO_PRINTSETTING.sql, and the report file they name (the shipped
    ''' BT4mdb.mde, stubs/Office/mdb, in the mdb folder beside the program: for the Access stand-in its lines are the reports in it).</summary>
    Public Sub PutOutputs()
        StartUp()
        Exec("DELETE FROM XTM_PRINTSETTING_EXCEL WHERE SCREEN_CD LIKE 'ZALVANO%'")
        Exec("DELETE FROM XTM_PRINTSETTING_ACCESS WHERE SCREEN_CD LIKE 'ZALVANO%'")
        For Each l In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "50_ZALVANO_PRINTSETTING.sql")).Where(Function(x) x.StartsWith("INSERT"))
            Exec(l)
        Next
        Dim mdb = IO.Path.Combine(IO.Path.GetDirectoryName(Application.StartupPath), "mdb")
        IO.Directory.CreateDirectory(mdb)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "mdb", "BT4mdb.mde"), IO.Path.Combine(mdb, "BT4mdb.mde"), True)
    End Sub

    ''' <summary>Prints through the screen's print button, once as report (Access) and once as Excel: the report opened
    ''' and printed (its line in the Access stand-in's file), the Excel template's print sheet printed (the workbook written
    ''' to the output folder holds the test patient).</summary>
    Public Sub PrintBoth(frm As Form, rdoReport As String, rdoExcel As String, btn As String, rpt As String, sheet As String, msgs As List(Of String))
        Output(True)
        Microsoft.Office.Interop.Access.Application.Calls.Clear()
        Ctl(Of RadioButton)(frm, rdoReport).Checked = True
        Click(frm, btn)
        Assert.True(Microsoft.Office.Interop.Access.Application.Calls.Any(Function(c) c.StartsWith("OpenReport " & rpt & " ")), rpt & " not opened: " & String.Join(" / ", msgs))
        Assert.Contains("PrintOut 1", Microsoft.Office.Interop.Access.Application.Calls)
        Assert.Contains(IO.File.ReadAllLines(IO.Path.Combine(Output(), "Access.txt")), Function(l) l.StartsWith("OpenReport " & rpt & " "))
        Microsoft.Office.Interop.Excel.Application.Printed.Clear()
        Ctl(Of RadioButton)(frm, rdoExcel).Checked = True
        Click(frm, btn)
        Assert.True(Microsoft.Office.Interop.Excel.Application.Printed.Any(Function(w) w.Name = sheet), sheet & " not printed: " & String.Join(" / ", msgs))
        Assert.Contains(PrintedCells(), Function(c) c.Contains(ZalvanoTests.PNO))
    End Sub

    ''' <summary>The Office stand-ins' output folder (Output beside the tests), emptied.</summary>
    Public Function Output(Optional clear As Boolean = False) As String
        Dim d = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output")
        If clear AndAlso IO.Directory.Exists(d) Then IO.Directory.Delete(d, True)
        Return d
    End Function

    ''' <summary>The rows (cell texts joined by |) of the workbooks the Excel stand-in wrote to the output folder.</summary>
    Public Function PrintedCells() As List(Of String)
        Dim cells As New List(Of String)
        For Each f In IO.Directory.GetFiles(Output(), "*.xls*")
            Using fs = IO.File.OpenRead(f)
                Dim wb = NPOI.SS.UserModel.WorkbookFactory.Create(fs)
                For i = 0 To wb.NumberOfSheets - 1
                    For Each r As NPOI.SS.UserModel.IRow In wb.GetSheetAt(i)
                        cells.Add(String.Join("|", r.Cells.Select(Function(c) c.ToString())))
                    Next
                Next
            End Using
        Next
        Return cells
    End Function

    Public Sub Exec(sql As String)
        StartUp()
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQL(sql)
            db.execNonQuery()
        End Using
    End Sub
End Module
