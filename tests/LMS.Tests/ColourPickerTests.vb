' 管理物 (LMS020F010) takes F12 after its 色コード colour picker is cancelled.
Imports Xunit

Partial Public Class LMSTests

    ''' <summary>The control that holds the keyboard, where Mono's message loop hands a key.</summary>
    Private Shared Function Focused(c As Control) As Control
        ' This is a depth-first search: the control itself if it is focused, otherwise the first
        ' child subtree that holds focus, otherwise Nothing.
        If c.Focused Then Return c
        For Each ch As Control In c.Controls
            If Focused(ch) IsNot Nothing Then Return Focused(ch)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ItemTypeTakesF12AfterTheColourPicker()
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn011LMS010F010")
                Dim itm = Child(Of LMS.LMS020F010)(lms)
                Dim tm As New Timer With {.Interval = 100}      'the colour picker, cancelled
                ' On each tick, any visible common-dialog form is given Cancel. This lets the
                ' modal colour picker opened by the click return, so Click comes back.
                AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm").ToList().ForEach(Sub(f) f.DialogResult = DialogResult.Cancel)
                tm.Start()
                Ctl(Of Button)(itm, "btn093LMS020F010").Focus()
                Click(itm, "btn093LMS020F010")                          '色コード
                tm.Stop()
                Dim c = Focused(itm)
                Assert.True(c IsNot Nothing, "no control has the keyboard")
                ' The key goes to the focused control through PreProcessMessage, where the message
                ' loop would hand it. The item screen is expected to close on F12.
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                Pump()
                Assert.True(itm.IsDisposed)
                lms.Close()
            End Sub)
    End Sub

End Class
