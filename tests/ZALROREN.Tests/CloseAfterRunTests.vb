Imports Xunit

Partial Public Class ZALROREN010F010Tests
    Private Shared Function Focused(c As Control) As Control
        If c.Focused Then Return c
        For Each ch As Control In c.Controls
            If Focused(ch) IsNot Nothing Then Return Focused(ch)
        Next
        Return Nothing
    End Function

    ''' <summary>After the run's closing message F12 still reaches the form (handed, as Mono's message loop hands a key, to the
    ''' control holding the keyboard) and closes it.</summary>
    <Fact>
    Public Sub ClosesOnF12AfterTheRun()
        NewDb(21)     ' the last script alone
        RunForm(
            Sub(frm, msgs)
                Execute(frm, msgs)
                Assert.Equal("レベルアップが完了しました。", msgs.Last())
                Dim c = Focused(frm)
                Assert.True(c IsNot Nothing, "after the message no control of the form has the keyboard")
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                Assert.True(frm.IsDisposed)
            End Sub)
        Exec("DELETE FROM MTM_SEARCH_CSV_FIELD WHERE TABLE_CD = '2' AND FIELD_CD BETWEEN '100' AND '107'")     '4.22's rows, which the full level-up test counts
    End Sub
End Class
