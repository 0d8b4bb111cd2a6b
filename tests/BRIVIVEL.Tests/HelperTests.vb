' 018_BRIVIVEL helper dialogs as the parts open them: 020 sort and 040 columns over the caller's grid, 050 letterhead
' (XTM_PREMISES), 060 title (XTM_LEDGERSHEET_TITLE).
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

''' <summary>
''' Opens the 020 sort and 040 column dialogs on a grid built here, and the 050 and 060 dialogs
''' against the database, checking what each returns or saves.
''' </summary>
Public Class HelperTests
    ''' <summary>
    ''' Builds a grid with two text columns, A and B; each DataPropertyName equals the column name,
    ''' and the headers read 列A and 列B.
    ''' </summary>
    Private Shared Function Grid() As DataGridView
        Dim g As New DataGridView
        For Each c In {"A", "B"}
            g.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c, .DataPropertyName = c, .HeaderText = "列" & c})
        Next
        Return g
    End Function

    <Fact>
    Public Sub SortAndColumns()
        Run(Sub(msgs)
                Dim o As New Owner
                Dim g = Grid()
                ' The grid goes into the owner's controls before the dialogs that work on it are
                ' opened.
                o.Controls.Add(g)
                '020: B descending
                Dim s = o.Open(New BRIVIVEL020F010(g, CType(Nothing, clsGridSort)))
                Ctl(Of ComboBox)(s, "cmb002BRIVIVEL020F010").SelectedValue = "B"
                Ctl(Of RadioButton)(s, "rdo004BRIVIVEL020F010").Checked = True
                Click(s, "btn004BRIVIVEL000F010")
                Assert.Equal(frmBase.Enum_FormReturn.OK, o.Got.Last().Key)
                ' The returned value, as a string, must name the chosen column B.
                Assert.Contains("B", CStr(o.Got.Last().Value.Value))
                '040: B unchecked, A kept (Yes to saving)
                Dim items As New ArrayList From {
                    New datXTM_ITEMLIST With {.KEY_NO = "A", .DSP_NM = "列A", .CHKSTATE = clsConst.Enum_CheckBox_Flg.CheckOn, .DSPORDER = 1},
                    New datXTM_ITEMLIST With {.KEY_NO = "B", .DSP_NM = "列B", .CHKSTATE = clsConst.Enum_CheckBox_Flg.CheckOff, .DSPORDER = 2}}
                Dim c = o.Open(New BRIVIVEL040F010(g, items))
                Dim d6 = Ctl(Of DataGridView)(c, "dgv006BRIVIVEL040F010")
                ' Cell 0 of row 1 (item B) is set to CheckOff in the dialog's grid before
                ' confirming.
                d6.Rows(1).Cells(0).Value = clsConst.Enum_CheckBox_Flg.CheckOff   'B unchecked in the list
                Click(c, "btn004BRIVIVEL000F010")
                Assert.True(g.Columns("A").Visible)
                Assert.False(g.Columns("B").Visible)
                ' A message with code Q0005 must have appeared, the saving question referred to
                ' above.
                Assert.Contains(msgs, Function(m) m.Contains("(Q0005)"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LetterheadAndTitleAreSaved()
        StartUp()
        ' Rows for SCREEN_CD 'BRVTEST' are deleted before and after, so the SELECTs see only this
        ' run's rows.
        Exec("DELETE FROM XTM_PREMISES WHERE SCREEN_CD='BRVTEST'")
        Exec("DELETE FROM XTM_LEDGERSHEET_TITLE WHERE SCREEN_CD='BRVTEST'")
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    '050 as 015 opens it for the lending slip: title 1 and its top comment
                    Dim p = o.Open(New BRIVIVEL050F010(BRIVIVEL050F010.Enum_ExeMode.eRegister_Rent, 4))
                    Ctl(Of Control)(p, "txt003BRIVIVEL050F010").Text = "外来用"
                    Ctl(Of Control)(p, "txt013BRIVIVEL050F010").Text = "貸出票"
                    Click(p, "btn004BRIVIVEL000F010")
                    Click(p, "btn005BRIVIVEL000F010")
                    Dim r = Rows("SELECT TITLE_NM, COMMENT_TOP FROM XTM_PREMISES WHERE SCREEN_CD='BRVTEST' AND SCREEN_DISCRIMI_NO=4 AND USER_CD='0001' AND TITLE_NO=1")
                    Assert.Equal("外来用", CStr(r.Rows(0)(0)))
                    Assert.Equal("貸出票", CStr(r.Rows(0)(1)))
                    '060: a new title
                    Dim t = o.Open(New BRIVIVEL060F010(0, "月報"))
                    Click(t, "btn001BRIVIVEL060F010")
                    Assert.Equal("月報", CStr(Rows("SELECT TITLE FROM XTM_LEDGERSHEET_TITLE WHERE SCREEN_CD='BRVTEST'").Rows(0)(0)))
                    Assert.Equal(frmBase.Enum_FormReturn.OK, o.Got.Last().Key)
                End Sub)
        Finally
            Exec("DELETE FROM XTM_PREMISES WHERE SCREEN_CD='BRVTEST'")
            Exec("DELETE FROM XTM_LEDGERSHEET_TITLE WHERE SCREEN_CD='BRVTEST'")
        End Try
    End Sub
End Class
