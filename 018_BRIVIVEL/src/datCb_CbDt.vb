''' <summary>
''' Carries one CB date, keyed by patient, hospitalization history and CH number.
''' </summary>
Public NotInheritable Class datCb_CbDt
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = Nothing
    Public CH_NO As Integer = Nothing
    Public CB_DT As DateTime = Nothing
End Class
