Imports TELREMEX
Imports Xunit

''' <summary>MSR010F010's 詳細１ 入院時刻 (a TIME BT_Mask) told of a bad time: 25:99 typed, Tab shows S0016 in the
''' status bar and the focus stays in the box.</summary>
Public Class TimeInputTests
    <Fact>
    Public Sub BadTimeIsToldAndKeepsTheFocus()
        StartUp()
        Dim bar As String = Nothing, stays As Boolean
        RunSta(Sub()
                   Using frm As frmBase = OpenFromMenu("MSR010F010")
                       Ctl(Of Button)(frm, "btn002MSR010F010").PerformClick()          '詳細１
                       DetailTests.Tick(frm, "chk123MSR010C020")                        '入院時刻
                       Dim msk = Ctl(Of BT_Mask)(frm, "msk124MSR010C020")
                       Application.DoEvents()
                       msk.Focus()
                       msk.Text = "25:99"
                       msk.PreProcessMessage(Message.Create(msk.Handle, &H100, New IntPtr(Keys.Tab), IntPtr.Zero))
                       Application.DoEvents()
                       bar = frm.sst001frmBase.Items("tsl002frmBase").Text
                       stays = msk.Focused
                       msk.Text = ""
                       frm.Close()
                   End Using
               End Sub)
        Assert.Equal("時間の入力が正しくありません。 (S0016)", bar)
        Assert.True(stays, "the focus left 入院時刻")
    End Sub
End Class
