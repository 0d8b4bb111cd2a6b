''' <summary>
''' Holds one operation's date, keyed by patient, history, CH and operation serial numbers.
''' </summary>
Public NotInheritable Class datOpe_OpeDt
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = Nothing
    Public CH_NO As Integer = Nothing
    Public OPE_SERIAL_NO As Integer = Nothing
    Public OPE_DT As DateTime = Nothing
End Class
