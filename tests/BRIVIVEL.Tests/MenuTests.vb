' The menu's functions that open 018_BRIVIVEL screens and the MEN screens (015_ZALVANO), each through the launcher's own
' open path (clsBT4Menu.openFunction with its XTM_FUNCTION row). Products 1 and 3 need activation, which a test never
' gives: the row is read without the activation filter (selMenu2) and opened directly, as the menu opens it.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class MenuTests
    Private Const PNO As String = "0009018002"

    ''' <summary>
    ''' Reads the menu's rows through the selMenu2 query and filters them with DataTable.Select on
    ''' FNC_CD. It takes the first match, so a function code with no row throws
    ''' IndexOutOfRangeException here before anything opens. The row then goes straight to
    ''' openFunction, the launcher's own path. Pump runs before the form is returned because callers
    ''' read its state, or look for a child dialog, right after.
    ''' </summary>
    Private Shared Function Menu(fncCd As String) As frmBase
        Dim f = BT4MENU.clsBT4Menu.openFunction(Rows(BT4MENU.sqlBT4MenuMenu.selMenu2).Select("FNC_CD='" & fncCd & "'")(0), -1, -1, Nothing)
        Pump()
        Return f
    End Function

    ''' <summary>
    ''' The tables are cleared for this class's own PNO, which differs from PatientTests' number, so
    ''' neither class's cleanup touches the other's patient. It runs before each test so leftovers
    ''' cannot make the patient known, and again in Finally.
    ''' </summary>
    Private Shared Sub Clean()
        For Each t In {"QUAVOTEC_BASICINFO", "LORRIRIA_HSP", "XTM_SUBJECT_CONSULTATION"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO=@P", "@P", PNO)
        Next
    End Sub

    ''' <summary>The face sheet's required items (name, kana, gender of the seeded XTM_GENDER, birth), then 登録.</summary>
    Private Shared Sub Register(f As Form)
        Ctl(Of Control)(f, "txt011BRIVIVEL000F030").Text = "試験　三郎"
        Ctl(Of Control)(f, "txt017BRIVIVEL000F030").Text = "ｼｹﾝ ｻﾌﾞﾛｳ"
        ' Ctl hands back a plain Control, so CObj makes SelectedValue and DateValue late-bound.
        ' Gender "1" has to exist in the seeded XTM_GENDER.
        CObj(Ctl(Of Control)(f, "cmb023BRIVIVEL000F030")).SelectedValue = "1"
        CObj(Ctl(Of Control)(f, "dte026BRIVIVEL000F030")).DateValue = New Date(1975, 5, 5)
        Click(f, "btn004BRIVIVEL000F030")
    End Sub

    <Fact>
    Public Sub DiseaseAndOperationMasterReferenceFromTheMenu()
        ' msgs is what every assert reports, so a failed open shows the messages that came up
        ' instead of only False.
        Run(Sub(msgs)
                For Each fnc In {"BRIVIVEL110F010", "BRIVIVEL140F010"}
                    Dim f = Menu(fnc)
                    Assert.True(f.Visible, fnc & " " & String.Join(" / ", msgs))
                    ' Each screen is closed and pumped before the next opens, so the second is
                    ' tested alone.
                    f.Close()
                    Pump()
                Next
                ' Checked after both screens, so a message from either one fails the test.
                Assert.Empty(msgs)
            End Sub)
    End Sub

    <Fact>
    Public Sub MenAsksForThePatientAndOpensItsLatestAdmission()
        StartUp()
        Clean()
        ' The patient already exists, so 170F010 goes straight on to the menu screen without
        ' asking to register.
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,'試験　四郎','ｼｹﾝ','1',@B,'ZZZZ',GETDATE())",
             "@P", PNO, "@B", New Date(1960, 1, 1))
        ' Admissions 1 and 2 are seeded so the screen must choose the later one.
        For Each h In {1, 2}
            Exec("INSERT INTO LORRIRIA_HSP (PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@H,'ZZZZ',GETDATE())", "@P", PNO, "@H", h)
        Next
        Try
            Run(Sub(msgs)
                    Dim men = Menu("MEN010F010")
                    Dim n = Child(Of BRIVIVEL170F010)(msgs)
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PNO
                    Click(n, "btn004BRIVIVEL000F010")
                    ' 診療科歴 is 0 because Clean removed every XTM_SUBJECT_CONSULTATION row for this
                    ' patient, and none is seeded.
                    Assert.Equal("患者番号 " & PNO & "　入院歴 2　診療科歴 0", Ctl(Of Label)(men, "lbl001MEN010F010").Text)   '28.5: the second admission
                    Click(men, "btn005MEN010F010")        '管理状況
                    Assert.True(Child(Of BRIVIVEL080F010)(msgs).Visible)
                    '参照: 170F010 in its reference mode, the record read only
                    Dim ref = Menu("MEN140F010")
                    n = Child(Of BRIVIVEL170F010)(msgs)
                    Assert.StartsWith("【参照】", n.Text)
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PNO
                    Click(n, "btn004BRIVIVEL000F010")
                    ' HspTable is reached late-bound. Row 0 holds admission 2, the same latest
                    ' stay the update screen chose.
                    Assert.Equal(2, CInt(CType(ref, Object).HspTable.Rows(0)("HSP_HISTORY_NO")))
                    ' In the reference mode the update screen's btn003 is hidden.
                    Assert.False(Ctl(Of Button)(ref, "btn003MEN010F010").Visible)
                End Sub)
        Finally
            Clean()
        End Try
    End Sub

    <Fact>
    Public Sub MenRegistersAnUnknownPatientAndItsAdmission()
        StartUp()
        Clean()
        Try
            Run(Sub(msgs)
                    Dim men = Menu("MEN010F010")
                    Dim n = Child(Of BRIVIVEL170F010)(msgs)
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PNO
                    ' The number is unknown after Clean, so 170F010 asks whether to register and
                    ' the answer is Yes.
                    Click(n, "btn004BRIVIVEL000F010")     'Yes to 新規に患者登録
                    Dim r = Child(Of BRIVIVEL180F010)(msgs)
                    Register(r)
                    Click(r, "btn006BRIVIVEL000F030")     '終了: back to 170F010, which goes on with the new patient
                    Assert.Equal("試験　三郎", CStr(Rows("SELECT PATIENT_NM FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO=@P", "@P", PNO).Rows(0)(0)))
                    ' A new patient's first admission is number 1.
                    Assert.Equal(1, CInt(Rows("SELECT HSP_HISTORY_NO FROM LORRIRIA_HSP WHERE PATIENT_NO=@P", "@P", PNO).Rows(0)(0)))
                    ' The menu screen's own table picks up the new admission without being
                    ' reopened.
                    Assert.Equal(1, CType(men, Object).HspTable.Rows.Count)
                End Sub)
        Finally
            Clean()
        End Try
    End Sub

    <Fact>
    Public Sub LendingFaceSheetFromTheMenuRegistersAPatient()
        StartUp()
        Clean()
        Try
            Run(Sub(msgs)
                    Dim f = Menu("BRIVIVEL070F010")
                    Dim n = Child(Of BRIVIVEL170F010)(msgs)
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PNO
                    Click(n, "btn004BRIVIVEL000F010")     'Yes to 新規に患者登録
                    ' The number typed in 170F010 reaches the face sheet's patient-number box
                    ' before Register fills the rest.
                    Assert.Equal(PNO, Ctl(Of Control)(f, "txt047BRIVIVEL000F030").Text)
                    Register(f)
                    Assert.Equal("試験　三郎", CStr(Rows("SELECT PATIENT_NM FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO=@P", "@P", PNO).Rows(0)(0)))
                End Sub)
        Finally
            Clean()
        End Try
    End Sub
End Class
