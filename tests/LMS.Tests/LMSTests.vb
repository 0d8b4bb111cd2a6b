' 012_LMS: the lending masters' menu LMS010F010 opened as the menu opens a function, each LMS screen from it, and the
' managed-item types with their group and number-settings screens, read back from the tables.
Imports Xunit
Imports TELREMEX

Public Class LMSTests

    <Fact>
    Public Sub LendingMenuOpensEachMasterScreen()
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Assert.IsType(Of LMS.LMS010F010)(lms)
                ' Each menu button is paired with the screen type it must open. Child returns the
                ' form opened from lms.
                For Each b In {New KeyValuePair(Of String, Type)("btn011LMS010F010", GetType(LMS.LMS020F010)),
                               New KeyValuePair(Of String, Type)("btn012LMS010F010", GetType(LMS.LMS030F010)),
                               New KeyValuePair(Of String, Type)("btn013LMS010F010", GetType(LMS.LMS040F010)),
                               New KeyValuePair(Of String, Type)("btn014LMS010F010", GetType(LMS.LMS070F010)),
                               New KeyValuePair(Of String, Type)("btn015LMS010F010", GetType(LMS.LMS080F010))}
                    Click(lms, b.Key)
                    Dim f = Child(Of Form)(lms)
                    Assert.IsType(b.Value, f)
                    f.Close()
                    ' DoEvents lets the close complete before the next button opens another
                    ' screen.
                    Application.DoEvents()
                Next
                ' msgs gathers the messages shown during Run. If it is empty, no screen raised a
                ' message.
                Assert.Empty(msgs)
                lms.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemTypeWithGroupAndNumberSettingsIsSavedThenDeletedWithItsData()
        ' These deletes remove rows left by an earlier run, so the item and the group are saved as
        ' new.
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='T1'")
        Exec("DELETE FROM LTM_MNGITEM_GRP WHERE MNGITEM_GRP_CD='T9'")
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn011LMS010F010")
                Dim itm = Child(Of LMS.LMS020F010)(lms)
                'グループ (LMS020F020): one new row, saved
                Click(itm, "btn121LMS020F010")
                Dim grp = Child(Of LMS.LMS020F020)(itm)
                grp.dgvGrp.CurrentCell = grp.dgvGrp.Rows(grp.dgvGrp.NewRowIndex).Cells(0)     'a click on the new row makes no blank row
                grp.dgvGrp.Rows.Add("T9", "試験グループ", "試G", 1)
                ' saveProc is called directly and returns True on success. The row is then read
                ' back from LTM_MNGITEM_GRP.
                Assert.True(grp.saveProc())
                ' Every value is passed through ToString, so DSPORDER 1 is compared as "1".
                Assert.Equal({"試験グループ", "試G", "1"}, Rows("SELECT MNGITEM_GRP_NM, MNGITEM_GRP_RNM, DSPORDER FROM LTM_MNGITEM_GRP WHERE MNGITEM_GRP_CD='T9'").Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
                grp.Close()
                Application.DoEvents()
                '管理物
                SetText(itm, "txt004LMS020F010", "T1", "txt006LMS020F010", "試験物", "txt008LMS020F010", "試", "txt107LMS020F010", "物番号", "txt109LMS020F010", "物番")
                '詳細設定 (LMS020F030): patient number from position 2, 6 digits
                Ctl(Of Button)(itm, "btn124LMS020F010").Enabled = True
                Click(itm, "btn124LMS020F010")
                Dim num = Child(Of LMS.LMS020F030)(itm)
                num.chk009LMS020F030.Checked = True
                ' Start position 2 and 6 digits are later checked as PATIENT_NO_STA_POS and
                ' PATIENT_NO_DIGITS.
                num.num010LMS020F030.Value = 2
                num.num011LMS020F030.Value = 6
                Assert.True(num.saveProc())
                Application.DoEvents()
                ' Choosing the T9 group saved above gives the item row MNGITEM_GRP_CD T9.
                Ctl(Of ComboBox)(itm, "cmb122LMS020F010").Text = "T9"
                Click(itm, "btn006LMS000F010")
                Val("SELECT MNGITEM_NM FROM LTM_MNGITEM WHERE MNGITEM_CD='T1'", msgs)
                Dim r = Rows("SELECT MNGITEM_NM, MNGITEM_GRP_CD, PATIENT_NO_SET_FLG, PATIENT_NO_STA_POS, PATIENT_NO_DIGITS FROM LTM_MNGITEM WHERE MNGITEM_CD='T1'")
                ' PATIENT_NO_SET_FLG reads "1" because the checkbox was ticked on the settings
                ' screen.
                Assert.Equal({"試験物", "T9", "1", "2", "6"}, r.Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
                'delete cascades to the item's data
                Exec("INSERT INTO LTM_MNGITEMKEEPLCT (MNGITEM_CD, KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, DSPORDER, LASTUPDUSER_CD) VALUES ('T1', '1', N'書庫', N'書', 1, '0001')")
                ' Only the code is entered again before delete. The row inserted just above into
                ' LTM_MNGITEMKEEPLCT must vanish along with the item.
                SetText(itm, "txt004LMS020F010", "T1")
                Click(itm, "btn007LMS000F010")
                Assert.Equal(0, Rows("SELECT MNGITEM_CD FROM LTM_MNGITEM WHERE MNGITEM_CD='T1'").Rows.Count)
                ' The storage-location row, added straight to the table, is gone, so the delete
                ' removed the item's dependent data too.
                Assert.Equal(0, Rows("SELECT MNGITEM_CD FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD='T1'").Rows.Count)
                itm.Close()
                lms.Close()
            End Sub)
    End Sub

    ''' <summary>Adds one row through the screen (item, code, name, short name; save), reads it back, deletes it (delete, Yes).</summary>
    Private Shared Sub AddAndDelete(msgs As List(Of String), frm As Form, item As String, code As String, nm As String, fields() As String, table As String, cdCol As String, nmCol As String, ParamArray afterItem() As String)
        ' fields(0) is the item selector, set first. afterItem holds extra name/value pairs, such
        ' as a division or combo slot, set before the code, name and short name "試".
        SetText(frm, fields(0), item)
        SetText(frm, afterItem)
        SetText(frm, fields(1), code, fields(2), nm, fields(3), "試")
        Click(frm, "btn006LMS000F010")
        ' The query is built by concatenation from the test's own constants. The saved name must
        ' equal nm for this item and code.
        Assert.Equal(nm, Val("SELECT " & nmCol & " FROM " & table & " WHERE MNGITEM_CD='" & item & "' AND " & cdCol & "='" & code & "'", msgs))
        ' The delete repeats the same order (item, extra selectors, then code) so the screen finds
        ' the row it just saved.
        SetText(frm, fields(0), item)
        SetText(frm, afterItem)
        SetText(frm, fields(1), code)
        Click(frm, "btn007LMS000F010")
        ' On failure the assertion message carries every message shown, which shows why the delete
        ' did not happen.
        Assert.True(0 = Rows("SELECT " & nmCol & " FROM " & table & " WHERE MNGITEM_CD='" & item & "' AND " & cdCol & "='" & code & "'").Rows.Count, String.Join(" / ", msgs))
    End Sub

    <Fact>
    Public Sub StatusKeepLocationDivisionAndLendingComboAreAddedAndDeleted()
        ' T3 is rebuilt with titles for division 1 and combo 1. These are the slot "1" that the
        ' last two AddAndDelete calls choose.
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='T3'")
        ' LTM_LENDFREEITEM gets a combo-1 title only when the table is empty, so existing settings
        ' are left as they are.
        Exec("IF NOT EXISTS (SELECT * FROM LTM_LENDFREEITEM) INSERT INTO LTM_LENDFREEITEM (LENDCMB1TITLE_NM, LASTUPDUSER_CD) VALUES (N'貸出コンボ一', '0001')")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DIV1TITLE, DIV1TITLE_RNM, DIV1TEXT_FLG, MNGITEMCMB1TITLE, MNGITEMCMB1TITLE_RNM, LASTUPDUSER_CD) VALUES ('T3', N'試験物3', N'試3', N'区分一', N'区一', '0', N'コンボ一', N'コ一', '0001')")
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn012LMS010F010")                          '管理状況
                Dim f = Child(Of LMS.LMS030F010)(lms)
                AddAndDelete(msgs, f, "T3", "9", "試験状況", {"cmb002LMS030F010", "txt005LMS030F010", "txt007LMS030F010", "txt009LMS030F010"}, "LTM_MNGITEMMNGSTATUS", "MNGSTATUS_CD", "MNGSTATUS_NM")
                ' Pump after Close lets the close be processed before the next menu button opens
                ' another screen.
                f.Close() : Pump()
                Click(lms, "btn013LMS010F010")                          '保管場所
                Dim k = Child(Of LMS.LMS040F010)(lms)
                AddAndDelete(msgs, k, "T3", "9", "試験書庫", {"cmb002LMS040F010", "txt005LMS040F010", "txt007LMS040F010", "txt009LMS040F010"}, "LTM_MNGITEMKEEPLCT", "KEEPLCT_CD", "KEEPLCT_NM")
                k.Close() : Pump()
                Click(lms, "btn015LMS010F010")                          '区分コンボ (区分1)
                Dim d = Child(Of LMS.LMS080F010)(lms)
                ' The extra pair picks division 1 in cmb019, so the row lands in LTM_DIV1 under
                ' DIV1_CD 9.
                AddAndDelete(msgs, d, "T3", "9", "試験区分", {"cmb002LMS080F010", "txt005LMS080F010", "txt007LMS080F010", "txt009LMS080F010"}, "LTM_DIV1", "DIV1_CD", "DIV1_NM", "cmb019LMS080F010", "1")
                d.Close() : Pump()
                Click(lms, "btn014LMS010F010")                          '貸出コンボ (管理物のコンボ1)
                Dim c = Child(Of LMS.LMS070F010)(lms)
                ' For the lending combo, the row lands in LTM_LENDCMB, and its name column is
                ' CMBCNT_NM.
                AddAndDelete(msgs, c, "T3", "9", "試験コンボ", {"cmb003LMS070F010", "txt010LMS070F010", "txt012LMS070F010", "txt014LMS070F010"}, "LTM_LENDCMB", "CMB_CD", "CMBCNT_NM", "cmb007LMS070F010", "1")
                c.Close() : Pump()
                lms.Close()
            End Sub)
    End Sub

    ' 貸出コンボ (LMS070F010): a code changed last and left straight for the save button (its Validated runs while the save
    ' button is active) keeps the content and short name typed before, and the row is saved with them.
    <Fact>
    Public Sub LendingComboCodeLeftForTheSaveButtonKeepsTheTypedContent()
        ' Combo rows are deleted before the item, so the T3 item and its combos start fresh.
        Exec("DELETE FROM LTM_LENDCMB WHERE MNGITEM_CD='T3'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='T3'")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DIV1TITLE, DIV1TITLE_RNM, DIV1TEXT_FLG, MNGITEMCMB1TITLE, MNGITEMCMB1TITLE_RNM, LASTUPDUSER_CD) VALUES ('T3', N'試験物3', N'試3', N'区分一', N'区一', '0', N'コンボ一', N'コ一', '0001')")
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn014LMS010F010")                          '貸出コンボ (管理物のコンボ1)
                Dim c = Child(Of LMS.LMS070F010)(lms)
                SetText(c, "cmb003LMS070F010", "T3")
                SetText(c, "cmb007LMS070F010", "1")
                SetText(c, "txt010LMS070F010", "8", "txt012LMS070F010", "試験コンボ", "txt014LMS070F010", "試")
                Dim code = Ctl(Of Control)(c, "txt010LMS070F010")
                c.ActiveControl = Ctl(Of Control)(c, "btn006LMS000F010")
                code.Text = "9"
                ' Setting Text does not raise Validated, so OnValidated is invoked by reflection
                ' while the save button is already active.
                code.GetType().GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(code, {EventArgs.Empty})
                Click(c, "btn006LMS000F010")
                ' The row saved under code 9 carries the name typed before the code was changed.
                Assert.Equal("試験コンボ", Val("SELECT CMBCNT_NM FROM LTM_LENDCMB WHERE MNGITEM_CD='T3' AND CMB_CD='9'", msgs))
                c.Close() : Pump()
                lms.Close()
            End Sub)
        ' T3's rows are removed so other facts that insert T3 start clean.
        Exec("DELETE FROM LTM_LENDCMB WHERE MNGITEM_CD='T3'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='T3'")
    End Sub

    <Fact>
    Public Sub DivisionGroupScreensSavePerItem()
        ' Old division-1 groups of T2 are cleared so the single row read at the end is the one
        ' saved now.
        Exec("DELETE FROM LTM_DIV1_GRP WHERE MNGITEM_CD='T2'")
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                ' pMngItemCd is set before nextForm shows the screen, so the groups it saves
                ' belong to T2.
                Dim g1 As New LMS.LMS080F020 With {.pMngItemCd = "T2"}
                lms.nextForm(g1)                                        'as LMS080F010 opens it (btn027, 区分1)
                Pump()
                g1.dgvGrp.Rows.Add("01", "区分グループ１", "区G1", 1)
                Assert.True(g1.saveProc())
                g1.Close()
                lms.Close()
            End Sub)
        ' The row is read after Run returns, which confirms saveProc wrote it under item T2 and
        ' group code 01.
        Assert.Equal("区分グループ１", Rows("SELECT DIV1_GRP_NM FROM LTM_DIV1_GRP WHERE MNGITEM_CD='T2' AND DIV1_GRP_CD='01'").Rows(0)(0))
    End Sub
    <Fact>
    Public Sub NewItemTypeCopiesTheRelatedMastersOfAnother()
        ' Both the source T6 and the target T7 are cleared from the item table and its two related
        ' masters.
        For Each t In {"LTM_MNGITEM", "LTM_MNGITEMKEEPLCT", "LTM_MNGITEMMNGSTATUS"}
            Exec("DELETE FROM " & t & " WHERE MNGITEM_CD IN ('T6','T7')")
        Next
        ' The source T6 gets one storage location and one status, which the new item is expected
        ' to copy.
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, LASTUPDUSER_CD) VALUES ('T6', N'複写元', N'元', '0001')")
        Exec("INSERT INTO LTM_MNGITEMKEEPLCT (MNGITEM_CD, KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, DSPORDER, LASTUPDUSER_CD) VALUES ('T6', '1', N'書庫', N'書', 1, '0001')")
        Exec("INSERT INTO LTM_MNGITEMMNGSTATUS (MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, LASTUPDUSER_CD) VALUES ('T6', '1', N'在庫', N'在', '0001')")
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn011LMS010F010")
                Dim itm = Child(Of LMS.LMS020F010)(lms)
                ' cmb119 names T6 as the item whose related masters are copied to the new T7.
                SetText(itm, "txt004LMS020F010", "T7", "cmb119LMS020F010", "T6", "txt006LMS020F010", "複写先", "txt008LMS020F010", "先")
                Click(itm, "btn006LMS000F010")                              '保存: 関連マスタの複写 (Q0005 → Yes)
                Assert.Equal("複写先", Val("SELECT MNGITEM_NM FROM LTM_MNGITEM WHERE MNGITEM_CD='T7'", msgs))
                ' Neither row was inserted for T7, so finding them shows the save copied T6's
                ' storage location and status.
                Assert.Equal("書庫", Val("SELECT KEEPLCT_NM FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD='T7'", msgs))
                Assert.Equal("在庫", Val("SELECT MNGSTATUS_NM FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD='T7'", msgs))
                itm.Close()
                lms.Close()
            End Sub)
        ' This is the same cleanup as before the test, so T6 and T7 leave no rows behind.
        For Each t In {"LTM_MNGITEM", "LTM_MNGITEMKEEPLCT", "LTM_MNGITEMMNGSTATUS"}
            Exec("DELETE FROM " & t & " WHERE MNGITEM_CD IN ('T6','T7')")
        Next
    End Sub
    ' 保管場所 (LMS040F010) preview: the header work row is written and the report opened through the Access stand-in.
    <Fact>
    Public Sub StorageLocationsPreviewWritesHeaderAndOpensReport()
        ' setReportPath gives the full report file path. Its folder is created, as it may not
        ' exist yet.
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4mdb.mde")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mde))
        ' The report file is handled as text lines. LMS040R010 is appended only when no line holds
        ' it, so reruns add no duplicates.
        If Not IO.File.Exists(mde) OrElse Not IO.File.ReadAllLines(mde).Contains("LMS040R010") Then IO.File.AppendAllText(mde, "LMS040R010" & vbLf)
        Exec("DELETE FROM XTW_HEADER_WORK WHERE PRT_ID = 'LMS040R010'")
        ' Calls is a shared list, locked for each access. It is cleared so that only calls made
        ' during this fact are inspected.
        SyncLock Microsoft.Office.Interop.Access.Application.Calls
            Microsoft.Office.Interop.Access.Application.Calls.Clear()
        End SyncLock
        Dim calls As String = ""
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn013LMS010F010")
                Dim loc = Child(Of LMS.LMS040F010)(lms)
                Click(loc, "btn004LMS000F010")
                ' This polls up to 100 times, pumping between reads, until a Quit entry appears.
                ' If none appears, the loop ends and the assertions below check what was recorded.
                For i As Integer = 1 To 100
                    SyncLock Microsoft.Office.Interop.Access.Application.Calls
                        calls = String.Join(vbLf, Microsoft.Office.Interop.Access.Application.Calls)
                    End SyncLock
                    If calls.Contains("Quit") Then Exit For
                    Pump()
                Next
                Assert.Empty(msgs)
            End Sub)
        ' The recorded calls must include the report name right after a comma.
        Assert.Contains(",LMS040R010", calls)
        ' Exactly one header row remains, because rows for this report were deleted before the
        ' preview ran.
        Assert.Equal(1, Rows("SELECT PRT_ID FROM XTW_HEADER_WORK WHERE PRT_ID = 'LMS040R010'").Rows.Count)
    End Sub

End Class
