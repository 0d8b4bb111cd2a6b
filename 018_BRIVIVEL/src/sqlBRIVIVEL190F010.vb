Public NotInheritable Class sqlBRIVIVEL190F010

    Public Const itmMNG_DIV                 As String = "MNG_DIV"
    Public Const itmMNG_NO                  As String = "MNG_NO"
    Public Const itmMDFR_NM                 As String = "MDFR_NM"
    Public Const itmMDFR_KNM                As String = "MDFR_KNM"
    Public Const itmMDFR_CD                 As String = "MDFR_CD"
    Public Const itmCONNECT_POSITION_DIV    As String = "CONNECT_POSITION_DIV"
    Public Const itmMDFR_DIV                As String = "MDFR_DIV"
    Public Const itmEXCLUSIVE_GRP_CD        As String = "EXCLUSIVE_GRP_CD"
    Public Const itmRECEIPT_MDFR_CD         As String = "RECEIPT_MDFR_CD"
    Public Const itmNONDSP_FLG              As String = "NONDSP_FLG"
    Public Const itmSEQ_NO                  As String = "SEQ_NO"

    ''' <summary>
    ''' The SQL adds no wildcards around this parameter, so the bound value must carry its own. For
    ''' example, 'AB%' is a prefix search, and plain 'AB' matches only the exact text.
    ''' </summary>
    Public Const prmSEARCH_CD As String = "@SEARCH_CD"

    ''' <summary>
    ''' Filters and orders on MDFR_KNM, so matches come back in that column's sort order rather than
    ''' by code.
    ''' </summary>
    Public Const sqlMTM_DISEASE_MDFR_MDFR_KNM As String =
      "SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
    & " FROM MTM_DISEASE_MDFR " _
    & " WHERE (MDFR_KNM LIKE @SEARCH_CD ) ORDER BY MDFR_KNM"

    Public Const sqlMTM_DISEASE_MDFR_MDFR_NM As String =
      "SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
    & " FROM MTM_DISEASE_MDFR " _
    & " WHERE (MDFR_NM LIKE @SEARCH_CD ) ORDER BY MDFR_NM"

    Public Const sqlMTM_DISEASE_MDFR_RECEIPT_MDFR_CD As String =
      "SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
    & " FROM MTM_DISEASE_MDFR " _
    & " WHERE (RECEIPT_MDFR_CD LIKE @SEARCH_CD ) ORDER BY RECEIPT_MDFR_CD"

    Public Const sqlMTM_DISEASE_MDFR_MDFR_CD As String =
      "SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
    & " FROM MTM_DISEASE_MDFR " _
    & " WHERE (MDFR_CD LIKE @SEARCH_CD ) ORDER BY MDFR_CD"

    Public Const sqlMTM_DISEASE_MDFR_ALL As String =
      "SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV, MDFR_DIV, " _
    & " EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG " _
    & " FROM MTM_DISEASE_MDFR " _
    & " ORDER BY MDFR_CD"



End Class
