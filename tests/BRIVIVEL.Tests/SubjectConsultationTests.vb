' 018_BRIVIVEL: a patient's visits by department (clsXTM_SUBJECT_CONSULTATION) are read by patient number, and a grid's saved columns by screen, grid and user.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class SubjectConsultationTests
    Private Const PNO As String = "0009062001"

    ' Two departments' visits: the list holds both, the latest last visit first.
    <Fact>
    Public Sub VisitsByDepartmentAreReadForThePatient()
        StartUp()
        Exec("DELETE FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@P", "@P", PNO)
        Exec("INSERT INTO XTM_SUBJECT_CONSULTATION (PATIENT_NO, DEPT_CD, FIRSTHSPVST_DT, FINALHSPVST_DT, LASTUPDUSER_CD) VALUES (@P, '01', '2020/01/01', '2020/02/01', 'ZZZZ'), (@P, '02', '2021/01/01', '2021/02/01', 'ZZZZ')", "@P", PNO)
        Try
            Dim dt = New clsXTM_SUBJECT_CONSULTATION With {.PATIENT_NO = PNO}.getSubject_ConsultationList()
            Assert.Equal(2, dt.Rows.Count)
            Assert.Equal("02", CStr(dt.Rows(0)("DEPT_CD")))
        Finally
            Exec("DELETE FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@P", "@P", PNO)
        End Try
    End Sub

    ' The user's saved columns of a screen's grid (XTM_SELECTLIST) are read and put on the grid: A shown, B hidden.
    <Fact>
    Public Sub SavedColumnsAreReadForScreenGridAndUser()
        StartUp()
        Exec("DELETE FROM XTM_SELECTLIST WHERE SCREEN_CD='BRVTEST'")
        Exec("INSERT INTO XTM_SELECTLIST (USER_CD, SCREEN_CD, GRID_CD, KEY_NO, CHKSTATE, DSPORDER, LASTUPDUSER_CD) VALUES ('0001', 'BRVTEST', 'dgvTEST', 'A', -1, 1, 'ZZZZ'), ('0001', 'BRVTEST', 'dgvTEST', 'B', 0, 2, 'ZZZZ'), ('0002', 'BRVTEST', 'dgvTEST', 'A', 0, 1, 'ZZZZ')")
        Try
            Dim c As New clsXTM_SUBJECT_CONSULTATION
            Dim ar = c.getDispClm_Array("BRVTEST", "dgvTEST", "0001")
            Assert.NotNull(ar)
            Assert.Equal({"A", "B"}, ar.Cast(Of datXTM_SELECTLIST).Select(Function(r) r.KEY_NO).ToArray())
            Dim g As New DataGridView
            For Each k In {"A", "B"}
                g.Columns.Add(k, k)
            Next
            c.setDispClm(g, ar)
            Assert.True(g.Columns("A").Visible)
            Assert.False(g.Columns("B").Visible)
        Finally
            Exec("DELETE FROM XTM_SELECTLIST WHERE SCREEN_CD='BRVTEST'")
        End Try
    End Sub
End Class
