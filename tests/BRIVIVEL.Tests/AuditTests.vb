' 018_BRIVIVEL chart audit 160F010, opened as 015_ZALVANO opens it (a list of admissions), one result entered and saved on close;
' the summary's first receipt there returns its keep location.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class AuditTests
    <Fact>
    Public Sub AuditResultIsSavedAndReturned()
        Dim undo = LendTests.Seed()
        ' Ensure returns Nothing when a row with this key already exists, so Undo later removes
        ' only the master rows this test inserted.
        undo.Add(Ensure("MTM_INSPECT_TAB", "TAB_CD='1'", "TAB_CD,TAB_NM", "'1','基本'"))
        undo.Add(Ensure("MTM_INSPECT", "INSPECT_CD='001'", "INSPECT_CD,GRP_NM,ITEM_NM,ITEM_RNM,NEED_FLG,CHKCOUNT,DSPORDER", "'001','記載','主訴','主訴',0,'1',1"))
        ' Clears earlier audit rows for the seeded patient, so the row read after the click can
        ' only come from this save.
        Exec("DELETE FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
        Try
            ' Run executes the body on an STA thread, answers every message box with Yes and
            ' passes their texts in msgs, which the assertions use as failure messages.
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim f = o.Open(New BRIVIVEL160F010(BRIVIVEL160F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL160F010.Enum_ExecMode.ZALVANOMode,
                                                       New List(Of clsIN_Inspect) From {New clsIN_Inspect(LendTests.PNO, 1, 1)}))
                    Assert.True(f.Visible, String.Join(" / ", msgs))
                    Dim c = Ctl(Of ComboBox)(f, "cmb091BRIVIVEL160F010")
                    ' Index 1 is the second entry of the result list, and the next line requires
                    ' it to carry a non-empty value.
                    c.SelectedIndex = 1
                    Dim v = CStr(c.SelectedValue)
                    Assert.False(String.IsNullOrEmpty(v))
                    ' Click also pumps the message loop for 300 ms, so the save, its message boxes
                    ' and the close finish before the database is read.
                    Click(f, "btn005BRIVIVEL000F010")
                    Assert.Equal(v, Rows("SELECT INSPECT001_1 FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO).Rows(0)(0).ToString())
                    ' Single also requires that the dialog called rcvData exactly once on close.
                    Dim got = o.Got.Single()
                    Assert.Equal(frmBase.Enum_FormReturn.OK, got.Key)
                    Assert.Equal(LendTests.PNO, CType(got.Value.Value, List(Of clsOUT_Inspect)).Single().PATIENT_NO)
                End Sub)
        Finally
            ' Runs even when an assertion fails, because Run rethrows the body's exception after
            ' the thread ends.
            Exec("DELETE FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
            LendTests.Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub

    ''' <summary>The summary's first receipt through the audit (its status changed from the receiving default 03, no receipt date yet):
    ''' the default keep location (fixed code 3) is stored, and the returned record holds its code and its short name.</summary>
    <Fact>
    Public Sub SummaryFirstReceiptReturnsKeepLocationCodeAndName()
        Dim undo = LendTests.Seed()
        undo.Add(Ensure("MTM_INSPECT_TAB", "TAB_CD='1'", "TAB_CD,TAB_NM", "'1','基本'"))
        undo.Add(Ensure("MTM_INSPECT", "INSPECT_CD='001'", "INSPECT_CD,GRP_NM,ITEM_NM,ITEM_RNM,NEED_FLG,CHKCOUNT,DSPORDER", "'001','記載','主訴','主訴',0,'1',1"))
        ' If a T93 row already exists, Ensure leaves it as it is and returns Nothing, so the
        ' short-name assertion then depends on that row's stored short name.
        undo.Add(Ensure("MTM_LENDITEM_KEEPLCT", "LENDITEM_CD='2' AND KEEPLCT_CD='T93'", "LENDITEM_CD,KEEPLCT_CD,KEEPLCT_NM,KEEPLCT_RNM,FIXED_CD,DSPORDER", "'2','T93','要約受付棚','受付棚','3',9"))
        Exec("DELETE FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
        ' Puts the summary back to status 03 before the screen loads, so choosing 04 below counts
        ' as the first receipt.
        Exec("UPDATE LORRIRIA_LENDITM SET SUMMARY_MNGSTATUS_CD='03' WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim f = o.Open(New BRIVIVEL160F010(BRIVIVEL160F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL160F010.Enum_ExecMode.ZALVANOMode,
                                                       New List(Of clsIN_Inspect) From {New clsIN_Inspect(LendTests.PNO, 1, 1)}))
                    Assert.True(f.Visible, String.Join(" / ", msgs))
                    ' The value is set through late binding on the control as Object, so the
                    ' control's concrete type does not have to be named.
                    CObj(Ctl(Of Control)(f, "cmb029BRIVIVEL160F010")).SelectedValue = "04"
                    Click(f, "btn005BRIVIVEL000F010")
                    Assert.Equal("T93", Rows("SELECT SUMMARY_KEEPLCT_CD FROM LORRIRIA_LENDITM WHERE PATIENT_NO=@P", "@P", LendTests.PNO).Rows(0)(0).ToString())
                    Dim got = o.Got.Single()
                    Assert.Equal(frmBase.Enum_FormReturn.OK, got.Key)
                    Dim r = CType(got.Value.Value, List(Of clsOUT_Inspect)).Single()
                    Assert.Equal("T93", r.SUMMARY_KEEPLCT_CD)
                    Assert.Equal("受付棚", r.SUMMARY_KEEPLCT_RNM)
                End Sub)
        Finally
            Exec("DELETE FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
            LendTests.Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub

    ''' <summary>The summary's author made the stay's main doctor while the database refuses the doctor row: the save stops at
    ''' that error and keeps none of its writes (no audit result).</summary>
    <Fact>
    Public Sub MainDoctorUpdateErrorStopsTheSave()
        Dim undo = LendTests.Seed()
        undo.Add(Ensure("MTM_INSPECT_TAB", "TAB_CD='1'", "TAB_CD,TAB_NM", "'1','基本'"))
        undo.Add(Ensure("MTM_INSPECT", "INSPECT_CD='001'", "INSPECT_CD,GRP_NM,ITEM_NM,ITEM_RNM,NEED_FLG,CHKCOUNT,DSPORDER", "'001','記載','主訴','主訴',0,'1',1"))
        undo.Add(Ensure("MTM_DOCTOR_DIV", "DOCTOR_DIV_CD='1'", "DOCTOR_DIV_CD,DOCTOR_DIV_NM", "'1','主治医'"))
        Exec("DELETE FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
        ' This check rejects any doctor row with code 0001, which is the doctor chosen below, so
        ' the doctor write fails inside the save.
        Exec("ALTER TABLE LORRIRIA_DOCTOR ADD CONSTRAINT CK_BRVTEST CHECK (DOCTOR_CD <> '0001')")
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim f = o.Open(New BRIVIVEL160F010(BRIVIVEL160F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL160F010.Enum_ExecMode.ZALVANOMode,
                                                       New List(Of clsIN_Inspect) From {New clsIN_Inspect(LendTests.PNO, 1, 1)}))
                    Dim c = Ctl(Of ComboBox)(f, "cmb091BRIVIVEL160F010")
                    c.SelectedIndex = 1
                    ' Checking the main-doctor box and choosing doctor 0001 makes the save attempt
                    ' the doctor write that the constraint refuses.
                    Ctl(Of CheckBox)(f, "chk036BRIVIVEL160F010").Checked = True
                    CObj(Ctl(Of Control)(f, "cmb034BRIVIVEL160F010")).SelectedValue = "0001"
                    Click(f, "btn005BRIVIVEL000F010")
                    ' The stored result must differ from the chosen value, which shows that the
                    ' audit write did not outlast the failed doctor write.
                    Assert.NotEqual(CStr(c.SelectedValue), Rows("SELECT INSPECT001_1 FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO).Rows(0)(0).ToString())
                End Sub, DialogResult.No)
        Finally
            ' The constraint is dropped first in cleanup, so it does not remain on the shared
            ' table for later tests even when this one fails.
            Exec("ALTER TABLE LORRIRIA_DOCTOR DROP CONSTRAINT CK_BRVTEST")
            Exec("DELETE FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
            LendTests.Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub
End Class
