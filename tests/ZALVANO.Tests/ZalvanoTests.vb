' 015_ZALVANO: receipt / lend / return screens (ZALVANO010F010) and reminders (ZALVANO020F010) opened as the menu
' opens them, driven through their own buttons, read back from the tables; the MEN and BCP screens they open.
Imports Xunit
Imports TELREMEX

''' <summary>
''' Facts for the ZALVANO screens and the BCP and MEN screens they open, each driven through the
''' helpers of module Z: SeedData rewrites the rows of one test patient, Run starts an STA thread
''' whose timer answers boxes into msgs, OpenMenu opens a screen from its menu row, and results are
''' read back with Rows. Every fact starts with SeedData (some call PutOutputs first), so each fact
''' sees only the seed plus its own statements. Because all facts write the same PNO rows, they rely
''' on xUnit running one class's facts one after another.
''' </summary>
Public Class ZalvanoTests

    ''' <summary>
    ''' The patient number that every seeded row, search entry and expected barcode is built from;
    ''' module Z's PrintBoth also looks for it in the printed workbooks. Expected barcodes are
    ''' written as PNO followed by fixed text, so they change with it.
    ''' </summary>
    Public Const PNO As String = "9000000901"

    ''' <summary>Lend-item masters (item 1 診療録 per stay, item 2 サマリ) and one discharged patient whose record was received.</summary>
    Public Shared Sub SeedData(Optional lendPrepare As String = "0", Optional barcodeUse As String = "0")
        StartUp()
        ' Each master table loses its rows for item codes 1 to 5 before they are inserted again,
        ' so a second run of the seed starts from no rows for these codes.
        For Each t In {"MTM_LENDITEM", "MTM_LENDITEM_MNGSTATUS", "MTM_LENDITEM_KEEPLCT", "MTM_LENDITEM_ARG_STATUS"}
            Exec("DELETE FROM " & t & " WHERE LENDITEM_CD IN ('1','2','3','4','5')")
        Next
        ' Lend aim 01 and location 001 are cleared for the same reason, before their inserts
        ' further down.
        Exec("DELETE FROM MTM_LENDAIM WHERE LENDAIM_CD='01'")
        Exec("DELETE FROM MTM_LENDITEM_LCT WHERE LCT_CD='001'")
        ' Every patient table is emptied first, so a loan, receipt or preparation left by an
        ' earlier fact cannot change the row counts the facts assert, such as the single
        ' LORRIRIA_LEND row in LendsAndReturnsARecord.
        For Each t In {"QUAVOTEC_BASICINFO", "LORRIRIA_HSP", "LORRIRIA_CH", "LORRIRIA_LENDITM", "LORRIRIA_LEND", "LORRIRIA_LENDPREPARE"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO='" & PNO & "'")
        Next
        ' Item 1 is 診療録 and item 2 is サマリ, the names the error list and the receipt search show.
        Exec("INSERT INTO MTM_LENDITEM (LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD,COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('1','診療録','診療録','1',255,255,255,'ZZZZ',GETDATE())")
        Exec("INSERT INTO MTM_LENDITEM (LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD,COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('2','サマリ','サマリ','1',255,255,200,'ZZZZ',GETDATE())")
        For Each it In {"3", "4", "5"}
            ' Items 3 to 5 get generated names: for example, 3 becomes 貸出物3 with the short name
            ' 物3.
            Exec("INSERT INTO MTM_LENDITEM (LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD,COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & it & "','貸出物" & it & "','物" & it & "','1',230,230,230,'ZZZZ',GETDATE())")
        Next
        ' Each of items 1 to 5 gets the same five management statuses, one keep location 001 and
        ' one arrangement status 01, which are the codes the LORRIRIA rows below use.
        For Each it In {"1", "2", "3", "4", "5"}
            Dim st = {"入院中", "退院", "所内", "貸出中", "返却"}
            For i As Integer = 1 To 5
                ' The status code is "0" plus i, and its name is st(i - 1). For example, i = 3
                ' gives code 03 named 所内, the status of the seeded record, and i = 5 gives 05 返却,
                ' the code the update fact sets. FIXED_CD1 and DSPORDER both take i, and FIXED_CD2
                ' stays NULL.
                Exec("INSERT INTO MTM_LENDITEM_MNGSTATUS (LENDITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS1_RNM,MNGSTATUS2_RNM,FIXED_CD1,FIXED_CD2,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
                     it & "','0" & i & "','" & st(i - 1) & "','" & st(i - 1) & "','" & i & "','" & i & "',NULL," & i & ",'ZZZZ',GETDATE())")
            Next
            Exec("INSERT INTO MTM_LENDITEM_KEEPLCT (LENDITEM_CD,KEEPLCT_CD,KEEPLCT_NM,KEEPLCT_RNM,FIXED_CD,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & it & "','001','カルテ庫','カルテ庫','1',1,'ZZZZ',GETDATE())")
            Exec("INSERT INTO MTM_LENDITEM_ARG_STATUS (LENDITEM_CD,ARG_STATUS_CD,ARG_STATUS_NM,ARG_STATUS_RNM,FIXED_CD,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & it & "','01','整理済','整理済','3',1,'ZZZZ',GETDATE())")
        Next
        'settings the screens read that the seed lacks (XTM_ENV), read again as the start reads them
        For Each kv In {"00055=一覧の最大表示件数=1000", "00191=サマリの返却基準日=1", "00192=診療録の返却基準日=1", "00193=返却期限日数=14", "00102=貸出準備の使用=" & lendPrepare, "00103=バーコード使用=" & barcodeUse}
            ' Each entry splits on "=" into code, name and value, so "00193=返却期限日数=14" yields
            ' 00193, 返却期限日数 and 14. lendPrepare and barcodeUse become the values of 00102 and
            ' 00103; for example, SeedData("1") stores "1" in 00102.
            Dim v = kv.Split("="c)
            ' The insert runs only when the setting is absent, while the update always runs.
            ' Either way, the row ends with this value; for a newly inserted row the update just
            ' writes the same value again.
            Exec("IF NOT EXISTS (SELECT * FROM XTM_ENV WHERE OPERATING_SET_CD='" & v(0) & "') INSERT INTO XTM_ENV (OPERATING_SET_CD,SET_NM,SET_VAL,LASTUPDUSER_CD) VALUES ('" & v(0) & "','" & v(1) & "','" & v(2) & "','ZZZZ')")
            Exec("UPDATE XTM_ENV SET SET_VAL='" & v(2) & "' WHERE OPERATING_SET_CD='" & v(0) & "'")
        Next
        ' StartUp loaded the settings before these writes, so clsSysMst.ctlEnvData is rebuilt from
        ' the table here. Without this step, ctlEnvData would still hold the values read before
        ' this seed, such as an earlier barcodeUse.
        Using db As New clsDB(clsSysMst.ctlConfigData, True)
            clsSysMst.ctlEnvData = New clsEnv().getEnv(db)
        End Using
        ' Staff division 1 is deleted and inserted again, so its row always has these values.
        Exec("DELETE FROM XTM_STAFFDIV WHERE STAFFDIV_CD='1'")
        Exec("INSERT INTO XTM_STAFFDIV (STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM,NONDSP_FLG,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('1','医事課','医事課',0,1,'ZZZZ',GETDATE())")
        ' Lend aim 01 with 14 lend days is the aim LendIt chooses and every seeded loan carries;
        ' ReadmissionLoan later sets its FIXED_CD.
        Exec("INSERT INTO MTM_LENDAIM (LENDAIM_CD,LENDAIM_NM,LENDAIM_RNM,LENDDAYS,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('01','診療','診療',14,1,'ZZZZ',GETDATE())")
        Exec("INSERT INTO MTM_LENDITEM_LCT (LCT_CD,LCT_NM,LCT_RNM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('001','外来','外来',1,'ZZZZ',GETDATE())")
        ' The patient's basic row. LASTLEFTHSP_DT is left out of the column list here and is set
        ' only by ReadmissionLoan.
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "','試験　花子','ｼｹﾝ ﾊﾅｺ','2','1970-04-01','ZZZZ',GETDATE())")
        ' Stay 1: its DEPT_CD 01 and HSP_DT become the middle and end of the stay's barcode label.
        ' Its REMARKS 試験 is the value MenScreensShowAndRegisterTheAdmissionRecord reads and
        ' overwrites.
        Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,HSP_DT,OUT_HSP_DT,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',1,'B901','01','2026-10-01','2026-10-20','試験','ZZZZ',GETDATE())")
        ' Course 1 of stay 1, flagged as admission, discharge and main course.
        Exec("INSERT INTO LORRIRIA_CH (PATIENT_NO,HSP_HISTORY_NO,CH_NO,BYOREKI_NO,DEPT_CD,HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',1,1,'B901','01',1,1,1,'ZZZZ',GETDATE())")
        ' The stay's record row sits on CH_NO 0 and is received, with recipient 0001, keep
        ' location 001, arrangement 01 and management status 03, all codes inserted above. Facts
        ' that need the record unreceived or lent rewrite these columns after the seed.
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,RECORD_COUNT,RECORD_RECEIPT_DT,RECORD_RECIPIENT_CD,RECORD_KEEPLCT_CD,RECORD_ARG_STATUS_CD,RECORD_MNGSTATUS_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,1,'2026-10-25','0001','001','01','03','ZZZZ',GETDATE())")
    End Sub

    <Fact>
    Public Sub MenuOpensReceiptLendScreen()
        SeedData()
        ' The body runs on Run's STA thread, and any message box or error-list text lands in msgs.
        Run(Sub(msgs)

                ' OpenMenu reads the menu row, opens the screen and pumps, so by here Run's timer
                ' has already answered any box raised while loading and put its text into msgs.
                Dim frm = OpenMenu("ZALVANO010F010")
                Assert.IsType(Of ZALVANO.ZALVANO010F010)(frm)
                Assert.True(frm.Visible AndAlso Not frm.IsDisposed, "closed: " & String.Join(" / ", msgs))
                ' An empty msgs means the screen opened without any message box or error list.
                Assert.Empty(msgs)
                ' Closed here; Run's Finally also closes any form still open afterwards.
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>Types into a search field and presses Enter there, as the screen's EnterProc expects.</summary>
    Friend Shared Sub EnterIn(frm As ZALVANO.ZALVANO010F010, tabName As String, mskName As String, value As String)
        ' The search tab is selected and the message loop pumped before the field is filled, which
        ' is the order a user reaches the field in.
        Dim tab = Ctl(Of TabControl)(frm, "tab001ZALVANO010F010")
        tab.SelectedTab = Ctl(Of TabPage)(frm, tabName)
        Pump()
        ' Ctl(Of Control) finds the field whatever its control class, and only Text is set.
        Dim m = Ctl(Of Control)(frm, mskName)
        m.Text = value
        m.Focus()
        ' ActiveControl is set as well as Focus, so EnterProc treats this field as current even
        ' when the form has not become the active window.
        frm.ActiveControl = m
        ' EnterProc is called directly instead of sending an Enter key. The pump after it lets the
        ' search finish and lets the timer answer or read any box the search raised.
        frm.EnterProc()
        Pump()
    End Sub

    ''' <summary>
    ''' Joins the captured texts for assertion messages, so a failing fact shows which boxes and
    ''' error-list rows the screen produced.
    ''' </summary>
    Private Shared Function Dbg(msgs As List(Of String)) As String
        Return String.Join(" / ", msgs)
    End Function

    ''' <summary>
    ''' Fills the lend tab and presses btn, which is the lend button by default. PreparesALoan
    ''' passes the preparation button instead, so both paths share the same search and field values.
    ''' </summary>
    Private Shared Sub LendIt(frm As ZALVANO.ZALVANO010F010, msgs As List(Of String), Optional btn As String = "btn192ZALVANO010F010")
        '貸出: search by patient number, rows selected on display, then lend
        Ctl(Of CheckBox)(frm, "chk128ZALVANO010F010").Checked = True
        Ctl(Of CheckBox)(frm, "chk152ZALVANO010F010").Checked = True
        ' The search by PNO must list at least one row to lend; the rows come selected on display,
        ' so nothing is ticked by hand.
        EnterIn(frm, "tpg127ZALVANO010F010", "msk147ZALVANO010F010", PNO)
        Dim g = Ctl(Of DataGridView)(frm, "dgv162ZALVANO010F010")
        Assert.True(g.Rows.Count > 0, "no lend rows: " & Dbg(msgs))
        ' The combos are set by Text, using codes that SeedData or StartUp put in place: lend aim
        ' 01, and 0001, the user StartUp logs in. The issue and due dates are 14 days apart,
        ' matching the LENDDAYS of aim 01.
        Ctl(Of Control)(frm, "cmb164ZALVANO010F010").Text = "01"
        Ctl(Of Control)(frm, "dte167ZALVANO010F010").Text = "2026/11/01"
        Ctl(Of Control)(frm, "dte179ZALVANO010F010").Text = "2026/11/15"
        Ctl(Of Control)(frm, "cmb169ZALVANO010F010").Text = "0001"
        Ctl(Of Control)(frm, "cmb172ZALVANO010F010").Text = "1"
        Ctl(Of Control)(frm, "cmb189ZALVANO010F010").Text = "0001"
        Click(frm, btn)
    End Sub

    ''' <summary>
    ''' Returns the loan LendIt made. 全クリア first empties the return list of any earlier search, so
    ''' the count check sees only this search's rows.
    ''' </summary>
    Private Shared Sub GiveBack(frm As ZALVANO.ZALVANO010F010, msgs As List(Of String))
        '返却: the lent list cleared (全クリア), the lent record found by patient number, selected on display, returned
        Click(frm, "btn157ZALVANO010F010")
        Ctl(Of CheckBox)(frm, "chk215ZALVANO010F010").Checked = True
        Ctl(Of CheckBox)(frm, "chk231ZALVANO010F010").Checked = True
        EnterIn(frm, "tpg214ZALVANO010F010", "msk228ZALVANO010F010", PNO)
        ' Exactly one row is expected: the patient's single loan.
        Assert.True(Ctl(Of DataGridView)(frm, "dgv241ZALVANO010F010").Rows.Count = 1, "no return rows: " & Dbg(msgs))
        ' Today's date as the return date is what LendsAndReturnsARecord compares BACK_DT with.
        ' The clerk combo gets 0001, which is read back as BACKCLERK_CD.
        Ctl(Of Control)(frm, "dte243ZALVANO010F010").Text = Today.ToString("yyyy/MM/dd")
        Ctl(Of Control)(frm, "cmb245ZALVANO010F010").Text = "0001"
        Click(frm, "btn247ZALVANO010F010")
    End Sub

    <Fact>
    Public Sub LendsAndReturnsARecord()
        SeedData()
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                LendIt(frm, msgs)
                ' After lending, there must be exactly one LORRIRIA_LEND row for the patient, with
                ' aim 01 and BACK_DT still NULL. The delete in SeedData ensures no earlier loan is
                ' counted.
                Dim lend = Rows("SELECT LENDAIM_CD, ISSUE_DT, BACK_DT FROM LORRIRIA_LEND WHERE PATIENT_NO='" & PNO & "'")
                Assert.True(lend.Rows.Count = 1, "not lent: " & Dbg(msgs))
                Assert.Equal("01", lend.Rows(0)("LENDAIM_CD").ToString())
                Assert.True(IsDBNull(lend.Rows(0)("BACK_DT")))
                GiveBack(frm, msgs)
                ' CONVERT style 111 writes the date as yyyy/mm/dd, the same text
                ' Today.ToString("yyyy/MM/dd") gives, so the two compare as strings without a time
                ' part.
                Dim back = Rows("SELECT CONVERT(varchar, BACK_DT, 111), BACKCLERK_CD FROM LORRIRIA_LEND WHERE PATIENT_NO='" & PNO & "'")
                Assert.True(Today.ToString("yyyy/MM/dd") = back.Rows(0)(0).ToString(), "not returned: " & Dbg(msgs))
                Assert.Equal("0001", back.Rows(0)(1).ToString())
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MenScreensShowAndRegisterTheAdmissionRecord()
        SeedData()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO010F010")
                '登録 (MEN010F010), opened as the grid's patient cell opens it
                frm.nextForm(New MEN.MEN010F010(PNO, 1, 1))
                Dim men = Child(Of MEN.MEN010F010)(frm)
                ' Only one stay was seeded, so HspTable holds one row.
                Assert.Equal(1, men.HspTable.Rows.Count)
                Dim g = Ctl(Of DataGridView)(men, "dgv002MEN010F010")
                ' The grid has one row per column, with the column name in cell 0 and its value in
                ' cell 1; REMARKS still holds 試験 from the seed.
                Dim r = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(0).Value) = "REMARKS")
                Assert.Equal("試験", CStr(r.Cells(1).Value))
                r.Cells(1).Value = "登録済"
                ' btn003 is the registration button, and the edited text must reach
                ' LORRIRIA_HSP.REMARKS.
                Click(men, "btn003MEN010F010")
                Assert.Equal("登録済", Rows("SELECT REMARKS FROM LORRIRIA_HSP WHERE PATIENT_NO='" & PNO & "'").Rows(0)(0).ToString())
                men.Close()
                ' Pumping after Close lets the closed screen leave the owner's forms before the
                ' next ones are opened.
                Pump()
                '参照 (MEN140F010): the same record, read only; the latest stay when no number is given (as ZALVANO020F010 calls it)
                frm.nextForm(New MEN.MEN140F010(PNO, 1, 1))
                Dim ref = Child(Of MEN.MEN140F010)(frm)
                Assert.False(Ctl(Of Button)(ref, "btn003MEN010F010").Visible)
                Assert.True(Ctl(Of DataGridView)(ref, "dgv002MEN010F010").Rows.Cast(Of DataGridViewRow).All(Function(x) x.ReadOnly))
                ref.Close()
                Pump()
                ' Without stay and course numbers, the screen picks the latest stay; with only
                ' stay 1 seeded, that is HSP_HISTORY_NO 1. LastOrDefault in Child picks this
                ' newest MEN010F010, not the one closed above.
                frm.nextForm(New MEN.MEN010F010(PNO))
                Assert.Equal(1, CInt(Child(Of MEN.MEN010F010)(frm).HspTable.Rows(0)("HSP_HISTORY_NO")))
                ' No captured text from any of the three screens may contain エラー.
                Assert.DoesNotContain(msgs, Function(m) m.Contains("エラー"))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub BcpScreenMakesTheBarcodeLabelsOfTheSelectedRecords()
        SeedData()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO010F010")
                ' The hand-over table has one row per unit to label, here patient PNO, stay 1 and
                ' course 1.
                Dim pdt As New DataTable
                pdt.Columns.Add("PATIENT_NO", GetType(String))
                pdt.Columns.Add("HSP_HISTORY_NO", GetType(Integer))
                pdt.Columns.Add("CH_NO", GetType(Integer))
                pdt.Rows.Add(PNO, 1, 1)
                '貸出単位 1 (per stay), as the receipt tab's barcode button hands it over
                frm.nextForm(New BCP.BCP010F010("1", pdt))
                Dim bcp = Child(Of BCP.BCP010F010)(frm)
                ' One label is expected for the one row handed over.
                Assert.Equal(1, bcp.Labels.Rows.Count)
                Dim code = bcp.Labels.Rows(0)("BARCODE").ToString()
                'patient number, department, admission date: the order BRIVIVEL.clsBarcode reads (XTM_ENV 160, default IKD)
                Assert.Equal(PNO & "01" & "20261001", code)
                bcp.Close()
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub BcpMenuPrintsTheLabelsOfPickedPatients()
        SeedData()
        Run(Sub(msgs)
                '印刷（診療情報）from its menu row: the patient picked by number, per stay, printed (no printer here: the pages as images),
                'with the shipped BT4.config's TempDir (..\Temp) from the program's folder, as 009_BT4MENU/start.sh runs it
                Dim cfg = clsSysMst.ctlConfigData, tmp = cfg.TempDir, cwd = Environment.CurrentDirectory
                ' exeDir climbs four levels from the test output folder and then goes down into
                ' the launcher's Debug folder. TempDir is read from the config file there, the
                ' same file name StartUp reads beside the tests.
                Dim exeDir = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "009_BT4MENU", "src", "bin", "Debug"))
                Using fs As IO.Stream = IO.File.OpenRead(IO.Path.Combine(exeDir, clsConfig.CST_CONF_NM))
                    cfg.TempDir = CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig).TempDir
                End Using
                ' The working folder moves there so that the relative TempDir from that file
                ' resolves beside the launcher. Both saved values are put back in Finally, because
                ' the configuration object and the working folder are shared by every later fact.
                Environment.CurrentDirectory = exeDir
                Try
                    Dim bcp = CType(OpenMenu("BCP010F010"), BCP.BCP010F010)
                    ' The patient is picked by number, and btn006 lists the labels.
                    Ctl(Of Control)(bcp, "txt005BCP010F010").Text = PNO
                    Click(bcp, "btn006BCP010F010")
                    Assert.True(bcp.Labels.Rows.Count = 1, "no labels: " & Dbg(msgs))
                    Assert.Equal(PNO & "01" & "20261001", bcp.Labels.Rows(0)("BARCODE").ToString())
                    ' exeDir\..\Temp is where the print writes each page as an image. The file is
                    ' deleted first (File.Delete does nothing when it is absent), so its existence
                    ' afterwards proves this print wrote it.
                    Dim png = IO.Path.Combine(exeDir, "..", "Temp", "BCP010F010_1.png")
                    IO.File.Delete(png)
                    Click(bcp, "btn002BCP010F010")
                    Assert.True(IO.File.Exists(png), "no label page: " & Dbg(msgs))
                    Using bmp As New Bitmap(png)
                        ' Every other pixel of a band is sampled, with x from 100 to 698 and y
                        ' from 100 to 158 in steps of 2. A red value under 128 anywhere counts as
                        ' ink, so a white page fails.
                        Assert.True(Enumerable.Range(50, 30).Any(Function(y) Enumerable.Range(50, 300).Any(Function(x) bmp.GetPixel(x * 2, y * 2).R < 128)), "blank label page")
                    End Using
                    ' The Using block has already disposed the bitmap before this delete; a Bitmap
                    ' opened from a file keeps the file open until it is disposed.
                    IO.File.Delete(png)
                    bcp.Close()
                Finally
                    cfg.TempDir = tmp
                    Environment.CurrentDirectory = cwd
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub BcpLendingLabelsPrintThroughTheirThreeReports()
        SeedData()
        '管理物 91 of the test patient and the reports in BT4bcpr.mdb (print settings: the seed's rows, as sqlVer4_14_0_0 adds them)
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO='" & PNO & "'")
        ' Management item 91 plus one info row for the patient with SERIAL_NO 1. The work-table
        ' barcode checked below starts with this code.
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='91'")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD,MNGITEM_NM,MNGITEM_RNM) VALUES ('91','フィルム','フィルム')")
        Exec("INSERT INTO LTI_MNGITEMINFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,LASTUPDUSER_CD) VALUES ('" & PNO & "','91',1,'ZZZZ')")
        ' setReportPath gives the full path of BT4bcpr.mdb. Its folder is created, and the file is
        ' written as plain lines, one report name per line, which is the form in which the Access
        ' application used here lists the reports a database holds.
        Dim mdb = New BRIVIVEL.clsCom().setReportPath("BT4bcpr.mdb")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mdb))
        IO.File.WriteAllText(mdb, "BCP020R010" & vbLf & "BCP020R020" & vbLf & "BCP020R030" & vbLf)
        Run(Sub(msgs)
                ' The BCP screen is opened from its own menu row, like the ZALVANO screens.
                Dim frm = OpenMenu("BCP020F010")
                Ctl(Of Control)(frm, "txt005BCP020F010").Text = PNO
                Click(frm, "btn006BCP020F010")
                ' Each pass picks one report radio and prints. The expected report comes from
                ' CInt(n) - 6: n = 7 selects rdo007 and expects BCP020R010, n = 8 gives rdo008 and
                ' BCP020R020, and n = 9 gives rdo009 and BCP020R030.
                For Each n In {"7", "8", "9"}
                    Ctl(Of RadioButton)(frm, "rdo00" & n & "BCP020F010").Checked = True
                    ' The output folder is emptied before each print, so Access.txt holds only
                    ' lines from this pass.
                    Output(True)
                    Click(frm, "btn002BCP020F010")
                    Dim rpt = "BCP020R0" & (CInt(n) - 6) & "0"
                    Assert.True(IO.File.Exists(IO.Path.Combine(Output(), "Access.txt")) AndAlso IO.File.ReadAllLines(IO.Path.Combine(Output(), "Access.txt")).Any(Function(l) l.StartsWith("OpenReport " & rpt & " ")), rpt & " not printed: " & Dbg(msgs))
                    'the work row (settings 00105 MI, 00106 1, 00107 10: item code, then the ten digits) and the header
                    Dim w = Rows("SELECT MNGITEM_CD, BARCODE FROM LTW_PRINT_TABLE WHERE HOST_NM='" & clsConst.CST_HOST_NM & "'")
                    Assert.Equal("91" & PNO, Assert.Single(w.Rows)("BARCODE").ToString())
                    ' Exactly one header work row is expected per report id.
                    Assert.Equal(1, Rows("SELECT * FROM XTW_HEADER_WORK WHERE PRT_ID='" & rpt & "'").Rows.Count)
                Next
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MenuOpensReminderScreen()
        SeedData()
        Run(Sub(msgs)
                ' The same check as MenuOpensReceiptLendScreen, for the reminder screen: it must
                ' stay open and raise nothing.
                Dim frm = OpenMenu("ZALVANO020F010")
                Assert.IsType(Of ZALVANO.ZALVANO020F010)(frm)
                Assert.True(frm.Visible AndAlso Not frm.IsDisposed, "closed: " & Dbg(msgs))
                Assert.Empty(msgs)
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ErrorListShowsTheRowsAndClearsOnReturn()
        SeedData()
        Run(Sub(msgs)
                ' The cast to ZALVANO000F010 requires the lend screen to be one, since that is the
                ' type the error-list methods are called on.
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO000F010)
                ' One entry is queued by each method, so the count is 2 before anything is shown.
                frm.addZALVANO_ErrList("E0012", PNO, 1, 0, 1, "貸出", Nothing)
                frm.addZALVANO_NoneLentItem_ErrList("E0003", PNO, 1, 0, "貸出", "表示", Nothing)
                Assert.Equal(2, frm.getZALVANO_ErrCount())
                ' Shows the list as a form owned by the screen, which is where Child looks for it.
                frm.nextZALVANO_ErrForm(False)
                Dim lst = Child(Of ZALVANO.ZALVANO010F100)(frm)
                Dim g = Ctl(Of DataGridView)(lst, "dgv001ZALVANO010F100")
                Assert.Equal(2, g.Rows.Count)
                ' The first row shows 診療録, the name SeedData gave item 1, and the code E0012
                ' passed to the first call.
                Assert.Equal("診療録", CStr(g.Rows(0).Cells("c04001ZALVANO010F100").Value))
                Assert.Equal("E0012", CStr(g.Rows(0).Cells("c06001ZALVANO010F100").Value))
                lst.Close()
                Pump()
                ' Closing the list must empty the queue and leave the screen enabled again.
                Assert.True(frm.getZALVANO_ErrCount() = 0, Dbg(msgs))
                Assert.True(frm.Enabled)
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateAndLendUpdateTabsHaveTheirControls()
        SeedData()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO010F010")
                Dim tab = Ctl(Of TabControl)(frm, "tab001ZALVANO010F010")
                ' Both tabs are visited and pumped before their controls are checked, the way a
                ' user reaches them.
                For Each pg In {"tpg260ZALVANO010F010", "tpg381ZALVANO010F010"}
                    tab.SelectedTab = Ctl(Of TabPage)(frm, pg)
                    Pump()
                Next
                Dim upd = Ctl(Of DataGridView)(frm, "dgv292ZALVANO010F010")
                ' The update grid has 14 columns, one of which is bound to PATIENT_NO.
                Assert.Equal(14, upd.Columns.Count)
                Assert.Equal("PATIENT_NO", upd.Columns("c02292ZALVANO010F010").DataPropertyName)
                ' These parent checks pin the layout: the group sits on the update tab with the
                ' entry inside it, the lend-update grid and button sit directly on their tab, and
                ' btn438 sits in pnl434.
                Assert.Same(Ctl(Of TabPage)(frm, "tpg260ZALVANO010F010"), Ctl(Of Control)(frm, "grp266ZALVANO010F010").Parent)
                Assert.Same(Ctl(Of Control)(frm, "grp266ZALVANO010F010"), Ctl(Of Control)(frm, "msk278ZALVANO010F010").Parent)
                Assert.Same(Ctl(Of TabPage)(frm, "tpg381ZALVANO010F010"), Ctl(Of Control)(frm, "dgv397ZALVANO010F010").Parent)
                Assert.Same(Ctl(Of TabPage)(frm, "tpg381ZALVANO010F010"), Ctl(Of Control)(frm, "btn426ZALVANO010F010").Parent)
                Assert.Same(Ctl(Of Control)(frm, "pnl434ZALVANO010F010"), Ctl(Of Control)(frm, "btn438ZALVANO010F010").Parent)
                '貸出票, 貸出一覧, 両方 and the group beside them stand side by side
                Dim boxes = {"pnl427", "pnl432", "pnl440", "grp445"}.Select(Function(n) Ctl(Of Control)(frm, n & "ZALVANO010F010").Bounds).ToArray()
                ' For i = 1 to 3, each box's right edge must not pass the next box's left edge, so
                ' pairs 1-2, 2-3 and 3-4 are compared.
                Assert.All(Enumerable.Range(1, 3), Sub(i) Assert.True(boxes(i - 1).Right <= boxes(i).Left, boxes(i - 1).ToString() & " overlaps " & boxes(i).ToString()))
                ' No box may be raised while switching tabs.
                Assert.Empty(msgs)
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdatesAReceivedRecordOnTheRebuiltUpdateTab()
        SeedData()
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                ' Two search options are ticked on the update tab before searching by number; one
                ' row must come back, the seeded record.
                Ctl(Of CheckBox)(frm, "chk261ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk282ZALVANO010F010").Checked = True
                EnterIn(frm, "tpg260ZALVANO010F010", "msk278ZALVANO010F010", PNO)
                Assert.True(Ctl(Of DataGridView)(frm, "dgv292ZALVANO010F010").Rows.Count = 1, "no update rows: " & Dbg(msgs))
                ' Status 05 is 返却 in the seeded masters. The update button must write it to
                ' RECORD_MNGSTATUS_CD, which the seed left at 03.
                Ctl(Of Control)(frm, "cmb301ZALVANO010F010").Text = "05"
                Click(frm, "btn368ZALVANO010F010")
                Dim r = Rows("SELECT RECORD_MNGSTATUS_CD FROM LORRIRIA_LENDITM WHERE PATIENT_NO='" & PNO & "'")
                Assert.True("05" = r.Rows(0)(0).ToString(), "not updated: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangesALoanOnTheRebuiltLendUpdateTab()
        SeedData()
        ' The record is set to status 04 (貸出中) and given an open loan (no BACK_DT), issued today
        ' and due in 14 days, so the stay appears on the lend-update tab.
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_MNGSTATUS_CD='04' WHERE PATIENT_NO='" & PNO & "'")
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,'1',1,'D2612-0901','01','001','" & Today.ToString("yyyy/MM/dd") & "','" & Today.AddDays(14).ToString("yyyy/MM/dd") & "','1','0001','0001','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Ctl(Of CheckBox)(frm, "chk387ZALVANO010F010").Checked = True
                ' One row is expected: the loan inserted above.
                EnterIn(frm, "tpg381ZALVANO010F010", "msk386ZALVANO010F010", PNO)
                Assert.True(Ctl(Of DataGridView)(frm, "dgv397ZALVANO010F010").Rows.Count = 1, "no lend-update rows: " & Dbg(msgs))
                ' The remark typed on the tab must be stored in LORRIRIA_LEND.REMARKS by btn426.
                Ctl(Of Control)(frm, "txt421ZALVANO010F010").Text = "期限延長"
                Click(frm, "btn426ZALVANO010F010")
                Dim r = Rows("SELECT REMARKS FROM LORRIRIA_LEND WHERE PATIENT_NO='" & PNO & "'")
                Assert.True("期限延長" = r.Rows(0)(0).ToString(), "not changed: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>貸出更新, barcode: a stay's label (patient, department, admission date), which is no item's own barcode,
    ''' finds the stay's open loan through the label's parts.</summary>
    <Fact>
    Public Sub LendUpdateFindsTheLoanByTheStaysBarcodeLabel()
        ' barcodeUse 1 sets 00103 to 1. The loan inserted next differs from ChangesALoan's loan
        ' only in its slip code.
        SeedData(barcodeUse:="1")
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_MNGSTATUS_CD='04' WHERE PATIENT_NO='" & PNO & "'")
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,'1',1,'D2612-0902','01','001','" & Today.ToString("yyyy/MM/dd") & "','" & Today.AddDays(14).ToString("yyyy/MM/dd") & "','1','0001','0001','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                ' rdo385 switches the entry to barcode search, and the entry gets the same text
                ' BCP makes for stay 1: PNO, then 01, then the admission date as yyyyMMdd.
                Ctl(Of RadioButton)(frm, "rdo385ZALVANO010F010").Checked = True
                EnterIn(frm, "tpg381ZALVANO010F010", "msk386ZALVANO010F010", PNO & "01" & "20261001")
                ' One row is expected, the open loan; the failure text includes the actual count.
                Assert.True(Ctl(Of DataGridView)(frm, "dgv397ZALVANO010F010").Rows.Count = 1, "lend-update rows: " & Ctl(Of DataGridView)(frm, "dgv397ZALVANO010F010").Rows.Count & " " & Dbg(msgs))
                '患者ID again, the mode the screen keeps for the next opening
                Ctl(Of RadioButton)(frm, "rdo383ZALVANO010F010").Checked = True
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>受領, 貸出, 返却 and 更新, barcode with the entry empty and no lend item ticked: the missing lend item is
    ''' reported at once.</summary>
    <Fact>
    Public Sub EmptyBarcodeSearchWithNoItemTickedReportsTheItem()
        ' Barcode use is on, so each tab has a barcode mode to switch to.
        SeedData(barcodeUse:="1")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                'the error list's rows, read by the message timer or, while it is still open, from the list itself (then closed)
                Dim shown = Function() As String
                                Dim txt = String.Join(" / ", msgs)
                                ' Only visible XCM020F010 forms are read. The list is copied with
                                ' ToList first because closing a form changes
                                ' Application.OpenForms during the loop.
                                For Each f In Application.OpenForms.OfType(Of XCM020F010)().Where(Function(x) x.Visible).ToList()
                                    txt &= String.Join(" / ", Ctl(Of DataGridView)(f, "dgv002XCM020F010").Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)))))
                                    f.Close()
                                Next
                                Return txt
                            End Function
                'tab, first lend item's box, barcode, entry, patient number
                For Each t In {"002 003 022 023 019", "127 128 146 147 143", "214 215 226 228 223", "260 261 277 278 274"}
                    ' Each entry splits into five codes. For example, "127 128 146 147 143" means
                    ' tab tpg127, item boxes chk128 to chk132, barcode radio rdo146, entry msk147
                    ' and patient-number radio rdo143.
                    Dim n = t.Split(" "c)
                    For i = 0 To 4
                        ' ToString("000") pads the sum to three digits, so 003 plus 0 to 4 gives
                        ' chk003 to chk007 on the receipt tab.
                        Ctl(Of CheckBox)(frm, "chk" & (CInt(n(1)) + i).ToString("000") & "ZALVANO010F010").Checked = False
                    Next
                    Ctl(Of RadioButton)(frm, "rdo" & n(2) & "ZALVANO010F010").Checked = True
                    ' Cleared so the text checked belongs only to this tab's search.
                    msgs.Clear()
                    ' An empty entry is searched with no item ticked.
                    EnterIn(frm, "tpg" & n(0) & "ZALVANO010F010", "msk" & n(3) & "ZALVANO010F010", "")
                    Dim txt = shown()
                    ' Pumping after the read lets a closed list or answered box finish before
                    ' Enabled is checked.
                    Pump()
                    ' The report must name 貸出物, and the screen must be usable again.
                    Assert.True(txt.Contains("貸出物") AndAlso frm.Enabled, "tab " & n(0) & ": " & txt)
                    ' The first item and patient-number search are set back, since the screen
                    ' restores its last ticks and mode on the next opening.
                    Ctl(Of CheckBox)(frm, "chk" & n(1) & "ZALVANO010F010").Checked = True
                    Ctl(Of RadioButton)(frm, "rdo" & n(4) & "ZALVANO010F010").Checked = True
                Next
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ReminderListsARecordNotHandedIn()
        SeedData()
        ' With no receipt date and status 02 (退院), the record counts as discharged but not handed
        ' in, which the reminder search lists.
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返納督促 検索: the record discharged on 2026/10/20 and not handed in is listed
                Click(frm, "btn028ZALVANO020F010")
                Dim g = Ctl(Of DataGridView)(frm, "dgv053ZALVANO020F010")
                Assert.True(g.Rows.Count = 1, "no reminder rows: " & Dbg(msgs))
                ' The patient number is read from the grid's DataTable rather than a cell, so
                ' display formatting cannot affect the comparison.
                Assert.Equal(PNO, CType(g.DataSource, DataTable).Rows(0)("PATIENT_NO").ToString())
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ReminderWithTheDischargeDateTickedAndNoDatesListsTheRecord()
        SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返納督促 検索 with 退院日 ticked and both its boxes empty: the record discharged on 2026/10/20 is still listed
                Ctl(Of CheckBox)(frm, "chk016ZALVANO020F010").Checked = True
                ' Both date boxes are set to Nothing, an open range; the record must still be
                ' found.
                Ctl(Of BT_Date)(frm, "dte017ZALVANO020F010").DateValue = Nothing
                Ctl(Of BT_Date)(frm, "dte019ZALVANO020F010").DateValue = Nothing
                Click(frm, "btn028ZALVANO020F010")
                Dim g = Ctl(Of DataGridView)(frm, "dgv053ZALVANO020F010")
                Assert.True(g.Rows.Count = 1, "no reminder rows: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ReminderListPrintsTheSummaryStatusName()
        ' PutOutputs runs first: it replaces the ZALVANO print-setting rows and copies BT4mdb.mde,
        ' which the print buttons need.
        PutOutputs()
        SeedData()
        ' The summary carries status 03 while the record stays at 02, so the two status columns
        ' differ.
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_MNGSTATUS_CD='02', SUMMARY_MNGSTATUS_CD='03' WHERE PATIENT_NO='" & PNO & "'")
        'the summary's own short name of its status 03, unlike the record's
        Exec("UPDATE MTM_LENDITEM_MNGSTATUS SET MNGSTATUS1_RNM='サ所内' WHERE LENDITEM_CD='2' AND MNGSTATUS_CD='03'")
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返納督促一覧 (Excel ZALVANO020E010): the summary status column shows the summary's status name
                Click(frm, "btn028ZALVANO020F010")
                ' The output is emptied after the search and before printing, so PrintedCells
                ' reads only workbooks from this print.
                Output(True)
                Ctl(Of RadioButton)(frm, "rdo067ZALVANO020F010").Checked = True
                Click(frm, "btn070ZALVANO020F010")
                ' Rows are cell texts joined by "|", so a single row must hold both PNO and サ所内;
                ' the failure text lists every printed row.
                Assert.True(PrintedCells().Any(Function(c) c.Contains(PNO) AndAlso c.Contains("サ所内")), "status name not printed: " & String.Join(" ; ", PrintedCells()) & " " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ReminderListAndCountSheetsPrint()
        PutOutputs()
        SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                Click(frm, "btn028ZALVANO020F010")
                ' The macro checks below read and clear through ran, which is taken once, after
                ' the search.
                Dim ran = Microsoft.Office.Interop.Excel.Application.Ran
                '返納督促一覧: report ZALVANO020R010, Excel ZALVANO020E010 (printed by its own macro)
                Microsoft.Office.Interop.Access.Application.Calls.Clear()
                ' rdo066 selects the report and rdo067 the Excel list; the same print button
                ' serves both.
                Ctl(Of RadioButton)(frm, "rdo066ZALVANO020F010").Checked = True
                Click(frm, "btn070ZALVANO020F010")
                Assert.True(Microsoft.Office.Interop.Access.Application.Calls.Any(Function(c) c.StartsWith("OpenReport ZALVANO020R010 ")), "R010 not opened: " & Dbg(msgs))
                ' Cleared so the macro check sees only the Excel print.
                ran.Clear()
                Output(True)
                Ctl(Of RadioButton)(frm, "rdo067ZALVANO020F010").Checked = True
                Click(frm, "btn070ZALVANO020F010")
                ' E010 is printed by a macro whose name ends in !パラメータ.Run_Print, and its workbook
                ' must hold the patient.
                Assert.True(ran.Any(Function(m) m.EndsWith("!パラメータ.Run_Print")), "E010 not printed: " & String.Join(",", ran) & " " & Dbg(msgs))
                Assert.Contains(PrintedCells(), Function(c) c.Contains(PNO))
                '件数集計票 (shown in Excel after its macro): by the default order, then by the main course's doctor per course
                ran.Clear()
                Output(True)
                ' btn057 is clicked twice, first with the default order and then after rdo031 is
                ' chosen. Each click must run one Run_PageSet macro, hence ran.Count = 2.
                Click(frm, "btn057ZALVANO020F010")
                Ctl(Of RadioButton)(frm, "rdo031ZALVANO020F010").Checked = True
                Click(frm, "btn057ZALVANO020F010")
                Assert.True(ran.Count = 2 AndAlso ran.All(Function(m) m.EndsWith("!パラメータ.Run_PageSet")), "count sheets: " & String.Join(",", ran) & " " & Dbg(msgs))
                'the data sheet: the test patient's department 01 counted once
                Assert.Contains("01||||1", PrintedCells())
                '医師別集計票 ZALVANO020E070
                Microsoft.Office.Interop.Excel.Application.Printed.Clear()
                ' Printed was cleared just before, so only btn062's print can supply the sheet
                ' named here.
                Click(frm, "btn062ZALVANO020F010")
                Assert.True(Microsoft.Office.Interop.Excel.Application.Printed.Any(Function(w) w.Name = "医師別返納督促表印刷用"), "E070 not printed: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub OverdueLoanReminderListsTheLoan()
        SeedData()
        ' The record is set to status 04 and given an open loan with no BACK_DT, whose due date
        ' the overdue search compares against.
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_MNGSTATUS_CD='04' WHERE PATIENT_NO='" & PNO & "'")
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,'1',1,'D2611-0901','01','001','2026/11/01','2026/11/15','1','0001','0001','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返却督促 検索 (予定日を 1 日以上過ぎているもの): the loan due on 2026/11/15 and not returned is listed
                Ctl(Of CheckBox)(frm, "chk091ZALVANO020F010").Checked = True
                ' nud092 is set by Text to 1, the number of days past the due date.
                Ctl(Of Control)(frm, "nud092ZALVANO020F010").Text = "1"
                Click(frm, "btn098ZALVANO020F010")
                Dim g = Ctl(Of DataGridView)(frm, "dgv120ZALVANO020F010")
                Assert.True(g.Rows.Count = 1, "no overdue rows: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub OverdueLoanIsFoundByTheDetailSearchFromItsIssueDay()
        SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_MNGSTATUS_CD='04' WHERE PATIENT_NO='" & PNO & "'")
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,'1',1,'D2611-0901','01','001','2026/11/01','2026/11/15','1','0001','0001','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返却督促 条件検索 (ZALVANO020F020) by 受出月日 from 2026/11/01 alone: the loan issued that day is listed
                Ctl(Of CheckBox)(frm, "chk084ZALVANO020F010").Checked = True
                ' btn104 opens the detail dialog as a form owned by the screen, so Child finds it.
                Click(frm, "btn104ZALVANO020F010")
                Dim dlg = Child(Of ZALVANO.ZALVANO020F020)(frm)
                ' Only the from-date is set, and the to-date is emptied, so the range is
                ' open-ended.
                Ctl(Of CheckBox)(dlg, "chk072ZALVANO020F020").Checked = True
                Ctl(Of BT_Date)(dlg, "dte073ZALVANO020F020").DateValue = New Date(2026, 11, 1)
                Ctl(Of BT_Date)(dlg, "dte075ZALVANO020F020").DateValue = Nothing
                ' The dialog's search button carries the base screen's name, and the results land
                ' in the main screen's grid dgv120.
                Click(dlg, "btn004ZALVANO000F010")
                Assert.True(Ctl(Of DataGridView)(frm, "dgv120ZALVANO020F010").Rows.Count = 1, "loan not found: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>受領: the discharged record found by patient number, selected on display, receiver and dates, received.</summary>
    Private Shared Sub Receive(frm As ZALVANO.ZALVANO010F010, msgs As List(Of String))
        ' Item 1's box is ticked and item 2's cleared, so only the record, not a summary, is
        ' searched; chk028 is ticked along with them.
        Ctl(Of CheckBox)(frm, "chk003ZALVANO010F010").Checked = True
        Ctl(Of CheckBox)(frm, "chk004ZALVANO010F010").Checked = False    'the screen restores its last ticks (QUAVOTEC_LASTVALUE)
        Ctl(Of CheckBox)(frm, "chk028ZALVANO010F010").Checked = True
        ' Search by PNO; exactly one row must come back, the unreceived record.
        EnterIn(frm, "tpg002ZALVANO010F010", "msk023ZALVANO010F010", PNO)
        Assert.True(Ctl(Of DataGridView)(frm, "dgv038ZALVANO010F010").Rows.Count = 1, "receipt rows: " & Ctl(Of DataGridView)(frm, "dgv038ZALVANO010F010").Rows.Count & " " & Dbg(msgs))
        ' Receiver 0001 and the same date in all five date boxes, which ReceivesADischargedRecord
        ' reads back from LORRIRIA_LENDITM.
        Ctl(Of Control)(frm, "cmb056ZALVANO010F010").Text = "0001"
        For Each d In {"043", "061", "080", "091", "102"}
            Ctl(Of BT_Date)(frm, "dte" & d & "ZALVANO010F010").DateValue = #10/25/2026#
        Next
        ' btn114 is the receipt button.
        Click(frm, "btn114ZALVANO010F010")
    End Sub

    <Fact>
    Public Sub ReceivesADischargedRecord()
        SeedData()
        ' The receipt date and recipient are cleared and the status set to 02, so the record is
        ' waiting to be received.
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_RECIPIENT_CD=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Receive(frm, msgs)
                Dim r = Rows("SELECT CONVERT(varchar, RECORD_RECEIPT_DT, 111), RECORD_RECIPIENT_CD FROM LORRIRIA_LENDITM WHERE PATIENT_NO='" & PNO & "'")
                ' The style 111 text must equal the date Receive typed into the boxes.
                Assert.True("2026/10/25" = r.Rows(0)(0).ToString(), "not received: " & Dbg(msgs))
                Assert.Equal("0001", r.Rows(0)(1).ToString())
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ReceiptSearchFindsRecordAndSummaryTogether()
        SeedData(barcodeUse:="1")
        '診療録 per stay (course 0), サマリ per course (course 1, ended with the discharge), neither received
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        ' UNIT_CD 0 on item 2 makes サマリ a per-course item. The summary row goes on CH_NO 1 of stay
        ' 1, with its own barcode: PNO followed by 0101.
        Exec("UPDATE MTM_LENDITEM SET UNIT_CD='0' WHERE LENDITEM_CD='2'")
        ' Course 1 gets start and end dates that match the stay.
        Exec("UPDATE LORRIRIA_CH SET START_DT='2026-10-01', END_DT='2026-10-20' WHERE PATIENT_NO='" & PNO & "'")
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,SUMMARY_COUNT,SUMMARY_MNGSTATUS_CD,SUMMARY_BARCODE,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',1,1,1,'02','" & PNO & "0101','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Dim g = Ctl(Of DataGridView)(frm, "dgv038ZALVANO010F010")
                ' items lists the LENDITEM_CD of the grid's DataTable rows, sorted and joined by
                ' commas, so one record and one summary read "1,2" whatever the grid order.
                Dim items = Function() String.Join(",", CType(g.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("LENDITEM_CD").ToString()).OrderBy(Function(x) x))
                '診療録 alone finds the record; 全クリア empties the list
                Ctl(Of CheckBox)(frm, "chk003ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk004ZALVANO010F010").Checked = False
                EnterIn(frm, "tpg002ZALVANO010F010", "msk023ZALVANO010F010", PNO)
                Assert.Equal("1", items())
                ' btn033 is 全クリア; afterwards the grid must be empty and no box raised.
                Click(frm, "btn033ZALVANO010F010")
                Assert.True(g.Rows.Count = 0 AndAlso msgs.Count = 0, "全クリア: " & Dbg(msgs))
                '診療録 and サマリ both ticked: the stay's record and its summary, each not yet received, are listed
                Ctl(Of CheckBox)(frm, "chk004ZALVANO010F010").Checked = True
                EnterIn(frm, "tpg002ZALVANO010F010", "msk023ZALVANO010F010", PNO)
                ' With both items ticked, two rows are expected: items 1 and 2.
                Assert.True(g.Rows.Count = 2 AndAlso "1,2" = items(), "receipt rows: " & items() & " " & Dbg(msgs))
                'both ticked, the summary's barcode finds the summary
                Click(frm, "btn033ZALVANO010F010")
                ' Barcode radio rdo022 with the summary's barcode, PNO plus 0101, must find item 2
                ' alone.
                Ctl(Of RadioButton)(frm, "rdo022ZALVANO010F010").Checked = True
                EnterIn(frm, "tpg002ZALVANO010F010", "msk023ZALVANO010F010", PNO & "0101")
                Assert.True(g.Rows.Count = 1 AndAlso "2" = items(), "barcode rows: " & items() & " " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ReceiptListPrintsAsReportAndExcel()
        PutOutputs()
        SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL, RECORD_RECIPIENT_CD=NULL, RECORD_MNGSTATUS_CD='02' WHERE PATIENT_NO='" & PNO & "'")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                '受領一覧: the rows just received
                Receive(frm, msgs)
                'the received row ticked again, as the clerk ticks the rows to print
                Ctl(Of DataGridView)(frm, "dgv038ZALVANO010F010").Rows(0).Cells(0).Value = -1
                ' Report radio rdo118, Excel radio rdo119, print button btn122, report
                ' ZALVANO010R010 and Excel sheet 受領更新一覧.
                PrintBoth(frm, "rdo118ZALVANO010F010", "rdo119ZALVANO010F010", "btn122ZALVANO010F010", "ZALVANO010R010", "受領更新一覧", msgs)
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub LendAndReturnListsPrintAsReportAndExcel()
        PutOutputs()
        SeedData()
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                '貸出一覧, 返却一覧: the rows just lent / returned, ticked again to print
                LendIt(frm, msgs)
                ' The lend list is ticked and printed right after lending, then the loan is
                ' returned and its list printed; each PrintBoth clears the output and call lists
                ' itself.
                Ctl(Of DataGridView)(frm, "dgv162ZALVANO010F010").Rows(0).Cells(0).Value = -1
                PrintBoth(frm, "rdo201ZALVANO010F010", "rdo202ZALVANO010F010", "btn205ZALVANO010F010", "ZALVANO010R020", "貸出一覧", msgs)
                GiveBack(frm, msgs)
                Ctl(Of DataGridView)(frm, "dgv241ZALVANO010F010").Rows(0).Cells(0).Value = -1
                PrintBoth(frm, "rdo251ZALVANO010F010", "rdo252ZALVANO010F010", "btn255ZALVANO010F010", "ZALVANO010R030", "返却一覧", msgs)
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>A loan of the test record issued and due on the given dates, not returned.</summary>
    Private Shared Sub PutLoan(issue As Date, due As Date)
        ' Puts the record at status 04 and adds one open loan (no BACK_DT), with the given dates
        ' written as yyyy/MM/dd text.
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_MNGSTATUS_CD='04' WHERE PATIENT_NO='" & PNO & "'")
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',1,0,'1',1,'D2611-0901','01','001','" & issue.ToString("yyyy/MM/dd") & "','" & due.ToString("yyyy/MM/dd") & "','1','0001','0001','ZZZZ',GETDATE())")
    End Sub

    <Fact>
    Public Sub OverdueLoanGetsTheReminderDate()
        PutOutputs()
        SeedData()
        ' A loan issued and due 14 days apart.
        PutLoan(#11/1/2026#, #11/15/2026#)
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返却督促: searched, all selected, the reminder date written
                Ctl(Of CheckBox)(frm, "chk091ZALVANO020F010").Checked = True
                Ctl(Of Control)(frm, "nud092ZALVANO020F010").Text = "1"
                Click(frm, "btn098ZALVANO020F010")
                ' btn111 selects all rows found; dte122 then gets today, and btn123 writes it as
                ' URGEDBACK_DT.
                Click(frm, "btn111ZALVANO020F010")
                Ctl(Of BT_Date)(frm, "dte122ZALVANO020F010").DateValue = Today
                Click(frm, "btn123ZALVANO020F010")
                Dim r = Rows("SELECT CONVERT(varchar, URGEDBACK_DT, 111) FROM LORRIRIA_LEND WHERE PATIENT_NO='" & PNO & "'")
                ' The style 111 text must equal today's date as yyyy/MM/dd.
                Assert.True(Today.ToString("yyyy/MM/dd") = r.Rows(0)(0).ToString(), "reminder date not set: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub OverdueLoanReminderPrintsAsReportAndExcel()
        PutOutputs()
        SeedData()
        PutLoan(#11/1/2026#, #11/15/2026#)
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返却督促一覧 (ZALVANO020R080: report, 病歴番号 shown; ZALVANO020E080: Excel, printed by its macro): searched, all
                'selected, reminder date written (print is enabled then), printed
                Ctl(Of CheckBox)(frm, "chk091ZALVANO020F010").Checked = True
                Ctl(Of Control)(frm, "nud092ZALVANO020F010").Text = "1"
                Click(frm, "btn098ZALVANO020F010")
                Click(frm, "btn111ZALVANO020F010")
                Ctl(Of BT_Date)(frm, "dte122ZALVANO020F010").DateValue = Today
                Click(frm, "btn123ZALVANO020F010")
                ' Access calls are cleared before the report print so the check sees only this
                ' print; rdo127 chooses the report and rdo128 the Excel list.
                Microsoft.Office.Interop.Access.Application.Calls.Clear()
                Ctl(Of RadioButton)(frm, "rdo127ZALVANO020F010").Checked = True
                Ctl(Of RadioButton)(frm, "rdo138ZALVANO020F010").Checked = True
                Click(frm, "btn131ZALVANO020F010")
                Assert.True(Microsoft.Office.Interop.Access.Application.Calls.Any(Function(c) c.StartsWith("OpenReport ZALVANO020R080 ")), "R080 not opened: " & Dbg(msgs))
                Microsoft.Office.Interop.Excel.Application.Ran.Clear()
                Ctl(Of RadioButton)(frm, "rdo128ZALVANO020F010").Checked = True
                Click(frm, "btn131ZALVANO020F010")
                Assert.True(Microsoft.Office.Interop.Excel.Application.Ran.Any(Function(m) m.EndsWith("!パラメータ.Run_Print")), "E080 not printed: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>An earlier stay (discharged 2026/05/10) whose record was lent for the readmission (lend aim fixed code 1)
    ''' on 2026/06/01 without a due date, before the last discharge (2026/10/20).</summary>
    Private Sub ReadmissionLoan()
        ' Aim 01 gets FIXED_CD 1, and the patient's last discharge is set on the basic row; the
        ' preparation's due date is counted from that discharge.
        Exec("UPDATE MTM_LENDAIM SET FIXED_CD='1' WHERE LENDAIM_CD='01'")
        Exec("UPDATE QUAVOTEC_BASICINFO SET LASTLEFTHSP_DT='2026-10-20' WHERE PATIENT_NO='" & PNO & "'")
        ' Stay 2 is dated before stay 1 even though its number is higher, so "earlier" here
        ' follows the dates, not HSP_HISTORY_NO.
        Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,HSP_DT,OUT_HSP_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',2,'B902','01','2026-05-01','2026-05-10','ZZZZ',GETDATE())")
        Exec("INSERT INTO LORRIRIA_CH (PATIENT_NO,HSP_HISTORY_NO,CH_NO,BYOREKI_NO,DEPT_CD,HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',2,1,'B902','01',1,1,1,'ZZZZ',GETDATE())")
        ' The record row of stay 2, at status 04.
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,RECORD_MNGSTATUS_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',2,0,'04','ZZZZ',GETDATE())")
        ' EXPECTBACK_DT is left out of the column list, so the loan has no due date.
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,BORROWER_DIV,BORROWER_CD,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" &
             PNO & "',2,0,'1',1,'D2606-0902','01','001','2026/06/01','1','0001','0001','ZZZZ',GETDATE())")
    End Sub

    <Fact>
    Public Sub SetsTheDueDateOfALoanForAReadmission()
        PutOutputs()
        SeedData()
        ReadmissionLoan()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返却督促準備: the loan is found, its due date set (last discharge + 14 days), then listed as report and Excel
                Click(frm, "btn147ZALVANO020F010")
                Assert.True(Ctl(Of DataGridView)(frm, "dgv156ZALVANO020F010").Rows.Count = 1, "no loan to prepare: " & Dbg(msgs))
                ' 14 is typed as the number of days after the last discharge.
                Ctl(Of Control)(frm, "nud160ZALVANO020F010").Text = "14"
                Click(frm, "btn168ZALVANO020F010")
                Dim r = Rows("SELECT CONVERT(varchar, EXPECTBACK_DT, 111) FROM LORRIRIA_LEND WHERE PATIENT_NO='" & PNO & "' AND HSP_HISTORY_NO=2")
                ' 2026/10/20 plus 14 days is eleven days to the end of October and three more into
                ' November, which gives 2026/11/03.
                Assert.True("2026/11/03" = r.Rows(0)(0).ToString(), "due date not 14 days after the last discharge: " & r.Rows(0)(0).ToString() & " " & Dbg(msgs))
                ' Then prints as report ZALVANO020R090 and as sheet 返却予定一覧印刷用.
                PrintBoth(frm, "rdo172ZALVANO020F010", "rdo173ZALVANO020F010", "btn176ZALVANO020F010", "ZALVANO020R090", "返却予定一覧印刷用", msgs)
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub PreparationLeavesOutAPatientStillInHospital()
        SeedData()
        ReadmissionLoan()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                '返却督促準備: the loan is found while the patient is out of hospital
                Click(frm, "btn147ZALVANO020F010")
                Assert.True(Ctl(Of DataGridView)(frm, "dgv156ZALVANO020F010").Rows.Count = 1, "no loan to prepare: " & Dbg(msgs))
                'admitted again (a stay with no discharge date): the patient is left out
                Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,HSP_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',3,'B903','01','2026-11-20','ZZZZ',GETDATE())")
                ' The same search, repeated, must now return nothing.
                Click(frm, "btn147ZALVANO020F010")
                Assert.True(Ctl(Of DataGridView)(frm, "dgv156ZALVANO020F010").Rows.Count = 0, "patient in hospital listed: " & Dbg(msgs))
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub PreparesALoan()
        ' SeedData("1") sets 00102 to 1, which turns the preparation button on.
        SeedData("1")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                '貸出準備: the lend tab filled as for a loan, then 貸出準備 instead of 貸出
                LendIt(frm, msgs, "btn492ZALVANO010F010")
                ' The preparation must be stored in LORRIRIA_LENDPREPARE with aim 01, and no loan
                ' may be written to LORRIRIA_LEND.
                Dim r = Rows("SELECT LENDAIM_CD FROM LORRIRIA_LENDPREPARE WHERE PATIENT_NO='" & PNO & "'")
                Assert.True(r.Rows.Count = 1, "not prepared: " & Dbg(msgs))
                Assert.Equal("01", r.Rows(0)(0).ToString())
                Assert.Equal(0, Rows("SELECT * FROM LORRIRIA_LEND WHERE PATIENT_NO='" & PNO & "'").Rows.Count)
                frm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub AuditOpensTheAuditScreenForTheSelectedRecord()
        SeedData()
        'the course's own row (audit lists courses: CH_NO > 0); the audit items are the seed's
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,SUMMARY_MNGSTATUS_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('" & PNO & "',1,1,'03','ZZZZ',GETDATE())")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                '監査: the record found by patient number, selected on display, handed to BRIVIVEL160F010
                Ctl(Of CheckBox)(frm, "chk464ZALVANO010F010").Checked = True
                ' Searched by PNO with the first item ticked; one row must come back.
                EnterIn(frm, "tpg448ZALVANO010F010", "msk461ZALVANO010F010", PNO)
                Assert.True(Ctl(Of DataGridView)(frm, "dgv474ZALVANO010F010").Rows.Count = 1, "no audit rows: " & Dbg(msgs))
                ' btn475 hands the row to the audit screen; the longer Pump of 3000 ms gives it
                ' time to open.
                Click(frm, "btn475ZALVANO010F010")
                Pump(3000)
                ' The audit screen is found among all open forms rather than through Child, so it
                ' is found whichever form owns it; the failure text shows its owner's name and
                ' window state.
                Dim aud = Application.OpenForms.OfType(Of BRIVIVEL.BRIVIVEL160F010)().FirstOrDefault()
                Assert.True(aud IsNot Nothing AndAlso aud.Visible, "audit screen not shown: " & Dbg(msgs) & " " & If(aud Is Nothing, "none", aud.Owner?.Name & " " & aud.WindowState.ToString()))
                aud.Close()
                Pump()
                frm.Close()
            End Sub)
    End Sub

End Class
