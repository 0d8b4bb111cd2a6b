''' <summary>
''' Holds one patient's number and name; both fields start as Nothing.
''' </summary>
Public NotInheritable Class datQUAVOTEC_BASICINFO
    Public PATIENT_NO As String = Nothing
    Public PATIENT_NM As String = Nothing
End Class
