''' <summary>
''' Holds one XTM_PREMISES row, with fields matching the columns selected by
''' sqlXTM_PREMISES.sqlSelPremises_OneRec. The Integer fields start at 0 and LASTUPD_DT starts at
''' Date.MinValue until filled.
''' </summary>
Public NotInheritable Class datPremises_OneRec

    Public SCREEN_CD As String = Nothing

    Public SCREEN_DISCRIMI_NO As Integer
    Public USER_CD As String = Nothing
    Public TITLE_NO As Integer
    Public TITLE_NM As String = Nothing
    Public COMMENT_TOP As String = Nothing
    Public COMMENT_LEFT As String = Nothing
    Public COMMENT_RIGHT As String = Nothing
    Public COMMENT1 As String = Nothing
    Public COMMENT2 As String = Nothing
    Public SELECT_FLG As Integer

    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing

End Class
