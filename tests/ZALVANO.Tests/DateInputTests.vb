' A date that is no date, typed in a date field (BT_Date) of 督促 (ZALVANO020F010), is told in the status
' bar with its text from the seed (db/seed/05_XTM_SYSMSG.sql), not "メッセージはありません".
Imports Xunit
Imports TELREMEX

Public Class DateInputTests
    <Fact>
    Public Sub BadDateIsToldInTheStatusBar()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                Dim dte = Ctl(Of BT_Date)(frm, "dte017ZALVANO020F010")
                Dim box = CType(dte.Controls.Find("mst001BT_Date", True)(0), MaskedTextBox)
                box.Text = "2026/13/45"
                frm.ActiveControl = dte
                frm.ValidateChildren()
                Assert.Equal("日付の入力が正しくありません。 (S0009)", frm.sst001frmBase.Items("tsl002frmBase").Text)
                box.Text = ""
                frm.Close()
            End Sub)
    End Sub
End Class
