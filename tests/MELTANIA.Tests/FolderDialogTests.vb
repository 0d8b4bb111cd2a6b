' MELTANIA010F010 takes F12 after 出力先's folder dialog is cancelled.
Imports Xunit

Partial Public Class MELTANIA010F010Tests

    <Fact>
    Public Sub TakesF12AfterTheFolderDialogIsCancelled()
        RunForm(
            Sub(frm, msgs)
                ' PerformClick does not return while the folder dialog is open, so this timer does
                ' the cancelling. Every 100 ms it sets Cancel on any visible form of the common
                ' dialog's form type.
                Dim tm As New Timer With {.Interval = 100}      'the folder dialog, cancelled
                AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm").ToList().ForEach(Sub(f) f.DialogResult = DialogResult.Cancel)
                tm.Start()
                Ctl(Of Button)(frm, "btn010MELTANIA010F010").Focus()
                Ctl(Of Button)(frm, "btn010MELTANIA010F010").PerformClick()  '…
                tm.Stop()
                Dim c = Focused(frm)
                Assert.True(c IsNot Nothing, "no control has the keyboard")
                ' &H100 is WM_KEYDOWN. F12 goes to whichever control holds focus once the dialog
                ' is gone, and the form must end up disposed.
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                Assert.True(frm.IsDisposed)
            End Sub)
    End Sub

End Class
