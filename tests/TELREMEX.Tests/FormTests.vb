Imports Xunit
Imports TELREMEX

Public Class FormTests
    <Fact>
    Public Sub FormDerivedFromFrmBaseAndIconsAreCreated()
        Using f As New XCM000F010()
            Assert.IsAssignableFrom(Of frmBase)(f)
            Assert.NotNull(f.Icon)
        End Using
        ' Shown, frmBase_Load removes the close item of the system menu through USER32 (the native stand-in here).
        Using f As New XCM000F010()
            f.Show()
            Application.DoEvents()
            Assert.True(f.Visible)
        End Using
        Dim bmp As New clsBmp()
        Assert.NotNull(bmp.getBmp(clsBmp.Enum_BmpType.Calendar))
    End Sub
End Class
