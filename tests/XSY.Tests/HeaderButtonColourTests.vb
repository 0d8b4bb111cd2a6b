' The header buttons of ライセンス (XSY030F010) and 動作環境設定 (XSY050F010).
Imports System.Windows.Forms
Imports Xunit

Partial Public Class XSYTests

    ''' <summary>F7/F9 are drawn on the close button's background, not on the header's dark red.</summary>
    <Fact>
    Public Sub XSY030F010_XSY050F010_HeaderButtonsHaveTheCloseButtonsBackColor()
        StartUp()
        For Each s In {({"XSY030F010", "btn002XSY030F010"}), ({"XSY050F010", "btn002XSY050F010", "btn003XSY050F010"})}
            RunForm(s(0),
                Sub(frm, msgs)
                    For Each b In s.Skip(1)
                        Assert.Equal(Ctl(Of Button)(frm, "btn004XSY000F010").BackColor, Ctl(Of Button)(frm, b).BackColor)
                    Next
                End Sub)
        Next
    End Sub

End Class
