''' <summary>
''' The four columns that together select one LORRIRIA_EMERGENCY row in the one-record statements.
''' </summary>
Public NotInheritable Class datLORRIRIA_EMERGENCY_KeyRec

    ''' <summary>患者番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>入院履歴番号</summary>
    Public HSP_HISTORY_NO As Integer = 0
    ''' <summary>クール番号</summary>
    Public CH_NO As Integer = 0
    ''' <summary>緊急内訳ID</summary>
    Public EMERGENCY_SERIAL_NO As Integer = 0

End Class
