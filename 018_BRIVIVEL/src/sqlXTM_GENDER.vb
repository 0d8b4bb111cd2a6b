Public NotInheritable Class sqlXTM_GENDER

    Public Const prmGENDER_CD As String = "@GENDER_CD"

    ''' <summary>
    ''' An unknown code returns no row.
    ''' </summary>
    Public Const sqlGender_OneRec As String =
      " SELECT GENDER_CD, GENDER_NM, LASTUPDUSER_CD, LASTUPD_DT FROM XTM_GENDER " &
      " WHERE GENDER_CD =@GENDER_CD"
    ''' <summary>
    ''' There is no ORDER BY, so the server decides the list order.
    ''' </summary>
    Public Const sqlGenderList As String =
      " SELECT GENDER_CD, GENDER_NM, LASTUPDUSER_CD, LASTUPD_DT FROM XTM_GENDER "

End Class
