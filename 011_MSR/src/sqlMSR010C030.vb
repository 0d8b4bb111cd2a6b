''' <summary>
''' 検索条件指定
''' </summary>
''' <remarks></remarks>
Public Class sqlMSR010C030

#Region "AfterLoad(検索作成)"

    ''' <summary>
    ''' Starts from the stored result rows of one user's search and returns each matching disease
    ''' row. DISEASE_SERIAL_NO is renamed SERIAL_NO, so this query and the surgery query give the
    ''' same four columns. {0} is inserted right after the join conditions, so it can add AND terms
    ''' or another join. {1} follows the WHERE and so must begin with AND or be empty. A result row
    ''' with three matching disease rows yields three rows.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_DISEASE As String = "SELECT LORRIRIA_DISEASE.PATIENT_NO,LORRIRIA_DISEASE.HSP_HISTORY_NO,LORRIRIA_DISEASE.CH_NO,LORRIRIA_DISEASE.DISEASE_SERIAL_NO AS SERIAL_NO" & _
                                                   " FROM MTT_SEARCH_RESULT s " & _
                                                   "     INNER JOIN LORRIRIA_DISEASE ON s.PATIENT_NO         = LORRIRIA_DISEASE.PATIENT_NO " & _
                                                   "                           AND s.HSP_HISTORY_NO     = LORRIRIA_DISEASE.HSP_HISTORY_NO " & _
                                                   "                           AND s.CH_NO              = LORRIRIA_DISEASE.CH_NO {0}" & _
                                                   " WHERE s.USER_CD   = @USER_CD" & _
                                                   "   AND s.SEARCH_NO = @SEARCH_NO {1}"

    ''' <summary>
    ''' Same shape as the disease query, for surgeries. selSEARCH_LORRIRIA_OPE_DOCTOR can go in {0}
    ''' because it joins on LORRIRIA_OPE by name.
    ''' </summary>
    Public Const sqlSEARCH_LORRIRIA_OPE As String = "SELECT LORRIRIA_OPE.PATIENT_NO,LORRIRIA_OPE.HSP_HISTORY_NO,LORRIRIA_OPE.CH_NO,LORRIRIA_OPE.OPE_SERIAL_NO AS SERIAL_NO" & _
                                               " FROM MTT_SEARCH_RESULT s " & _
                                               "     INNER JOIN LORRIRIA_OPE     ON s.PATIENT_NO         = LORRIRIA_OPE.PATIENT_NO " & _
                                               "                           AND s.HSP_HISTORY_NO     = LORRIRIA_OPE.HSP_HISTORY_NO " & _
                                               "                           AND s.CH_NO              = LORRIRIA_OPE.CH_NO {0}" & _
                                               " WHERE s.USER_CD   = @USER_CD" & _
                                               "   AND s.SEARCH_NO = @SEARCH_NO {1}"

#End Region

#Region "AfterLoad(検索作成)(検索指定情報設定)"

    ''' <summary>
    ''' Meant for {0} of sqlSEARCH_LORRIRIA_OPE. Its own {0} must be filled first, because
    ''' String.Format does not expand placeholders inside an argument. If it is not, the literal
    ''' "WHERE {0}" would reach the database.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_OPE_DOCTOR As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO " & _
                                                        " FROM LORRIRIA_OPE_DOCTOR" & _
                                                         " WHERE {0}) AS OPE_DOCTOR" & _
                                                         "	 ON LORRIRIA_OPE.PATIENT_NO     = OPE_DOCTOR.PATIENT_NO" & _
                                                         "	AND LORRIRIA_OPE.HSP_HISTORY_NO = OPE_DOCTOR.HSP_HISTORY_NO" & _
                                                         "	AND LORRIRIA_OPE.CH_NO          = OPE_DOCTOR.CH_NO" & _
                                                         "	AND LORRIRIA_OPE.OPE_SERIAL_NO  = OPE_DOCTOR.OPE_SERIAL_NO"
#End Region


End Class
