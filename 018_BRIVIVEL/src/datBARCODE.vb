''' <summary>
''' Holds getBarcode's parsed fields. Hsp_Dt keeps the date as yyyy/MM/dd text.
''' </summary>
Public NotInheritable Class datBARCODE
    Public Patient_No As String
    Public Dept_Cd As String
    Public Byoreki_No As String
    Public Hsp_Dt As String
End Class
