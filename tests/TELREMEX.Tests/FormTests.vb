Imports Xunit
Imports TELREMEX

Public Class FormTests
    <Fact>
    Public Sub FormDerivedFromFrmBaseAndIconsAreCreated()
        Using f As New XCM000F010()
            Assert.IsAssignableFrom(Of frmBase)(f)
            Assert.NotNull(f.Icon)
        End Using
        Dim bmp As New clsBmp()
        Assert.NotNull(bmp.getBmp(clsBmp.Enum_BmpType.Calendar))
    End Sub
End Class
