Imports System.Windows.Forms
Imports Xunit

Partial Public Class XSYTests

    ''' <summary>The control Mono's message loop hands a key to: the one holding the keyboard focus.</summary>
    Private Shared Function Focused(c As Control) As Control
        If c.Focused Then Return c
        For Each ch As Control In c.Controls
            If Focused(ch) IsNot Nothing Then Return Focused(ch)
        Next
        Return Nothing
    End Function

    ''' <summary>端末登録(F7) and 印刷(F9) stand clear of 終了(F12), so a click on them does not close the screen.</summary>
    <Fact>
    Public Sub XSY030F010_XSY050F010_ButtonsStandClearOfClose()
        StartUp()
        For Each s In {({"XSY030F010", "btn002XSY030F010"}), ({"XSY050F010", "btn003XSY050F010"})}
            RunForm(s(0),
                Sub(frm, msgs)
                    Dim btn = Ctl(Of Button)(frm, s(1)).Bounds
                    Dim close = Ctl(Of Button)(frm, "btn004XSY000F010").Bounds
                    Assert.False(btn.IntersectsWith(close), s(0) & ": " & btn.ToString() & " / " & close.ToString())
                End Sub)
        Next
    End Sub

    ''' <summary>After each message the screen's F-keys still reach it: 更新's messages (the screen's own), then F9 (印刷: its report file
    ''' is missing, a message of the shared report code), then F12 closes the screen.</summary>
    <Fact>
    Public Sub XSY050F010_TakesFKeysAfterAMessage()
        StartUp()
        Exec("UPDATE XTM_PRINTSETTING_ACCESS SET FILE_NM='NOFILE.mde' WHERE LEDGERSHEET_CD='XSY050R010'")
        Dim key = Sub(frm As Form, k As Keys)
                      Dim c = Focused(frm)
                      Assert.True(c IsNot Nothing, "after the message no control of the screen has the keyboard")
                      c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(k), IntPtr.Zero))
                      Pump(300)
                  End Sub
        Try
            RunForm("XSY050F010",
                Sub(frm, msgs)
                    Ctl(Of Button)(frm, "btn002XSY050F010").PerformClick()      '更新: Q0001, I0006
                    WaitFor(Function() msgs.Count >= 2)
                    Pump(300)
                    key(frm, Keys.F9)                                           '印刷: E0003 (no report file)
                    WaitFor(Function() msgs.Count >= 3)
                    Assert.Contains("(E0003)", msgs(2))
                    Pump(300)
                    key(frm, Keys.F12)
                    Assert.True(frm.IsDisposed)
                End Sub)
        Finally
            Exec("UPDATE XTM_PRINTSETTING_ACCESS SET FILE_NM='BT4mdb.mde' WHERE LEDGERSHEET_CD='XSY050R010'")
        End Try
    End Sub

End Class
