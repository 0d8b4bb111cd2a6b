Imports Xunit
Imports TELREMEX

''' <summary>The seeded message texts (db/seed/05_XTM_SYSMSG.sql) as clsMsg shows them for what their callers pass.</summary>
Public Class SeedTests
    <Fact>
    Public Sub MessagesReadWholeForWhatTheirCallersPass()
        clsSysMst.ctlConfigData = TestDb.Config()
        Dim msg As New clsMsg()
        Assert.True(msg.setData() > 0)
        Dim shown = {msg.getMessage("MSR000F020", "E0005"),                          'no row chosen
                     msg.getMessage("BRIVIVEL080F020", "E0001", New String() {Nothing}),            'a required field empty
                     msg.getMessage("BRIVIVEL040F010", "Q0005", "初期値に戻", Nothing),
                     msg.getMessage("MSR000F030", "I0006", "CSV出力", "出力場所：C:\x"),  'shown when the output has finished
                     msg.getMessage("LMS030F010", "E0020", "区分を選択", Nothing)}
        Assert.DoesNotContain(shown, Function(m) m.Contains("%"))
        Assert.Equal("初期値に戻します。よろしいですか？ (Q0005)", shown(2))
        Assert.StartsWith("CSV出力が完了しました。", shown(3))
        Assert.Equal("区分を選択してください。 (E0020)", shown(4))
    End Sub
End Class
