' 018_BRIVIVEL: a patient's visits by department (clsXTM_SUBJECT_CONSULTATION) are read by patient number.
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
End Class
