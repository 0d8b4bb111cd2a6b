' The disease list's work table (110R010), the operation search's OR search (140F010), a lend item's barcode on
' the patient-number entry (170F010), a visit row changed in a sorted list (260F010) and ↓ in the variance reasons' group list
' (220F010).
Imports System.Reflection
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

''' <summary>
''' Tests that each drive one BRIVIVEL dialog through its controls inside Run and then check the
''' rows it wrote or the grid it shows. Tests that write patient rows clear PNO before and after.
''' Master rows come from Ensure, whose results are collected in u and handed to BrivivelTest.Undo
''' in Finally.
''' </summary>
Public Class DialogInputTests
    ''' <summary>
    ''' Patient number that Clean, Patient and the lend-item and visit tests share; every patient
    ''' row they write is keyed on it, so one parameter removes them all.
    ''' </summary>
    Public Const PNO As String = "0009062001"

    ''' <summary>
    ''' Deletes PNO's rows from the four tables these tests write. It runs before seeding, so rows
    ''' left by an earlier failed run cannot sit beside the new INSERTs, and again in Finally.
    ''' </summary>
    Private Shared Sub Clean()
        For Each t In {"QUAVOTEC_BASICINFO", "LORRIRIA_DEATH", "XTM_SUBJECT_CONSULTATION", "LORRIRIA_LENDITM"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO=@P", "@P", PNO)
        Next
    End Sub

    ''' <summary>
    ''' Plain INSERT of PNO's basic-info row with fixed name, kana, gender '2' and birth date
    ''' 1970-04-01; callers run Clean first so this is the only row for PNO.
    ''' </summary>
    Private Shared Sub Patient()
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@N,'ｼｹﾝ ﾊﾅｺ','2',@B,'ZZZZ',GETDATE())",
             "@P", PNO, "@N", "試験　花子", "@B", New Date(1970, 4, 1))
    End Sub

    ''' <summary>The printed disease list: the hospital's disease code and the abbreviation land in their own columns of the work table.</summary>
    <Fact>
    Public Sub DiseaseListKeepsCodeAndAbbreviationApart()
        StartUp()
        ' HSP_DISEASE_CD 'H9062' and ABBREVIATION '試略' hold different values so the assertions can
        ' tell which column each one landed in; the search below types 'T962', this row's
        ' ICD10_CD.
        Dim u As New List(Of String) From {
            Ensure("MTM_DISEASE", "MNG_DIV='T' AND MNG_NO=9062", "MNG_DIV,MNG_NO,DISEASE_NM,DISEASE_KNM,ICD10_CD,HSP_DISEASE_CD,ABBREVIATION,NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG",
                   "'T',9062,'試験病名','ｼｹﾝﾋﾞｮｳﾒｲ','T962','H9062','試略',0,0,0,0,0,0")}
        ShippedReports()
        Try
            Run(Sub(msgs)
                    Dim d = New Owner().Open(New BRIVIVEL110F010())
                    Ctl(Of Control)(d, "txt029BRIVIVEL110F010").Text = "T962"
                    Click(d, "btn033BRIVIVEL110F010")
                    Dim g = Ctl(Of DataGridView)(d, "dgv059BRIVIVEL110F010")
                    ' The first visible cell of the first result row becomes current before
                    ' printing, because DataGridView refuses a cell in a hidden column as
                    ' CurrentCell.
                    g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    Click(d, "btn004BRIVIVEL110F010")
                    ' Only work-table rows written under clsConst.CST_HOST_NM are read, so rows
                    ' from other hosts do not count.
                    Dim w = Rows("SELECT HSP_DISEASE_CD, ABBREVIATION FROM MTW_DISEASE_SEARCH WHERE HOST_NM=@H", "@H", clsConst.CST_HOST_NM)
                    ' The count is checked before Rows(0) is indexed, and the message joins every
                    ' dialog message caught in msgs, so a failed print shows what the screen said.
                    Assert.True(w.Rows.Count = 1, String.Join(" / ", msgs))
                    Assert.Equal("H9062", CStr(w.Rows(0)(0)))
                    Assert.Equal("試略", CStr(w.Rows(0)(1)))
                End Sub)
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub

    ''' <summary>複数文字列検索, OR: two words with two spaces between them list the operations holding either word, no more.</summary>
    <Fact>
    Public Sub OperationOrSearchWithTwoSpacesListsOnlyTheMatches()
        StartUp()
        Dim u As New List(Of String)
        ' Each string is a row after MNG_DIV. Split on commas takes its first field (9621, then
        ' 9622) as the MNG_NO for Ensure's key, and the whole string goes into VALUES ahead of the
        ' six zero flags.
        For Each r In {"9621,'試験甲術','ｼｹﾝｺｳｼﾞｭﾂ','T9621'", "9622,'試験乙術','ｼｹﾝｵﾂｼﾞｭﾂ','T9622'"}
            u.Add(Ensure("MTM_OPE_NM", "MNG_DIV='T' AND MNG_NO=" & r.Split(","c)(0), "MNG_DIV,MNG_NO,OPE_KANJI,OPE_KNM,ICD9CM1_CD,NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG",
                         "'T'," & r & ",0,0,0,0,0,0"))
        Next
        Try
            Run(Sub(msgs)
                    Dim d = New Owner().Open(New BRIVIVEL140F010())
                    ' Tab index 2 is the multi-string search page; Pump follows the switch before
                    ' that page's radio buttons and text box are set.
                    Ctl(Of TabControl)(d, "tab020BRIVIVEL140F010").SelectedIndex = 2     '複数文字列検索
                    Pump()
                    Ctl(Of RadioButton)(d, "rdo042BRIVIVEL140F010").Checked = True    '漢字検索
                    Ctl(Of RadioButton)(d, "rdo048BRIVIVEL140F010").Checked = True    'ＯＲ
                    ' The double space between the two words is the case under test: the result
                    ' must still be exactly the two seeded operations.
                    Ctl(Of Control)(d, "txt045BRIVIVEL140F010").Text = "甲術  乙術"
                    Click(d, "btn049BRIVIVEL140F010")
                    ' Names come from each row's bound DataRowView column OPE_KANJI rather than
                    ' from a cell, and are sorted, so the grid's own row order does not matter.
                    Dim names = Ctl(Of DataGridView)(d, "dgv051BRIVIVEL140F010").Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("OPE_KANJI"))).OrderBy(Function(x) x).ToList()
                    ' Both sides go through OrderBy, so the order of the literal here does not
                    ' affect the comparison.
                    Assert.Equal({"試験乙術", "試験甲術"}.OrderBy(Function(x) x), names)
                End Sub)
        Finally
            'the screen keeps its last tab and choices (QUAVOTEC_LASTVALUE): the next opens on its defaults again
            Exec("DELETE FROM QUAVOTEC_LASTVALUE WHERE USER_CD='0001' AND FNC_CD='BRIVIVEL140F010' AND PREFNC_CD='BRIVIVEL140F010'")
            BrivivelTest.Undo(u)
        End Try
    End Sub

    ''' <summary>バーコード入力 of a lend item's barcode (not a patient/department/date barcode): the patient comes back with the item's
    ''' history and CH numbers.</summary>
    <Fact>
    Public Sub LendItemBarcodeGivesThePatient()
        StartUp()
        Clean()
        Patient()
        ' The lend-item row holds the barcode typed below, with HSP_HISTORY_NO 2 and CH_NO 3, the
        ' values the returned ArrayList must carry at indexes 1 and 2.
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,RECORD_BARCODE,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,2,3,'90620010000001','ZZZZ',GETDATE())", "@P", PNO)
        SetEnv("00160", "IKD", "00121", "10")    'barcode: patient number, department, date; number of 10
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    ' The Owner is kept in o because the dialog's result is read afterwards from
                    ' o.Got.
                    Dim n = o.Open(New BRIVIVEL170F010(BRIVIVEL170F010.Enum_ExeMode.eMedicalIns))
                    Ctl(Of RadioButton)(n, "rdo009BRIVIVEL170F010").Checked = True    'バーコード入力
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = "90620010000001"
                    Click(n, "btn004BRIVIVEL000F010")
                    Assert.Empty(msgs)
                    ' Single fails when the owner received no result or more than one.
                    Dim got = o.Got.Single()
                    Assert.Equal(frmBase.Enum_FormReturn.OK, got.Key)
                    Dim ar = CType(got.Value.Value, ArrayList)
                    ' The first element is reached through CObj, so its PATIENT_NO member is
                    ' resolved late, at run time.
                    Assert.Equal(PNO, CObj(ar(0)).PATIENT_NO)
                    Assert.Equal(2, CInt(ar(1)))
                    Assert.Equal(3, CInt(ar(2)))
                End Sub)
        Finally
            ' SetEnv() with no arguments pairs with the SetEnv call above and runs whether or not
            ' an assertion failed.
            SetEnv()
            Clean()
        End Try
    End Sub

    ''' <summary>科別情報 (260F010) sorted by the last visit, one department's visit changed, the face sheet registered: the
    ''' other department's row stays and the changed one is saved.</summary>
    <Fact>
    Public Sub VisitChangedInASortedListKeepsTheOtherDepartment()
        StartUp()
        Clean()
        Dim u As New List(Of String) From {
            Ensure("MTM_DEPT", "DEPT_CD='91'", "DEPT_CD,DEPT_NM,DEPT_RNM,NONDSP_FLG,DSPORDER", "'91','試験科','試験',0,91"),
            Ensure("MTM_DEPT", "DEPT_CD='92'", "DEPT_CD,DEPT_NM,DEPT_RNM,NONDSP_FLG,DSPORDER", "'92','試験二科','試験二',0,92")}
        Patient()
        ' Department 91 was last seen on 2022-03-01 and 92 on 2021-01-04, so ascending by last
        ' visit puts 92 first. The single @F parameter fills both the first-visit and last-visit
        ' dates.
        For Each r In {New Object() {"91", New Date(2022, 3, 1)}, New Object() {"92", New Date(2021, 1, 4)}}
            Exec("INSERT INTO XTM_SUBJECT_CONSULTATION (PATIENT_NO,DEPT_CD,FIRSTHSPVST_DT,FINALHSPVST_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@D,@F,@F,'ZZZZ',GETDATE())",
                 "@P", PNO, "@D", r(0), "@F", r(1))
        Next
        SetEnv("00110", "1")   '科別情報 entered through 260F010
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim f = o.Open(New BRIVIVEL070F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Upd, PNO))
                    Click(f, "btn044BRIVIVEL000F030")
                    Dim v = Child(Of BRIVIVEL260F010)(msgs)
                    Dim g = Ctl(Of DataGridView)(v, "dgv020BRIVIVEL260F010")
                    Dim c = g.Columns("c05020BRIVIVEL260F010")                            '最終来院日: 92 (2021) before 91 (2022)
                    ' OnColumnHeaderMouseClick is protected, so reflection invokes it with row
                    ' index -1 (the header row) and a left click, which sorts the grid the way a
                    ' real header click would.
                    GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g,
                        {New DataGridViewCellMouseEventArgs(c.Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                    Pump()
                    ' After the sort, the 2021 department 92 must be in the first row's second
                    ' cell.
                    Assert.Equal("92", CStr(g.Rows(0).Cells(1).Value))
                    ' The controls are handled as Object so that SelectedValue and DateValue bind
                    ' late on their own control types.
                    CObj(Ctl(Of Control)(v, "cmb006BRIVIVEL260F010")).SelectedValue = "91"
                    CObj(Ctl(Of Control)(v, "dte017BRIVIVEL260F010")).DateValue = New Date(2022, 3, 1)
                    CObj(Ctl(Of Control)(v, "dte019BRIVIVEL260F010")).DateValue = New Date(2023, 5, 1)
                    ' The child's two buttons are pressed before the face sheet's
                    ' btn004BRIVIVEL000F030, so the face sheet is registered with the child's
                    ' change already in place.
                    Click(v, "btn004BRIVIVEL000F010")
                    Click(v, "btn005BRIVIVEL000F010")
                    Click(f, "btn004BRIVIVEL000F030")
                    Dim sc = Rows("SELECT DEPT_CD, FINALHSPVST_DT FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@P ORDER BY DEPT_CD", "@P", PNO)
                    ' Both departments must still be there, not only the edited one; the message
                    ' carries the row count and the dialog messages.
                    Assert.True(sc.Rows.Count = 2, sc.Rows.Count & " rows; " & String.Join(" / ", msgs))
                    Assert.Equal("91", CStr(sc.Rows(0)(0)))
                    ' Department 91's last visit moves to 2023-05-01, while 92 keeps its seeded
                    ' 2021-01-04.
                    Assert.Equal(New Date(2023, 5, 1), CDate(sc.Rows(0)(1)))
                    Assert.Equal("92", CStr(sc.Rows(1)(0)))
                    Assert.Equal(New Date(2021, 1, 4), CDate(sc.Rows(1)(1)))
                End Sub)
        Finally
            SetEnv()
            Clean()
            BrivivelTest.Undo(u)
        End Try
    End Sub

    ''' <summary>分類検索 (220F010): ↓ in the 大分類 list with no row chosen yet chooses the first row and lists its reasons.</summary>
    <Fact>
    Public Sub VarianceDownKeyChoosesTheFirstGroup()
        StartUp()
        Dim u As New List(Of String) From {
            Ensure("MTM_VARIANCE_REASON_LGRP", "L_GRP_CD='Q'", "L_GRP_CD,L_GRP_NM,DSPORDER", "'Q','試験大分類',1"),
            Ensure("MTM_VARIANCE_REASON_MGRP", "M_GRP_CD='Q01'", "M_GRP_CD,M_GRP_NM,DSPORDER", "'Q01','試験中分類１',1"),
            Ensure("MTM_VARIANCE_REASON", "REASON_CD='Q0101'", "REASON_CD,REASON_NM,DSPORDER", "'Q0101','試験理由１',1")}
        Try
            Run(Sub(msgs)
                    Dim d = New Owner().Open(New BRIVIVEL220F010("a"))
                    ' The first tab is selected and pumped so the large-group grid is on the
                    ' visible page before it takes focus.
                    Ctl(Of TabControl)(d, "tab001BRIVIVEL220F010").SelectedIndex = 0
                    Pump()
                    Dim lg = Ctl(Of DataGridView)(d, "dgv003BRIVIVEL220F010")
                    lg.Focus()
                    Pump()
                    ' Precondition for the key test: the grid has focus but no current cell yet.
                    Assert.True(lg.Focused AndAlso lg.CurrentCell Is Nothing)
                    ' ProcessCmdKey is protected on Form, so reflection calls it with a WM_KEYDOWN
                    ' (&H100) message addressed to the grid's handle and Keys.Down, the way the
                    ' form sees the key before the grid does.
                    GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {Message.Create(lg.Handle, &H100, New IntPtr(Keys.Down), IntPtr.Zero), Keys.Down})
                    Pump()
                    Assert.True(msgs.Count = 0, String.Join(" / ", msgs))
                    ' The down key must select row 0, and the reasons grid dgv011 must then hold
                    ' rows for that group.
                    Assert.Equal(0, lg.CurrentRow.Index)
                    Assert.True(Ctl(Of DataGridView)(d, "dgv011BRIVIVEL220F010").Rows.Count > 0)
                End Sub)
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub
End Class
