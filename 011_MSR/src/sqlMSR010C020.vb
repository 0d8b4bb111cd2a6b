''' <summary>
''' 検索条件指定
''' </summary>
''' <remarks></remarks>
Public Class sqlMSR010C020

#Region "コンボボックス(院内職種)"

    'SQL文(院内職種)
    Public Const selMTM_HSP_ITM As String = "SELECT ITEM_CD,ITEM_NM " & _
                                       " FROM MTM_HSP_ITM" & _
                                      " WHERE ITEM_NM <> ''"

#End Region


#Region "コンボボックス(感染)"

    ''' <summary>
    ''' Aliased to ITEM_CD and ITEM_NM so this list has the same columns as the other picklists.
    ''' Entries with an empty name are left out.
    ''' </summary>
    Public Const sqlMTM_INFECTION As String = "SELECT INFECTION_CD AS ITEM_CD,INFECTION_NM AS ITEM_NM " & _
                                              " FROM MTM_INFECTION" & _
                                              " WHERE INFECTION_NM <> ''"

    ''' <summary>
    ''' Join fragment. {0} must be filled with a bare condition on LORRIRIA_OPE_DOCTOR, without WHERE,
    ''' and the outer query must name the table LORRIRIA_OPE. DISTINCT keeps one row per surgery when
    ''' several doctor rows match.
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
