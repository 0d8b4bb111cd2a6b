' Issue 40: the screen's F-keys after a child screen closes (and after an end-of-run message: バックアップ's F12 after its I0006,
' in XSY020F010_BacksUpDatabaseTemplatesAndConfig).
Imports System.Windows.Forms
Imports Xunit

Partial Public Class XSYTests

    ''' <summary>A key as Mono's message loop hands it: to the control of the form that holds the keyboard focus.</summary>
    Private Shared Sub PressKey(frm As Form, k As Keys)
        Dim c = Focused(frm)
        Assert.True(c IsNot Nothing, frm.Name & ": no control has the keyboard")
        c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(k), IntPtr.Zero))
        Pump(300)
    End Sub

    ''' <summary>ライセンス takes F12 after its 端末登録 (XSY030F020) has closed.</summary>
    <Fact>
    Public Sub XSY030F010_TakesFKeysAfterTerminalRegistrationCloses()
        RunForm("XSY030F010",
            Sub(frm, msgs)
                Ctl(Of Button)(frm, "btn002XSY030F010").PerformClick()   '端末登録
                Pump(500)
                Dim dlg = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "XSY030F020")
                PressKey(dlg, Keys.F12)
                Assert.True(dlg.IsDisposed)
                PressKey(frm, Keys.F12)
                Assert.True(frm.IsDisposed)
            End Sub)
    End Sub

End Class
