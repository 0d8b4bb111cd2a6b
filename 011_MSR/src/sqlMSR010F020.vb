Public Class sqlMSR010F020
    ''' <summary>
    ''' Column names for reading fields of the sqlSel_Info result by name.
    ''' </summary>
    Public Const itmSTART_DT As String = "START_DT"
    Public Const itmEND_DT As String = "END_DT"
    Public Const itmPATIENT_NUM As String = "PATIENT_NUM"
    Public Const itmHSP_HISTORY_NUM As String = "HSP_HISTORY_NUM"
    Public Const itmCH_NUM As String = "CH_NUM"
    Public Const itmMAIN_TABLE_CD As String = "MAIN_TABLE_CD"
    Public Const itmCND_NM As String = "CND_NM"
    Public Const itmCTRL_CD As String = "CTRL_CD"

    Public Const itmTITLE As String = "TITLE"
    Public Const itmEXPLANATION As String = "EXPLANATION"
    Public Const sqlSel_Info As String = _
                        "SELECT START_DT," & _
                               "PATIENT_NUM," & _
                               "HSP_HISTORY_NUM," & _
                               "CH_NUM," & _
                               "MAIN_TABLE_CD," & _
                               "CND_NM," & _
                               "CTRL_CD," & _
                               "TITLE," & _
                               "EXPLANATION " & _
                          " FROM MTT_SEARCH_INFO" & _
                         " WHERE USER_CD   = @USER_CD" & _
                           "   AND SEARCH_NO = @SEARCH_NO"

    Public Const itmTAB_NM As String = "TAB_NM"
    ''' <summary>
    ''' Returns the stored condition rows of the search with their TAB_NM, ITEM_NM, SQL_NM and
    ''' SQL_PLUS_NM columns.
    ''' </summary>
    Public Const sqlSel_Cnd As String = _
                        "SELECT TAB_NM," & _
                               "ITEM_NM," & _
                               "SQL_NM," & _
                               "SQL_PLUS_NM " & _
                          " FROM MTT_SEARCH_CND" & _
                         " WHERE USER_CD   = @USER_CD" & _
                           "   AND SEARCH_NO = @SEARCH_NO" & _
                         " ORDER BY SEARCH_NO"

    Public Const prmTITLE As String = "@TITLE"
    Public Const prmEXPLANATION As String = "@EXPLANATION"
    Public Const sqlUpd_Info As String = _
                        "UPDATE MTT_SEARCH_INFO" & _
                           " SET TITLE          = @TITLE," & _
                               "EXPLANATION    =@EXPLANATION," & _
                               "LASTUPDUSER_CD =@USER_CD," & _
                               "LASTUPD_DT     =@LASTUPD_DT " & _
                          " FROM MTT_SEARCH_INFO" & _
                         " WHERE USER_CD   = @USER_CD" & _
                           "   AND SEARCH_NO = @SEARCH_NO"
End Class
