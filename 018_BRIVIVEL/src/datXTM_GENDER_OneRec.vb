''' <summary>
''' One XTM_GENDER row, matching the columns of both sqlXTM_GENDER queries.
''' </summary>
Public NotInheritable Class datXTM_GENDER_OneRec

    Public GENDER_CD As String = Nothing
    Public GENDER_NM As String = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing

End Class
