' Screens under Mono: captions of the 23-px buttons (Mono draws no text taller than the button's text box); grid check
' boxes whose column maps ticks to TrueValue/FalseValue (-1/0).
Imports System.Reflection
Imports Xunit

Public Class MonoScreenTests
    <Fact>
    Public Sub GridButtonCaptionsFitTheirButtons()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO010F010")
                For Each n In {"btn029ZALVANO010F010", "btn033ZALVANO010F010"}      '全選択, 全クリア
                    Dim b = Ctl(Of Button)(frm, n)
                    Assert.True(TextRenderer.MeasureText(b.Text, b.Font).Height <= b.Height - 8, n)
                Next
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>貸出: a click on a row's check box ticks it as -1 and counts it; a second click unticks it (0).</summary>
    <Fact>
    Public Sub ClickTogglesTheLendRowTick()
        ZalvanoTests.SeedData()
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Ctl(Of CheckBox)(frm, "chk128ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk152ZALVANO010F010").Checked = False         '表示と同時に選択 off: rows come unticked
                Ctl(Of TabControl)(frm, "tab001ZALVANO010F010").SelectedTab = Ctl(Of TabPage)(frm, "tpg127ZALVANO010F010")
                Pump()
                Dim m = Ctl(Of Control)(frm, "msk147ZALVANO010F010")
                m.Text = ZalvanoTests.PNO
                m.Focus()
                frm.ActiveControl = m
                frm.EnterProc()
                Pump()
                Dim g = Ctl(Of DataGridView)(frm, "dgv162ZALVANO010F010")
                Assert.True(g.Rows.Count > 0, String.Join(" / ", msgs))
                Dim col = g.Columns.OfType(Of DataGridViewCheckBoxColumn)().First().Index
                For Each want In {"-1", "0"}
                    g.CurrentCell = g(col, 0)
                    Raise(g, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(col, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                    Raise(g, "OnCellContentClick", New DataGridViewCellEventArgs(col, 0))
                    Pump()
                    Assert.Equal(want, g(col, 0).Value.ToString())
                Next
                Assert.Empty(msgs)
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>督促 and its 条件検索 (11 pt, AutoScaleDimensions 8×15) open at their designed widths, as on Windows.</summary>
    <Fact>
    Public Sub ReminderAndItsSearchOpenAtTheirDesignedWidth()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                Assert.Equal(1274, frm.ClientSize.Width)
                Ctl(Of CheckBox)(frm, "chk084ZALVANO020F010").Checked = True
                Click(frm, "btn104ZALVANO020F010")
                Assert.Equal(878, Child(Of ZALVANO.ZALVANO020F020)(frm).ClientSize.Width)
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>督促: the days field's right-aligned number is not under its spin buttons.</summary>
    <Fact>
    Public Sub ReminderDaysNumberIsBesideItsSpinButtons()
        Run(Sub(msgs)
                Dim frm = OpenMenu("ZALVANO020F010")
                Dim n = Ctl(Of NumericUpDown)(frm, "nud014ZALVANO020F010")
                Assert.True(n.Controls(1).Right <= n.Controls(0).Left, n.Controls(1).Bounds.ToString())
                frm.Close()
            End Sub)
    End Sub

    ''' <summary>受領 with 表示と同時に選択: the row ticked on display is the grid's current cell, in edit; ending the edit (as F7
    ''' does before it writes the ticked rows) keeps its tick.</summary>
    <Fact>
    Public Sub CurrentTickedReceiptRowKeepsItsTick()
        ZalvanoTests.SeedData()
        Exec("UPDATE LORRIRIA_LENDITM SET RECORD_RECEIPT_DT=NULL WHERE PATIENT_NO='" & ZalvanoTests.PNO & "'")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("ZALVANO010F010"), ZALVANO.ZALVANO010F010)
                Ctl(Of CheckBox)(frm, "chk003ZALVANO010F010").Checked = True
                Ctl(Of CheckBox)(frm, "chk028ZALVANO010F010").Checked = True
                Ctl(Of TabControl)(frm, "tab001ZALVANO010F010").SelectedTab = Ctl(Of TabPage)(frm, "tpg002ZALVANO010F010")
                Pump()
                Dim m = Ctl(Of Control)(frm, "msk023ZALVANO010F010")
                m.Text = ZalvanoTests.PNO
                m.Focus()
                frm.ActiveControl = m
                frm.EnterProc()
                Pump()
                Dim g = Ctl(Of DataGridView)(frm, "dgv038ZALVANO010F010")
                Assert.True(g.IsCurrentCellInEditMode AndAlso g.CurrentCell.ColumnIndex = 0)
                g.EndEdit()
                Assert.Equal("-1", g(0, 0).Value.ToString())
                frm.Close()
            End Sub)
    End Sub

    Private Shared Sub Raise(c As Control, onEvent As String, e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub
End Class
