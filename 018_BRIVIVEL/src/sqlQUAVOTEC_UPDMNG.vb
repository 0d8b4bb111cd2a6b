''' <summary>
''' Reads and locks one QUAVOTEC_UPDMNG row by MNG_CD. NOWAIT makes the read fail at once instead of
''' waiting when another session holds that row.
''' </summary>
Public Class sqlQUAVOTEC_UPDMNG

    Public Const prmMNG_CD As String = "@MNG_CD"
    Public Const sqlSqlLock As String =
      "SELECT MNG_CD,LASTUPDUSER_CD,LASTUPD_DT FROM QUAVOTEC_UPDMNG " _
      & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
      & " WHERE MNG_CD=@MNG_CD"

End Class
