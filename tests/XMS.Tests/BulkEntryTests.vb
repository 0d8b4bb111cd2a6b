' The bulk-entry screen (XMS000F040): its rows saved with F7 replace the table's rows, each stamped with the user.
Imports Xunit
Imports TELREMEX

Public Class BulkEntryTests
    ' MTM_RH kept by one bulk row (code 9, its name in a text box): F7 writes the row with the login user (0001) and says
    ' so (I0004).
    <Fact>
    Public Sub BulkEntrySavesItsRowsWithTheUser()
        Dim keep = Rows("SELECT RH_CD, RH_NM, LASTUPDUSER_CD FROM MTM_RH")
        Try
            Run(Sub(msgs)
                    Dim mms = OpenMenu("MMS", "MMS010F010")
                    Dim frm As New XMS.XMS000F040 With {.TableName = "MTM_RH"}
                    Dim pnl As New Panel With {.Name = "pnlRow9"}
                    pnl.Controls.Add(New TextBox With {.Name = "txtCd"})
                    pnl.Controls.Add(New TextBox With {.Name = "txtNm"})
                    frm.Controls.Add(pnl)
                    frm.Rows.Add(New XMS.clsRow With {.RowID = "9", .RowCaption = "9", .Control = pnl})
                    frm.RowControls.Add(New XMS.clsRowControl With {.ColumnName = "RH_CD", .ControlName = "txtCd", .RowHeader = True, .PrimaryKey = True, .DbType = clsDB.Enum_dbType.dbNVarChar})
                    frm.RowControls.Add(New XMS.clsRowControl With {.ColumnName = "RH_NM", .ControlName = "txtNm", .DbType = clsDB.Enum_dbType.dbNVarChar})
                    mms.nextForm(frm)                                       'opened as the menu screens open theirs
                    Pump()
                    SetText(frm, "txtNm", "試験")
                    Click(frm, "btn006XMS000F010")
                    Dim r = Rows("SELECT RH_CD, RH_NM, LASTUPDUSER_CD FROM MTM_RH")
                    Assert.True(1 = r.Rows.Count, String.Join(" / ", msgs))
                    Assert.Equal("9 試験 0001", String.Join(" ", r.Rows(0).ItemArray.Select(Function(x) x.ToString())))
                    Assert.Contains(msgs, Function(m) m.Contains("(I0004)"))
                    frm.Close()
                    mms.Close()
                End Sub)
        Finally
            Exec("DELETE FROM MTM_RH")
            For Each r As DataRow In keep.Rows
                Exec("INSERT INTO MTM_RH (RH_CD, RH_NM, LASTUPDUSER_CD) VALUES (N'" & r(0).ToString & "', N'" & r(1).ToString & "', N'" & r(2).ToString & "')")
            Next
        End Try
    End Sub
End Class
