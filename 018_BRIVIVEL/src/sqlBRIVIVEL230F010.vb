Public NotInheritable Class sqlBRIVIVEL230F010

    Public Const itmDISEASE_CD          As String = "DISEASE_CD"
    Public Const itmDISEASE_KNM         As String = "DISEASE_KNM"
    Public Const itmDISEASE_NM          As String = "DISEASE_NM"
    Public Const itmDISEASE_RNM         As String = "DISEASE_RNM"
    ''' <summary>
    ''' L_GRP_CD is a column of sqlMTM_DISEASE9_L_GRP and sqlMTM_DISEASE9_M_GRP. The disease queries
    ''' return the same key under the name GRP_CD1.
    ''' </summary>
    Public Const itmL_GRP_CD            As String = "L_GRP_CD"
    ''' <summary>
    ''' Maps to GRP_CD2, the disease row's key into MTM_DISEASE9_M_GRP, not to M_GRP_CD.
    ''' </summary>
    Public Const itmM_GRP_CD            As String = "GRP_CD2"
    Public Const itmCAUSE_4GRP_PTN      As String = "CAUSE_4GRP_PTN"

    Public Const prmSEARCH_CD               As String = "@SEARCH_CD"
    Public Const prmDISEASE_KNM_RDO         As String = "@DISEASE_KNM_RDO"
    Public Const prmDISEASE_NM_RDO         As String = "@DISEASE_NM_RDO"

    ''' <summary>
    ''' Each LEFT JOIN keeps every MTM_DISEASE9 row. A disease with no matching L, M or 300 group
    ''' row still appears, with a null L_GRP_NM, M_GRP_NM or GRP300_NM, rather than being dropped.
    ''' </summary>
    Public Const sqlSel_MTM_DISEASE9_DISEASE_CD As String =
        "SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3,  " _
      & "L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM  " _
      & "FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " _
      & "WHERE (DISEASE_CD LIKE @SEARCH_CD ) " _
      & "ORDER BY DISEASE_CD"

    Public Const sqlSel_MTM_DISEASE9_DISEASE_KNM As String =
        "SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3,  " _
      & "L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM  " _
      & "FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " _
      & "WHERE (DISEASE_KNM LIKE @SEARCH_CD ) " _
      & "ORDER BY DISEASE_KNM"

    Public Const sqlSel_MTM_DISEASE9_DISEASE_NM As String =
        "SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3,  " _
      & "L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM  " _
      & "FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " _
      & "WHERE (DISEASE_NM LIKE @SEARCH_CD ) " _
      & "ORDER BY DISEASE_NM"

    Public Const sqlSel_MTM_DISEASE9_DISEASE_RNM As String =
        "SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3,  " _
      & "L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM  " _
      & "FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " _
      & "WHERE (DISEASE_RNM LIKE @SEARCH_CD ) " _
      & "ORDER BY DISEASE_RNM"


    ''' <summary>
    ''' Head of a composed query that ends in an open "WHERE (", so the caller appends a condition
    ''' and then sqlSel_MTM_DISEASE9_Plurals_ORDER_KNM. For example, appending "X OR Y" and the tail
    ''' yields WHERE (X OR Y) ORDER BY DISEASE_KNM. The parentheses keep the OR group together.
    ''' </summary>
    Public Const sqlSel_MTM_DISEASE9_Plurals_KNM As String =
        "SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3,  " _
      & "L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM  " _
      & "FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " _
      & "WHERE ("
    ''' <summary>
    ''' Starts with the closing parenthesis, so it is valid only after the matching head and a
    ''' condition.
    ''' </summary>
    Public Const sqlSel_MTM_DISEASE9_Plurals_ORDER_KNM As String =
      ") " _
      & "ORDER BY DISEASE_KNM"

    ''' <summary>
    ''' Same head text as sqlSel_MTM_DISEASE9_Plurals_KNM. Only its tail,
    ''' sqlSel_MTM_DISEASE9_Plurals_ORDER_NM, differs, sorting by DISEASE_NM instead.
    ''' </summary>
    Public Const sqlSel_MTM_DISEASE9_Plurals_NM As String =
        "SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3,  " _
      & "L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM  " _
      & "FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " _
      & "WHERE ("
    Public Const sqlSel_MTM_DISEASE9_Plurals_ORDER_NM As String =
      ") " _
      & "ORDER BY DISEASE_NM"

    ''' <summary>
    ''' No filter and no parameter: returns every disease ordered by DISEASE_CD, with the same
    ''' joined names as the searches.
    ''' </summary>
    Public Const sqlSel_MTM_DISEASE9_ALL As String =
        "SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3,  " _
      & "L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM  " _
      & "FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " _
      & "ORDER BY DISEASE_CD"

    ''' <summary>
    ''' Has no ORDER BY, so the row order is not fixed by the query.
    ''' </summary>
    Public Const sqlMTM_DISEASE9_L_GRP As String =
      " SELECT L_GRP_CD, L_GRP_NM FROM MTM_DISEASE9_L_GRP "

    ''' <summary>
    ''' Each M_GRP row carries its L_GRP_CD, so the caller can narrow the M groups to those under
    ''' one L_GRP_CD.
    ''' </summary>
    Public Const sqlMTM_DISEASE9_M_GRP As String =
      " SELECT L_GRP_CD, M_GRP_CD, M_GRP_NM FROM MTM_DISEASE9_M_GRP "


End Class
