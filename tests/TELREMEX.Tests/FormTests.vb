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

    Private Delegate Sub LogFn(level As clsSysMst.logLevel, grpID As String, funcID As String, funcPOS As String, grpName As String, funcName As String, outStr As String)
    Private Shared Sub NoLog(level As clsSysMst.logLevel, grpID As String, funcID As String, funcPOS As String, grpName As String, funcName As String, outStr As String)
    End Sub

    <Fact>
    Public Sub DateWithoutInputKeepsItsDateOnArrowKeys()
        ' A date set to no input (a screen in reference mode): Up in its box leaves the date as it was.
        Using f As New XCM000F010()
            f.setNextParam(New LogFn(AddressOf NoLog), "", "", 0, "")
            Dim d As New BT_Date()
            f.Controls.Add(d)
            f.Show()
            Application.DoEvents()
            d.DateValue = New Date(2024, 3, 5)
            d.CanInput = False
            Dim msk As Control = d.Controls.Find("mst001BT_Date", True)(0)
            msk.PreProcessMessage(Message.Create(msk.Handle, &H100, New IntPtr(Keys.Up), IntPtr.Zero))
            Assert.Equal(New Date(2024, 3, 5), d.DateValue)
        End Using
    End Sub

    <Fact>
    Public Sub NextDlgOpensAFrmBaseDialog()
        Using owner As New XCM000F010(), child As New XCM000F010()
            owner.setNextParam(New LogFn(AddressOf NoLog), "", "", 0, "")
            owner.Show()
            AddHandler child.Shown, Sub() child.Close()
            Assert.Equal(DialogResult.Cancel, owner.nextDlg(child))
        End Using
    End Sub
End Class
