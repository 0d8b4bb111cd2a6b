Imports System.Reflection
Imports System.Threading
Imports TELREMEX
Imports BT4MENU

''' <summary>
''' The start-up state the launcher sets (BT4.config pointed at the SQL Server stand-in, login 0001), the test rows, and
''' running a screen on an STA thread where each message box is recorded and answered.
''' </summary>
Public Module MssTest
    ''' <summary>
    ''' Set only after a complete start-up, so one failed attempt lets the next test try again.
    ''' </summary>
    Private started As Boolean
    ''' <summary>
    ''' Lock object so that test classes run in parallel cannot both start the menu at once.
    ''' </summary>
    Private ReadOnly gate As New Object

    Public Sub StartUp()
        SyncLock gate
            If started Then Return
            Dim cfg As datConfig
            ' The config file named by clsConfig.CST_CONF_NM is read from the test output
            ' directory and XML-deserialized into datConfig.
            Using fs As IO.Stream = IO.File.OpenRead(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, clsConfig.CST_CONF_NM))
                cfg = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)
            End Using
            ' Host and port use SQL Server's "host,port" form; the port comes from SQLSS_PORT, or
            ' 14330 when that variable is unset.
            cfg.DS = "127.0.0.1," & If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330")
            ' The database name in the file is kept unless SQLSS_DB overrides it.
            cfg.IC = If(Environment.GetEnvironmentVariable("SQLSS_DB"), cfg.IC)
            ' The checks read startUp's 0 and login's Nothing as success; anything else throws
            ' before started is set.
            If clsBT4Menu.startUp(cfg) <> 0 Then Throw New Exception("startUp")
            If clsBT4Menu.login("0001", "admin") IsNot Nothing Then Throw New Exception("login")
            clsBT4Menu.startMenu()
            started = True
        End SyncLock
    End Sub

    ''' <summary>
    ''' Runs the statements in order on one clsDB; if one throws, the ones before it stay applied
    ''' and the rest are not run.
    ''' </summary>
    Public Sub Exec(ParamArray sqls() As String)
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            For Each s In sqls
                db.setSQL(s, False)
                db.execNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Fills a fresh DataTable through a data adapter and returns it after the connection is
    ''' disposed.
    ''' </summary>
    Public Function Query(sql As String) As DataTable
        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQLDa(sql, False)
            db.execQueryDa(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Turns a date into a quoted yyyy-MM-dd SQL literal and drops the time part.
    ''' </summary>
    Public Function Sq(d As Date) As String
        Return "'" & d.ToString("yyyy-MM-dd") & "'"
    End Function

    ''' <summary>
    ''' Base date D = yesterday, period = a month ago .. today, date of the day = today. Patients:
    ''' 9100000001 admitted on D, in hospital, birthday today; 9100000002 admitted D-10, discharged dead on D (outcome 03 = fixed 3),
    ''' stay status 02 (fixed 2, discharged), no diagnosis, chart and summary not handed in, chart lent today;
    ''' 9100000003 discharged D-5, stay status 09 (fixed 9) finished today, chart and summary received today, chart returned today;
    ''' 9100000004 discharged on the 1st of last month: diagnoses A00 ×2, B01 ×1 and operation 0101 (top-3 pop-up).
    ''' Lending items 1 (chart) and 2 (summary) are kept per department stay (UNIT_CD 0). Disease and operation division 1 (main) is the seed's.
    ''' </summary>
    Public Sub PutRows()
        ' lm is the first day of the previous month; taking Year and Month from the same
        ' AddMonths(-1) makes January step back to December of the year before.
        Dim t As Date = Date.Today, d As Date = t.AddDays(-1), lm As New Date(t.AddMonths(-1).Year, t.AddMonths(-1).Month, 1)
        ' The deletes run in list order and end with LORRIRIA_HSP, after the tables keyed by its
        ' patients and stays.
        For Each tb In {"LORRIRIA_DISEASE", "LORRIRIA_OPE", "LORRIRIA_LENDITM", "LORRIRIA_LEND", "LORRIRIA_DEATH", "LORRIRIA_CH", "LORRIRIA_HSP"}
            Exec("DELETE FROM " & tb)               'the dashboard counts the whole hospital
        Next
        ' The master tables are emptied and refilled with just the codes the counters look up, so
        ' a fixed code such as 3 for death is known.
        Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO LIKE '91000000%'", "DELETE FROM MTT_SEARCH_RESULT WHERE USER_CD = '0001'", "DELETE FROM QUAVOTEC_STARTSTATUS", "DELETE FROM MTM_LENDITEM",
             "DELETE FROM MTM_OUT_HSP_OUTCOME", "DELETE FROM MTM_REG_STATUS", "DELETE FROM MTM_DISEASE_GRP", "DELETE FROM MTM_OPE_GRP",
             "INSERT INTO MTM_LENDITEM (LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('1',N'診療録',N'録','0','0001',GETDATE())",
             "INSERT INTO MTM_LENDITEM (LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('2',N'サマリ',N'サ','0','0001',GETDATE())",
             "INSERT INTO MTM_OUT_HSP_OUTCOME (OUT_HSP_OUTCOME_CD,OUT_HSP_OUTCOME_NM,FIXED_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('01',N'軽快','1','0001',GETDATE())",
             "INSERT INTO MTM_OUT_HSP_OUTCOME (OUT_HSP_OUTCOME_CD,OUT_HSP_OUTCOME_NM,FIXED_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('03',N'死亡','3','0001',GETDATE())",
             "INSERT INTO MTM_REG_STATUS (REG_STATUS_CD,REG_STATUS_NM,FIXED_CD1,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('01',N'入院','1','0001',GETDATE())",
             "INSERT INTO MTM_REG_STATUS (REG_STATUS_CD,REG_STATUS_NM,FIXED_CD1,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('02',N'退院','2','0001',GETDATE())",
             "INSERT INTO MTM_REG_STATUS (REG_STATUS_CD,REG_STATUS_NM,FIXED_CD1,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('09',N'登録完了','9','0001',GETDATE())",
             "INSERT INTO MTM_DISEASE_GRP (DISEASE_GRP_CD,DISEASE_GRP_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('A00',N'コレラ','0001',GETDATE())",
             "INSERT INTO MTM_OPE_GRP (OPE_CD,OPE_GRP_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('0101',N'頭蓋手術','0001',GETDATE())")
        ' In each template {0} is a two-digit suffix, so "02" gives patient 9100000002; the other
        ' slots take literals already quoted by Sq, or NULL.
        Dim p As String = "INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('91000000{0}',N'照会　{0}','1',{1},'0001',GETDATE())"
        Dim h As String = "INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,HSP_DT,OUT_HSP_DT,OUT_HSP_OUTCOME_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('91000000{0}',1,{1},{2},{3},'0001',GETDATE())"
        Dim c As String = "INSERT INTO LORRIRIA_CH (PATIENT_NO,HSP_HISTORY_NO,CH_NO,START_DT,END_DT,MAIN_DPM_FLG,REG_STATUS_CD,REG_FINISHED_DT,DISEASE_COUNT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('91000000{0}',1,1,{1},{2},-1,{3},{4},{5},'0001',GETDATE())"
        Dim i As String = "INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,RECORD_RECEIPT_DT,SUMMARY_RECEIPT_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('91000000{0}',1,1,{1},{1},'0001',GETDATE())"
        Dim l As String = "INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,ISSUE_DT,BACK_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('91000000{0}',1,1,'1',1,{1},{2},'0001',GETDATE())"
        ' For example, patient 02 is admitted on D-10 and leaves dead ('03') on D; its CH row has
        ' status '02', no finished date and 0 diseases, it has no receipt dates, and its chart is
        ' issued today with no return.
        Exec(String.Format(p, "01", Sq(t.AddYears(-40))), String.Format(h, "01", Sq(d), "NULL", "NULL"),
             String.Format(p, "02", "'1950-01-01'"), String.Format(h, "02", Sq(d.AddDays(-10)), Sq(d), "'03'"),
             String.Format(c, "02", Sq(d.AddDays(-10)), Sq(d), "'02'", "NULL", "0"), String.Format(i, "02", "NULL"), String.Format(l, "02", Sq(t), "NULL"),
             "INSERT INTO LORRIRIA_DEATH (PATIENT_NO,DEATH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9100000002'," & Sq(d) & ",'0001',GETDATE())",
             String.Format(p, "03", "'1950-01-01'"), String.Format(h, "03", Sq(d.AddDays(-15)), Sq(d.AddDays(-5)), "'01'"),
             String.Format(c, "03", Sq(d.AddDays(-15)), Sq(d.AddDays(-5)), "'09'", Sq(t), "1"), String.Format(i, "03", Sq(t)), String.Format(l, "03", Sq(t.AddDays(-3)), Sq(t)),
             String.Format(p, "04", "'1950-01-01'"), String.Format(h, "04", Sq(lm.AddDays(-3)), Sq(lm), "'01'"),
             String.Format(c, "04", Sq(lm.AddDays(-3)), "NULL", "'01'", "NULL", "3"))
        ' n numbers DISEASE_SERIAL_NO 1 to 3, so the two A00 rows on the same CH stay distinct
        ' rows.
        Dim n As Integer = 0
        For Each icd In {"A00", "A00", "B01"}
            n += 1
            Exec(String.Format("INSERT INTO LORRIRIA_DISEASE (PATIENT_NO,HSP_HISTORY_NO,CH_NO,DISEASE_SERIAL_NO,DISEASE_DIV,ICD10_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9100000004',1,1,{0},'1','{1}','0001',GETDATE())", n, icd))
        Next
        Exec("INSERT INTO LORRIRIA_OPE (PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO,OPE_DIV,ICD9CM_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9100000004',1,1,1,'1','0101','0001',GETDATE())")
    End Sub

    ''' <summary>Runs work on an STA thread with a WinForms timer that records each message box and answers it (Yes/OK).</summary>
    Public Function RunSta(work As Action) As List(Of String)
        ' msgs and err are written on the STA thread and read here only after Join.
        Dim msgs As New List(Of String), err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                ' A WinForms timer ticks on the thread that created it whenever that thread pumps
                ' messages, including inside a modal dialog's loop, which is how blocking message
                ' boxes get answered.
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler tm.Tick,
                    Sub()
                        ' OpenForms is copied first because answering a box closes it and changes
                        ' the collection during the loop.
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            ' A form is handled as a message box when its type has a private
                            ' msgbox_text field and it is visible.
                            Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If fi IsNot Nothing AndAlso f.Visible Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                ' A box with more than one button is answered Yes, otherwise OK;
                                ' setting DialogResult on a modal form closes it.
                                f.DialogResult = If(f.Controls.OfType(Of Button)().Count() > 1, DialogResult.Yes, DialogResult.OK)
                            End If
                        Next
                    End Sub
                tm.Start()
                Try
                    ' The exception is caught here because it would otherwise end the worker
                    ' thread instead of reaching the test; it is rethrown after Join.
                    work()
                Catch ex As Exception
                    err = ex
                Finally
                    tm.Stop()
                End Try
            End Sub)
        ' WinForms controls and dialogs need a single-threaded apartment, so the state is set
        ' before Start.
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw New Exception("run failed: " & String.Join(" | ", msgs), err)
        Return msgs
    End Function

    ''' <summary>Opens a screen the way the menu does (its XTM_FUNCTION row read behind the activation check, by reflection).</summary>
    Public Function OpenFromMenu(fncCd As String) As frmBase
        ' The menu query's rows are filtered by FNC_CD and the first match is opened with -1, -1
        ' and Nothing; an unknown code throws on (0).
        Return clsBT4Menu.openFunction(Query(sqlBT4MenuMenu.selMenu2).Select("FNC_CD='" & fncCd & "'")(0), -1, -1, Nothing)
    End Function

    Public Function Ctl(Of T As Control)(owner As Control, name As String) As T
        ' Find searches all nested children, so a control inside panels or tab pages is found; the
        ' first match is returned, and CType throws if it is not a T.
        Dim found = owner.Controls.Find(name, True)
        If found.Length = 0 Then Throw New Exception(owner.Name & " has no control " & name)
        Return CType(found(0), T)
    End Function

    ''' <summary>
    ''' Five rounds of DoEvents with 20 ms sleeps, about 100 ms in all, long enough for at least one
    ''' tick of RunSta's 100 ms timer and for posted messages to run.
    ''' </summary>
    Public Sub Pump()
        For n = 1 To 5
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub
End Module
