''' <summary>
''' Holds patient number, item code and serial number; SERIAL_NO is an Integer, so its Nothing
''' initializer yields 0.
''' </summary>
Public NotInheritable Class datLTI_MNGITEMINFO_CHILDREN
    Public PATIENT_NO As String = Nothing
    Public MNGITEM_CD As String = Nothing
    Public SERIAL_NO As Integer = Nothing
End Class
