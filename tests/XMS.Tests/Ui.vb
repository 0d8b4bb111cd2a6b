' Helpers for the screen tests of 017_XMS/010_MMS (linked into LMS.Tests too): the start-up state the launcher sets,
' screens opened from the menu rows as BT4MENU opens them, an STA thread whose message boxes are answered Yes.
Imports System.Reflection
Imports System.Threading
Imports TELREMEX
Imports Xunit

Public Module Ui
    Private started As Boolean

    ''' <summary>BT4.config (with SQLSS_PORT when set), messages, settings, log and the login (0001/admin), as BT4MENU does before the menu.</summary>
    Public Sub StartUp()
        If started Then Return
        Dim cfg As datConfig
        Using fs As IO.Stream = IO.File.OpenRead(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, clsConfig.CST_CONF_NM))
            cfg = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)
        End Using
        If Environment.GetEnvironmentVariable("SQLSS_PORT") IsNot Nothing Then cfg.DS = "127.0.0.1," & Environment.GetEnvironmentVariable("SQLSS_PORT")
        Assert.Equal(0, BT4MENU.clsBT4Menu.startUp(cfg))
        Assert.Null(BT4MENU.clsBT4Menu.login("0001", "admin"))
        started = True
    End Sub

    ''' <summary>Runs body on an STA thread; every message box is answered Yes and its text goes to msgs. Open forms are closed at the end.</summary>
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
                            If f.Name = "XCM020F010" AndAlso f.Visible Then    'the program's error list: its lines are kept, it is closed
                                For Each r As DataGridViewRow In Ctl(Of DataGridView)(f, "dgv002XCM020F010").Rows
                                    msgs.Add(String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue))))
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
                    err = ex
                Finally
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()    'their boxes answered too
                        Try
                            f.Close()
                        Catch
                        End Try
                    Next
                    tm.Stop()
                End Try
            End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        If Not th.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the screen did not finish within 2 minutes")
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
    End Sub

    ''' <summary>Opens a function as the menu does (BT4MENU openFunction) from its XTM_FUNCTION row (selMenu2: behind the
    ''' activation check); a function the seed lacks is opened from a copy of a function row.</summary>
    Public Function OpenMenu(dll As String, fnc As String) As frmBase
        BT4MENU.clsBT4Menu.startMenu()
        Dim rows As DataTable = Ui.Rows(BT4MENU.sqlBT4MenuMenu.selMenu2)
        Dim found() As DataRow = rows.Select("FNC_CD='" & fnc & "'")
        Dim row As DataRow
        If found.Length > 0 Then
            row = found(0)
        Else
            row = rows.NewRow()
            row.ItemArray = rows.Rows(0).ItemArray
            row("DLL_CD") = dll
            row("FNC_CD") = fnc
        End If
        Dim frm As frmBase = BT4MENU.clsBT4Menu.openFunction(row, -1, -1, Nothing)
        Application.DoEvents()
        Return frm
    End Function

    Public Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Dim c() As Control = frm.Controls.Find(name, True)
        Assert.True(c.Length > 0, name)
        Return CType(c(0), T)
    End Function

    ''' <summary>Types each value into its field in order, leaving the field after each.</summary>
    Public Sub SetText(frm As Form, ParamArray nameValue() As String)
        For i As Integer = 0 To nameValue.Length - 1 Step 2
            Dim c = Ctl(Of Control)(frm, nameValue(i))
            Raise(c, "OnEnter", EventArgs.Empty) : Raise(c, "OnGotFocus", EventArgs.Empty)
            c.Text = nameValue(i + 1)
            Raise(c, "OnLeave", EventArgs.Empty)                  'leaving the field: a code field loads its record
            Raise(c, "OnValidating", New ComponentModel.CancelEventArgs())
            Raise(c, "OnValidated", EventArgs.Empty)
            Raise(c, "OnLostFocus", EventArgs.Empty)
            Application.DoEvents()
        Next
    End Sub

    Private Sub Raise(c As Control, onEvent As String, e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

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
    Public Sub Pump()
        Dim t0 = Now
        While (Now - t0).TotalMilliseconds < 250
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>The one form the owner opened with nextForm, of type T.</summary>
    Public Function Child(Of T As Form)(owner As Form) As T
        Application.DoEvents()
        Dim f = owner.OwnedForms.OfType(Of T)().LastOrDefault()
        Assert.True(f IsNot Nothing, GetType(T).Name & " not opened; open: " &
                    String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name & If(x.Visible, "", "(hidden)"))))
        Return f
    End Function

    ''' <summary>Runs a query through the program's clsDB and returns its rows.</summary>
    Public Function Rows(sql As String) As DataTable
        StartUp()
        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQLDa(sql)
            db.execQueryDa(dt)
        End Using
        Return dt
    End Function

    ''' <summary>The first cell of the query's first row; fails with the messages the screens showed when there is none.</summary>
    Public Function Val(sql As String, msgs As List(Of String)) As Object
        Dim dt = Rows(sql)
        Assert.True(dt.Rows.Count > 0, "no row: " & sql & " / messages: " & String.Join(" / ", msgs) & " / open: " &
                    String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name & If(x.Visible, "", "(hidden)"))))
        Return dt.Rows(0)(0)
    End Function

    Public Sub Exec(sql As String)
        StartUp()
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQL(sql)
            db.execNonQuery()
        End Using
    End Sub
End Module
