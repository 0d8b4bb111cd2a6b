' A close the screen switched AutoValidate off for goes through under Mono, as on Windows: 貸出コンボ (LMS070F010)
' in its lending mode (the item combo disabled, holding "XX", which its list lacks) closes on 閉じる(F12) at once.
Imports Xunit

Public Class LendingComboCloseTests
    <Fact>
    Public Sub LendingComboModeClosesOnF12()
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn014LMS010F010")                          '貸出コンボ
                Dim c = Child(Of LMS.LMS070F010)(lms)
                Dim rdo = Ctl(Of RadioButton)(c, "rdo005LMS070F010")
                c.ActiveControl = rdo                                   '貸出, clicked
                rdo.Checked = True
                Assert.Equal("XX", Ctl(Of Control)(c, "cmb003LMS070F010").Text)
                Click(c, "btn008LMS000F010")                            '閉じる(F12)
                Assert.Empty(msgs)
                Assert.True(c.IsDisposed)
                lms.Close()
            End Sub)
    End Sub
End Class
