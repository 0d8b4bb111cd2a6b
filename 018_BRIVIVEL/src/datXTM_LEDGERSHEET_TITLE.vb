''' <summary>
''' One title row keyed by SCREEN_CD and TITLESERIAL_NO, as used in sqlXTM_LEDGERSHEET_TITLE.
''' </summary>
Public NotInheritable Class datXTM_LEDGERSHEET_TITLE

    Public SCREEN_CD As String = Nothing
    Public TITLESERIAL_NO As Integer
    Public TITLE As String = Nothing
End Class
