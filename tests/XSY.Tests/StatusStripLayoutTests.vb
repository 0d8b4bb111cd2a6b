' The grid of ライセンス (XSY030F010) and the tabs of 動作環境設定 (XSY050F010) end above frmBase's status strip.
Imports Xunit

Partial Public Class XSYTests

    <Fact>
    Public Sub XSY030F010_XSY050F010_ListEndsAboveTheStatusStrip()
        StartUp()
        For Each s In {({"XSY030F010", "dgv003XSY030F010"}), ({"XSY050F010", "tab005XSY050F010"})}
            RunForm(s(0),
                Sub(frm, msgs)
                    Dim c = Ctl(Of Control)(frm, s(1))
                    Assert.True(c.Bottom <= frm.sst001frmBase.Top, s(1) & " " & c.Bottom & " > " & frm.sst001frmBase.Top)
                End Sub)
        Next
    End Sub

End Class
