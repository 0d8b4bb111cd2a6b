' 008_XIG: getPatientInfo against the outside system's replacement, an SQLite database through unixODBC
' (Debian's unixodbc and libsqliteodbc, driver "SQLite3"). The test writes the DSN (odbc.ini, ODBCINI) and
' XIG.dll.config beside XIG.dll, and puts the patient row in through ODBC.
Imports System.Data.Odbc
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports TELREMEX
Imports Xunit

Public Class XIG010C010Tests

    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "xig-tests")

    Shared Sub New()
        Directory.CreateDirectory(Dir)
        Dim db = Path.Combine(Dir, "gx.db")
        File.Delete(db)
        Dim ini = Path.Combine(Dir, "odbc.ini")
        File.WriteAllText(ini, "[GXTEST]" & vbLf & "Driver=SQLite3" & vbLf & "Database=" & db & vbLf)
        Environment.SetEnvironmentVariable("ODBCINI", ini)
        File.WriteAllText(GetType(XIG.XIG010C010).Assembly.Location & ".config",
            "<?xml version=""1.0"" encoding=""utf-8""?><configuration><appSettings>" &
            "<add key=""ODBCDriver"" value=""SQLite3""/><add key=""DSN"" value=""GXTEST""/>" &
            "<add key=""UID"" value=""gx""/><add key=""PWD"" value=""gx""/><add key=""PATIENT_TBL"" value=""KANJYA""/>" &
            "</appSettings></configuration>")
        Using con As New OdbcConnection("Driver={SQLite3};DSN=GXTEST"), cmd = con.CreateCommand()
            con.Open()
            cmd.CommandText = "CREATE TABLE KANJYA (KJID INTEGER, KJNM VARCHAR(40), KJKNM VARCHAR(60), KJSEX CHAR(1), KJBIRTH CHAR(8))"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "INSERT INTO KANJYA VALUES (?, ?, ?, ?, ?)"
            For Each v In New Object() {12345, "山田　太郎" & Chr(14), "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "19800123"}
                cmd.Parameters.AddWithValue("p" & cmd.Parameters.Count, v)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Calls getPatientInfo on an STA thread; each message box it shows is answered OK and its text recorded.
    Private Shared Function Fetch(no As String, ByRef rec As datQUAVOTEC_BASICINFO_InsRec, msgs As List(Of String)) As Boolean
        Dim ret As Boolean, r As datQUAVOTEC_BASICINFO_InsRec = Nothing, err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                Dim tm As System.Windows.Forms.Timer = Nothing
                Try
                    tm = New System.Windows.Forms.Timer With {.Interval = 100}
                    AddHandler tm.Tick,
                        Sub()
                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                If fi IsNot Nothing AndAlso f.Visible Then
                                    msgs.Add(CStr(fi.GetValue(f)))
                                    f.DialogResult = DialogResult.OK
                                End If
                            Next
                        End Sub
                    tm.Start()
                    Using x As New XIG.XIG010C010
                        ret = x.getPatientInfo(no, r)
                    End Using
                Catch ex As Exception
                    err = ex
                Finally
                    If tm IsNot Nothing Then tm.Stop()
                End Try
            End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw err
        rec = r
        Return ret
    End Function

    <Fact>
    Public Sub ReturnsThePatientRow()
        Dim rec As datQUAVOTEC_BASICINFO_InsRec = Nothing, msgs As New List(Of String)
        Assert.True(Fetch("12345", rec, msgs))
        Assert.Equal("12345", rec.PATIENT_NO)
        Assert.Equal("山田　太郎", rec.PATIENT_NM)
        Assert.Equal("ﾔﾏﾀﾞ ﾀﾛｳ", rec.PATIENT_KNM)
        Assert.Equal("1", rec.GENDER_CD)
        Assert.Equal(New Date(1980, 1, 23), rec.BIRTH_DT.Value)
        Assert.Empty(msgs)
    End Sub

    <Fact>
    Public Sub UnknownNumberReturnsFalseAndAnErrorShowsE0013()
        ' Messages as the start loads them: XTM_SYSMSG through the SQL Server stand-in.
        clsSysMst.ctlConfigData = New datConfig With {.DS = "127.0.0.1," & If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330"),
                                                      .IC = "BT4DB", .UI = "bt4", .PW = "bt4p", .LTimeOut = 15, .RTimeOut = 60, .STimeOut = 300}
        Call New clsMsg().setData()
        Dim rec As datQUAVOTEC_BASICINFO_InsRec = Nothing, msgs As New List(Of String)
        ' A number the table lacks: False and an empty record, no message (the code shows none for it).
        Assert.False(Fetch("99999", rec, msgs))
        Assert.Null(rec.PATIENT_NO)
        Assert.Empty(msgs)
        ' A number the INT parameter can't take fails in the query: the program's message E0013, then False.
        Assert.False(Fetch("ABC", rec, msgs))
        Assert.Single(msgs)
        Assert.StartsWith("(DWH-GX連携)基本情報取得_レプリカでエラーが発生しました。", msgs(0))
        Assert.Contains("(E0013)", msgs(0))
    End Sub
End Class
