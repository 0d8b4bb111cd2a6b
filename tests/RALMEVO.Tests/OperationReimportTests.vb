' CASE over an nvarchar parameter and a float column, through システム連携 (RALMEVO010F010) 手術.
Imports Xunit
Imports TELREMEX
Imports BT4MENU

Partial Public Class RalmevoTests

    ' 手術 (BT4SJKT.CSV) imported again with overwrite (XTM_ENV 00035 = 1) and the duplicate check on (00154 = 1), as the
    ' start reads them: the good row updates the operation (its update binds REMARKS2, a float column, as nvarchar in
    ' CASE WHEN @REMARKS2 IS NULL THEN REMARKS2 ELSE @REMARKS2 END), no new row
    <Fact>
    Public Sub OperationReimportOverwritesWithDuplicateCheck()
        Stay()
        Exec("UPDATE XTM_ENV SET SET_VAL = '1' WHERE OPERATING_SET_CD IN ('00035','00154')")
        Assert.Equal(0, clsBT4Menu.startUp(clsSysMst.ctlConfigData))
        Try
            For Each v In {"開腹術,1.5", "腹腔鏡下手術,2.5"}
                Dim f() As String = Row(60, "A", "0000012345", "01", "2024/04/01", "S", "54.11", "", "1", v.Split(","c)(0), "2024/04/02").Split(","c)
                f(49) = v.Split(","c)(1)
                Dim csv = WriteCsv("BT4SJKT.CSV", String.Join(",", f))
                Dim msgs = RunScreen("RALMEVO010F010",
                    Sub(frm)
                        Pick(frm, "chk052RALMEVO010F010", "txt053RALMEVO010F010", csv)
                        frm.F7KeyProc()
                    End Sub)
                Dim lg = Query("SELECT ERR_FLG, ERR_CD, MESSAGE FROM MTT_IMP_LOG_OPE ORDER BY SERIAL_NO")
                Assert.True("0" = lg.Rows(0)(0).ToString, lg.Rows(0)(2).ToString & " | " & String.Join(" | ", msgs))
            Next
            Dim ope = Query("SELECT OPE_NM, REMARKS2 FROM LORRIRIA_OPE WHERE PATIENT_NO = '0000012345'")
            Assert.Equal(1, ope.Rows.Count)
            Assert.Equal({"腹腔鏡下手術", "2.5"}, ope.Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
        Finally
            Exec("UPDATE XTM_ENV SET SET_VAL = '0' WHERE OPERATING_SET_CD IN ('00035','00154')")
            Assert.Equal(0, clsBT4Menu.startUp(clsSysMst.ctlConfigData))
            Stay(False)
        End Try
    End Sub
End Class
