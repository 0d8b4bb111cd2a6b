' 018_BRIVIVEL patient face sheet (070F010 on 000F030, 180F010), patient-number entry 170F010, visits by department 260F010.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class PatientTests
    ''' <summary>
    ''' Public so SearchTests can seed and clear the same patient through PNO and Clean.
    ''' </summary>
    Public Const PNO As String = "0009018001"

    ''' <summary>
    ''' LORRIRIA_DEATH is cleared as well, since the delete below runs its cascade over the
    ''' patient's rows.
    ''' </summary>
    Public Shared Sub Clean()
        For Each t In {"QUAVOTEC_BASICINFO", "LORRIRIA_DEATH", "XTM_SUBJECT_CONSULTATION"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO=@P", "@P", PNO)
        Next
    End Sub

    ''' <summary>
    ''' Returns Nothing when the row is gone, so the delete can be checked with Assert.Null.
    ''' </summary>
    Private Shared Function Name() As String
        Dim t = Rows("SELECT PATIENT_NM FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO=@P", "@P", PNO)
        Return If(t.Rows.Count = 0, Nothing, CStr(t.Rows(0)(0)))
    End Function

    <Fact>
    Public Sub RegisterEditViewDelete()
        StartUp()
        Clean()
        ' Ensure's results are collected for BrivivelTest.Undo in Finally, so department 91 is
        ' undone even when an assert fails.
        Dim undo As New List(Of String) From {    'the genders are the seed's (XTM_GENDER)
            Ensure("MTM_DEPT", "DEPT_CD='91'", "DEPT_CD,DEPT_NM,DEPT_RNM,NONDSP_FLG,DSPORDER", "'91','試験科','試験',0,91")}
        ' Paired with the argument-less SetEnv in Finally.
        SetEnv("00110", "1")   '科別情報 entered through 260F010
        Try
            Run(Sub(msgs)
                    '登録: no number → 170 asks for one; a new number, Yes to "register", then the face sheet is filled and registered
                    Dim o As New Owner
                    ' Ins mode with no patient number, so 170F010 opens as a child and asks for
                    ' one.
                    Dim f = o.Open(New BRIVIVEL070F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ins, Nothing))
                    Dim n = Child(Of BRIVIVEL170F010)(msgs)
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PNO
                    Click(n, "btn004BRIVIVEL000F010")
                    Assert.Equal(PNO, Ctl(Of Control)(f, "txt047BRIVIVEL000F030").Text)
                    Ctl(Of Control)(f, "txt011BRIVIVEL000F030").Text = "試験　太郎"
                    Ctl(Of Control)(f, "txt017BRIVIVEL000F030").Text = "ｼｹﾝ ﾀﾛｳ"
                    CObj(Ctl(Of Control)(f, "cmb023BRIVIVEL000F030")).SelectedValue = "1"
                    CObj(Ctl(Of Control)(f, "dte026BRIVIVEL000F030")).DateValue = New Date(1970, 4, 1)
                    '科別情報 (260F010): a department's visits, kept in the face sheet's table until it is registered
                    Click(f, "btn044BRIVIVEL000F030")
                    Dim v = Child(Of BRIVIVEL260F010)(msgs)
                    ' Department 91 must exist, which is why MTM_DEPT was ensured above.
                    CObj(Ctl(Of Control)(v, "cmb006BRIVIVEL260F010")).SelectedValue = "91"
                    ' Only this date is read back later, as FIRSTHSPVST_DT 2020-01-06. The
                    ' final-visit and other dates are entered but not asserted.
                    CObj(Ctl(Of Control)(v, "dte017BRIVIVEL260F010")).DateValue = New Date(2020, 1, 6)
                    CObj(Ctl(Of Control)(v, "dte018BRIVIVEL260F010")).DateValue = New Date(2021, 2, 1)
                    CObj(Ctl(Of Control)(v, "dte019BRIVIVEL260F010")).DateValue = New Date(2022, 3, 1)
                    ' btn004 then btn005 on 260F010. Afterwards the department shows on the face
                    ' sheet before anything is written.
                    Click(v, "btn004BRIVIVEL000F010")
                    Click(v, "btn005BRIVIVEL000F010")
                    Assert.Equal("91", CObj(Ctl(Of Control)(f, "cmb043BRIVIVEL000F030")).Text)
                    ' Registering writes both the patient and the department table kept on the
                    ' face sheet, which the next asserts read from the database.
                    Click(f, "btn004BRIVIVEL000F030")
                    Assert.Equal("試験　太郎", Name())
                    Dim sc = Rows("SELECT DEPT_CD, FIRSTHSPVST_DT FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@P", "@P", PNO)
                    Assert.Equal("91", CStr(sc.Rows(0)(0)))
                    Assert.Equal(New Date(2020, 1, 6), CDate(sc.Rows(0)(1)))
                    ' Closed and pumped so the Upd open below reads the saved row afresh.
                    f.Close()
                    Pump()
                    '更新
                    f = o.Open(New BRIVIVEL070F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Upd, PNO))
                    Assert.Equal("試験　太郎", Ctl(Of Control)(f, "txt011BRIVIVEL000F030").Text)
                    Ctl(Of Control)(f, "txt011BRIVIVEL000F030").Text = "試験　次郎"
                    Click(f, "btn004BRIVIVEL000F030")
                    Assert.Equal("試験　次郎", Name())
                    f.Close()
                    Pump()
                    '参照 (180F010): shown, register hidden
                    Dim r = o.Open(New BRIVIVEL180F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ref, PNO))
                    Assert.Equal("試験　次郎", Ctl(Of Control)(r, "txt011BRIVIVEL000F030").Text)
                    Assert.StartsWith("【参照】", r.Text)
                    Assert.False(Ctl(Of Control)(r, "btn004BRIVIVEL000F030").Visible)
                    r.Close()
                    Pump()
                    '削除 (Yes to the question): the cascade through clsQUAVOTEC_BASICINFO
                    f = o.Open(New BRIVIVEL070F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Upd, PNO))
                    ' btn005 asks a question, answered Yes. The patient row and its department
                    ' rows then go together.
                    Click(f, "btn005BRIVIVEL000F030")
                    Assert.Null(Name())
                    Assert.Equal(0, Rows("SELECT 1 FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@P", "@P", PNO).Rows.Count)
                    ' msgs builds up over the whole Run, so the count is 2: the
                    ' register-new-patient question in 170F010 and the delete question. Any other
                    ' Q0001 would break it.
                    Assert.Equal(2, msgs.Where(Function(m) m.EndsWith("(Q0001)")).Count)
                End Sub)
        Finally
            SetEnv()
            Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub

    ''' <summary>A face sheet (070F010) open on one patient while another patient's (180F010) is opened: registering the first
    ''' keeps its own visits by department.</summary>
    <Fact>
    Public Sub TwoFaceSheetsKeepTheirOwnDepartments()
        ' OTHER is never written, because 180F010 only opens on it in Ins mode.
        Const OTHER As String = "0009018004"
        StartUp()
        Clean()
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@N,'ｼｹﾝ','1',@B,'ZZZZ',GETDATE())",
             "@P", PNO, "@N", "試験　花子", "@B", New Date(1980, 1, 2))
        ' Department '01' is the row the first face sheet must still own after the second sheet
        ' opens.
        Exec("INSERT INTO XTM_SUBJECT_CONSULTATION (PATIENT_NO,DEPT_CD,FIRSTHSPVST_DT,FINALHSPVST_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,'01',@F,@F,'ZZZZ',GETDATE())",
             "@P", PNO, "@F", New Date(2022, 3, 1))
        Try
            Run(Sub(msgs)
                    Dim f = New Owner().Open(New BRIVIVEL070F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Upd, PNO))
                    ' Each sheet has its own Owner. The second opens after the first has loaded,
                    ' which is the order that could mix their department tables.
                    Call New Owner().Open(New BRIVIVEL180F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ins, OTHER))
                    Ctl(Of Control)(f, "txt011BRIVIVEL000F030").Text = "試験　次郎"
                    Click(f, "btn004BRIVIVEL000F030")
                    Assert.Equal("試験　次郎", Name())
                    ' There is exactly one row for department '01', so registering the first sheet
                    ' did not take the second, empty, department table.
                    Assert.Equal(1, Rows("SELECT 1 FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@P AND DEPT_CD='01'", "@P", PNO).Rows.Count)
                End Sub)
        Finally
            Clean()
        End Try
    End Sub

    <Fact>
    Public Sub PatientNumberByBarcodeComesBackToTheCaller()
        StartUp()
        Clean()
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@N,'ｼｹﾝ','1',@B,'ZZZZ',GETDATE())",
             "@P", PNO, "@N", "試験　花子", "@B", New Date(1980, 1, 2))
        ' Undone by the argument-less SetEnv in Finally.
        SetEnv("00160", "IKD", "00121", "10")    'barcode: patient number, department, date; number of 10
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    ' Opened directly in eMedicalIns mode, so 170F010 returns its result to the
                    ' Owner instead of opening a face sheet.
                    Dim n = o.Open(New BRIVIVEL170F010(BRIVIVEL170F010.Enum_ExeMode.eMedicalIns))
                    Ctl(Of RadioButton)(n, "rdo009BRIVIVEL170F010").Checked = True    'バーコード入力
                    ' The seven digits typed come back as the ten-digit PNO, padded on the left
                    ' with zeros to the length set in 00121.
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = "9018001"
                    Click(n, "btn004BRIVIVEL000F010")
                    Assert.Empty(msgs)
                    ' Single fails if the dialog returned nothing or more than once.
                    Dim got = o.Got.Single()
                    Assert.Equal(frmBase.Enum_FormReturn.OK, got.Key)
                    ' The value is an ArrayList whose first item carries PATIENT_NO, read
                    ' late-bound.
                    Assert.Equal(PNO, CObj(CType(got.Value.Value, ArrayList)(0)).PATIENT_NO)
                End Sub)
        Finally
            SetEnv()
            Clean()
        End Try
    End Sub
End Class
