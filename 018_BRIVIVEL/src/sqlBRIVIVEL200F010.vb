''' <summary>
''' Query texts for the referral path list.
''' </summary>
Public Class sqlBRIVIVEL200F010

    ''' <summary>
    ''' Each of these names matches a column returned by both sqlPathALLList and sqlPathList, so
    ''' they can be used to read fields from rows of either query.
    ''' </summary>
    Public Const itmPATH_CD                     As String = "PATH_CD"
    Public Const itmPATH_NM                     As String = "PATH_NM"
    Public Const itmPATH_GRP_CD                 As String = "PATH_GRP_CD"
    Public Const itmDEPT_CD                     As String = "DEPT_CD"
    Public Const itmREMARKS                     As String = "REMARKS"
    Public Const itmNONDSP_FLG                  As String = "NONDSP_FLG"

    ''' <summary>
    ''' PATH_CD and PATH_NM are compared with LIKE, so any wildcard such as '%' in the bound value
    ''' widens the match. For example, '10%' matches every path code starting with 10. Group and
    ''' department codes must match exactly.
    ''' </summary>
    Public Const prmPATH_CD                     As String = "@PATH_CD"
    Public Const prmPATH_NM                     As String = "@PATH_NM"
    Public Const prmPATH_GRP_CD                 As String = "@PATH_GRP_CD"
    Public Const prmDEPT_CD                     As String = "@DEPT_CD"

    ''' <summary>
    ''' Each _CHK parameter switches one filter in sqlPathList. If it is bound to NULL, the "IS NULL
    ''' OR" test is true for every row and that filter is skipped. Any non-null value applies the
    ''' paired comparison. For example, NULL for PATH_GRP_CD_CHK with DEPT_CD_CHK set returns every
    ''' path of one department in any group.
    ''' </summary>
    Public Const prmPATH_CD_CHK                 As String = "@PATH_CD_CHK"
    Public Const prmPATH_NM_CHK                 As String = "@PATH_NM_CHK"
    Public Const prmPATH_GRP_CD_CHK             As String = "@PATH_GRP_CD_CHK"
    Public Const prmDEPT_CD_CHK                 As String = "@DEPT_CD_CHK"

    ''' <summary>
    ''' Only rows with NONDSP_FLG 0 are returned. sqlPathList does not filter on this flag.
    ''' </summary>
    Public Const sqlPathALLList             As String =
        " SELECT PATH_CD, PATH_NM, PATH_GRP_CD, DEPT_CD, REMARKS," _
      & " NONDSP_FLG, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT" _
      & " FROM MTM_PATH " _
      & " WHERE NONDSP_FLG = 0" _
      & " ORDER BY DSPORDER"

    ''' <summary>
    ''' The outer joins keep paths with no matching group or department. For those paths PATH_GRP_NM
    ''' and DEPT_NM come back NULL.
    ''' </summary>
    Public Const sqlPathList                As String =
        "SELECT MTM_PATH.PATH_CD, MTM_PATH.PATH_NM, MTM_PATH.PATH_GRP_CD," _
      & " MTM_PATH.DEPT_CD, MTM_PATH.REMARKS," _
      & " MTM_PATH.NONDSP_FLG, MTM_PATH.DSPORDER," _
      & " MTM_PATH.LASTUPDUSER_CD, MTM_PATH.LASTUPD_DT ," _
      & " MTM_PATH_GRP.PATH_GRP_NM, MTM_DEPT.DEPT_NM" _
      & " FROM MTM_PATH " _
      & " LEFT OUTER JOIN MTM_PATH_GRP ON (MTM_PATH_GRP.PATH_GRP_CD = MTM_PATH.PATH_GRP_CD) " _
      & " LEFT OUTER JOIN MTM_DEPT ON (MTM_DEPT.DEPT_CD = MTM_PATH.DEPT_CD) " _
      & " WHERE ( @PATH_CD_CHK   IS NULL OR MTM_PATH.PATH_CD LIKE  @PATH_CD )" _
      & " AND ( @PATH_NM_CHK     IS NULL OR MTM_PATH.PATH_NM LIKE  @PATH_NM )" _
      & " AND ( @PATH_GRP_CD_CHK IS NULL OR MTM_PATH.PATH_GRP_CD = @PATH_GRP_CD )" _
      & " AND ( @DEPT_CD_CHK     IS NULL OR MTM_PATH.DEPT_CD     = @DEPT_CD )" _
      & " ORDER BY MTM_PATH.DSPORDER"

End Class
