' 病院名 (XMS040F010) saved where XTM_HSPNAME holds no row: nothing can be written, and the screen says so
' instead of showing the completion message (I0004).
Imports Xunit
Imports TELREMEX

Public Class HospitalNameTests
    <Fact>
    Public Sub HospitalNameWithoutItsRowIsNotReportedSaved()
        Dim keep = Rows("SELECT * FROM XTM_HSPNAME")
        Exec("DELETE FROM XTM_HSPNAME")
        Try
            Run(Sub(msgs)
                    Dim done As String = New clsMsg().getMessage("I0004")         '更新しました。
                    Dim mms = OpenMenu("MMS", "MMS010F010")
                    Click(mms, "btn124MMS010F010")                          '病院名
                    Dim hsp = Child(Of XMS.XMS040F010)(mms)
                    SetText(hsp, "txt004XMS040F010", "試験病院", "num016XMS040F010", "100")
                    Click(hsp, "btn006XMS000F010")
                    Assert.Equal(0, Rows("SELECT HSP_NM FROM XTM_HSPNAME").Rows.Count)
                    Assert.True(msgs.Count > 0 AndAlso Not msgs.Any(Function(m) m.Contains(done)), String.Join(" / ", msgs))
                    hsp.Close()
                    mms.Close()
                End Sub)
        Finally
            Exec("DELETE FROM XTM_HSPNAME")
            For Each r As DataRow In keep.Rows                               'the row as it was
                Exec("INSERT INTO XTM_HSPNAME (" & String.Join(",", keep.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & ") VALUES (" &
                     String.Join(",", r.ItemArray.Select(Function(v) If(IsDBNull(v), "NULL", If(TypeOf v Is Date, "GETDATE()", "N'" & v.ToString.Replace("'", "''") & "'")))) & ")")
            Next
        End Try
    End Sub
End Class
