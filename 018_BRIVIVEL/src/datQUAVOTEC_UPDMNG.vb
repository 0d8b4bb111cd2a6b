''' <summary>
''' Holds the lock row read by sqlQUAVOTEC_UPDMNG. An unset LASTUPD_DT is Date.MinValue, not null.
''' </summary>
Public NotInheritable Class datQUAVOTEC_UPDMNG
    Public MNG_CD As String = Nothing

    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing
End Class
