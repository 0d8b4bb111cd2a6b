' Helpers for the 018_BRIVIVEL tests: the start-up state the launcher sets (BT4.config beside the tests, startUp,
' login 0001), an STA thread whose message boxes are answered (their texts kept), controls by name, SQL through clsDB.
Imports System.Reflection
Imports System.Threading
Imports TELREMEX
Imports Xunit

' The screens share one message loop's forms (Application.OpenForms) and the test rows: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module BrivivelTest
    Private started As Boolean

    Public Sub StartUp()
        If started Then Return
        Dim cfg As datConfig
        Using fs As IO.Stream = IO.File.OpenRead(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, clsConfig.CST_CONF_NM))
            cfg = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)
        End Using
        cfg.LogDir = IO.Path.Combine(IO.Path.GetTempPath(), "brivivel-tests", "log")
        IO.Directory.CreateDirectory(cfg.LogDir)
        If Environment.GetEnvironmentVariable("SQLSS_PORT") IsNot Nothing Then cfg.DS = "127.0.0.1," & Environment.GetEnvironmentVariable("SQLSS_PORT")
        Assert.Equal(0, BT4MENU.clsBT4Menu.startUp(cfg))
        Assert.Null(BT4MENU.clsBT4Menu.login("0001", "admin"))
        started = True
    End Sub

    ''' <summary>Runs body on an STA thread; each message box is answered with ans (Yes by default) and its text kept.</summary>
    ''' <summary>The file name a save dialog (clsCom.setSaveFileDialog) is answered with; Nothing cancels it.</summary>
    Public SaveAs As String

    Public Sub Run(body As Action(Of List(Of String)), Optional ans As DialogResult = DialogResult.Yes)
        StartUp()
        Dim err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                Dim msgs As New List(Of String)
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            If f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" AndAlso f.Visible Then  'Mono's save dialog
                                Dim lbl = f.Controls.OfType(Of Label).FirstOrDefault(Function(l) l.Text = "File name:")
                                If lbl IsNot Nothing AndAlso SaveAs IsNot Nothing Then
                                    f.Controls.OfType(Of ComboBox).OrderBy(Function(c) Math.Abs(c.Top - lbl.Top)).First().Text = SaveAs
                                End If
                                f.Controls.OfType(Of Button).First(Function(b) b.Text = If(SaveAs Is Nothing, "Cancel", "Save")).PerformClick()
                                Continue For
                            End If
                            If f.Name = "XCM020F010" AndAlso f.Visible Then  'the error list (nextErrForm)
                                For Each g In f.Controls.Find("dgv002XCM020F010", True).OfType(Of DataGridView)()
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
                                f.DialogResult = ans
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
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw err
    End Sub

    Public Function Ctl(Of T As Control)(frm As Control, name As String) As T
        Dim c() As Control = frm.Controls.Find(name, True)
        Assert.True(c.Length > 0, name)
        Return CType(c(0), T)
    End Function

    ''' <summary>The last open form of type T (a screen a click opened), or a failure naming what is open.</summary>
    Public Function Child(Of T As Form)(msgs As List(Of String)) As T
        Dim f = Application.OpenForms.OfType(Of T)().LastOrDefault()
        Assert.True(f IsNot Nothing, GetType(T).Name & " not opened; open: " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name)) & "; " & String.Join(" / ", msgs))
        Return f
    End Function

    Public Sub Click(frm As Control, name As String)
        Dim c = Ctl(Of Control)(frm, name)
        If TypeOf c Is BT_Button Then c = c.Controls.OfType(Of Button)().First()  'TELREMEX's button wraps a Button
        CType(c, IButtonControl).PerformClick()
        Pump()
    End Sub

    ''' <summary>Lets the message loop run a moment (the timer that answers message boxes).</summary>
    Public Sub Pump(Optional ms As Integer = 300)
        Dim t0 = Now
        While (Now - t0).TotalMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Shows a form modeless as its caller would show it, and lets it load.</summary>
    Public Function Show(Of T As Form)(f As T) As T
        f.Show()
        Pump()
        Return f
    End Function

    ''' <summary>Inserts a master row unless its key is there; the returned statement removes it again (Nothing if it was there); replace: the row is put as given.</summary>
    Public Function Ensure(table As String, key As String, cols As String, vals As String, Optional replace As Boolean = False) As String
        If replace Then Exec("DELETE FROM " & table & " WHERE " & key)
        If Rows("SELECT 1 FROM " & table & " WHERE " & key).Rows.Count > 0 Then Return Nothing
        Exec("INSERT INTO " & table & " (" & cols & ",LASTUPDUSER_CD,LASTUPD_DT) VALUES (" & vals & ",'ZZZZ',GETDATE())")
        Return "DELETE FROM " & table & " WHERE " & key
    End Function

    ''' <summary>Sets a setting (XTM_ENV OPERATING_SET_CD → SET_VAL) in the settings the start loaded; none restores them as loaded.</summary>
    Public Sub SetEnv(ParamArray codeValue() As String)
        StartUp()
        Dim dt = Rows("SELECT OPERATING_SET_CD, SET_VAL FROM XTM_ENV")
        For i As Integer = 0 To codeValue.Length - 2 Step 2
            For Each r In dt.Select("OPERATING_SET_CD='" & codeValue(i) & "'")
                r.Delete()
            Next
            dt.Rows.Add(codeValue(i), codeValue(i + 1))
        Next
        clsSysMst.ctlEnvData = New datEnv(dt)
    End Sub

    Public Sub Undo(stmts As IEnumerable(Of String))
        For Each s In stmts.Where(Function(x) x IsNot Nothing)
            Exec(s)
        Next
        IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(Application.StartupPath), "mdb", "BRVTEST.mde"))
    End Sub

    ''' <summary>Rows of a query; prm: name, value pairs (@name in sql).</summary>
    Public Function Rows(sql As String, ParamArray prm() As Object) As DataTable
        StartUp()
        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQLDa(sql)
            For i As Integer = 0 To prm.Length - 1 Step 2
                db.setParamDa(CStr(prm(i)), clsDB.Enum_dbType.dbNVarChar)
                db.setValDa(CStr(prm(i)), prm(i + 1))
            Next
            db.execQueryDa(dt)
        End Using
        Return dt
    End Function

    ''' <summary>Runs a statement; prm: name, value pairs (@name in sql), values as given.</summary>
    Public Sub Exec(sql As String, ParamArray prm() As Object)
        StartUp()
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQL(sql)
            For i As Integer = 0 To prm.Length - 1 Step 2
                db.setParam(CStr(prm(i)), If(TypeOf prm(i + 1) Is Date, clsDB.Enum_dbType.dbDateTime, If(TypeOf prm(i + 1) Is Integer, clsDB.Enum_dbType.dbInt, clsDB.Enum_dbType.dbNVarChar)))
                db.setVal(CStr(prm(i)), prm(i + 1))
            Next
            db.execNonQuery()
        End Using
    End Sub

    ''' <summary>The shipped report file BT4mdb.mde (stubs/Office/mdb, copied beside the tests' output) where the program looks
    ''' for it, its folder made first.</summary>
    Public Sub ShippedReports()
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4mdb.mde")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mde))
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "mdb", "BT4mdb.mde"), mde, True)
    End Sub
End Module

''' <summary>A screen of a calling part: opens a BRIVIVEL dialog with nextForm and keeps what comes back through backForm.</summary>
Public Class Owner
    Inherits frmBase
    Public ReadOnly Got As New List(Of KeyValuePair(Of Enum_FormReturn, DictionaryEntry))

    Public Sub New()
        Name = "BRVTEST"   'the caller's screen code (title and letterhead rows are kept under it)
        setParam(BT4MENU.clsBT4Menu.ctlLog.getLogPtr(), Nothing, -1, -1, "診療情報管理", "試験", 1, "診療情報管理")
        Show()
        Pump(100)
    End Sub

    Public Overrides Sub rcvData(ret As Enum_FormReturn, de As DictionaryEntry)
        Got.Add(New KeyValuePair(Of Enum_FormReturn, DictionaryEntry)(ret, de))
    End Sub

    ''' <summary>Opens the dialog as the callers do (nextForm) and lets it load.</summary>
    Public Function Open(Of T As Form)(dlg As T) As T
        Assert.True(nextForm(dlg), "nextForm " & dlg.Name)
        Pump()
        Return dlg
    End Function
End Class
