''' <summary>
''' Holds one hospitalization's admission and discharge dates, keyed by patient and history number.
''' </summary>
Public NotInheritable Class datHsp_HspDtOutDt
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = Nothing
    Public HSP_DT As DateTime = Nothing
    Public OUT_HSP_DT As DateTime = Nothing
End Class
