''' <summary>
''' Holds the XTM_HSPNAME row read by sqlXTM_HSPNAME.sqlSelHspName_OneRec, with one field per
''' selected column. BEDCOUNT starts at 0 because Nothing assigned to an Integer is zero.
''' </summary>
Public NotInheritable Class datHspName_OneRec

    Public ID As String = Nothing
    Public HSP_CD As String = Nothing
    Public HSP_NM As String = Nothing
    Public ZIP_CD As String = Nothing
    Public ADDRESS_NM As String = Nothing
    Public DPM_NM As String = Nothing
    Public TELNUMBER As String = Nothing
    Public FAXNUMBER As String = Nothing
    Public BEDCOUNT As Integer = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing

End Class
