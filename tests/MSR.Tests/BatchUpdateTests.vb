Imports TELREMEX
Imports Xunit

''' <summary>Batch updates: list → select all → 更新 → the update dialog's run (F7) writes the selected rows' table.</summary>
Public Class BatchUpdateTests
    ''' <summary>
    ''' Shared path of most tests here: StartUp, PutPatients, open the list from the menu button,
    ''' select all, open the update, let the caller set up the dialog, then run. Returns the message
    ''' list from ListTests.WithList, which the assertions use as failure text.
    ''' </summary>
    Private Shared Function RunUpdate(menuButton As String, fill As Action(Of Form)) As List(Of String)
        StartUp()
        PutPatients()
        Return ListTests.WithList(menuButton,
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn007MSR000F020").PerformClick()      '更新
                ' Single throws unless the update opened exactly one owned form, which is taken as
                ' the update dialog.
                Dim dlg As Form = list.OwnedForms.Single()
                ' The caller's settings must be made here, before the run click below, since
                ' nothing can be changed once the update has run.
                fill(dlg)
                Ctl(Of Button)(dlg, "btn005MSR000F010").PerformClick()       '実行
            End Sub)
    End Function

    ''' <summary>
    ''' Sets code "88.01" and name "一括名称" with their radio buttons. The theory below checks for
    ''' these values, and TwoCharacterCodeWritesNoThreeDigitGroup calls this first and then
    ''' overwrites the code.
    ''' </summary>
    Private Shared Sub CodeAndName(dlg As Form)
        Ctl(Of RadioButton)(dlg, "rdo004MSR000F040").Checked = True
        Ctl(Of Control)(dlg, "txt009MSR000F040").Text = "88.01"
        Ctl(Of RadioButton)(dlg, "rdo015MSR000F040").Checked = True
        Ctl(Of Control)(dlg, "txt011MSR000F040").Text = "一括名称"
    End Sub

    ''' <summary>
    ''' One row per table. Only the operation row names an extra checkbox to tick; for the others
    ''' target is Nothing and that step is skipped.
    ''' </summary>
    <Theory>
    <InlineData("btn024MSR020F010", "LORRIRIA_OPE", "OPE_NM", "chk001MSR070F030")>
    <InlineData("btn028MSR020F010", "LORRIRIA_CARE", "CARE_NM", Nothing)>
    <InlineData("btn032MSR020F010", "LORRIRIA_TEST", "TEST_NM", Nothing)>
    Public Sub CodeAndNameAreOverwritten(menuButton As String, table As String, nameColumn As String, target As String)
        Dim msgs = RunUpdate(menuButton, Sub(dlg)
                                             If target IsNot Nothing Then Ctl(Of CheckBox)(dlg, target).Checked = True
                                             CodeAndName(dlg)
                                         End Sub)
        ' Selects the test patients' rows (patient numbers starting 90000000) whose code is now
        ' 88.01.
        Dim dt = Query(String.Format("SELECT {0} FROM {1} WHERE PATIENT_NO LIKE '90000000%' AND ICD9CM_CD='88.01'", nameColumn, table))
        ' Both seeded patients must have their row rewritten: two rows with the code, and both
        ' carrying the new name.
        Assert.True(dt.Rows.Count = 2 AndAlso dt.Select(nameColumn & "='一括名称'").Length = 2, String.Join(" | ", msgs))
    End Sub

    ''' <summary>A two-character ICD-9-CM code whose middle group exists (ICD9CM button): the middle group is written, the 3-digit group is left empty, not the padded "88 ".</summary>
    <Fact>
    Public Sub TwoCharacterCodeWritesNoThreeDigitGroup()
        StartUp()
        ' Deleting first lets the insert succeed even if an earlier run left a '88' row behind.
        ' The middle group 88 under large group 15 is what the code "88" must resolve to.
        Exec("DELETE FROM MTM_OPE_MGRP WHERE M_GRP_CD='88'",
             "INSERT INTO MTM_OPE_MGRP (L_GRP_CD,M_GRP_CD,M_GRP_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('15','88',N'試験中分類','0001',GETDATE())")
        Try
            Dim msgs = RunUpdate("btn028MSR020F010",
                Sub(dlg)
                    CodeAndName(dlg)
                    ' This must come after CodeAndName, which would otherwise leave "88.01" in the
                    ' code field.
                    Ctl(Of Control)(dlg, "txt009MSR000F040").Text = "88"
                    ' The ICD9CM button is the first Button inside the BT_Button, clicked
                    ' directly.
                    Ctl(Of BT_Button)(dlg, "btn008MSR000F040").Controls.OfType(Of Button)().First().PerformClick()   'ICD9CM
                End Sub)
            Dim dt = Query("SELECT L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD FROM LORRIRIA_CARE WHERE PATIENT_NO LIKE '90000000%' AND ICD9CM_CD='88'")
            ' Each row becomes bracketed values joined by commas, and rows are joined by " / ".
            ' For example, L 15, M 88 and an empty or NULL 3-digit group both render
            ' "[15],[88],[]", while a padded "88 " would render "[88 ]" and fail.
            Dim got = String.Join(" / ", dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray.Select(Function(x) "[" & x.ToString() & "]"))))
            ' Two identical rows are expected, one per seeded patient, so the missing ORDER BY
            ' does not matter.
            Assert.True(got = "[15],[88],[] / [15],[88],[]", got & " | " & String.Join(" | ", msgs))
        Finally
            Exec("DELETE FROM MTM_OPE_MGRP WHERE M_GRP_CD='88'")
        End Try
    End Sub

    ''' <summary>管理番号 picked in the operation search with the update's defaults (手術名・点数表コードを上書きしない): the name and fee-schedule code stay as they were.</summary>
    <Fact>
    Public Sub PickedOperationKeepsNameAndScoreCodeWhenNotOverwriting()
        StartUp()
        PutPatients()
        ' Deleting first keeps the insert from clashing with a leftover row. The inserted row
        ' carries number 9014 with codes "T9014" and "K9014" and name 試験術.
        Exec("DELETE FROM MTM_OPE_NM WHERE MNG_DIV='T' AND MNG_NO=9014",
             "INSERT INTO MTM_OPE_NM (MNG_DIV,MNG_NO,OPE_KANJI,OPE_KNM,ICD9CM1_CD,K_CD,NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('T',9014,N'試験術',N'ｼｹﾝｼﾞｭﾂ','T9014','K9014',0,0,0,0,0,0,'0001',GETDATE())")
        ' got is declared outside the delegate so the assertion after WithList can read it.
        Dim got As String = Nothing
        Try
            Dim msgs = ListTests.WithList("btn024MSR020F010",
                Sub(list)
                    Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                    Ctl(Of Button)(list, "btn007MSR000F020").PerformClick()      '更新
                    Dim dlg As Form = list.OwnedForms.Single()
                    ' Only the operation checkbox is ticked, and the overwrite options stay at the
                    ' dialog's defaults.
                    Ctl(Of CheckBox)(dlg, "chk001MSR070F030").Checked = True     '手術
                    Dim btn = Ctl(Of BT_Button)(dlg, "btn006MSR000F040").Controls.OfType(Of Button)().First()
                    dlg.ActiveControl = btn                                      'clicked with the mouse: the focus leaves the number field
                    btn.PerformClick()                                           '管理番号
                    ' The operation search must be the dialog's only owned form of that type.
                    Dim ope As Form = dlg.OwnedForms.OfType(Of BRIVIVEL.BRIVIVEL140F010)().Single()
                    Ctl(Of Control)(ope, "txt031BRIVIVEL140F010").Text = "T9014"
                    Ctl(Of Button)(ope, "btn035BRIVIVEL140F010").PerformClick()  '検索
                    Dim g = Ctl(Of DataGridView)(ope, "dgv051BRIVIVEL140F010")
                    ' Setting a DataGridView's CurrentCell to a hidden cell throws, so the first
                    ' visible cell of the first result row is chosen.
                    g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    Ctl(Of Button)(ope, "btn004BRIVIVEL000F010").PerformClick()  '確定
                    ' Expected result "9014,,": the number field shows 9014 while the name field
                    ' and the third field stay empty, so the picked operation's name and codes are
                    ' not copied in.
                    got = String.Join(",", {"msk007MSR000F040", "txt011MSR000F040", "txt026MSR000F040"}.Select(Function(n) Ctl(Of Control)(dlg, n).Text))
                End Sub)
            Assert.True(got = "9014,,", got & " | " & String.Join(" | ", msgs))
        Finally
            ' The master row is removed even when the search or the assertion fails.
            Exec("DELETE FROM MTM_OPE_NM WHERE MNG_DIV='T' AND MNG_NO=9014")
        End Try
    End Sub

    ''' <summary>手術医師の追加 on a chart's two operations: the doctors added in one run are numbered 1 and 2 across the chart.</summary>
    <Fact>
    Public Sub SurgeonsAddedToAChartsOperationsAreNumberedInTurn()
        StartUp()
        PutPatients()
        ' Gives patient 9000000001's chart 1 a second operation (serial 2), and clears all doctor
        ' rows so that numbering starts from nothing.
        Exec("INSERT INTO LORRIRIA_OPE (PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9000000001',1,1,2,'0001',GETDATE())",
             "DELETE FROM LORRIRIA_OPE_DOCTOR WHERE PATIENT_NO LIKE '90000000%'")
        ' Declared outside Try so the assertion after Finally can use them. The query runs inside
        ' Try, before the cleanup deletes the rows it reads.
        Dim dt As DataTable, msgs As List(Of String)
        Try
            msgs = ListTests.WithList("btn024MSR020F010",
                Sub(list)
                    Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                    Ctl(Of Button)(list, "btn007MSR000F020").PerformClick()      '更新
                    Dim dlg As Form = list.OwnedForms.Single()
                    ' Ticks the doctor-adding option and sets its two combos by text, then runs.
                    Ctl(Of CheckBox)(dlg, "chk012MSR070F030").Checked = True
                    Ctl(Of Control)(dlg, "cmb016MSR070F030").Text = "01"
                    Ctl(Of Control)(dlg, "cmb019MSR070F030").Text = "0001"
                    Ctl(Of Button)(dlg, "btn005MSR000F010").PerformClick()       '実行
                End Sub)
            ' Ordering by OPE_SERIAL_NO lines the numbers up with operations 1 and 2. "1,2" means
            ' numbering runs on across the chart; a restart for each operation would give "1,1".
            dt = Query("SELECT OPE_DOCTOR_SERIAL_NO FROM LORRIRIA_OPE_DOCTOR WHERE PATIENT_NO='9000000001' ORDER BY OPE_SERIAL_NO")
        Finally
            Exec("DELETE FROM LORRIRIA_OPE_DOCTOR WHERE PATIENT_NO LIKE '90000000%'")
        End Try
        Assert.True(String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)) = "1,2", String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)) & " | " & String.Join(" | ", msgs))
    End Sub

    <Theory>
    <InlineData("btn028MSR020F010")>
    <InlineData("btn032MSR020F010")>
    Public Sub EmptyManagementNumberIsNamedInTheErrorList(menuButton As String)
        StartUp()
        PutPatients()
        Dim shown As String = Nothing
        Dim msgs = ListTests.WithList(menuButton,
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn007MSR000F020").PerformClick()      '更新
                Dim dlg As Form = list.OwnedForms.Single()
                ' The management-number mode is chosen but its field is left empty, while the code
                ' is filled in.
                Ctl(Of RadioButton)(dlg, "rdo003MSR000F040").Checked = True   '管理番号 (left empty)
                Ctl(Of Control)(dlg, "txt009MSR000F040").Text = "88.01"
                Ctl(Of Button)(dlg, "btn005MSR000F010").PerformClick()       '実行
                ' The error list must be the dialog's only owned XCM020F010. The formatted text of
                ' every cell in its grid is joined with spaces.
                Dim g = Ctl(Of DataGridView)(dlg.OwnedForms.OfType(Of XCM020F010)().Single(), "dgv002XCM020F010")
                shown = String.Join(" ", g.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).Select(Function(c) CStr(c.FormattedValue)))
            End Sub)
        ' shown stays Nothing if the delegate stopped before reading the grid. Otherwise the text
        ' must contain 管理番号 and must not contain 閉じる.
        Assert.True(shown IsNot Nothing AndAlso shown.Contains("管理番号") AndAlso Not shown.Contains("閉じる"), shown & " | " & String.Join(" | ", msgs))
    End Sub

    <Fact>
    Public Sub ManagedItemsReceiptDateIsSet()
        Dim msgs = RunUpdate("btn058MSR020F010",
            Sub(dlg)
                Ctl(Of CheckBox)(dlg, "chk005MSR160F030").Checked = True
                Ctl(Of RadioButton)(dlg, "rdo007MSR160F030").Checked = True
                ' Both LORRIRIA_LENDITM rows of the test patients must afterwards hold exactly
                ' this date, not NULL.
                Ctl(Of BT_Date)(dlg, "dte008MSR160F030").DateValue = New Date(2021, 1, 2)
            End Sub)
        Dim dt = Query("SELECT RECORD_RECEIPT_DT FROM LORRIRIA_LENDITM WHERE PATIENT_NO LIKE '90000000%'")
        Assert.True(dt.Rows.Count = 2 AndAlso dt.Rows.Cast(Of DataRow).All(Function(r) Not IsDBNull(r(0)) AndAlso CDate(r(0)) = New Date(2021, 1, 2)), String.Join(" | ", msgs))
    End Sub

    <Fact>
    Public Sub AdmissionDaysAreRecomputed()
        ' Ticking this checkbox alone is the whole setup. Each HSP_DAYS must then be non-NULL and
        ' greater than 0.
        Dim msgs = RunUpdate("btn011MSR020F010", Sub(dlg) Ctl(Of CheckBox)(dlg, "chk003MSR040F030").Checked = True)
        Dim dt = Query("SELECT HSP_DAYS FROM LORRIRIA_HSP WHERE PATIENT_NO LIKE '90000000%'")
        Assert.True(dt.Rows.Count = 2 AndAlso dt.Rows.Cast(Of DataRow).All(Function(r) Not IsDBNull(r(0)) AndAlso CInt(r(0)) > 0), String.Join(" | ", msgs))
    End Sub

    <Fact>
    Public Sub ChartsRegistrationFinishedDateIsSet()
        Dim msgs = RunUpdate("btn015MSR020F010",
            Sub(dlg)
                Ctl(Of CheckBox)(dlg, "chk004MSR050F030").Checked = True
                Ctl(Of RadioButton)(dlg, "rdo005MSR050F030").Checked = True
                ' Both charts' REG_FINISHED_DT must then equal this date exactly.
                Ctl(Of BT_Date)(dlg, "dte008MSR050F030").DateValue = New Date(2021, 3, 4)
            End Sub)
        Dim dt = Query("SELECT REG_FINISHED_DT FROM LORRIRIA_CH WHERE PATIENT_NO LIKE '90000000%'")
        Assert.True(dt.Rows.Count = 2 AndAlso dt.Rows.Cast(Of DataRow).All(Function(r) Not IsDBNull(r(0)) AndAlso CDate(r(0)) = New Date(2021, 3, 4)), String.Join(" | ", msgs))
    End Sub

    ''' <summary>再入院 on: an empty 前回退院日 takes the admission's discharge date, not its admission date.</summary>
    <Fact>
    Public Sub ReadmissionSetsThePreviousDischargeDate()
        Dim msgs = RunUpdate("btn015MSR020F010",
            Sub(dlg)
                Ctl(Of CheckBox)(dlg, "chk024MSR050F030").Checked = True
                ' CStr of the enum value gives its underlying number as text, which is what
                ' SelectedValue is matched against.
                Ctl(Of ComboBox)(dlg, "cmb025MSR050F030").SelectedValue = CStr(clsConst.Enum_CheckBox_Flg.CheckOn)
            End Sub)
        Dim dt = Query("SELECT LAST_OUT_HSP_DT FROM LORRIRIA_CH WHERE PATIENT_NO LIKE '90000000%'")
        ' Both charts must carry exactly the date in the assertion, so writing any other date of
        ' the admission fails.
        Assert.True(dt.Rows.Count = 2 AndAlso dt.Rows.Cast(Of DataRow).All(Function(r) Not IsDBNull(r(0)) AndAlso CDate(r(0)) = New Date(2020, 4, 10)), String.Join(" | ", msgs))
    End Sub

    <Fact>
    Public Sub DiagnosesCancerRegistryDateIsSet()
        Dim msgs = RunUpdate("btn019MSR020F010",
            Sub(dlg)
                Ctl(Of CheckBox)(dlg, "chk044MSR060F030").Checked = True
                ' Both diagnoses' CNR_REG_EXTRACT_DT must equal this date afterwards.
                Ctl(Of BT_Date)(dlg, "dte045MSR060F030").DateValue = New Date(2021, 5, 6)
            End Sub)
        Dim dt = Query("SELECT CNR_REG_EXTRACT_DT FROM LORRIRIA_DISEASE WHERE PATIENT_NO LIKE '90000000%'")
        Assert.True(dt.Rows.Count = 2 AndAlso dt.Rows.Cast(Of DataRow).All(Function(r) Not IsDBNull(r(0)) AndAlso CDate(r(0)) = New Date(2021, 5, 6)), String.Join(" | ", msgs))
    End Sub

    ''' <summary>がん登録状況 of a chart's two diagnoses, both ticked: the chart's expected count is 2.</summary>
    <Fact>
    Public Sub CancerRegistryStatusCountsEveryDiagnosisOfTheChart()
        StartUp()
        PutPatients()
        ' Adds status '91' (deleted first so the insert cannot clash) and a second diagnosis on
        ' patient 9000000001's chart 1. Patient 9000000002 keeps a single diagnosis.
        Exec("DELETE FROM MTM_CNR_REG_STATUS WHERE REG_STATUS_CD='91'",
             "INSERT INTO MTM_CNR_REG_STATUS (REG_STATUS_CD,REG_STATUS_NM,REG_STATUS_RNM,FIXED_CD,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('91',N'登録予定',N'予定','1',91,'0001',GETDATE())",
             "INSERT INTO LORRIRIA_DISEASE (PATIENT_NO,HSP_HISTORY_NO,CH_NO,DISEASE_SERIAL_NO,DISEASE,ICD10_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('9000000001',1,1,2,N'病名二','A01','0001',GETDATE())")
        Dim msgs = ListTests.WithList("btn019MSR020F010",
            Sub(list)
                Ctl(Of Button)(list, "btn009MSR000F020").PerformClick()      '全選択
                Ctl(Of Button)(list, "btn007MSR000F020").PerformClick()      '更新
                Dim dlg As Form = list.OwnedForms.Single()
                Ctl(Of CheckBox)(dlg, "chk041MSR060F030").Checked = True
                Ctl(Of Control)(dlg, "cmb042MSR060F030").Text = "91"
                Ctl(Of Button)(dlg, "btn005MSR000F010").PerformClick()       '実行
            End Sub)
        ' Ordering by patient number makes row 0 patient 9000000001, which expects 2 for its two
        ' ticked diagnoses, and row 1 patient 9000000002, which expects 1.
        Dim dt = Query("SELECT CNR_REG_EXPECTED_COUNT FROM LORRIRIA_CH WHERE PATIENT_NO LIKE '90000000%' ORDER BY PATIENT_NO")
        Assert.True(dt.Rows.Count = 2 AndAlso CInt(dt.Rows(0)(0)) = 2 AndAlso CInt(dt.Rows(1)(0)) = 1, String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)) & " | " & String.Join(" | ", msgs))
    End Sub

    <Fact>
    Public Sub SupplementaryItemIsMoved()
        StartUp()
        ' Master rows for items 002 and 005 are recreated, so both can be chosen in the source and
        ' target combos.
        Exec("DELETE FROM MTM_ASST1_ITM WHERE ITEM_CD IN ('002','005')",
             "INSERT INTO MTM_ASST1_ITM (ITEM_CD,GRP_CD,ITEM_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('002',N'群',N'項目二',2,'0001',GETDATE())",
             "INSERT INTO MTM_ASST1_ITM (ITEM_CD,GRP_CD,ITEM_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('005',N'群',N'項目五',5,'0001',GETDATE())")
        Dim msgs = RunUpdate("btn036MSR020F010",
            Sub(dlg)
                ' This runs inside fill because RunUpdate calls StartUp and PutPatients before the
                ' list opens, so these values are set after that setup and before the run.
                Exec("UPDATE LORRIRIA_ASST1 SET ASST_ITM002=0, ASST_ITM005=-1 WHERE PATIENT_NO LIKE '90000000%'")
                Ctl(Of RadioButton)(dlg, "rdo003MSR100F030").Checked = True
                Ctl(Of Control)(dlg, "cmb004MSR100F030").Text = "005"      '移動元
                Ctl(Of Control)(dlg, "cmb009MSR100F030").Text = "002"      '移動先
            End Sub)
        Dim dt = Query("SELECT ASST_ITM002, ASST_ITM005 FROM LORRIRIA_ASST1 WHERE PATIENT_NO LIKE '90000000%'")
        ' Moving 005 into 002 must leave 002 at -1 and clear 005 to 0 on both patients.
        Assert.True(dt.Rows.Count = 2 AndAlso dt.Rows.Cast(Of DataRow).All(Function(r) CInt(r(0)) = -1 AndAlso CInt(r(1)) = 0), String.Join(" | ", msgs))
    End Sub
End Class
