' 015_ZALVANO on the seeded lend masters alone (db/seed/80_MASTERS.sql: items 1 and 2, their statuses, storage place, aim,
' place): 受領貸出 opens and stays open, 督促 finds its lend-item master.
Imports Xunit

Public Class SeedTests
    <Fact>
    Public Sub ReceiptAndReminderOpenOnTheSeededMasters()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO010F010")
                Assert.True(frm.Visible AndAlso Not frm.IsDisposed, "closed: " & String.Join(" / ", msgs))
                frm.Close()
                Dim rem2 = OpenMenu("ZALVANO020F010")
                rem2.Close()
                Assert.DoesNotContain(msgs, Function(m) m.Contains("(E0015)") OrElse m.Contains("(E0009)") OrElse m.Contains("(S"))
            End Sub)
    End Sub
End Class
