' 018_BRIVIVEL search and picker dialogs, opened from a calling screen with nextForm as the parts open them:
' a seeded master row is searched with the dialog's own button, picked and confirmed; it comes back through rcvData. Closed
' after a confirm with nothing chosen, a picker returns nothing.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class SearchTests

    ''' <summary>Opens the dialog from a caller, fills its criteria, searches, picks row 0 of grid (then picked) and confirms (確定).
    ''' Returns what came back to the caller.</summary>
    Private Shared Function Pick(make As Func(Of frmBase), fill As Action(Of Form), search As String, grid As String,
                                 Optional picked As Action(Of Form) = Nothing) As KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry)
        ' Set inside the Run lambda and read after Run returns.
        Dim got As KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry) = Nothing
        Run(Sub(msgs)
                Dim o As New Owner
                Dim d = o.Open(make())
                Assert.True(d.Visible, d.Name & ": " & String.Join(" / ", msgs))
                ' fill and search may be Nothing for dialogs that list their rows on open, such as
                ' 240F010 and 250F010.
                If fill IsNot Nothing Then fill(d)
                If search IsNot Nothing Then Click(d, search)
                Dim g = Ctl(Of DataGridView)(d, grid)
                Assert.True(g.Rows.Count > 0, d.Name & ": no rows; " & String.Join(" / ", msgs))
                ' The first visible cell is used because a DataGridView throws
                ' InvalidOperationException when CurrentCell is set to a cell in a hidden column.
                g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                g.Rows(0).Selected = True
                ' Runs after the row is chosen and before 確定. 190F010 uses it to add the chosen
                ' modifier.
                If picked IsNot Nothing Then picked(d)
                Click(d, "btn004BRIVIVEL000F010")
                ' The last entry of o.Got is taken, so only the confirm's own return is checked.
                Assert.True(o.Got.Count > 0, d.Name & ": nothing came back; " & String.Join(" / ", msgs))
                got = o.Got.Last()
                Assert.Equal(frmBase.Enum_FormReturn.OK, got.Key)
            End Sub)
        Return got
    End Function

    ''' <summary>
    ''' Ticks the criterion's checkbox if one is named, then sets the box's text.
    ''' </summary>
    Private Shared Sub SetText(f As Form, check As String, box As String, text As String)
        If check IsNot Nothing Then Ctl(Of CheckBox)(f, check).Checked = True
        Dim c = Ctl(Of Control)(f, box), p As Control = c.Parent
        While p IsNot Nothing   'the criteria's tab brought to the front, as a person would
            ' Every TabPage up the chain is selected, so a box on a nested tab is brought to the
            ' front at each level.
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        End While
        c.Text = text
    End Sub

    <Fact>
    Public Sub Patient010()
        StartUp()
        ' Clears the same patient that PatientTests uses, so the two classes share its cleanup.
        PatientTests.Clean()
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@N,'ｼｹﾝ ｻｸﾗ','2',@B,'ZZZZ',GETDATE())",
             "@P", PatientTests.PNO, "@N", "検索　桜子", "@B", New Date(1990, 5, 6))
        Try
            Dim r = Pick(Function() New BRIVIVEL010F010("p010", "msk", BRIVIVEL010F010.Enum_BRIVIVEL010F010_Prd.prdM),
                         Sub(f) SetText(f, "chk003BRIVIVEL010F010", "txt004BRIVIVEL010F010", "検索　桜"), "btn014BRIVIVEL010F010", "dgv015BRIVIVEL010F010")
            ' The returned value carries PATIENT_NO, read late-bound.
            Assert.Equal(PatientTests.PNO, CObj(r.Value.Value).PATIENT_NO)
        Finally
            PatientTests.Clean()
        End Try
    End Sub

    <Fact>
    Public Sub Staff030MedAgency100Path200Variance220()
        StartUp()
        ' Each seeded code is checked by its own search. Staff and path are searched by name or
        ' code under a ticked checkbox.
        Dim u As New List(Of String) From {
            Ensure("XTM_STAFFDIV", "STAFFDIV_CD='902'", "STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM,NONDSP_FLG", "'902','検索部','検索',0"),
            Ensure("XTM_STAFF", "STAFF_CD='T9030'", "STAFF_CD,STAFF_NM,STAFF_KNM,STAFFDIV_CD,STAFFOPK_CD,NONDSP_FLG", "'T9030','検索　職員','ｹﾝｻｸ','902','01',0"),
            Ensure("MTM_MED_AGENCY", "MED_AGENCY_CD='T90100'", "MED_AGENCY_CD,MED_AGENCY_NM,DSPORDER", "'T90100','検索病院',1"),
            Ensure("MTM_PATH", "PATH_CD='T90200'", "PATH_CD,PATH_NM,NONDSP_FLG,DSPORDER", "'T90200','検索パス',0,1"),
            Ensure("MTM_VARIANCE_REASON", "REASON_CD='T9022'", "REASON_CD,REASON_NM,DSPORDER", "'T9022','検索理由',1")}
        Try
            ' r is reassigned after each pick. Only Pick's own asserts (a row found, OK returned)
            ' check these dialogs.
            Dim r = Pick(Function() New BRIVIVEL030F010("a", "b", BRIVIVEL030F010.Enum_ExeMode.eIns, False),
                         Sub(f) SetText(f, "chk001BRIVIVEL030F010", "txt002BRIVIVEL030F010", "検索　職"), "btn012BRIVIVEL030F010", "dgv013BRIVIVEL030F010")
            r = Pick(Function() New BRIVIVEL100F010("a"),
                     Sub(f) SetText(f, "chk001BRIVIVEL100F010", "txt002BRIVIVEL100F010", "T90100"), "btn010BRIVIVEL100F010", "dgv011BRIVIVEL100F010")
            r = Pick(Function() New BRIVIVEL200F010("a", ""),
                     Sub(f) SetText(f, "chk002BRIVIVEL200F010", "txt003BRIVIVEL200F010", "T90200"), "btn012BRIVIVEL200F010", "dgv013BRIVIVEL200F010")
            ' The reason code goes into the constructor, so there is no criteria fill before the
            ' search.
            r = Pick(Function() New BRIVIVEL220F010("a", "T9022"), Nothing, "btn010BRIVIVEL220F010", "dgv011BRIVIVEL220F010")
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub

    <Fact>
    Public Sub Address090Form120Cause130Modifier190Disease9_230MngItem240Div250()
        StartUp()
        ' The address is searched by its ZIP code 9990901, and the others by their T-prefixed
        ' codes.
        Dim u As New List(Of String) From {
            Ensure("MTM_ADDRESS", "PREFECTURE_CD='99' AND MUNICIPALITY_CD='901' AND DISTRICT_CD='001'", "PREFECTURE_CD,MUNICIPALITY_CD,DISTRICT_CD,PREFECTURE_NM,MUNICIPALITY_NM,DISTRICT_NM,ZIP_CD,DSPORDER", "'99','901','001','試験県','試験市','試験町','9990901',1"),
            Ensure("MTM_DISEASE_FORM", "MNG_DIV='T' AND MNG_NO=9012", "MNG_DIV,MNG_NO,FORM_CD,FORM_NM,FORM_ENGLISHNM", "'T',9012,'T9012/3','試験腫','test tumour'"),
            Ensure("MTM_CAUSE_GRP", "CAUSE_GRP_CD='T91'", "CAUSE_GRP_CD,CAUSE_GRP_NM", "'T91','試験外因'"),
            Ensure("MTM_DISEASE_MDFR", "MNG_DIV='T' AND MNG_NO=9019", "MNG_DIV,MNG_NO,MDFR_NM,MDFR_KNM,MDFR_CD,CONNECT_POSITION_DIV,NONDSP_FLG", "'T',9019,'試験性','ｼｹﾝｾｲ','T9019','1',0"),
            Ensure("MTM_DISEASE9", "DISEASE_CD='T923'", "DISEASE_CD,DISEASE_KNM,DISEASE_NM,DISEASE_RNM", "'T923','ｼｹﾝﾋﾞｮｳ','試験病','試験病'"),
            Ensure("LTM_MNGITEM", "MNGITEM_CD='991'", "MNGITEM_CD,MNGITEM_NM,MNGITEM_RNM,DSPORDER", "'991','試験物','試験',1"),
            Ensure("LTM_DIV1", "MNGITEM_CD='991' AND DIV1_CD='T9101'", "MNGITEM_CD,DIV1_CD,DIV1_NM,DIV1_RNM,DSPORDER", "'991','T9101','試験区分','試験',1")}
        Try
            Dim r = Pick(Function() New BRIVIVEL090F010("a"),
                         Sub(f) SetText(f, "chk005BRIVIVEL090F010", "txt006BRIVIVEL090F010", "9990901"), "btn020BRIVIVEL090F010", "dgv024BRIVIVEL090F010")
            r = Pick(Function() New BRIVIVEL120F010("a", ""),
                     Sub(f) SetText(f, Nothing, "txt008BRIVIVEL120F010", "T9012"), "btn011BRIVIVEL120F010", "dgv014BRIVIVEL120F010")
            r = Pick(Function() New BRIVIVEL130F010("a"),
                     Sub(f) SetText(f, Nothing, "txt007BRIVIVEL130F010", "T91"), "btn010BRIVIVEL130F010", "dgv013BRIVIVEL130F010")
            r = Pick(Function() New BRIVIVEL230F010("a"),
                     Sub(f) SetText(f, Nothing, "txt011BRIVIVEL230F010", "T923"), "btn014BRIVIVEL230F010", "dgv029BRIVIVEL230F010")
            ' With no fill and no search, 240F010 and 250F010 must list their rows on open.
            r = Pick(Function() New BRIVIVEL240F010(), Nothing, Nothing, "dgv002BRIVIVEL240F010")
            ' Lists the DIV1 rows of item 991, where T9101 was ensured.
            r = Pick(Function() New BRIVIVEL250F010(BRIVIVEL250F010.ENUM_DIV_FLG.DIV1, "991"), Nothing, Nothing, "dgv002BRIVIVEL250F010")
            '190: search, add the modifier (F3), confirm: the chosen modifiers come back as a list
            r = Pick(Function() New BRIVIVEL190F010(),
                     Sub(f) SetText(f, Nothing, "txt023BRIVIVEL190F010", "試験"), "btn026BRIVIVEL190F010", "dgv027BRIVIVEL190F010",
                     Sub(f) Click(f, "btn033BRIVIVEL190F010"))
            ' The ArrayList's first item is the modifier added with btn033, the ensured 試験性.
            Assert.Equal("試験性", CObj(CType(r.Value.Value, ArrayList)(0)).MDFR_NM)
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub

    ''' <summary>管理物選択 (240F010) and 区分選択 (250F010) whose first group holds nothing: 確定 with nothing chosen (E0020), then F12 (240)
    ''' or the window's close (250) closes as a cancel: no value comes back and the caller takes input again.</summary>
    <Fact>
    Public Sub ConfirmWithNothingChosenThenCloseIsACancel()
        StartUp()
        ' Group T1 gets the lower DSPORDER (-2 against -1) and no item, while item 993 sits in T2.
        ' The same is done for item 993's DIV1 groups.
        Dim u As New List(Of String) From {
            Ensure("LTM_MNGITEM_GRP", "MNGITEM_GRP_CD='T1'", "MNGITEM_GRP_CD,MNGITEM_GRP_NM,MNGITEM_GRP_RNM,DSPORDER", "'T1','試験空群','空群',-2"),
            Ensure("LTM_MNGITEM_GRP", "MNGITEM_GRP_CD='T2'", "MNGITEM_GRP_CD,MNGITEM_GRP_NM,MNGITEM_GRP_RNM,DSPORDER", "'T2','試験群','試験群',-1"),
            Ensure("LTM_MNGITEM", "MNGITEM_CD='993'", "MNGITEM_CD,MNGITEM_NM,MNGITEM_RNM,MNGITEM_GRP_CD,DSPORDER", "'993','試験物','試験','T2',1"),
            Ensure("LTM_DIV1_GRP", "MNGITEM_CD='993' AND DIV1_GRP_CD='T1'", "MNGITEM_CD,DIV1_GRP_CD,DIV1_GRP_NM,DIV1_GRP_RNM,DSPORDER", "'993','T1','試験空群','空群',1"),
            Ensure("LTM_DIV1_GRP", "MNGITEM_CD='993' AND DIV1_GRP_CD='T2'", "MNGITEM_CD,DIV1_GRP_CD,DIV1_GRP_NM,DIV1_GRP_RNM,DSPORDER", "'993','T2','試験群','試験群',2"),
            Ensure("LTM_DIV1", "MNGITEM_CD='993' AND DIV1_CD='T9301'", "MNGITEM_CD,DIV1_CD,DIV1_NM,DIV1_RNM,DIV1_GRP_CD,DSPORDER", "'993','T9301','試験区分','試験','T2',1")}
        Try
            Run(Sub(msgs)
                    ' Each factory is cast to frmBase so both fit one array of Func(Of frmBase).
                    For Each make In {Function() CType(New BRIVIVEL240F010(), frmBase), Function() CType(New BRIVIVEL250F010(BRIVIVEL250F010.ENUM_DIV_FLG.DIV1, "993"), frmBase)}
                        ' Cleared for each dialog, so the counts below belong to that dialog
                        ' alone.
                        msgs.Clear()
                        Dim o As New Owner
                        Dim d = o.Open(make())
                        Click(d, "btn004BRIVIVEL000F010")
                        ' 確定 with nothing chosen leaves the dialog open with exactly one message,
                        ' E0020.
                        Assert.True(d.Visible AndAlso msgs.Count = 1 AndAlso msgs(0).Contains("E0020"), d.Name & ": " & String.Join(" / ", msgs))
                        If TypeOf d Is BRIVIVEL240F010 Then
                            ' ProcessCmdKey is protected on Form, so reflection calls it with a
                            ' WM_KEYDOWN message for F12, as pressing the key would.
                            GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {Message.Create(d.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero), Keys.F12})
                        Else
                            ' 250F010 is closed the way the window's close does it.
                            d.Close()
                        End If
                        Pump()
                        ' Disposed with still one message, so closing added no further message.
                        Assert.True(d.IsDisposed AndAlso msgs.Count = 1, d.Name & ": " & String.Join(" / ", msgs))
                        Assert.Empty(o.Got)
                        ' The caller is enabled again after the dialog closes, so it takes input
                        ' again.
                        Assert.True(o.Enabled, d.Name & ": the caller stays locked")
                    Next
                End Sub)
        Finally
            ' Undo runs in Finally, so the ensured groups, item and DIV1 row are removed even when
            ' an assert fails.
            BrivivelTest.Undo(u)
        End Try
    End Sub
End Class
