''' <summary>
''' Holds two user records: one with just the password and its last-change date, and a fuller one
''' that adds the user code and five string enabled flags.
''' </summary>
Public NotInheritable Class datXTM_USER_PASS

    Public PASSWORD As String = Nothing

    Public LASTPASSWDUPD_DT As Date

End Class

Public NotInheritable Class datXTM_USER_REC
    Public USER_CD As String
    Public PASSWORD As String
    Public ENABLED_FLG As String
    Public ENABLED_FLG2 As String
    Public ENABLED_FLG3 As String
    Public ENABLED_FLG4 As String
    Public ENABLED_FLG5 As String
    Public LASTPASSWDUPD_DT As DateTime
End Class
