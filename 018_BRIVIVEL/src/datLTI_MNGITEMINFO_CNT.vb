''' <summary>
''' Holds a single integer CNT, which starts at 0 until assigned.
''' </summary>
Public NotInheritable Class datLTI_MNGITEMINFO_CNT
    Public CNT As Integer = 0
End Class
