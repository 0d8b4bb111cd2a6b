Imports Xunit
Imports TELREMEX

Public Class FormTests
    <Fact>
    Public Sub FormDerivedFromFrmBaseAndIconsAreCreated()
        Using f As New XCM000F010()
            Assert.IsAssignableFrom(Of frmBase)(f)
            Assert.NotNull(f.Icon)
        End Using
        ' Shown, frmBase_Load removes the close item of the system menu through USER32 (the native stand-in here).
        Using f As New XCM000F010()
            f.Show()
            Application.DoEvents()
            Assert.True(f.Visible)
        End Using
        Dim bmp As New clsBmp()
        Assert.NotNull(bmp.getBmp(clsBmp.Enum_BmpType.Calendar))
    End Sub

    Private Delegate Sub LogFn(level As clsSysMst.logLevel, grpID As String, funcID As String, funcPOS As String, grpName As String, funcName As String, outStr As String)
    Private Shared Sub NoLog(level As clsSysMst.logLevel, grpID As String, funcID As String, funcPOS As String, grpName As String, funcName As String, outStr As String)
    End Sub

    <Fact>
    Public Sub DateWithoutInputKeepsItsDateOnArrowKeys()
        ' A date set to no input (a screen in reference mode): Up in its box leaves the date as it was.
        Using f As New XCM000F010()
            f.setNextParam(New LogFn(AddressOf NoLog), "", "", 0, "")
            Dim d As New BT_Date()
            f.Controls.Add(d)
            f.Show()
            Application.DoEvents()
            d.DateValue = New Date(2024, 3, 5)
            d.CanInput = False
            Dim msk As Control = d.Controls.Find("mst001BT_Date", True)(0)
            msk.PreProcessMessage(Message.Create(msk.Handle, &H100, New IntPtr(Keys.Up), IntPtr.Zero))
            Assert.Equal(New Date(2024, 3, 5), d.DateValue)
        End Using
    End Sub

    <Fact>
    Public Sub NextDlgOpensAFrmBaseDialog()
        Using owner As New XCM000F010(), child As New XCM000F010()
            owner.setNextParam(New LogFn(AddressOf NoLog), "", "", 0, "")
            owner.Show()
            AddHandler child.Shown, Sub() child.Close()
            Assert.Equal(DialogResult.Cancel, owner.nextDlg(child))
        End Using
    End Sub

    <Fact>
    Public Sub ReadOnlyGridWithoutHeaderSelectsARowAndKeepsTheTablesChanges()
        ' A read-only grid with no header control on a frmBase form, given a table of two rows not yet saved: it loads
        ' and selects the second row with no error logged by the form's ErrorProc (whose message box is closed), and
        ' the rows are still pending for the caller's save.
        Dim errors As New List(Of String)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each mb In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                    mb.Close()
                                Next
                            End Sub
        Using f As New XCM000F010()
            f.setNextParam(New LogFn(Sub(level, g, fn, pos, gn, fnm, s) If level = clsSysMst.logLevel.ERR Then errors.Add(s)), "", "", 0, "")
            Dim grid As New BT_MultiRow With {.AssemblyName = "TELREMEX.Tests", .CanInput = False, .Size = New Size(220, 200)}
            grid.Items.Add(New BT_MultiRow.clsItem With {.DataPropertyName = "CODE", .ControlName = "txtCode"})
            grid.DetailControlName = "MultiRowTestRow"
            f.Controls.Add(grid)
            Dim dt As New DataTable()
            dt.Columns.Add("CODE")
            dt.Rows.Add("A")
            dt.Rows.Add("B")
            grid.DataSource = dt
            tm.Start()
            f.Show()
            Application.DoEvents()
            grid.SelectedIndex = 1
            Application.DoEvents()
            tm.Stop()
            Assert.Equal(2, dt.GetChanges(DataRowState.Added).Rows.Count)
        End Using
        Assert.True(errors.Count = 0, String.Join(vbLf, errors))
    End Sub
End Class

' The row of the grid in ReadOnlyGridWithoutHeaderSelectsARowAndKeepsTheTablesChanges: BT_MultiRow builds its rows by name (AssemblyName & "." & DetailControlName).
Public Class MultiRowTestRow
    Inherits BT_MultiRowDetail
    Public Sub New()
        Size = New Size(200, 20)
        Controls.Add(New TextBox With {.Name = "txtCode"})
    End Sub
End Class
