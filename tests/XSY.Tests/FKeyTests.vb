' The screen's F-keys after a child screen closes (and after an end-of-run message: バックアップ's F12 after its I0006,
' in XSY020F010_BacksUpDatabaseTemplatesAndConfig); and after an error list closes.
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

    ''' <summary>ライセンス's 端末登録 (XSY030F020), opened by its button.</summary>
    Private Shared Function OpenTerminalRegistration(frm As Form) As Form
        Ctl(Of Button)(frm, "btn002XSY030F010").PerformClick()   '端末登録
        Pump(500)
        Return Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "XSY030F020")
    End Function

    ''' <summary>ライセンス takes F12 after its 端末登録 (XSY030F020) has closed.</summary>
    <Fact>
    Public Sub XSY030F010_TakesFKeysAfterTerminalRegistrationCloses()
        RunForm("XSY030F010",
            Sub(frm, msgs)
                Dim dlg = OpenTerminalRegistration(frm)
                PressKey(dlg, Keys.F12)
                Assert.True(dlg.IsDisposed)
                PressKey(frm, Keys.F12)
                Assert.True(frm.IsDisposed)
            End Sub)
    End Sub

    ''' <summary>端末登録 takes F12 after its error list, whose E0014 row names the product box that
    ''' is disabled on an unlicensed database, has closed.</summary>
    <Fact>
    Public Sub XSY030F020_TakesFKeysAfterErrorListOnDisabledBoxCloses()
        RunForm("XSY030F010",
            Sub(frm, msgs)
                Dim dlg = OpenTerminalRegistration(frm)
                Ctl(Of Control)(dlg, "cmb004XSY030F020").Text = "NEWPC"
                PressKey(dlg, Keys.F7)                                   '登録: no product chosen
                WaitFor(Function() msgs.Contains("ERRLIST"))
                Pump(300)
                PressKey(dlg, Keys.F12)
                Assert.True(dlg.IsDisposed)
            End Sub)
    End Sub

End Class
