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
                    ' Ticking chk002 turns on the patient-number range condition; without it the
                    ' two boxes below are not part of the search.
                    Ctl(Of CheckBox)(frm, "chk002MSR010C010").Checked = True
                    Ctl(Of Control)(frm, "msk003MSR010C010").Text = "9000000001"
                    Ctl(Of Control)(frm, "msk005MSR010C010").Text = "9000000002"
                    ' Pressing btn070 runs the search; its rows are then read back from the
                    ' database for user 0001 and search number 1, not from the screen.
                    Ctl(Of Button)(frm, "btn070MSR010F010").PerformClick()
                    frm.Close()
                End Using
            End Sub)
        ' Ordering by PATIENT_NO makes Rows(0) the lower number, 9000000001, so the first-row
        ' check does not depend on insert order.
        Dim res = Query("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO FROM MTT_SEARCH_RESULT WHERE USER_CD='0001' AND SEARCH_NO=1 ORDER BY PATIENT_NO")
        Assert.True(res.Rows.Count = 2, String.Join(" | ", msgs))
        Assert.Equal("9000000001", res.Rows(0)("PATIENT_NO").ToString)
        ' MTT_SEARCH_INFO holds the totals for the same slot; two patients and two CH rows are
        ' expected, that is, one CH row for each patient found.
        Dim info = Query("SELECT PATIENT_NUM,HSP_HISTORY_NUM,CH_NUM FROM MTT_SEARCH_INFO WHERE USER_CD='0001' AND SEARCH_NO=1")
        Assert.Equal(2, CInt(info.Rows(0)("PATIENT_NUM")))
        Assert.Equal(2, CInt(info.Rows(0)("CH_NUM")))
    End Sub

    ''' <summary>誕生日 (month and day of 生年月日) 03/01-03/31 on the standard panel finds 9000000002, born 1960/03/04.</summary>
    <Fact>
    Public Sub BirthdaySearchFindsThePatient()
        StartUp()
        PutPatients()
        Dim msgs = RunSta(
            Sub()
                Using frm As frmBase = OpenFromMenu("MSR010F010")
                    ' Per the summary, only month and day of the birth date are compared, so the
                    ' range 03/01..03/31 takes in a birth on 03/04.
                    Ctl(Of CheckBox)(frm, "chk019MSR010C010").Checked = True
                    Ctl(Of BT_Date)(frm, "dte020MSR010C010").DateValue = New Date(1960, 3, 1)
                    Ctl(Of BT_Date)(frm, "dte022MSR010C010").DateValue = New Date(1960, 3, 31)
                    ListTests.RunSearch(frm)
                    frm.Close()
                End Using
            End Sub)
        ' DISTINCT is needed because a result row also carries HSP_HISTORY_NO and CH_NO, so one
        ' patient can have several rows.
        Dim res = Query("SELECT DISTINCT PATIENT_NO FROM MTT_SEARCH_RESULT WHERE USER_CD='0001' AND SEARCH_NO=1")
        Assert.True(res.Rows.Count = 1 AndAlso res.Rows(0)(0).ToString = "9000000002", String.Join(" | ", msgs))
    End Sub

    ''' <summary>特殊 患者番号ファイル指定: a line with a decimal part is skipped, and the ten-digit number on the next line is searched.</summary>
    <Fact>
    Public Sub PatientNumberFileSkipsADecimalLine()
        StartUp()
        PutPatients()
        ' Slot 1 is cleared first, so rows left by an earlier test cannot make the single-patient
        ' assertion pass.
        Exec("DELETE FROM MTT_SEARCH_RESULT WHERE USER_CD='0001' AND SEARCH_NO=1")
        Dim file = IO.Path.GetTempFileName()
        ' The first line "1.5" has a decimal part and must be skipped; the second holds a
        ' ten-digit patient number.
        IO.File.WriteAllLines(file, {"1.5", "9000000002"})
        Try
            Dim msgs = RunSta(
                Sub()
                    Using frm As frmBase = OpenFromMenu("MSR010F010")
                        Ctl(Of Button)(frm, "btn011MSR010F010").PerformClick()          '特殊
                        Dim tab = Ctl(Of TabControl)(frm, "tab001MSR000C020")
                        ' The file-input option sits on tab page tpg174, which is selected before
                        ' its radio button and path box are set.
                        tab.SelectedTab = Ctl(Of TabPage)(frm, "tpg174MSR010C110")
                        Ctl(Of RadioButton)(frm, "rdo228MSR010C110").Checked = True
                        Ctl(Of Control)(frm, "txt229MSR010C110").Text = file
                        Ctl(Of Button)(frm, "btn070MSR010F010").PerformClick()
                        frm.Close()
                    End Using
                End Sub)
            Dim res = Query("SELECT DISTINCT PATIENT_NO FROM MTT_SEARCH_RESULT WHERE USER_CD='0001' AND SEARCH_NO=1")
            ' Exactly one patient, 9000000002, shows both things: the decimal line added nothing
            ' and reading went on past it.
            Assert.True(res.Rows.Count = 1 AndAlso res.Rows(0)(0).ToString = "9000000002", String.Join(" | ", msgs))
        Finally
            ' Finally deletes the temp file even when RunSta or the assertion throws.
            IO.File.Delete(file)
        End Try
    End Sub
End Class
