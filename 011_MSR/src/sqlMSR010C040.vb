''' <summary>
''' 検索条件指定
''' </summary>
''' <remarks></remarks>
Public Class sqlMSR010C040

#Region "AfterLoad(検索作成)(検索指定情報設定)"

    ''' <summary>
    ''' The subquery keeps only the four surgery key columns of matching doctor rows. DISTINCT
    ''' collapses them, so a surgery with two matching doctors joins once instead of twice. {0} must
    ''' hold a non-empty condition. The ON clause names LORRIRIA_OPE directly, so the outer query
    ''' must not alias that table.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_OPE_DOCTOR As String = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO " & _
                                                        " FROM LORRIRIA_OPE_DOCTOR" & _
                                                         " WHERE {0}) AS OPE_DOCTOR" & _
                                                         "	 ON LORRIRIA_OPE.PATIENT_NO     = OPE_DOCTOR.PATIENT_NO" & _
                                                         "	AND LORRIRIA_OPE.HSP_HISTORY_NO = OPE_DOCTOR.HSP_HISTORY_NO" & _
                                                         "	AND LORRIRIA_OPE.CH_NO          = OPE_DOCTOR.CH_NO" & _
                                                         "	AND LORRIRIA_OPE.OPE_SERIAL_NO  = OPE_DOCTOR.OPE_SERIAL_NO"
#End Region


#Region "コンボボックス(危険分娩)"

    'SQL文(危険分娩)
    Public Const selMTM_CB_DIV_ITM As String = "SELECT ITEM_CD,ITEM_NM" & _
                                       " FROM MTM_CB_DIV_ITM" & _
                                      " WHERE ITEM_NM <> ''"

#End Region


#Region "コンボボックス(チェック分類)"

    'SQL文(チェック分類)
    Public Const selMTM_CB_CHK_ITM As String = "SELECT ITEM_CD,ITEM_NM" & _
                                       " FROM MTM_CB_CHK_ITM" & _
                                      " WHERE ITEM_NM <> ''"

#End Region


End Class
