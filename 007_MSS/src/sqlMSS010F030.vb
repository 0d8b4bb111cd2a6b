''' <summary>
''' Holds the SQL text, and the names of its result columns and parameters, for two ranking queries.
''' One ranks disease ICD10 codes and the other ranks operation ICD9CM codes, each over hospital
''' stays whose discharge date falls in a range. Callers bind values under the prm names and read
''' results by the itm aliases.
''' </summary>
Public Class sqlMSS010F030

    'SELECTパラメータ
    Public Const itmCODE As String = "CODE"
    ''' <summary>
    ''' Filled from a LEFT JOIN, so it is null when no group row matches the code.
    ''' </summary>
    Public Const itmGRP_NM As String = "GRP_NM"
    ''' <summary>
    ''' Counts the joined rows for each code and group-name pair.
    ''' </summary>
    Public Const itmCNT As String = "CNT"

    ''' <summary>
    ''' BETWEEN includes both ends, so stays discharged on either boundary date are counted.
    ''' </summary>
    Public Const prmOUT_HSP_DT_FROM As String = "@OUT_HSP_DT_FROM"
    Public Const prmOUT_HSP_DT_TO As String = "@OUT_HSP_DT_TO"
    ''' <summary>
    ''' Only the disease query references this parameter; the operation query has no department-flag
    ''' filter.
    ''' </summary>
    Public Const prmMAIN_DPM_FLG As String = "@MAIN_DPM_FLG"
    ''' <summary>
    ''' Both queries use this to filter the division master's FIXED_CD.
    ''' </summary>
    Public Const prmFIXED_CD As String = "@FIXED_CD"

    ''' <summary>
    ''' Ties on the count are broken by ascending code, and TOP 3 has no WITH TIES. For example,
    ''' with counts A=5, B=5, C=3 and D=3, the query returns A, B and C, and D is dropped.
    ''' </summary>
    Public Const sqlSel_DISEASE_TOP As String = _
         "SELECT TOP 3 " _
       + "LORRIRIA_DISEASE.ICD10_CD            AS CODE," _
       + "MTM_DISEASE_GRP.DISEASE_GRP_NM  AS GRP_NM," _
       + "COUNT(LORRIRIA_DISEASE.ICD10_CD)     AS CNT " _
       + "FROM" _
       + " LORRIRIA_HSP INNER JOIN LORRIRIA_CH" _
       + " ON" _
       + "     LORRIRIA_HSP.PATIENT_NO          = LORRIRIA_CH.PATIENT_NO" _
       + " AND LORRIRIA_HSP.HSP_HISTORY_NO      = LORRIRIA_CH.HSP_HISTORY_NO" _
       + " INNER JOIN LORRIRIA_DISEASE" _
       + " ON" _
       + "     LORRIRIA_CH.PATIENT_NO           = LORRIRIA_DISEASE.PATIENT_NO" _
       + " AND LORRIRIA_CH.HSP_HISTORY_NO       = LORRIRIA_DISEASE.HSP_HISTORY_NO" _
       + " AND LORRIRIA_CH.CH_NO                = LORRIRIA_DISEASE.CH_NO" _
       + " INNER JOIN MTM_DISEASE_DIV" _
       + " ON" _
       + "     LORRIRIA_DISEASE.DISEASE_DIV     = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
       + " LEFT JOIN MTM_DISEASE_GRP" _
       + " ON" _
       + "     LORRIRIA_DISEASE.ICD10_CD        = MTM_DISEASE_GRP.DISEASE_GRP_CD" _
       + " WHERE" _
       + "     LORRIRIA_HSP.OUT_HSP_DT          BETWEEN @OUT_HSP_DT_FROM AND @OUT_HSP_DT_TO" _
       + " AND LORRIRIA_CH.MAIN_DPM_FLG         = @MAIN_DPM_FLG" _
       + " AND MTM_DISEASE_DIV.FIXED_CD    = @FIXED_CD" _
       + " GROUP BY LORRIRIA_DISEASE.ICD10_CD,MTM_DISEASE_GRP.DISEASE_GRP_NM" _
       + " ORDER BY COUNT(LORRIRIA_DISEASE.ICD10_CD) DESC,LORRIRIA_DISEASE.ICD10_CD"
    '----------------------------------------------------------------------------

    Public Const sqlSel_OPE_TOP As String = _
         "SELECT TOP 3 " _
       + "LORRIRIA_OPE.ICD9CM_CD               AS CODE," _
       + "MTM_OPE_GRP.OPE_GRP_NM          AS GRP_NM," _
       + "COUNT(LORRIRIA_OPE.ICD9CM_CD)        AS CNT " _
       + "FROM" _
       + " LORRIRIA_HSP INNER JOIN LORRIRIA_CH" _
       + " ON" _
       + "     LORRIRIA_HSP.PATIENT_NO          = LORRIRIA_CH.PATIENT_NO" _
       + " AND LORRIRIA_HSP.HSP_HISTORY_NO      = LORRIRIA_CH.HSP_HISTORY_NO" _
       + " INNER JOIN LORRIRIA_OPE" _
       + " ON" _
       + "     LORRIRIA_CH.PATIENT_NO           = LORRIRIA_OPE.PATIENT_NO" _
       + " AND LORRIRIA_CH.HSP_HISTORY_NO       = LORRIRIA_OPE.HSP_HISTORY_NO" _
       + " AND LORRIRIA_CH.CH_NO                = LORRIRIA_OPE.CH_NO" _
       + " INNER JOIN MTM_OPE_DIV" _
       + " ON" _
       + "     LORRIRIA_OPE.OPE_DIV             = MTM_OPE_DIV.OPE_DIV_CD" _
       + " LEFT JOIN MTM_OPE_GRP" _
       + " ON" _
       + "     LORRIRIA_OPE.ICD9CM_CD           = MTM_OPE_GRP.OPE_CD" _
       + " WHERE" _
       + "     LORRIRIA_HSP.OUT_HSP_DT          BETWEEN @OUT_HSP_DT_FROM AND @OUT_HSP_DT_TO" _
       + " AND MTM_OPE_DIV.FIXED_CD        = @FIXED_CD" _
       + " GROUP BY LORRIRIA_OPE.ICD9CM_CD,MTM_OPE_GRP.OPE_GRP_NM" _
       + " ORDER BY COUNT(LORRIRIA_OPE.ICD9CM_CD) DESC,LORRIRIA_OPE.ICD9CM_CD"

End Class
