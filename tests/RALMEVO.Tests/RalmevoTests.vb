' 016_RALMEVO: the CSV imports, opened as the menu opens them (clsBT4Menu.openFunction, DLL_CD RALMEVO), driven through
' their buttons with a CSV file the test writes; then the rows they land, the import log and the result report's work table.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports TELREMEX
Imports BT4MENU
Imports Xunit

Public Class RalmevoTests

    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "ralmevo-tests")
    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private Shared ReadOnly Lock As New Object

    Shared Sub New()
        Directory.CreateDirectory(Dir)
        Using fs As Stream = File.OpenRead(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, clsConfig.CST_CONF_NM))
            clsSysMst.ctlConfigData = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)
        End Using
        If Environment.GetEnvironmentVariable("SQLSS_PORT") IsNot Nothing Then
            clsSysMst.ctlConfigData.DS = "127.0.0.1," & Environment.GetEnvironmentVariable("SQLSS_PORT")
        End If
        ' the site's settings for these tests (link mode 1, one row per stay, medical-cost details by management number),
        ' before the start reads XTM_ENV
        Exec("DELETE FROM XTM_ENV WHERE OPERATING_SET_CD IN ('00137','00138','00139')")
        Exec("INSERT INTO XTM_ENV (OPERATING_SET_CD, GRP_CD, PRD_CD, GRP2_NM, SET_NM, SET_VAL, DSPORDER, LASTUPDUSER_CD) VALUES ('00137',1,1,'ｼｽﾃﾑ連携','連携方式','1',137,'ZZZZ')")
        Exec("INSERT INTO XTM_ENV (OPERATING_SET_CD, GRP_CD, PRD_CD, GRP2_NM, SET_NM, SET_VAL, DSPORDER, LASTUPDUSER_CD) VALUES ('00138',1,1,'ｼｽﾃﾑ連携','繰り返し','1',138,'ZZZZ')")
        Exec("INSERT INTO XTM_ENV (OPERATING_SET_CD, GRP_CD, PRD_CD, GRP2_NM, SET_NM, SET_VAL, DSPORDER, LASTUPDUSER_CD) VALUES ('00139',1,1,'ｼｽﾃﾑ連携','医療費管理No','1',139,'ZZZZ')")
        ' the paths that show the lending rows of RALMEVO010F010 and are the lending screen's default files
        Exec("UPDATE XTM_ENV SET SET_VAL = '" & Path.Combine(Dir, "BT4LKSDS0.CSV") & "' WHERE OPERATING_SET_CD = '00108'")
        Exec("UPDATE XTM_ENV SET SET_VAL = '" & Path.Combine(Dir, "BT4KJNY1L.CSV") & "' WHERE OPERATING_SET_CD = '00109'")
        Assert.Equal(0, clsBT4Menu.startUp(clsSysMst.ctlConfigData))
        Assert.Null(clsBT4Menu.login("0001", "admin"))
    End Sub

    Private Shared Sub Exec(sql As String)
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQL(sql, False)
            db.execNonQuery()
        End Using
    End Sub

    Private Shared Function Query(sql As String) As DataTable
        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQLDa(sql, False)
            db.execQueryDa(dt)
        End Using
        Return dt
    End Function

    Private Shared Function WriteCsv(name As String, ParamArray rows() As String) As String
        Dim p As String = Path.Combine(Dir, name)
        File.WriteAllText(p, String.Join(vbCrLf, rows) & vbCrLf, SJIS)
        Return p
    End Function

    ''' <summary>A row of n fields: the given ones first, the rest empty.</summary>
    Private Shared Function Row(n As Integer, ParamArray fields() As String) As String
        Dim a(n - 1) As String
        For i As Integer = 0 To n - 1
            a(i) = If(i < fields.Length, fields(i), "")
        Next
        Return String.Join(",", a)
    End Function

    ''' <summary>
    ''' Opens FNC_CD as the menu does and runs body on an STA thread; every message box is answered Yes/OK and its text kept.
    ''' </summary>
    Private Shared Function RunScreen(fncCd As String, body As Action(Of frmBase)) As List(Of String)
        Dim msgs As New List(Of String), err As Exception = Nothing
        SyncLock Lock
            Dim th As New Thread(
                Sub()
                    Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                    AddHandler tm.Tick,
                        Sub()
                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                If fi IsNot Nothing AndAlso f.Visible Then
                                    SyncLock msgs
                                        msgs.Add(CStr(fi.GetValue(f)))
                                    End SyncLock
                                    f.DialogResult = DialogResult.Yes
                                End If
                            Next
                        End Sub
                    tm.Start()
                    Try
                        clsBT4Menu.startMenu()
                        Dim menu As DataTable = Query(sqlBT4MenuMenu.selMenu2)
                        Dim found() As DataRow = menu.Select("FNC_CD='" & fncCd & "'")
                        Dim r As DataRow
                        If found.Length > 0 Then
                            r = found(0)
                        Else
                            r = menu.NewRow()
                            r.ItemArray = menu.Rows(0).ItemArray
                            r("DLL_CD") = "RALMEVO"
                            r("FNC_CD") = fncCd
                        End If
                        Using frm As frmBase = clsBT4Menu.openFunction(r, -1, -1, Nothing)
                            Application.DoEvents()
                            body(frm)
                            frm.Close()
                        End Using
                    Catch ex As Exception
                        err = ex
                    Finally
                        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                            Try
                                f.Close()
                            Catch
                            End Try
                        Next
                        tm.Stop()
                    End Try
                End Sub)
            th.SetApartmentState(ApartmentState.STA)
            th.Start()
            th.Join()
        End SyncLock
        If err IsNot Nothing Then Throw New Exception(err.Message & " | " & String.Join(" | ", msgs), err)
        Return msgs
    End Function

    Private Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Ticks only chkName among the screen's import check boxes and points its path box at csv.</summary>
    Private Shared Sub Pick(frm As Form, chkName As String, txtName As String, csv As String)
        For Each n As String In {"032", "044", "052", "060", "068", "076", "084", "092", "120", "130", "138", "022", "039", "050", "072", "080"}
            For Each c As Control In frm.Controls.Find("chk" & n & frm.Name, True)
                CType(c, CheckBox).Checked = False
            Next
        Next
        Ctl(Of CheckBox)(frm, chkName).Checked = True
        Ctl(Of TextBox)(frm, txtName).Text = csv
    End Sub

    ''' <summary>The Access stand-in's calls, once one contains what (a preview runs on its own thread).</summary>
    Private Shared Function AccessCalls(what As String) As String
        Dim calls As String = ""
        For i As Integer = 1 To 200
            SyncLock Microsoft.Office.Interop.Access.Application.Calls
                calls = String.Join(vbLf, Microsoft.Office.Interop.Access.Application.Calls)
            End SyncLock
            If calls.Contains(what) Then Exit For
            Application.DoEvents()
            Thread.Sleep(50)
        Next
        Return calls
    End Function

    ''' <summary>Clicks a preview button and waits (pumping) until the Access thread has quit; returns its calls.</summary>
    Private Shared Function Preview(frm As Form, btnName As String) As String
        SyncLock Microsoft.Office.Interop.Access.Application.Calls
            Microsoft.Office.Interop.Access.Application.Calls.Clear()
        End SyncLock
        Click(frm, btnName)
        Dim calls As String = AccessCalls("Quit")
        For i As Integer = 1 To 10
            Application.DoEvents()
            Thread.Sleep(50)
        Next
        Return calls
    End Function

    Private Shared Sub Click(frm As Form, btnName As String)
        Ctl(Of Button)(frm, btnName).PerformClick()
    End Sub

    ''' <summary>The shipped report file (stubs/Office/mdb/BT4mdb.mde) where the program looks for it, for the shipped print
    ''' settings (db/seed/60_PRINTSETTING.sql).</summary>
    Private Shared Sub ShippedReports()
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4mdb.mde")
        Directory.CreateDirectory(Path.GetDirectoryName(mde))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "mdb", "BT4mdb.mde"), mde, True)
    End Sub

    ''' <summary>The test patient (a woman) and her stay (admission 1, department 01 from 2024/04/01) with nothing written
    ''' under it; again = False only clears the stay.</summary>
    Private Shared Sub Stay(Optional again As Boolean = True)
        For Each t In {"LORRIRIA_OPE", "LORRIRIA_DISEASE", "LORRIRIA_CH", "LORRIRIA_HSP"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO = '0000012345'")
        Next
        If Not again Then Return
        Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012345'")
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO, PATIENT_NM, GENDER_CD, BIRTH_DT, LASTUPDUSER_CD) VALUES ('0000012345', '山田　花子', '2', '1980-01-23', 'ZZZZ')")
        Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, HSP_DT, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('0000012345', 1, '01', '2024-04-01', 'ZZZZ', '2024-04-01')")
        Exec("INSERT INTO LORRIRIA_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, START_DT, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('0000012345', 1, 1, '01', '2024-04-01', 'ZZZZ', '2024-04-01')")
    End Sub

    Private Shared ownChartItems As Boolean

    ''' <summary>The lending items 1 (chart) and 2 (summary) whose status the admission imports keep, unless the seed gives
    ''' them; add = False removes them again if this added them.</summary>
    Private Shared Sub ChartItems(add As Boolean)
        If add AndAlso Query("SELECT LENDITEM_CD FROM MTM_LENDITEM WHERE LENDITEM_CD IN ('1','2')").Rows.Count = 0 Then
            Exec("INSERT INTO MTM_LENDITEM (LENDITEM_CD, LENDITEM_NM, UNIT_CD, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('1', 'カルテ', '1', 'ZZZZ', GETDATE()), ('2', 'サマリ', '1', 'ZZZZ', GETDATE())")
            ownChartItems = True
        ElseIf Not add AndAlso ownChartItems Then
            Exec("DELETE FROM MTM_LENDITEM WHERE LENDITEM_CD IN ('1','2')")
            ownChartItems = False
        End If
    End Sub

    ' 患者基本情報 (BT4KJ.CSV): one good row lands in QUAVOTEC_BASICINFO, a bad patient number is logged as an error;
    ' the preview of the result list (R080) writes its header work row; a second import updates the patient.
    <Fact>
    Public Sub PatientMasterImport()
        Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012345'")
        ShippedReports()
        Dim csv = WriteCsv("BT4KJ.CSV",
                           Row(25, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23"),
                           Row(25, "A", "12X", "山田　花子", "ﾔﾏﾀﾞ ﾊﾅｺ", "2", "1981/02/03"))
        Dim msgs = RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk092RALMEVO010F010", "txt093RALMEVO010F010", csv)
                frm.F7KeyProc()
                Assert.Equal("2", Ctl(Of Label)(frm, "lbl095RALMEVO010F010").Text)
                Assert.Equal("1", Ctl(Of Label)(frm, "lbl096RALMEVO010F010").Text)
                Assert.Equal("1", Ctl(Of Label)(frm, "lbl097RALMEVO010F010").Text)
                Ctl(Of CheckBox)(frm, "chk012RALMEVO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk013RALMEVO010F010").Checked = True
                Assert.Matches("OpenForm F_Dummy acDialog .*,RALMEVO010R080", Preview(frm, "btn100RALMEVO010F010"))
            End Sub)
        Dim p = Query("SELECT PATIENT_NM, GENDER_CD FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012345'")
        Assert.Equal(1, p.Rows.Count)
        Assert.Equal("山田　太郎", p.Rows(0)(0).ToString)
        Dim lg = Query("SELECT SERIAL_NO, ERR_FLG, ERR_CD FROM MTT_IMP_LOG_BASIC ORDER BY SERIAL_NO")
        Assert.Equal(2, lg.Rows.Count)
        Assert.Equal("0", lg.Rows(0)("ERR_FLG").ToString)
        Assert.Equal("1", lg.Rows(1)("ERR_FLG").ToString)
        Assert.Equal(1, Query("SELECT PRT_ID FROM XTW_HEADER_WORK WHERE PRT_ID = 'RALMEVO010R080'").Rows.Count)
        ' importing the patient again updates the row
        csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", "山田　一郎", "ﾔﾏﾀﾞ ｲﾁﾛｳ", "1", "1980/01/23"))
        RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk092RALMEVO010F010", "txt093RALMEVO010F010", csv)
                frm.F7KeyProc()
            End Sub)
        Assert.Equal("山田　一郎", Query("SELECT PATIENT_NM FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012345'").Rows(0)(0).ToString)
    End Sub


    ' Every import of RALMEVO010F010 (check box, path box, count label, run button, log table, file, fields, preview button,
    ' report): one row for the test patient; the import logs it and counts it, and the preview writes the report's work row.
    <Theory>
    <InlineData("032", "033", "035", "", "MTT_IMP_LOG_BASIC_HSP", "BT4KJNY1.CSV", 50, "040", "RALMEVO010R010", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23|||01|1||2024/04/01|1")>
    <InlineData("044", "045", "047", "", "MTT_IMP_LOG_DISEASE", "BT4BM.CSV", 45, "051", "RALMEVO010R020", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23")>
    <InlineData("052", "053", "055", "", "MTT_IMP_LOG_OPE", "BT4SJKT.CSV", 60, "059", "RALMEVO010R030", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23")>
    <InlineData("060", "061", "063", "", "MTT_IMP_LOG_ASST", "BT4HSK.CSV", 115, "067", "RALMEVO010R040", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23")>
    <InlineData("068", "069", "071", "", "MTT_IMP_LOG_EMERGENCY", "BT4ICU.CSV", 15, "075", "RALMEVO010R050", "A|0000012345|01|2024/04/01|2024/04/01|10:00|2024/04/02|11:00")>
    <InlineData("076", "077", "079", "", "MTT_IMP_LOG_CB", "BT4BB.CSV", 125, "083", "RALMEVO010R060", "A|0000012345|01|2024/04/01|2024/04/02|39|0|1")>
    <InlineData("084", "085", "087", "", "MTT_IMP_LOG_HSP_ASST", "BT4KJNY2.CSV", 140, "091", "RALMEVO010R070", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23")>
    <InlineData("130", "131", "133", "btn001", "MTT_IMP_LOG_LENDITM", "BT4KSDS0.CSV", 30, "137", "RALMEVO010R110", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23")>
    <InlineData("138", "139", "141", "btn001", "MTT_IMP_LOG_LEND", "BT4KSDS1.CSV", 25, "145", "RALMEVO010R120", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|1|1980/01/23")>
    Public Sub EachImportLogsItsRowsAndPreviews(chk As String, txt As String, lbl As String, btn As String, logTable As String,
                                                fileName As String, fields As Integer, prevBtn As String, report As String, head As String)
        ShippedReports()
        Dim csv = WriteCsv(fileName, Row(fields, head.Split("|"c)))
        Dim msgs = RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk" & chk & "RALMEVO010F010", "txt" & txt & "RALMEVO010F010", csv)
                If btn = "" Then frm.F7KeyProc() Else Click(frm, btn & "RALMEVO010F010")
                Assert.Equal("1", Ctl(Of Label)(frm, "lbl" & lbl & "RALMEVO010F010").Text)
                Ctl(Of CheckBox)(frm, "chk012RALMEVO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk013RALMEVO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk014RALMEVO010F010").Checked = True
                Assert.Contains("," & report, Preview(frm, "btn" & prevBtn & "RALMEVO010F010"))
            End Sub)
        Assert.Equal(1, Query("SELECT SERIAL_NO FROM " & logTable).Rows.Count)
        Assert.Equal(1, Query("SELECT PRT_ID FROM XTW_HEADER_WORK WHERE PRT_ID = '" & report & "'").Rows.Count)
    End Sub

    ' The other imports of RALMEVO010F010 (check box, path box, log table, file, fields, table written, row of the test
    ' patient's stay, type of the second import, rows then): the row lands in its table, the same row for a bad patient
    ' number gets E0029 and its log row; the second import updates the row (emergency: the import only adds; items and
    ' lends: type B writes the department's row beside the stay's).
    <Theory>
    <InlineData("068", "069", "MTT_IMP_LOG_EMERGENCY", "BT4ICU.CSV", 15, "LORRIRIA_EMERGENCY", "A|0000012345|01|2024/04/01|2024/04/01|10:00|2024/04/02|11:00", "A", 2)>
    <InlineData("076", "077", "MTT_IMP_LOG_CB", "BT4BB.CSV", 125, "LORRIRIA_CB", "A|0000012345|01|2024/04/01|2024/04/02|39|0|1", "A", 1)>
    <InlineData("060", "061", "MTT_IMP_LOG_ASST", "BT4HSK.CSV", 115, "LORRIRIA_ASST2", "A|0000012345|01|2024/04/01", "A", 1)>
    <InlineData("084", "085", "MTT_IMP_LOG_HSP_ASST", "BT4KJNY2.CSV", 140, "LORRIRIA_HSP", "A|0000012345|01|2024/04/01", "A", 1)>
    <InlineData("130", "131", "MTT_IMP_LOG_LENDITM", "BT4KSDS0.CSV", 30, "LORRIRIA_LENDITM", "A|0000012345|01|2024/04/01", "B", 2)>
    <InlineData("138", "139", "MTT_IMP_LOG_LEND", "BT4KSDS1.CSV", 25, "LORRIRIA_LEND", "A|0000012345|01|2024/04/01|1|||2024/05/01||||1", "B", 2)>
    Public Sub EachImportLandsGoodRowsAndLogsBadOnes(chk As String, txt As String, logTable As String, fileName As String,
                                                      fields As Integer, table As String, good As String, again As String, rows As Integer)
        Stay()
        ChartItems(True)
        If table <> "LORRIRIA_HSP" Then Exec("DELETE FROM " & table & " WHERE PATIENT_NO = '0000012345'")
        Dim msgs As New List(Of String)
        For Each type In {"A", again}
            Dim f() As String = good.Split("|"c)
            f(0) = type
            Dim bad() As String = f.ToArray()
            bad(1) = "12X"
            Dim csv = WriteCsv(fileName, Row(fields, f), Row(fields, bad))
            msgs.AddRange(RunScreen("RALMEVO010F010",
                Sub(frm)
                    Pick(frm, "chk" & chk & "RALMEVO010F010", "txt" & txt & "RALMEVO010F010", csv)
                    If fileName.StartsWith("BT4KSDS") Then Click(frm, "btn001RALMEVO010F010") Else frm.F7KeyProc()
                End Sub))
            Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM " & logTable & " ORDER BY SERIAL_NO")
            Assert.True(2 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.True("0" = lg.Rows(0)(0).ToString, type & ": " & lg.Rows(0)(2).ToString)
            Assert.Equal("E0029", lg.Rows(1)(1).ToString)
        Next
        Assert.Equal(rows, Query("SELECT PATIENT_NO FROM " & table & " WHERE PATIENT_NO = '0000012345'").Rows.Count)
        If table <> "LORRIRIA_HSP" Then Exec("DELETE FROM " & table & " WHERE PATIENT_NO = '0000012345'")
        Stay(False)
        ChartItems(False)
    End Sub

    ''' <summary>A managed item for the patient master (81) and one for the admission history (82) in the item masters, each
    ''' with the status an import sets.</summary>
    Private Shared Sub LendingItems()
        Exec("DELETE FROM LTM_MNGITEM_DEFINITION WHERE MNGITEM_CD IN ('81','82')")
        Exec("DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD IN ('81','82')")
        Exec("INSERT INTO LTM_MNGITEMMNGSTATUS (MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, FIXED_CD2, FIXED_CD3) VALUES ('81','01','取込','取込','1','2'), ('82','01','取込','取込','1','2')")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD IN ('81','82')")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DIV1TEXT_FLG, DIV2TEXT_FLG, DATE1NEED_FLG, DATE2NEED_FLG, DOCTORDSP_FLG, BYOREKINONEED_FLG, DSPORDER, LASTUPDUSER_CD) VALUES ('81','外来カルテ','外来','0','0',0,0,0,0,81,'ZZZZ')")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DIV1TEXT_FLG, DIV2TEXT_FLG, DATE1NEED_FLG, DATE2NEED_FLG, DOCTORDSP_FLG, BYOREKINONEED_FLG, DSPORDER, LASTUPDUSER_CD) VALUES ('82','入院カルテ','入院','0','0',0,0,0,0,82,'ZZZZ')")
        Exec("INSERT INTO LTM_MNGITEM_DEFINITION (MNGITEM_CD, PRE_CD, UNIT_CD, DATATYPE_CD, LASTUPDUSER_CD) VALUES ('81','2','0','0','ZZZZ')")
        Exec("INSERT INTO LTM_MNGITEM_DEFINITION (MNGITEM_CD, PRE_CD, UNIT_CD, DATATYPE_CD, LASTUPDUSER_CD) VALUES ('82','1','1','0','ZZZZ')")
        ' the definitions as their master screen writes them: status 01, no detail item taken from the CSV
        Dim flags() As String = {"BYOREKI", "DIV1", "DIV2", "FIRSTRECEIVING", "RECIPIENT", "REMARKS", "DATE1", "DATE2", "DOCTOR", "MNGITEMCMB1", "MNGITEMCMB2", "MNGITEMTEXT1", "MNGITEMTEXT2", "MNGITEMCHK1", "MNGITEMCHK2", "MNGITEMCHK3", "MNGITEMCHK4"}
        Exec("UPDATE LTM_MNGITEM_DEFINITION SET MNGSTATUS_CD = '01', " & String.Join(", ", flags.Select(Function(f) f & "_FLG = '0'")) & " WHERE MNGITEM_CD IN ('81','82')")
    End Sub

    ' 患者基本情報 for chart lending (BT4KJ.CSV on RALMEVO030F010): the patient lands in QUAVOTEC_BASICINFO, a bad patient
    ' number gets E0029 and its log row; importing the patient again updates the name.
    <Fact>
    Public Sub LendingPatientImport()
        LendingItems()
        Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012345'")
        Dim msgs As New List(Of String)
        For Each nm In {"山田　太郎", "山田　一郎"}
            Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", nm, "ﾔﾏﾀﾞ", "1", "1980/01/23"), Row(25, "A", "12X", nm, "ﾔﾏﾀﾞ", "1", "1980/01/23"))
            msgs.AddRange(RunScreen("RALMEVO030F010",
                Sub(frm)
                    Pick(frm, "chk050RALMEVO030F010", "txt051RALMEVO030F010", csv)
                    Click(frm, "btn005RALMEVO000F010")
                    Assert.Equal("2", Ctl(Of Label)(frm, "lbl053RALMEVO030F010").Text)
                End Sub))
            Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM MTT_IMP_LOG_BASIC ORDER BY SERIAL_NO")
            Assert.True(2 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.True("0" = lg.Rows(0)(0).ToString, lg.Rows(0)(2).ToString)
            Assert.Equal("E0029", lg.Rows(1)(1).ToString)
            Assert.Equal(nm, Query("SELECT PATIENT_NM FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012345'").Rows(0)(0).ToString)
        Next
    End Sub

    ' The grid imports of RALMEVO030F010 (check box, path box, grid, log table, file, fields, good row): the patient master
    ' (BT4KJL) gives the patient item 81, the admission history (BT4KJNY1L) item 82 for the stay; a bad patient number
    ' gets E0029 and its log row; importing again warns that the item exists (ERR_FLG 2) and keeps one.
    <Theory>
    <InlineData("080", "081", "dgv086RALMEVO030F010", "LTT_IMP_LOG_BASIC", "BT4KJL.CSV", 23, "81", "A|0000012345|山田　太郎|ﾔﾏﾀﾞ ﾀﾛｳ|2|1980/01/23|2024/04/01|2024/04/01|01")>
    <InlineData("039", "040", "dgv044RALMEVO030F010", "LTT_IMP_LOG_BASIC_HSP", "BT4KJNY1L.CSV", 50, "82", "A|0000012345|山田　花子|ﾔﾏﾀﾞ ﾊﾅｺ|2|1980/01/23||||01|1||2024/04/01|1")>
    Public Sub EachGridImportWritesItsItem(chk As String, txt As String, grid As String, logTable As String, fileName As String,
                                           fields As Integer, item As String, good As String)
        LendingItems()
        Stay(False)
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Dim msgs As New List(Of String)
        For run As Integer = 1 To 2
            Dim f() As String = good.Split("|"c)
            Dim bad() As String = f.ToArray()
            bad(1) = "12X"
            Dim csv = WriteCsv(fileName, Row(fields, f), Row(fields, bad))
            msgs.AddRange(RunScreen("RALMEVO030F010",
                Sub(frm)
                    Pick(frm, "chk" & chk & "RALMEVO030F010", "txt" & txt & "RALMEVO030F010", csv)
                    CType(Ctl(Of DataGridView)(frm, grid).DataSource, DataTable).Select("MNGITEM_CD = '" & item & "'")(0)("SELECTED") = -1
                    Click(frm, "btn005RALMEVO000F010")
                End Sub))
            Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM " & logTable & " ORDER BY SERIAL_NO")
            Assert.True(2 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.True(If(run = 1, "0", "2") = lg.Rows(0)(0).ToString, lg.Rows(0)(1).ToString & lg.Rows(0)(2).ToString)
            Assert.Equal("E0029", lg.Rows(1)(1).ToString)
        Next
        Assert.Equal(item, String.Join(",", Query("SELECT MNGITEM_CD FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Stay(False)
    End Sub

    ' 医療費 (BT4HIYO.CSV, 55 fields): a type C row lands in LORRIRIA_MED_COST_DETAILS, a short row is logged as an error;
    ' the preview of the result list (R100) writes its header work row. The import then opens the cost totals
    ' (RALMEVO020F010): by patient number it sums the details (the items the seeded MTM_MED_COST_ITM counts in the total) into the admission.
    <Fact>
    Public Sub MedicalCostImportAndTotals()
        Exec("DELETE FROM LORRIRIA_MED_COST_DETAILS WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LORRIRIA_MED_COST WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO = '0000012345'")
        Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, HSP_DT, OUT_HSP_DT, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('0000012345', 1, '01', '2024-04-01', '2024-04-10', 'ZZZZ', '2024-04-10')")
        ShippedReports()
        Dim costs() As String = Enumerable.Repeat("0", 45).ToArray()
        costs(0) = "1200"
        Dim detail = Function() As String
                         Dim f() As String = Row(55, {"C", "0000012345", "01", "2024/04/05"}.Concat(costs).ToArray()).Split(","c)
                         f(51) = "1001"
                         Return String.Join(",", f)
                     End Function
        Dim csv = WriteCsv("BT4HIYO.CSV", detail(), Row(5, "C", "0000012345"))
        Dim msgs = RunScreen("RALMEVO010F010",
            Sub(frm)
                Ctl(Of CheckBox)(frm, "chk120RALMEVO010F010").Checked = True
                Ctl(Of TextBox)(frm, "txt121RALMEVO010F010").Text = csv
                Click(frm, "btn128RALMEVO010F010")
                Assert.Equal("2", Ctl(Of Label)(frm, "lbl123RALMEVO010F010").Text)
                Dim tot = Application.OpenForms.OfType(Of RALMEVO.RALMEVO020F010)().Single()
                Ctl(Of RadioButton)(tot, "rdo007RALMEVO020F010").Checked = True
                Ctl(Of Control)(tot, "msk008RALMEVO020F010").Text = "0000012345"
                Click(tot, "btn005RALMEVO000F010")
                tot.Close()
                Application.DoEvents()
                Ctl(Of CheckBox)(frm, "chk012RALMEVO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk013RALMEVO010F010").Checked = True
                Assert.Contains(",RALMEVO010R100", Preview(frm, "btn127RALMEVO010F010"))
            End Sub)
        Assert.Equal("1200", Query("SELECT MED_COST01 FROM LORRIRIA_MED_COST_DETAILS WHERE PATIENT_NO = '0000012345'").Rows(0)(0).ToString)
        Dim lg = Query("SELECT ERR_FLG FROM MTT_IMP_LOG_MED_COST ORDER BY SERIAL_NO")
        Assert.Equal(2, lg.Rows.Count)
        Assert.Equal("0", lg.Rows(0)(0).ToString)
        Assert.Equal("1", lg.Rows(1)(0).ToString)
        Assert.Equal(1, Query("SELECT PRT_ID FROM XTW_HEADER_WORK WHERE PRT_ID = 'RALMEVO010R100'").Rows.Count)
        Assert.True("1200" = Query("SELECT TOTAL_MED_COST FROM LORRIRIA_HSP WHERE PATIENT_NO = '0000012345'").Rows(0)(0).ToString, String.Join(" | ", msgs))
        ' importing the detail again (same management number) replaces it
        costs(0) = "1500"
        csv = WriteCsv("BT4HIYO.CSV", detail())
        RunScreen("RALMEVO010F010",
            Sub(frm)
                Ctl(Of CheckBox)(frm, "chk120RALMEVO010F010").Checked = True
                Ctl(Of TextBox)(frm, "txt121RALMEVO010F010").Text = csv
                Click(frm, "btn128RALMEVO010F010")
                Application.OpenForms.OfType(Of RALMEVO.RALMEVO020F010)().Single().Close()
            End Sub)
        Assert.Equal("1500", String.Join(",", Query("SELECT MED_COST01 FROM LORRIRIA_MED_COST_DETAILS WHERE PATIENT_NO = '0000012345'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
    End Sub

    ' 入退院歴 (BT4KJNY1.CSV, 50 fields): the admission lands in LORRIRIA_HSP, a bad patient number is logged as an error;
    ' the stay imported again (type B) with its discharge updates the admission; a new one within it is refused (E0037).
    <Fact>
    Public Sub AdmissionHistoryImport()
        Stay(False)
        ChartItems(True)
        Dim adm = Function(pno As String, outDt As String) As String
                       Dim f() As String = Row(50, If(outDt = "", "A", "B"), pno, "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23", "", "", "", "01", "1", "", "2024/04/01", "1").Split(","c)
                       f(15) = outDt : f(16) = If(outDt = "", "", "1")
                       Return String.Join(",", f)
                   End Function
        Dim msgs As New List(Of String)
        For Each outDt In {"", "2024/04/10"}
            Dim csv = WriteCsv("BT4KJNY1.CSV", adm("0000012345", outDt), adm("12X", outDt))
            msgs.AddRange(RunScreen("RALMEVO010F010",
                Sub(frm)
                    Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", csv)
                    frm.F7KeyProc()
                End Sub))
            Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM MTT_IMP_LOG_BASIC_HSP ORDER BY SERIAL_NO")
            Assert.True(2 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.True("0" = lg.Rows(0)(0).ToString, lg.Rows(0)(2).ToString)
            Assert.Equal("E0029", lg.Rows(1)(1).ToString)
        Next
        Dim hsp = Query("SELECT OUT_HSP_DT FROM LORRIRIA_HSP WHERE PATIENT_NO = '0000012345'")
        Assert.Equal(1, hsp.Rows.Count)
        Assert.Equal(New Date(2024, 4, 10), CDate(hsp.Rows(0)(0)))
        'a new admission within the discharged stay is refused; its message reads whole (E0037)
        Dim inside = WriteCsv("BT4KJNY1.CSV", adm("0000012345", "").Replace("2024/04/01", "2024/04/05"))
        msgs.AddRange(RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", inside)
                frm.F7KeyProc()
            End Sub))
        Dim e37 = Query("SELECT ERR_CD, MESSAGE FROM MTT_IMP_LOG_BASIC_HSP ORDER BY SERIAL_NO").Rows(0)
        Assert.True("E0037" = e37(0).ToString, String.Join(" | ", msgs))
        Assert.Equal("入院期間が重複しています。", e37(1).ToString)
        Stay(False)
        ChartItems(False)
    End Sub

    ' 病名 (BT4BM.CSV, 45 fields): a disease of the patient's stay lands in LORRIRIA_DISEASE, one with a bad diagnosis date
    ' is logged as an error; importing again keeps one disease (type B overwrites).
    <Fact>
    Public Sub DiseaseImport()
        Stay()
        Dim dis = Function(type As String, diagnosed As String) Row(45, type, "0000012345", "01", "2024/04/01", "K358", "1", "虫垂炎", "", "", diagnosed)
        Dim msgs As New List(Of String)
        For Each type In {"A", "B"}
            Dim csv = WriteCsv("BT4BM.CSV", dis(type, "2024/04/01"), dis(type, "2024/13/45"))
            msgs.AddRange(RunScreen("RALMEVO010F010",
                Sub(frm)
                    Pick(frm, "chk044RALMEVO010F010", "txt045RALMEVO010F010", csv)
                    frm.F7KeyProc()
                End Sub))
            Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM MTT_IMP_LOG_DISEASE ORDER BY SERIAL_NO")
            Assert.True(2 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.True("0" = lg.Rows(0)(0).ToString, lg.Rows(0)(2).ToString)
            Assert.Equal("1", lg.Rows(1)(0).ToString)
        Next
        Assert.Equal(1, Query("SELECT PATIENT_NO FROM LORRIRIA_DISEASE WHERE PATIENT_NO = '0000012345'").Rows.Count)
        Stay(False)
    End Sub

    ' 手術 (BT4SJKT.CSV, 60 fields): an operation of the patient's stay lands in LORRIRIA_OPE; one whose management number
    ' is not in the operation master gets E0036 and its log row; importing again keeps one operation (type B overwrites).
    <Fact>
    Public Sub OperationImport()
        Stay()
        Dim ope = Function(type As String, mngNo As String) As String
                      Dim f() As String = Row(60, type, "0000012345", "01", "2024/04/01", "S", "54.11", "", "1", "開腹術", "2024/04/02").Split(","c)
                      f(51) = mngNo
                      Return String.Join(",", f)
                  End Function
        Dim msgs As New List(Of String)
        For Each type In {"A", "B"}
            Dim csv = WriteCsv("BT4SJKT.CSV", ope(type, ""), ope(type, "99999"))
            msgs.AddRange(RunScreen("RALMEVO010F010",
                Sub(frm)
                    Pick(frm, "chk052RALMEVO010F010", "txt053RALMEVO010F010", csv)
                    frm.F7KeyProc()
                End Sub))
            Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM MTT_IMP_LOG_OPE ORDER BY SERIAL_NO")
            Assert.True(2 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.Equal("0", lg.Rows(0)(0).ToString)
            Assert.Equal("E0036", lg.Rows(1)(1).ToString)
            Assert.Contains("手術マスタ", lg.Rows(1)(2).ToString)
        Next
        Assert.Equal(1, Query("SELECT OPE_SERIAL_NO FROM LORRIRIA_OPE WHERE PATIENT_NO = '0000012345'").Rows.Count)
        Stay(False)
    End Sub

    ' 端末状況 (XSY010F010, opened from its menu row) deletes the start-status row it lists, one whose start time has
    ' milliseconds as frmBase writes DateTime.Now.
    <Fact>
    Public Sub TerminalStatusDeletesListedRow()
        Exec("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM = 'RALMEVO-PC'")
        Exec("INSERT INTO QUAVOTEC_STARTSTATUS (HOST_NM, START_DT, FNC_CD, FNC_NM, PRD_NO, USER_CD) VALUES ('RALMEVO-PC', '2026-01-02 03:04:05.123', 'RALMEVO010F010', 'システム連携', 5, '0001')")
        RunScreen("XSY010F010",
            Sub(frm)
                Dim dgv = Ctl(Of DataGridView)(frm, "dgv003XSY010F010")
                Dim r = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(x) CType(x.DataBoundItem, DataRowView)("HOST_NM").ToString() = "RALMEVO-PC")
                dgv.CurrentCell = r.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                Click(frm, "btn001XSY010F010")
            End Sub)
        Assert.Equal(0, Query("SELECT HOST_NM FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM = 'RALMEVO-PC'").Rows.Count)
    End Sub

    ' 管理物明細情報 (BT4LKSDS0) then 貸出予約情報 (BT4LKSDS1) on RALMEVO030F010: two items of the patient land in
    ' LTI_MNGITEMINFO and an unknown item is logged (E0036) and not written; a bad date is logged (E0030), a lend takes
    ' the item's serial and a second lend of the lent item is refused (E0034); importing the items again adds volumes.
    Private Shared Function Item(code As String, received As String) As String
        Dim f() As String = Row(30, "A", "0000012345", code, "", "", "", received).Split(","c)
        f(10) = "01" : f(21) = "0" : f(22) = "0" : f(23) = "0" : f(24) = "0"
        Return String.Join(",", f)
    End Function

    Private Shared Function Lend(item As String, issue As String) As String
        Dim f() As String = Row(35, "A", "0000012345", item).Split(","c)
        f(10) = issue : f(25) = "0" : f(26) = "0"
        Return String.Join(",", f)
    End Function

    <Fact>
    Public Sub ItemAndLendImports()
        Exec("DELETE FROM LTI_LENDINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD IN ('91','92')")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DATE1NEED_FLG, DATE2NEED_FLG, DOCTORDSP_FLG, BYOREKINONEED_FLG, DSPORDER, LASTUPDUSER_CD) VALUES ('91','外来カルテ','外来',0,0,0,0,91,'ZZZZ')")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DATE1NEED_FLG, DATE2NEED_FLG, DOCTORDSP_FLG, BYOREKINONEED_FLG, DSPORDER, LASTUPDUSER_CD) VALUES ('92','入院カルテ','入院',0,0,0,0,92,'ZZZZ')")
        If Query("SELECT PATIENT_NO FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012345'").Rows.Count = 0 Then
            Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO, PATIENT_NM, LASTUPDUSER_CD) VALUES ('0000012345', '山田　太郎', 'ZZZZ')")
        End If
        Dim msgs As New List(Of String)
        For Each run In {"2024/04/01", "lend", "2024/04/03"}
            Dim csv = If(run = "lend", WriteCsv("BT4LKSDS1.CSV", Lend("91", "2024/13/45"), Lend("92", "2024/05/01"), Lend("92", "2024/05/02")),
                         WriteCsv("BT4LKSDS0.CSV", Item("91", run), Item("99", run), Item("92", run)))
            msgs.AddRange(RunScreen("RALMEVO030F010",
                Sub(frm)
                    If run = "lend" Then Pick(frm, "chk072RALMEVO030F010", "txt073RALMEVO030F010", csv) Else Pick(frm, "chk022RALMEVO030F010", "txt023RALMEVO030F010", csv)
                    Click(frm, "btn005RALMEVO000F010")
                End Sub))
            If run = "lend" Then
                Dim ln = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM LTT_IMP_LOG_LENDINFO ORDER BY SERIAL_NO")
                Assert.Equal(3, ln.Rows.Count)
                Assert.Equal("E0030", ln.Rows(0)(1).ToString)
                Assert.Equal("0", ln.Rows(1)(0).ToString)
                Assert.Equal("E0034", ln.Rows(2)(1).ToString)
                Assert.Equal(1, Split(ln.Rows(2)(2).ToString, "貸出中の為").Length - 1)     'its reason once, below the text
            End If
        Next
        Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM LTT_IMP_LOG_MNGITEMINFO ORDER BY SERIAL_NO")
        Assert.True(3 = lg.Rows.Count, String.Join(" | ", msgs))
        Assert.Equal("E0036", lg.Rows(1)("ERR_CD").ToString)
        Assert.Contains("[99]", lg.Rows(1)("MESSAGE").ToString)
        ' this importer only adds: the second import gives each item its next volume (serial)
        Assert.Equal("91 1 2024/04/01,91 2 2024/04/03,92 1 2024/04/01,92 2 2024/04/03", String.Join(",", Query("SELECT MNGITEM_CD, SERIAL_NO, FIRSTRECEIVING_DT FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345' ORDER BY MNGITEM_CD, SERIAL_NO").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & " " & r(1).ToString & " " & CDate(r(2)).ToString("yyyy/MM/dd"))))
        Dim ld = Query("SELECT I.SERIAL_NO, L.SERIAL_NO FROM LTI_LENDINFO L JOIN LTI_MNGITEMINFO I ON I.PATIENT_NO = L.PATIENT_NO AND I.MNGITEM_CD = L.MNGITEM_CD AND I.SERIAL_NO = L.SERIAL_NO WHERE L.PATIENT_NO = '0000012345'")
        Assert.Equal(1, ld.Rows.Count)
        Assert.Equal(1, Query("SELECT SERIAL_NO FROM LTI_LENDINFO WHERE PATIENT_NO = '0000012345'").Rows.Count)
        Exec("DELETE FROM LTI_LENDINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD IN ('91','92')")
    End Sub

End Class
