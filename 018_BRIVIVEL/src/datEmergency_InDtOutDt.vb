''' <summary>
''' Holds the entering and leaving times of one emergency stay, keyed by patient, history, CH and
''' emergency serial numbers; unset integers read as 0.
''' </summary>
Public NotInheritable Class datEmergency_InDtOutDt
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = Nothing
    Public CH_NO As Integer = Nothing
    Public EMERGENCY_SERIAL_NO As Integer = Nothing
    Public ENTERING_DT As DateTime = Nothing         ' 入室日時
    Public LEAVING_DT As DateTime = Nothing          ' 退室日時
End Class
