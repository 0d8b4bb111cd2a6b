Imports TELREMEX
Imports Xunit

''' <summary>MSR010F010 search: opened from the menu, the standard panel's patient-number range, search slot 1.</summary>
Public Class SearchTests
    <Fact>
    Public Sub SearchWritesResultRowsAndCounts()
        StartUp()
        PutPatients()
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    Assert.IsType(Of MSR.MSR010F010)(frm)
                    Ctl(Of CheckBox)(frm, "chk002MSR010C010").Checked = True
                    Ctl(Of Control)(frm, "msk003MSR010C010").Text = "9000000001"
                    Ctl(Of Control)(frm, "msk005MSR010C010").Text = "9000000002"
                    Ctl(Of Button)(frm, "btn070MSR010F010").PerformClick()
                    frm.Close()
                End Using
            End Sub)
        Dim res = Query("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO FROM MTT_SEARCH_RESULT WHERE USER_CD='0001' AND SEARCH_NO=1 ORDER BY PATIENT_NO")
        Assert.True(res.Rows.Count = 2, String.Join(" | ", msgs))
        Assert.Equal("9000000001", res.Rows(0)("PATIENT_NO").ToString)
        Dim info = Query("SELECT PATIENT_NUM,HSP_HISTORY_NUM,CH_NUM FROM MTT_SEARCH_INFO WHERE USER_CD='0001' AND SEARCH_NO=1")
        Assert.Equal(2, CInt(info.Rows(0)("PATIENT_NUM")))
        Assert.Equal(2, CInt(info.Rows(0)("CH_NUM")))
    End Sub
End Class
