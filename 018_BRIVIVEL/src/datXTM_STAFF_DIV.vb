''' <summary>
''' Holds one staff-division row. The flag and display-order integers start at 0, and the strings
''' start at Nothing.
''' </summary>
Public NotInheritable Class datXTM_STAFF_DIV

    Public STAFFDIV_CD As String = Nothing

    Public STAFFDIV_NM As String = Nothing

    Public STAFFDIV_RNM As String = Nothing

    Public NONDSP_FLG As Integer = Nothing

    Public DSPORDER As Integer = Nothing

End Class
