' RALMEVO030F010 (システム連携 貸出管理): its F7 key runs the import as its 実行(F7) button does; 明細一括(基本情報)'s
' 氏名変更患者 (lbl060) counts a patient imported under another name.
Imports Xunit

Partial Public Class RalmevoTests

    ' 患者基本情報 (BT4KJ) picked, F7 pressed in its path box: the patient is read and counted (lbl053).
    <Fact>
    Public Sub LendingF7RunsTheImport()
        LendingItems()
        Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ", "1", "1980/01/23"))
        Dim msgs = RunScreen("RALMEVO030F010",
            Sub(frm)
                Pick(frm, "chk050RALMEVO030F010", "txt051RALMEVO030F010", csv)
                Dim c = Ctl(Of TextBox)(frm, "txt051RALMEVO030F010")
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero))
                Assert.Equal("1", Ctl(Of Label)(frm, "lbl053RALMEVO030F010").Text)
            End Sub)
        Assert.Contains(msgs, Function(m) m.Contains("(I0006)"))
    End Sub

    ' The test patient (山田　花子) imported as 山田　太郎: 氏名変更患者 shows 1, as 診療情報管理 does.
    <Fact>
    Public Sub LendingPatientImportCountsTheNameChange()
        LendingItems()
        Stay()
        Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23"))
        RunScreen("RALMEVO030F010",
            Sub(frm)
                Pick(frm, "chk050RALMEVO030F010", "txt051RALMEVO030F010", csv)
                Click(frm, "btn005RALMEVO000F010")
                Assert.Equal("1", Ctl(Of Label)(frm, "lbl060RALMEVO030F010").Text)
            End Sub)
        Stay(False)
    End Sub

    ' 貸出予約情報 (BT4LKSDS1) rows of type B with a blank expected-return date: the purpose's lending days (T7, 14
    ' days) give the issue date plus 14; a row without a purpose keeps no expected-return date. Both rows land, with a
    ' returner name (返却者名称, up to 20) of 11 characters.
    <Fact>
    Public Sub ReservationWithoutExpectedReturnTakesThePurposesLendingDays()
        Exec("DELETE FROM LTI_LENDPREPARE_DETAIL WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD = '91'")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DATE1NEED_FLG, DATE2NEED_FLG, DOCTORDSP_FLG, BYOREKINONEED_FLG, DSPORDER, LASTUPDUSER_CD) VALUES ('91','外来カルテ','外来',0,0,0,0,91,'ZZZZ')")
        Exec("INSERT INTO LTI_MNGITEMINFO (PATIENT_NO, MNGITEM_CD, SERIAL_NO, LASTUPDUSER_CD) VALUES ('0000012345', '91', 1, 'ZZZZ')")
        Exec("DELETE FROM LTM_LENDAIM WHERE LENDAIM_CD = 'T7'")
        Exec("INSERT INTO LTM_LENDAIM (LENDAIM_CD, LENDAIM_NM, LENDAIM_RNM, LENDDAYS, LASTUPDUSER_CD) VALUES ('T7', '外来', '外来', 14, 'ZZZZ')")
        Try
            Dim reserve = Function(aim As String, appointed As String) As String
                              Dim f() As String = Row(35, "B", "0000012345", "91").Split(","c)
                              f(7) = aim : f(8) = "001" : f(10) = "2024/05/01" : f(18) = "ﾍﾝｷｬｸｼｬ ﾀﾛｳ" : f(25) = "0" : f(26) = "0" : f(28) = appointed
                              Return String.Join(",", f)
                          End Function
            Dim csv = WriteCsv("BT4LKSDS1.CSV", reserve("T7", "2024/05/01"), reserve("", "2024/05/02"))
            Dim msgs = RunScreen("RALMEVO030F010",
                Sub(frm)
                    Pick(frm, "chk072RALMEVO030F010", "txt073RALMEVO030F010", csv)
                    Click(frm, "btn005RALMEVO000F010")
                End Sub)
            Dim lg = Query("SELECT ERR_FLG FROM LTT_IMP_LOG_LENDINFO ORDER BY SERIAL_NO")
            Assert.True("0,0" = String.Join(",", lg.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)), String.Join(" | ", msgs))
            Dim det = Query("SELECT EXPECTBACK_DT FROM LTI_LENDPREPARE_DETAIL WHERE PATIENT_NO = '0000012345' ORDER BY SLIP_CD")
            Assert.Equal("2024/05/15,", String.Join(",", det.Rows.Cast(Of DataRow).Select(Function(r) If(IsDBNull(r(0)), "", CDate(r(0)).ToString("yyyy/MM/dd")))))
        Finally
            Exec("DELETE FROM LTI_LENDPREPARE_DETAIL WHERE PATIENT_NO = '0000012345'")
            Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
            Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD = '91'")
            Exec("DELETE FROM LTM_LENDAIM WHERE LENDAIM_CD = 'T7'")
        End Try
    End Sub

End Class
