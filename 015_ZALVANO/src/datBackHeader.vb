''' <summary>
''' Holds six string fields that start as Nothing and two integer fields that start at zero, all
''' public, in a class that cannot be inherited.
''' </summary>
Public NotInheritable Class datBackHeader
    Public BACK_DT As String = Nothing
    Public BACKCLERK_CD As String = Nothing
    Public BACKCLERK_NM As String = Nothing
    Public DATA_COUNT As Integer = 0
    Public PREMISES As Integer = 0

    Public TITLE As String = Nothing
    Public DPM_NM As String = Nothing
    Public BYOREKI_NO_TITLE As String = Nothing
End Class
