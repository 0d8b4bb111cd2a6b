Public Class sqlMSR020F010

    ''' <summary>
    ''' Column names for reading sql_MTM_LENDITEM results by name.
    ''' </summary>
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
    Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
    Public Const itmUNIT_CD As String = "UNIT_CD"
    ''' <summary>
    ''' Items with no LENDITEM_NM are left out, and the list comes back in LENDITEM_CD order.
    ''' </summary>
    Public Const sql_MTM_LENDITEM As String = _
                        "SELECT LENDITEM_CD," & _
                               "LENDITEM_NM," & _
                               "LENDITEM_RNM," & _
                               "UNIT_CD " & _
                          " FROM MTM_LENDITEM" & _
                         " WHERE LENDITEM_NM IS NOT NULL" & _
                         " ORDER BY LENDITEM_CD"

    Public Const itmSEARCH_NO As String = "SEARCH_NO"
    Public Const itmSTART_DT As String = "START_DT"
    Public Const itmEND_DT As String = "END_DT"
    Public Const itmPATIENT_NUM As String = "PATIENT_NUM"
    Public Const itmHSP_HISTORY_NUM As String = "HSP_HISTORY_NUM"
    Public Const itmCH_NUM As String = "CH_NUM"
    Public Const itmMAIN_TABLE_CD As String = "MAIN_TABLE_CD"
    Public Const sqlSel_Info As String = _
                        "SELECT SEARCH_NO," & _
                               "START_DT," & _
                               "PATIENT_NUM," & _
                               "HSP_HISTORY_NUM," & _
                               "CH_NUM," & _
                               "MAIN_TABLE_CD " & _
                          " FROM MTT_SEARCH_INFO" & _
                         " WHERE USER_CD   = @USER_CD" & _
                           "   AND SEARCH_NO = @SEARCH_NO"

    Public Const itmTABLE_CD As String = "TABLE_CD"
    ''' <summary>
    ''' DISTINCT together with the NOT NULL test returns each table code used by the search's
    ''' conditions once and skips conditions that have no table code.
    ''' </summary>
    Public Const sqlSel_Cnd As String = _
                        "SELECT DISTINCT TABLE_CD " & _
                          " FROM MTT_SEARCH_CND" & _
                         " WHERE USER_CD   = @USER_CD" & _
                           "   AND SEARCH_NO = @SEARCH_NO" & _
                           "   AND TABLE_CD  IS NOT NULL"
End Class
