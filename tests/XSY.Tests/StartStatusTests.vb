' Datetime on SQL Server's 1/300-second grid, through 端末状況 (XSY010F010).
Imports Xunit
Imports TELREMEX

Partial Public Class XSYTests

    ' 端末状況 deletes start-status rows whatever their milliseconds: the row the start's openFunction writes (DateTime.Now)
    ' and one stamped by the database clock (GETDATE, as the tables' DEFAULT (getdate()) stamps rows), taken again
    ' (bounded) until its milliseconds are not on the grid as the clock gives them (.005, .999: SQL Server keeps .007, 1.000)
    <Fact>
    Public Sub XSY010F010_DeletesStartStatusWhateverItsMilliseconds()
        StartUp()
        For i = 1 To 20
            Exec("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM='OTHERPC'")
            Exec("INSERT INTO QUAVOTEC_STARTSTATUS(HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,USER_CD) VALUES('OTHERPC',GETDATE(),'XSY020F010','バックアップ',5,'システム','0001')")
            If Not "037".Contains(CStr(Exec("SELECT CONVERT(varchar, START_DT, 121) FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM='OTHERPC'")).Last()) Then Exit For
        Next
        RunForm("XSY010F010",
            Sub(frm, msgs)
                Dim dgv = Ctl(Of DataGridView)(frm, "dgv003XSY010F010")
                For Each fnc In {"XSY020F010", "BT4Menu"}
                    Dim r = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.DataBoundItem IsNot Nothing AndAlso CType(x.DataBoundItem, DataRowView)("FNC_CD").ToString() = fnc)
                    dgv.CurrentCell = r.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    Dim n = msgs.Count
                    Ctl(Of Button)(frm, "btn001XSY010F010").PerformClick()
                    WaitFor(Function() msgs.Count > n)
                    Pump(300)
                Next
            End Sub)
        Assert.Equal(0, CInt(Exec("SELECT COUNT(*) FROM QUAVOTEC_STARTSTATUS WHERE FNC_CD IN ('XSY020F010','BT4Menu')")))
    End Sub
End Class
