' The variance-reason dialog's 分類検索 tab (220F010) and leaving the patient face sheet
' (180F010 through 170F010, 070F010) after a save or without one.
Imports System.Reflection
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class VarianceAndFaceSheetTests

    ''' <summary>A left click on a grid cell as the window gets it (button down, button up).</summary>
    Private Shared Sub ClickCell(g As DataGridView, row As Integer, col As Integer)
        Dim r = g.GetCellDisplayRectangle(col, row, False)
        Dim lp As New IntPtr(((r.Y + r.Height \ 2) << 16) Or (r.X + r.Width \ 2))
        Dim wp = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        wp.Invoke(g, {Message.Create(g.Handle, &H201, New IntPtr(1), lp)})
        wp.Invoke(g, {Message.Create(g.Handle, &H202, IntPtr.Zero, lp)})
        Pump()
    End Sub

    ''' <summary>分類検索: a click on a 大分類 row lists its 中分類 and reasons, one on a 中分類 row narrows them; 確定 returns the code.</summary>
    <Fact>
    Public Sub Variance220ClassTabListsAndReturnsAReason()
        StartUp()
        Dim u As New List(Of String) From {
            Ensure("MTM_VARIANCE_REASON_LGRP", "L_GRP_CD='Q'", "L_GRP_CD,L_GRP_NM,DSPORDER", "'Q','試験大分類',1"),
            Ensure("MTM_VARIANCE_REASON_MGRP", "M_GRP_CD='Q01'", "M_GRP_CD,M_GRP_NM,DSPORDER", "'Q01','試験中分類１',1"),
            Ensure("MTM_VARIANCE_REASON_MGRP", "M_GRP_CD='Q02'", "M_GRP_CD,M_GRP_NM,DSPORDER", "'Q02','試験中分類２',2"),
            Ensure("MTM_VARIANCE_REASON", "REASON_CD='Q0101'", "REASON_CD,REASON_NM,DSPORDER", "'Q0101','試験理由１',1"),
            Ensure("MTM_VARIANCE_REASON", "REASON_CD='Q0201'", "REASON_CD,REASON_NM,DSPORDER", "'Q0201','試験理由２',2")}
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim d = o.Open(New BRIVIVEL220F010("a"))
                    Ctl(Of TabControl)(d, "tab001BRIVIVEL220F010").SelectedIndex = 0
                    Pump()
                    Dim lg = Ctl(Of DataGridView)(d, "dgv003BRIVIVEL220F010"), mg = Ctl(Of DataGridView)(d, "dgv004BRIVIVEL220F010")
                    Dim g = Ctl(Of DataGridView)(d, "dgv011BRIVIVEL220F010")
                    ClickCell(lg, lg.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "Q").Index, 1)
                    Assert.Equal(2, mg.Rows.Count)
                    Assert.True(g.Rows.Count = 2, "reasons: " & g.Rows.Count & "; " & String.Join(" / ", msgs))
                    ClickCell(mg, 1, 1)
                    Assert.Equal("Q0201", CStr(g.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value))
                    ClickCell(g, 0, 1)
                    Click(d, "btn004BRIVIVEL000F010")
                    Assert.Equal("Q0201", CStr(o.Got.Last().Value.Value))
                    Assert.Empty(msgs)
                End Sub)
        Finally
            BrivivelTest.Undo(u)
        End Try
    End Sub

    ''' <summary>The face sheet's required items (name, kana, gender, birth).</summary>
    Private Shared Sub Fill(f As Form)
        Ctl(Of Control)(f, "txt011BRIVIVEL000F030").Text = "試験　太郎"
        Ctl(Of Control)(f, "txt017BRIVIVEL000F030").Text = "ｼｹﾝ ﾀﾛｳ"
        CObj(Ctl(Of Control)(f, "cmb023BRIVIVEL000F030")).SelectedValue = "1"
        CObj(Ctl(Of Control)(f, "dte026BRIVIVEL000F030")).DateValue = New Date(1970, 4, 1)
    End Sub

    ''' <summary>180F010 for an unknown number (170F010's Yes to 新規に患者登録): closed untouched, closed right after 登録,
    ''' and closed with an edit answered いいえ (discard), it closes each time, asking only in the last case.</summary>
    <Fact>
    Public Sub NewPatient180ClosesAfterASaveAndWithoutOne()
        StartUp()
        PatientTests.Clean()
        Dim u As New List(Of String) From {Ensure("XTM_GENDER", "GENDER_CD='1'", "GENDER_CD,GENDER_NM", "'1','男'")}
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim n = o.Open(New BRIVIVEL170F010(BRIVIVEL170F010.Enum_ExeMode.eMedicalIns))
                    For Each save In {False, True}
                        Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PatientTests.PNO
                        Click(n, "btn004BRIVIVEL000F010")
                        Dim f = Child(Of BRIVIVEL180F010)(msgs)
                        If save Then
                            Fill(f)
                            Click(f, "btn004BRIVIVEL000F030")
                            Assert.Equal(1, Rows("SELECT 1 FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO=@P", "@P", PatientTests.PNO).Rows.Count)
                        End If
                        Click(f, "btn006BRIVIVEL000F030")
                        Assert.True(f.IsDisposed, "180F010 still open; " & String.Join(" / ", msgs))
                        PatientTests.Clean()
                    Next
                    Assert.DoesNotContain(msgs, Function(m) m.StartsWith("変更箇所"))
                End Sub)
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim f = o.Open(New BRIVIVEL180F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ins, PatientTests.PNO, Nothing, True))
                    Fill(f)
                    Click(f, "btn006BRIVIVEL000F030")
                    Assert.Equal("変更箇所があります。更新します。よろしいですか？ (Q0005)", msgs.Single())
                    Assert.True(f.IsDisposed, "180F010 still open after いいえ")
                    Assert.Equal(0, Rows("SELECT 1 FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO=@P", "@P", PatientTests.PNO).Rows.Count)
                End Sub, DialogResult.No)
        Finally
            PatientTests.Clean()
            BrivivelTest.Undo(u)
        End Try
    End Sub

    ''' <summary>180F010 opened without a patient number, a department chosen, then 閉じる answered いいえ: the screen is cleared for
    ''' the next patient, its department with it.</summary>
    <Fact>
    Public Sub Cleared180KeepsNoDepartment()
        StartUp()
        Run(Sub(msgs)
                Dim f = New Owner().Open(New BRIVIVEL180F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ins, Nothing))
                Dim d = Ctl(Of Control)(f, "cmb043BRIVIVEL000F030")
                CObj(d).SelectedValue = "01"
                Assert.Equal("01", d.Text)
                Click(f, "btn006BRIVIVEL000F030")
                Assert.False(f.IsDisposed, String.Join(" / ", msgs))
                Assert.Equal("", d.Text)
            End Sub, DialogResult.No)
    End Sub

    ''' <summary>070F010 from the menu: a patient registered, then 閉じる asks nothing and (opened without a number) offers
    ''' 170F010 for the next patient; closing that leaves the screen.</summary>
    <Fact>
    Public Sub LendingFaceSheet070ClosesAfterASaveWithoutAsking()
        StartUp()
        PatientTests.Clean()
        Dim u As New List(Of String) From {Ensure("XTM_GENDER", "GENDER_CD='1'", "GENDER_CD,GENDER_NM", "'1','男'")}
        Try
            Run(Sub(msgs)
                    Dim f = BT4MENU.clsBT4Menu.openFunction(Rows(BT4MENU.sqlBT4MenuMenu.selMenu2).Select("FNC_CD='BRIVIVEL070F010'")(0), -1, -1, Nothing)
                    Pump()
                    Dim n = Child(Of BRIVIVEL170F010)(msgs)
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = PatientTests.PNO
                    Click(n, "btn004BRIVIVEL000F010")
                    Fill(f)
                    Click(f, "btn004BRIVIVEL000F030")
                    Assert.Equal(1, Rows("SELECT 1 FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO=@P", "@P", PatientTests.PNO).Rows.Count)
                    Click(f, "btn006BRIVIVEL000F030")
                    Assert.DoesNotContain(msgs, Function(m) m.StartsWith("変更箇所"))
                    n = Child(Of BRIVIVEL170F010)(msgs)
                    Click(n, "btn005BRIVIVEL000F010")
                    Assert.True(f.IsDisposed, "070F010 still open; " & String.Join(" / ", msgs))
                End Sub)
        Finally
            PatientTests.Clean()
            BrivivelTest.Undo(u)
        End Try
    End Sub
End Class
