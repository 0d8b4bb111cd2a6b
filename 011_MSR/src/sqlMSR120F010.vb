Public NotInheritable Class sqlMSR120F010

    '  ************************************************************************
    '  *  System Name    : XMTB-02
    '  *  Program Name   : SQLコマンドテキスト格納クラス
    '  *  Creation Date  : 2009/01/30
    '  ************************************************************************


#Region "SQLコマンドテキスト"

#Region "MTT_SEARCH_RESULTの件数を取得するSELECT文"

    ''' <summary>
    ''' Keeps the same inner join to LORRIRIA_CB and the same filter as sqlSel_List, so saved results
    ''' without a childbirth record are left out of both.
    ''' </summary>
    Public Const sqlSel_Cnt As String = _
            "SELECT COUNT(*) AS CNT" & _
            " FROM MTT_SEARCH_RESULT AS s" & _
            " INNER JOIN LORRIRIA_CB AS i" & _
            "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
            "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
            "   AND s.CH_NO          = i.CH_NO" & _
            " WHERE s.USER_CD   = @USER_CD" & _
            "   AND s.SEARCH_NO = @SEARCH_NO"

#End Region

#Region "MTT_SEARCH_RESULTの一覧を取得するSELECT文"

    Public Const sqlSel_List As String = _
            "SELECT " & sqlColBHC & sqlColMe & _
            " FROM MTT_SEARCH_RESULT AS s" & _
            sqlTblMe & _
            sqlTblBHC & _
            " WHERE s.USER_CD   = @USER_CD" & _
            "   AND s.SEARCH_NO = @SEARCH_NO" & _
            sqlOrder

