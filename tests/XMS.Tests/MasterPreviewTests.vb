' The previews of マスタ保守's 病院名 (XMS040F010), 医療機関 (XMS130F010) and 医療機関グループ (XMS130F020) on the shipped
' print settings (db/seed/60_PRINTSETTING.sql) and report file (stubs/Office/mdb/BT4mdb.mde, put where the program looks
' for it: the mdb folder beside the test host's folder, as BT4MENU's build puts it beside the exe's): each reaches its
' report, its line in the Access stand-in's Access.txt.
Imports Xunit

Public Class MasterPreviewTests
    <Theory>
    <InlineData("btn124MMS010F010", "", "XMS040R010")>
    <InlineData("btn043MMS010F010", "", "XMS130R010")>
    <InlineData("btn043MMS010F010", "btn006XMS130F010", "XMS130R020")>
    Public Sub MasterPreviewReachesItsReport(menuBtn As String, groupBtn As String, report As String)
        StartUp()
        Dim mde = New BRIVIVEL.clsCom().setReportPath("BT4mdb.mde")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mde))
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "mdb", "BT4mdb.mde"), mde, True)
        '(a group and an institution to list)
        Exec("DELETE FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD='T936'")
        Exec("DELETE FROM MTM_MED_AGENCY_GRP WHERE MED_AGENCY_GRP_CD='T936'")
        Exec("INSERT INTO MTM_MED_AGENCY_GRP (MED_AGENCY_GRP_CD,MED_AGENCY_GRP_NM,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('T936',N'試験グループ',1,'0001',GETDATE())")
        Exec("INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD,MED_AGENCY_NM,MED_AGENCY_GRP_CD,DSPORDER,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('T936',N'試験医院','T936',1,'0001',GETDATE())")
        Dim txt = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output", "Access.txt")
        IO.File.Delete(txt)
        Dim shown = Function() IO.File.Exists(txt) AndAlso IO.File.ReadAllText(txt).Contains("," & report)
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, menuBtn)
                Dim frm = Child(Of Form)(mms)
                If groupBtn <> "" Then
                    Click(frm, groupBtn)
                    frm = Child(Of Form)(frm)
                End If
                Click(frm, "btn004XMS000F010")                                 'プレビュー
                Dim t0 = Now
                While Not (shown() AndAlso frm.Cursor Is Cursors.Default) AndAlso Not msgs.Any(Function(m) m.Contains("(E")) AndAlso (Now - t0).TotalSeconds < 20     'shown, and the Access thread done
                    Pump()
                End While
                Assert.True(shown(), report & " not shown: " & String.Join(" / ", msgs))
            End Sub)
        Exec("DELETE FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD='T936'")
        Exec("DELETE FROM MTM_MED_AGENCY_GRP WHERE MED_AGENCY_GRP_CD='T936'")
    End Sub
End Class
