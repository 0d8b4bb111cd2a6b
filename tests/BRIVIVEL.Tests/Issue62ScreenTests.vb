' Issue 62: 018_BRIVIVEL screens on plain input that the mended lines handle (020 sort with fixed keys, 050 letterhead
' titles read in title order, 080F070 items on loan of a patient-unit item for a patient with no stay).
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class Issue62ScreenTests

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
End Class
