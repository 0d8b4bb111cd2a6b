' The imports of 016_RALMEVO on plain rows (RALMEVO010F010's input check, the
' patient-number check, the admission import's death division, the chart-lending imports).
Imports System.IO
Imports TELREMEX
Imports Xunit

Partial Public Class RalmevoTests

    ' 基本／入退院 ticked on a file in a folder that does not exist: the error list gives E0015, no S0007 (DirectoryNotFound).
    <Fact>
    Public Sub ImportFileInMissingFolderGivesE0015()
        Dim shown As String = ""
        Dim msgs = RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", Path.Combine(Dir, "nofolder", "BT4KJNY1.CSV"))
                Click(frm, "btn005RALMEVO000F010")
                For Each f In Application.OpenForms.OfType(Of XCM020F010)().ToList()   'the error list, read and closed
                    For Each r As DataGridViewRow In Ctl(Of DataGridView)(f, "dgv002XCM020F010").Rows
                        shown &= String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)))
                    Next
                    f.Close()
                Next
            End Sub)
        Assert.True(shown.Contains("E0015") AndAlso Not msgs.Any(Function(m) m.Contains("S0007")), shown & " | " & String.Join(" | ", msgs))
    End Sub

    ' 患者基本情報 (BT4KJ.CSV): a ten-character patient number with a decimal point is not digits only; it is logged as
    ' E0030 and no patient lands under it.
    <Fact>
    Public Sub PatientNumberWithADecimalPointIsRefused()
        Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012.45'")
        Try
            Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012.45", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23"))
            Dim msgs = RunScreen("RALMEVO010F010",
                Sub(frm)
                    Pick(frm, "chk092RALMEVO010F010", "txt093RALMEVO010F010", csv)
                    frm.F7KeyProc()
                End Sub)
            Dim lg = Query("SELECT ERR_FLG, ERR_CD FROM MTT_IMP_LOG_BASIC ORDER BY SERIAL_NO")
            Assert.True(1 = lg.Rows.Count, String.Join(" | ", msgs))
            Assert.Equal("E0030", lg.Rows(0)("ERR_CD").ToString)
            Assert.Equal(0, Query("SELECT PATIENT_NO FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012.45'").Rows.Count)
        Finally
            Exec("DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO = '0000012.45'")
        End Try
    End Sub

    ' 入退院歴 (BT4KJNY1.CSV): a stay admitted on 2024/04/01 and discharged dead (outcome of FIXED_CD 3) on 2024/04/02,
    ' both without a time: the death row gets the within-48-hours division (MTM_DEATH_DIV FIXED_CD 3).
    <Fact>
    Public Sub DeathTheDayAfterAdmissionIsWithin48Hours()
        Stay(False)
        ChartItems(True)
        Exec("DELETE FROM LORRIRIA_DEATH WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM MTM_DEATH_DIV WHERE DEATH_DIV_CD IN ('98','99')")
        Exec("DELETE FROM MTM_OUT_HSP_OUTCOME WHERE OUT_HSP_OUTCOME_CD = '99'")
        Exec("INSERT INTO MTM_DEATH_DIV (DEATH_DIV_CD, DEATH_DIV_NM, DEATH_DIV_RNM, FIXED_CD, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('98', '24時間以内', '24h', '2', 'ZZZZ', GETDATE()), ('99', '48時間以内', '48h', '3', 'ZZZZ', GETDATE())")
        Exec("INSERT INTO MTM_OUT_HSP_OUTCOME (OUT_HSP_OUTCOME_CD, OUT_HSP_OUTCOME_NM, OUT_HSP_OUTCOME_RNM, FIXED_CD, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('99', '死亡', '死亡', '3', 99, 'ZZZZ', GETDATE())")
        Try
            Dim msgs As New List(Of String)
            For Each outDt In {"", "2024/04/02"}
                Dim f() As String = Row(50, If(outDt = "", "A", "B"), "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23", "", "", "", "01", "1", "", "2024/04/01", "1").Split(","c)
                f(15) = outDt : f(16) = If(outDt = "", "", "1") : f(19) = If(outDt = "", "", "99")
                Dim csv = WriteCsv("BT4KJNY1.CSV", String.Join(",", f))
                msgs.AddRange(RunScreen("RALMEVO010F010",
                    Sub(frm)
                        Pick(frm, "chk032RALMEVO010F010", "txt033RALMEVO010F010", csv)
                        frm.F7KeyProc()
                    End Sub))
                Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM MTT_IMP_LOG_BASIC_HSP ORDER BY SERIAL_NO")
                Assert.True(1 = lg.Rows.Count AndAlso "0" = lg.Rows(0)(0).ToString, lg.Rows(0)(1).ToString & lg.Rows(0)(2).ToString & " | " & String.Join(" | ", msgs))
            Next
            Dim dd = Query("SELECT DEATH_DIV FROM LORRIRIA_DEATH WHERE PATIENT_NO = '0000012345'")
            Assert.Equal(1, dd.Rows.Count)
            Assert.Equal("99", dd.Rows(0)(0).ToString)
        Finally
            Exec("DELETE FROM LORRIRIA_DEATH WHERE PATIENT_NO = '0000012345'")
            Exec("DELETE FROM MTM_DEATH_DIV WHERE DEATH_DIV_CD IN ('98','99')")
            Exec("DELETE FROM MTM_OUT_HSP_OUTCOME WHERE OUT_HSP_OUTCOME_CD = '99'")
            Stay()
            Stay(False)
            ChartItems(False)
        End Try
    End Sub

    ' 患者基本情報 for chart lending (BT4KJL.CSV on RALMEVO030F010, item 81) of a patient seen in two departments: the
    ' visit dates of the file's last department (01) are updated, the other department's row (02) stays as it was.
    <Fact>
    Public Sub LendingPatientImportUpdatesOnlyItsDepartmentsVisits()
        LendingItems()
        Stay(False)
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO = '0000012345'")
        Exec("INSERT INTO XTM_SUBJECT_CONSULTATION (PATIENT_NO, DEPT_CD, FIRSTHSPVST_DT, FINALHSPVST_DT, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('0000012345', '01', '2020-01-01', '2020-01-01', 'ZZZZ', GETDATE()), ('0000012345', '02', '2021-01-01', '2021-01-01', 'ZZZZ', GETDATE())")
        Try
            Dim csv = WriteCsv("BT4KJL.CSV", Row(23, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "2", "1980/01/23", "2024/04/01", "2024/05/01", "01"))
            Dim msgs = RunScreen("RALMEVO030F010",
                Sub(frm)
                    Pick(frm, "chk080RALMEVO030F010", "txt081RALMEVO030F010", csv)
                    CType(Ctl(Of DataGridView)(frm, "dgv086RALMEVO030F010").DataSource, DataTable).Select("MNGITEM_CD = '81'")(0)("SELECTED") = -1
                    Click(frm, "btn005RALMEVO000F010")
                End Sub)
            Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM LTT_IMP_LOG_BASIC ORDER BY SERIAL_NO")
            Assert.True(1 = lg.Rows.Count AndAlso "0" = lg.Rows(0)(0).ToString, String.Join(" | ", msgs))
            Dim sc = Query("SELECT DEPT_CD, FINALHSPVST_DT FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO = '0000012345' ORDER BY DEPT_CD")
            Assert.Equal("01 2024/05/01, 02 2021/01/01",
                         String.Join(", ", sc.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & " " & CDate(r(1)).ToString("yyyy/MM/dd"))))
        Finally
            Exec("DELETE FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO = '0000012345'")
            Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
            Stay(False)
        End Try
    End Sub

    ' 入退院歴 for chart lending (BT4KJNY1L.CSV, item 82) with the first receiving date taken from the file
    ' (FIRSTRECEIVING_FLG 1): taken from the admission date (FIRSTRECEIVING_DT 0), the item lands; taken from the discharge
    ' date (1), which an admission row without the discharge flag may not give, the row is refused with E0016.
    <Fact>
    Public Sub LendingAdmissionChecksTheFlaggedItemsColumn()
        LendingItems()
        Stay(False)
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Try
            Dim f() As String = Row(50, "A", "0000012345", "山田　花子", "ﾔﾏﾀﾞ ﾊﾅｺ", "2", "1980/01/23", "", "", "", "01", "1", "", "2024/04/01", "1").Split(","c)
            f(16) = "0"
            For Each fromCol In {"0", "1"}
                Exec("UPDATE LTM_MNGITEM_DEFINITION SET FIRSTRECEIVING_FLG = '1', FIRSTRECEIVING_DT = '" & fromCol & "' WHERE MNGITEM_CD = '82'")
                Dim csv = WriteCsv("BT4KJNY1L.CSV", String.Join(",", f))
                Dim msgs = RunScreen("RALMEVO030F010",
                    Sub(frm)
                        Pick(frm, "chk039RALMEVO030F010", "txt040RALMEVO030F010", csv)
                        CType(Ctl(Of DataGridView)(frm, "dgv044RALMEVO030F010").DataSource, DataTable).Select("MNGITEM_CD = '82'")(0)("SELECTED") = -1
                        Click(frm, "btn005RALMEVO000F010")
                    End Sub)
                Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM LTT_IMP_LOG_BASIC_HSP ORDER BY SERIAL_NO")
                Assert.True(1 = lg.Rows.Count, String.Join(" | ", msgs))
                Dim items = Query("SELECT MNGITEM_CD FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'").Rows.Count
                If fromCol = "0" Then
                    Assert.True("0" = lg.Rows(0)(0).ToString, lg.Rows(0)(1).ToString & lg.Rows(0)(2).ToString)
                    Assert.Equal(1, items)
                Else
                    Assert.Equal("E0016", lg.Rows(0)(1).ToString)
                    Assert.Equal(0, items)
                End If
                Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
            Next
        Finally
            LendingItems()
            Stay(False)
        End Try
    End Sub

End Class
