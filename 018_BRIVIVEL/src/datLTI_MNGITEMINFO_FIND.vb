''' <summary>
''' Has the same three fields as datLTI_MNGITEMINFO_CHILDREN, with the strings starting as Nothing
''' and SERIAL_NO starting as 0.
''' </summary>
Public NotInheritable Class datLTI_MNGITEMINFO_FIND
    Public PATIENT_NO As String = Nothing
    Public MNGITEM_CD As String = Nothing
    Public SERIAL_NO As Integer = Nothing
End Class
