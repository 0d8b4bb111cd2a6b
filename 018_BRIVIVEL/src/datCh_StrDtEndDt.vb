''' <summary>
''' Holds the start and end dates of one CH period, identified by patient, hospitalization history
''' and CH number.
''' </summary>
Public NotInheritable Class datCh_StrDtEndDt
    '    Ch_NO	int(11)（プライマリーキー）	O	
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = Nothing
    Public CH_NO As Integer = Nothing
    Public START_DT As DateTime = Nothing
    Public END_DT As DateTime = Nothing
End Class
