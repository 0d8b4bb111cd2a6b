''' <summary>
''' Holds one record with the same field names as datLTI_MNGITEMINFO_IMP, but without
''' PERM_PRESERV_FLG and with real types. Dates are Date, and SERIAL_NO and the four check fields
''' are Integer. Dates left unset hold Date.MinValue and integers hold 0, since that is what Nothing
''' becomes for value types. It has no by-name indexer.
''' </summary>
Public NotInheritable Class datLTI_MNGITEMINFO_OneRec
    Public PATIENT_NO As String = Nothing
    Public MNGITEM_CD As String = Nothing
    Public SERIAL_NO As Integer = Nothing
    Public BYOREKI_NO As String = Nothing
    Public DIV1_CD As String = Nothing
    Public DIV2_CD As String = Nothing
    Public FIRSTRECEIVING_DT As Date = Nothing
    Public LASTRECEIVING_DT As Date = Nothing
    Public RECIPIENT_CD As String = Nothing
    Public KEEPLCT_CD As String = Nothing
    Public MNGSTATUS_CD As String = Nothing
    Public REMARKS As String = Nothing
    Public DATE1 As Date = Nothing
    Public DATE2 As Date = Nothing
    Public DOCTOR_CD As String = Nothing
    Public MNGITEMCMB1 As String = Nothing
    Public MNGITEMCMB2 As String = Nothing
    Public MNGITEMTEXT1 As String = Nothing
    Public MNGITEMTEXT2 As String = Nothing
    Public MNGITEMCHK1 As Integer = Nothing
    Public MNGITEMCHK2 As Integer = Nothing
    Public MNGITEMCHK3 As Integer = Nothing
    Public MNGITEMCHK4 As Integer = Nothing
    Public VOLUMEKEY As String = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing
End Class
