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
End Class
