' 管理状況 (BRIVIVEL080F010) from 登録（診療情報） (MEN010F010, its menu row) on a just registered patient's stay.
Imports Xunit

Public Class ManagementStatusTests
    Const PNO As String = ZalvanoTests.PNO

    ''' <summary>登録 from the menu, a new patient registered (170F010, 180F010): MEN010F010 on the new stay.</summary>
    Private Shared Function NewStay() As TELREMEX.frmBase
        ZalvanoTests.SeedData()
        For Each t In {"QUAVOTEC_BASICINFO", "LORRIRIA_HSP", "LORRIRIA_CH", "LORRIRIA_LENDITM", "LORRIRIA_DEATH", "XTM_SUBJECT_CONSULTATION"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO='" & PNO & "'")
        Next
        Dim men = OpenMenu("MEN010F010")
        Dim n = Child(Of BRIVIVEL.BRIVIVEL170F010)(men)
        Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PNO
        Click(n, "btn004BRIVIVEL000F010")                              'unknown number: Yes to a new patient
        Dim r = Child(Of BRIVIVEL.BRIVIVEL180F010)(n)
        Ctl(Of Control)(r, "txt011BRIVIVEL000F030").Text = "試験　太郎"
        Ctl(Of Control)(r, "txt017BRIVIVEL000F030").Text = "ｼｹﾝ ﾀﾛｳ"
        CObj(Ctl(Of Control)(r, "cmb023BRIVIVEL000F030")).SelectedValue = "1"
        CObj(Ctl(Of Control)(r, "dte026BRIVIVEL000F030")).DateValue = New Date(1970, 4, 1)
        Click(r, "btn004BRIVIVEL000F030")                              '登録
        Click(r, "btn006BRIVIVEL000F030")                              '閉じる: MEN010F010 with the new stay
        Return men
    End Function

    ''' <summary>New patient, 管理状況 on a stay with no 科歴 row and no loans: E0004, 080F010 closes, MEN010F010 is enabled and holds the keys.</summary>
    <Fact>
    Public Sub StatusOfANewStayClosesAfterE0004()
        Run(Sub(msgs)
                Dim men = NewStay()
                Exec("DELETE FROM LORRIRIA_CH WHERE PATIENT_NO='" & PNO & "'")
                msgs.Clear()
                Click(men, "btn005MEN010F010")                                 '管理状況
                Pump(1000)
                Assert.Contains("E0004", String.Join(" / ", msgs))
                Assert.DoesNotContain(Application.OpenForms.OfType(Of BRIVIVEL.BRIVIVEL080F010), Function(f) Not f.IsDisposed)  'Mono lists a form closed in its Load
                Assert.True(men.Enabled AndAlso men.ContainsFocus, "MEN010F010 enabled " & men.Enabled & ", keys " & men.ContainsFocus)
            End Sub)
    End Sub

    ''' <summary>New patient: the new stay gets its 科歴 row with it, and 管理状況 opens on that stay.</summary>
    <Fact>
    Public Sub StatusOpensOnANewStay()
        Run(Sub(msgs)
                Dim men = NewStay()
                msgs.Clear()
                Click(men, "btn005MEN010F010")                                 '管理状況
                Pump(1000)
                Assert.True(Child(Of BRIVIVEL.BRIVIVEL080F010)(men).Visible, "closed: " & String.Join(" / ", msgs))
            End Sub)
    End Sub
End Class
