Imports Xunit

Partial Public Class XSYTests

    ''' <summary>端末登録(F7) and 印刷(F9) stand clear of 終了(F12), so a click on them does not close the screen.</summary>
    <Fact>
    Public Sub XSY030F010_XSY050F010_ButtonsStandClearOfClose()
        StartUp()
        For Each s In {({"XSY030F010", "btn002XSY030F010"}), ({"XSY050F010", "btn003XSY050F010"})}
            RunForm(s(0),
                Sub(frm, msgs)
                    Dim btn = Ctl(Of Button)(frm, s(1)).Bounds
                    Dim close = Ctl(Of Button)(frm, "btn004XSY000F010").Bounds
                    Assert.False(btn.IntersectsWith(close), s(0) & ": " & btn.ToString() & " / " & close.ToString())
                End Sub)
        Next
    End Sub

End Class
