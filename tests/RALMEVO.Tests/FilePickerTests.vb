' システム連携 (RALMEVO010F010) takes F12 after its file picker (clsCom.setFileDialog) is cancelled.
Imports Xunit

Partial Public Class RalmevoTests

    ''' <summary>The control that holds the keyboard, where Mono's message loop hands a key.</summary>
    Private Shared Function Focused(c As Control) As Control
        If c.Focused Then Return c
        For Each ch As Control In c.Controls
            If Focused(ch) IsNot Nothing Then Return Focused(ch)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub TakesF12AfterTheFilePickerIsCancelled()
        Dim closed As Boolean
        RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", "")
                Dim tm As New Timer With {.Interval = 100}      'the file picker, cancelled
                AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm").ToList().ForEach(Sub(f) f.DialogResult = DialogResult.Cancel)
                tm.Start()
                Ctl(Of Button)(frm, "btn034RALMEVO010F010").Focus()
                Click(frm, "btn034RALMEVO010F010")                     '参照
                tm.Stop()
                Dim c = Focused(frm)
                Assert.True(c IsNot Nothing, "no control has the keyboard")
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                closed = frm.IsDisposed
            End Sub)
        Assert.True(closed)
    End Sub

End Class
