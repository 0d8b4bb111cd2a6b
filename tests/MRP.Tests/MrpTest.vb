Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading
Imports TELREMEX
Imports BT4MENU
Imports Xunit

''' <summary>
''' The start-up state the launcher sets (BT4.config at the SQL Server stand-in, login 0001), one test patient in every
''' LORRIRIA_* table, the caller's form (an MSR output dialog's Name) and grid, the folders the outputs need beside the
''' program (Excel, mdb: here beside the test host, removed at the end), and an STA run that answers message boxes.
''' </summary>
Public Module MrpTest
    Public Const PNO As String = "9100000001"
    Private started As Boolean
    Private ReadOnly gate As New Object
    Private ReadOnly made As New List(Of String)
    Private ReadOnly filled As New List(Of String)

    Public Sub StartUp()
        SyncLock gate
            If started Then Return
            Dim bin = AppDomain.CurrentDomain.BaseDirectory
            Dim cfg As datConfig
            Using fs As Stream = File.OpenRead(Path.Combine(bin, clsConfig.CST_CONF_NM))
                cfg = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)
            End Using
            cfg.DS = "127.0.0.1," & If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330")
            cfg.IC = If(Environment.GetEnvironmentVariable("SQLSS_DB"), cfg.IC)
            'the templates MRP.vbproj copies to <parent of the output>\Template
            cfg.TemplateDir = Path.GetFullPath(Path.Combine(bin, "..", "Template"))
            If clsBT4Menu.startUp(cfg) <> 0 Then Throw New Exception("startUp")
            If clsBT4Menu.login("0001", "admin") IsNot Nothing Then Throw New Exception("login")
            'the Excel and mdb folders beside the program (here the test host's, which other tests use too)
            For Each d In {"Excel", "mdb"}
                Dim p = Path.Combine(Path.GetDirectoryName(Application.StartupPath), d)
                If Not Directory.Exists(p) Then Directory.CreateDirectory(p) : made.Add(p)
            Next
            PutPatient()
            started = True
        End SyncLock
    End Sub

    ''' <summary>The report file of XTM_PRINTSETTING_ACCESS (BT4mdb.mde): for the Access stand-in its lines are the reports
    ''' in it, so the R class names are added to it if missing.</summary>
    Public Sub PutReportFile()
        Dim mde = Path.Combine(Path.GetDirectoryName(Application.StartupPath), "mdb", "BT4mdb.mde")
        If Not File.Exists(mde) AndAlso Not made.Contains(mde) Then made.Insert(0, mde)
        Dim have = If(File.Exists(mde), File.ReadAllText(mde), "")
        Dim add = GetType(MRP.clsMakeWork).Assembly.GetTypes().Select(Function(t) t.Name).Where(Function(n) Regex.IsMatch(n, "^MRP\d{3}R\d{3}$") AndAlso Not Regex.IsMatch(have, "(?m)^" & n & "\r?$")).ToList()
        If add.Count > 0 Then File.AppendAllText(mde, If(have = "" OrElse have.EndsWith(vbLf), "", vbLf) & String.Join(vbLf, add) & vbLf)
    End Sub

    Public Sub CleanUp()
        'the test patient leaves the tables other tests read
        If filled.Count > 0 Then Exec(filled.Select(Function(t) "DELETE FROM " & t & " WHERE PATIENT_NO='" & PNO & "'").ToArray())
        For Each p In made
            Try
                If File.Exists(p) Then File.Delete(p) Else Directory.Delete(p)
            Catch
            End Try
        Next
    End Sub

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

    ''' <summary>One row for PNO (admission 1, department stay 1, serial numbers 1) in QUAVOTEC_BASICINFO and each LORRIRIA_*
    ''' table, every column filled by its type (db/tables), so that each list's joins find it.</summary>
    Private Sub PutPatient()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "db", "tables"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        For Each f In Directory.GetFiles(Path.Combine(root, "db", "tables"), "*.sql")
            Dim tbl = Path.GetFileNameWithoutExtension(f)
            If Not (tbl.StartsWith("LORRIRIA_") OrElse tbl = "QUAVOTEC_BASICINFO") Then Continue For
            Dim cols As New List(Of String), vals As New List(Of String)
            For Each m As Match In Regex.Matches(File.ReadAllText(f), "^\s*\[(\w+)\] \[(\w+)\](?:\((\d+)(?:,\d+)?\))?", RegexOptions.Multiline)
                Dim c = m.Groups(1).Value, t = m.Groups(2).Value
                If t = "dbo" Then Continue For
                cols.Add(c)
                Select Case True
                    Case c = "PATIENT_NO" : vals.Add("'" & PNO & "'")
                    Case t = "datetime" : vals.Add("'2020-04-01'")
                    Case t = "nvarchar" : vals.Add("'1'")
                    Case c.EndsWith("_FLG") : vals.Add("-1")
                    Case Else : vals.Add("1")
                End Select
            Next
            If Not cols.Contains("PATIENT_NO") Then Continue For
            Exec("DELETE FROM " & tbl & " WHERE PATIENT_NO='" & PNO & "'")
            filled.Add(tbl)
            'lending is also kept per patient (admission 0, stay 0) and per admission (stay 0)
            For Each k In If(tbl.StartsWith("LORRIRIA_LEND"), {"1,1", "0,0", "1,0"}, {"1,1"})
                Dim v = vals.ToArray()
                If cols.Contains("CH_NO") Then v(cols.IndexOf("HSP_HISTORY_NO")) = k.Split(","c)(0) : v(cols.IndexOf("CH_NO")) = k.Split(","c)(1)
                Exec("INSERT INTO " & tbl & " (" & String.Join(",", cols) & ") VALUES (" & String.Join(",", v) & ")")
            Next
        Next
    End Sub

    ''' <summary>The caller's form (Name = the MSR output dialog, which picks the print-setting row) with the ticked result
    ''' row in its grid.</summary>
    Public Function NewForm(screenCd As String, ByRef dgv As DataGridView) As frmBase
        Dim frm As New frmBase With {.Name = screenCd}
        Dim dt As New DataTable
        For Each c In {"SELECTED", "PATIENT_NO", "HSP_HISTORY_NO", "CH_NO", "SERIAL_NO", "HSP_DAYS"}
            dt.Columns.Add(c)
        Next
        dt.Rows.Add("1", PNO, "1", "1", "1", "10")
        dgv = New DataGridView With {.AllowUserToAddRows = False}
        frm.Controls.Add(dgv)
        frm.CreateControl()
        dgv.DataSource = dt
        Return frm
    End Function

    ''' <summary>Runs work on an STA thread with a WinForms timer that records each message box and answers it.</summary>
    Public Function RunSta(work As Action) As List(Of String)
        Dim msgs As New List(Of String), err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If fi IsNot Nothing AndAlso f.Visible Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                f.DialogResult = If(f.Controls.OfType(Of Button)().Any(Function(b) b.DialogResult = DialogResult.Yes), DialogResult.Yes, DialogResult.OK)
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
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw New Exception("run failed: " & String.Join(" / ", msgs), err)
        Return msgs
    End Function
End Module

''' <summary>One collection: the outputs share this host's work tables, so they run one after another; at its end the
''' folders made beside the test host are removed.</summary>
<CollectionDefinition("MRP")>
Public Class MrpCollection
    Implements ICollectionFixture(Of MrpFolders)
End Class

Public Class MrpFolders
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        MrpTest.CleanUp()
    End Sub
End Class
