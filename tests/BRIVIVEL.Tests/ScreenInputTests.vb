' 018_BRIVIVEL screens on plain input (020 sort with fixed keys, 050 letterhead
' titles read in title order, 080F070 items on loan of a patient-unit item for a patient with no stay).
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class ScreenInputTests

    ' 並べ替え (020) given two fixed keys that are not columns of the caller's grid: confirm hands back both, no E0037.
    <Fact>
    Public Sub SortWithTwoFixedKeysOutsideTheGridConfirms()
        Run(Sub(msgs)
                Dim o As New Owner
                Dim g As New DataGridView
                g.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "A", .DataPropertyName = "A", .HeaderText = "列A"})
                o.Controls.Add(g)
                Dim keys As New Specialized.OrderedDictionary From {{"X", "固定X"}, {"Y", "固定Y"}}
                Dim s = o.Open(New BRIVIVEL020F010(g, keys))
                Click(s, "btn004BRIVIVEL000F010")
                Assert.DoesNotContain(msgs, Function(m) m.Contains("E0037"))
                Assert.Equal(frmBase.Enum_FormReturn.OK, o.Got.Last().Key)
                Assert.Equal("X,Y", CStr(o.Got.Last().Value.Value))
            End Sub)
    End Sub

    ' 頭書入力 (050): titles 2 and 1 stored in that order are shown in their own boxes, title 1 in the first.
    <Fact>
    Public Sub LetterheadTitlesShowInTitleOrder()
        StartUp()
        Dim del = "DELETE FROM XTM_PREMISES WHERE SCREEN_CD='BRVTEST'"
        Exec(del)
        Try
            For Each t In {2, 1}
                Exec("INSERT INTO XTM_PREMISES (SCREEN_CD,SCREEN_DISCRIMI_NO,USER_CD,TITLE_NO,TITLE_NM,COMMENT_TOP,COMMENT_LEFT,COMMENT_RIGHT,COMMENT1,COMMENT2,SELECT_FLG,LASTUPDUSER_CD,LASTUPD_DT) VALUES ('BRVTEST',4,'0001',@T,@N,@C,'','','',''," & If(t = 1, 1, 0) & ",'ZZZZ',GETDATE())",
                     "@T", t, "@N", "題" & t, "@C", "上" & t)
            Next
            Run(Sub(msgs)
                    Dim p = New Owner().Open(New BRIVIVEL050F010(BRIVIVEL050F010.Enum_ExeMode.eRegister_Rent, 4))
                    Assert.Equal("題1", Ctl(Of Control)(p, "txt003BRIVIVEL050F010").Text)
                    Assert.Equal("題2", Ctl(Of Control)(p, "txt005BRIVIVEL050F010").Text)
                    Assert.Equal("上1", Ctl(Of Control)(p, "txt013BRIVIVEL050F010").Text)
                End Sub)
        Finally
            Exec(del)
        End Try
    End Sub

    ' 貸出中一覧 (080F070) for a borrower: a patient-unit item lent for a patient with no stay is listed.
    <Fact>
    Public Sub PatientUnitLoanWithoutStayIsListed()
        Dim u = LendTests.Seed()
        Dim unit = CStr(Rows("SELECT UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_CD='1'").Rows(0)(0))
        Try
            Exec("UPDATE MTM_LENDITEM SET UNIT_CD='2' WHERE LENDITEM_CD='1'")
            Exec("DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
            Exec("DELETE FROM LORRIRIA_CH WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
            Exec("UPDATE LORRIRIA_LENDITM SET HSP_HISTORY_NO=0 WHERE PATIENT_NO=@P", "@P", LendTests.PNO)
            Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,LENDAIM_CD,LCT_CD,ISSUE_DT,BORROWER_DIV,BORROWER_CD,BORROWER_NM,LASTUPDUSER_CD,LASTUPD_DT) " &
                 "VALUES (@P,0,0,'1',1,'01','001','2026-11-02','901','T9018',@N,'ZZZZ',GETDATE())", "@P", LendTests.PNO, "@N", "試験　医師")
            Run(Sub(msgs)
                    Dim li = New Owner().Open(New BRIVIVEL080F070("T9018", "試験　医師", "901"))
                    Dim g = Ctl(Of DataGridView)(li, "dgv001BRIVIVEL080F070")
                    Assert.Equal(1, g.Rows.Count)
                    Assert.Equal(LendTests.PNO, CType(g.Rows(0).DataBoundItem, DataRowView)("PATIENT_NO").ToString())
                    Assert.Empty(msgs)
                End Sub)
        Finally
            Exec("UPDATE MTM_LENDITEM SET UNIT_CD=@U WHERE LENDITEM_CD='1'", "@U", unit)
            LendTests.Clean()
            Undo(u)
        End Try
    End Sub
End Class