#End Region

    ''' <summary>
    ''' Dates are turned into text with CONVERT style 111, giving the form yyyy/mm/dd. NEW_AREA_RNM
    ''' takes the area of the patient's latest LORRIRIA_CH row, by HSP_HISTORY_NO then CH_NO descending,
    ''' whatever stay this row is for. It is NULL when there is no such row. AUTOPSY_CHK_NM is NULL
    ''' when the code matches neither parameter.
    ''' </summary>
    Private Const sqlColBHC As String = _
               "@SELECTED AS SELECTED," & _
               "s.PATIENT_NO," & _
               "s.HSP_HISTORY_NO," & _
               "s.CH_NO," & _
               "b.PATIENT_NM," & _
               "b.PATIENT_KNM," & _
               "XTM_GENDER.GENDER_NM," & _
               "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
               "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
               "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
               "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
               "(SELECT AREA_RNM" & _
               "   FROM MTM_AREA " & _
               " WHERE AREA_CD = ( " & _
               " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " & _
               " WHERE PATIENT_NO = s.PATIENT_NO " & _
               " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM," & _
              "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
               "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
               "d.DEATH_AGE," & _
               "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
               "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
               "CASE d.AUTOPSY_CHK" & _
               " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
               " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
               " END AS AUTOPSY_CHK_NM," & _
               "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
               "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
               "c.BYOREKI_NO," & _
               "MTM_DEPT.DEPT_RNM," & _
               "c.DEPT_CD," & _
               "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
               "MTM_WARD.WARD_CD," & _
               "MTM_WARD.WARD_RNM," & _
               "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
               "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
               "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
               "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
               "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
               "MTM_HSP_CNL.HSP_CNL_RNM," & _
               "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
               "c.END_AGE," & _
               "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
               "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
               "c.HSP_DAYS"
    ''' <summary>
    ''' Every join here is LEFT, so a result row is kept even when its patient, stay, death or
    ''' lookup row is missing, and those columns come back NULL. LORRIRIA_DEATH is joined on PATIENT_NO
    ''' alone.
    ''' </summary>
    Private Const sqlTblBHC As String = _
               " LEFT JOIN LORRIRIA_CH AS c" & _
               "              ON s.PATIENT_NO     = c.PATIENT_NO" & _
               "                                  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
               "                                  AND s.CH_NO          = c.CH_NO" & _
               " LEFT JOIN LORRIRIA_HSP AS H" & _
               "             ON s.PATIENT_NO     = h.PATIENT_NO" & _
               "                                  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
               " LEFT JOIN QUAVOTEC_BASICINFO AS B" & _
               "       ON s.PATIENT_NO     = b.PATIENT_NO" & _
               " LEFT JOIN LORRIRIA_DEATH AS d" & _
               "           ON s.PATIENT_NO          = d.PATIENT_NO" & _
               " LEFT JOIN XTM_GENDER" & _
               "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
               " LEFT JOIN MTM_DEATH_LCT" & _
               "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
              " LEFT JOIN MTM_DEATH_DIV" & _
               "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
               " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
               "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
               " LEFT JOIN MTM_DEPT" & _
               "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
               " LEFT JOIN MTM_WARD" & _
               "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
               " LEFT JOIN XTM_STAFF AS C_STAFF" & _
               "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
               " LEFT JOIN MTM_HSP_CNL" & _
               "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
               " LEFT JOIN MTM_OUT_HSP_CNL" & _
               "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
               " LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
               "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    Private Const sqlColMe As String = _
               ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ," & _
               "CONVERT(VARCHAR,i.CB_DT,111) AS CB_DT," & _
               "i.CB_AGE," & _
               "i.GESTATIONAL_WEEK_COUNT," & _
               "i.GESTATIONAL_DAY_COUNT," & _
               "i.CHD_COUNT," & _
               "c1.CNT_RNM AS CNT_RNM1," & _
               "c2.CNT_RNM AS CNT_RNM2," & _
               "c7.CNT_RNM AS CNT_RNM7," & _
                "c8.CNT_RNM AS CNT_RNM8," & _
               "i.BLEEDING_VOLUME," & _
               "MTM_CAESAREAN_OPERATION.CHK_NM," & _
               "CASE i.PREMATURE_BIRTH" & _
               " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
               " END AS PREMATURE_BIRTH_NM," & _
               "CASE i.MISCARRIAGE" & _
               " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
               " END AS MISCARRIAGE_NM," & _
               "CASE i.CB_CHK1" & _
               " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
               " END AS CB_CHK1_NM," & _
               "CASE i.CB_CHK2" & _
               " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
               " END AS CB_CHK2_NM," & _
               "CASE i.CB_CHK3" & _
               " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
               " END AS CB_CHK3_NM," & _
               "i.REMARKS"

    ''' <summary>
    ''' Only LORRIRIA_CB is joined with INNER, so a result row without a childbirth record is dropped.
    ''' One code table, MTM_CB_DIV_CNT, serves four columns. Each alias is narrowed by its ITEM_CD,
    ''' and the alias numbers follow that ITEM_CD, not the CB_DIV column number.
    ''' </summary>
    Private Const sqlTblMe As String = _
    " INNER JOIN LORRIRIA_CB AS i" & _
               "             ON s.PATIENT_NO         = i.PATIENT_NO" & _
               "                                  AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
               "                                  AND s.CH_NO              = i.CH_NO" & _
               " LEFT JOIN MTM_CB_DIV_CNT AS c1" & _
               "     ON i.CB_DIV1            = c1.CNT_CD" & _
               "                                  AND c1.ITEM_CD           = '1'" & _
               " LEFT JOIN MTM_CB_DIV_CNT AS c2" & _
               "     ON i.CB_DIV2            = c2.CNT_CD" & _
               "                                  AND c2.ITEM_CD           = '2'" & _
               " LEFT JOIN MTM_CB_DIV_CNT AS c7" & _
               "     ON i.CB_DIV3            = c7.CNT_CD" & _
               "                                  AND c7.ITEM_CD           = '7'" & _
               " LEFT JOIN MTM_CB_DIV_CNT AS c8" & _
               "     ON i.CB_DIV4            = c8.CNT_CD" & _
               "                                  AND c8.ITEM_CD           = '8'" & _
               " LEFT JOIN MTM_CAESAREAN_OPERATION " & _
               " ON i.CAESAREAN_OPE_CD   = MTM_CAESAREAN_OPERATION.CHK_CD"

    ''' <summary>
    ''' Sorts by the LORRIRIA_CB key instead of the MTT_SEARCH_RESULT key. The INNER JOIN makes
    ''' those keys equal on every returned row, so the final order follows SORT_SEQ. All three
    ''' columns sort ascending.
    ''' </summary>
    Private Const sqlOrder As String = _
               " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    '------------------------------------------------------------------------------
    '   ヘッダー情報取得 MTM_CB_DIV_ITM
    '------------------------------------------------------------------------------
    Public Const sqlSel_Header_Mtm_Cb_Div_Itm As String =
        "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''"
    '------------------------------------------------------------------------------
    '   ヘッダー情報取得 MTM_CB_CHK_ITM
    '------------------------------------------------------------------------------
    Public Const sqlSel_Header_Mtm_Cb_Chk_Itm As String =
        "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''"

#End Region


End Class
