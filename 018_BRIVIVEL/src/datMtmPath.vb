''' <summary>
''' Plain holder of five string fields for one MTM path row, each Nothing until set.
''' </summary>
Public NotInheritable Class datMtmPath

    Public PATH_CD As String = Nothing
    Public PATH_NM As String = Nothing
    Public PATH_GRP_CD As String = Nothing
    Public DEPT_CD As String = Nothing
    Public REMARKS As String = Nothing

End Class
