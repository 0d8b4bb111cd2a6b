''' <summary>
''' Patient-based queries over one user's search result for one search number. A patient hit by
''' several result rows counts once. A patient without an QUAVOTEC_BASICINFO row is dropped, so
''' sqlSel_Cnt counts the same patient set that sqlSel_List starts from. NEW_AREA_RNM takes the area
''' of the patient's latest LORRIRIA_CH row, by highest HSP_HISTORY_NO and then CH_NO, and is NULL when
''' there is none. Style 111 renders dates as yyyy/mm/dd. An AUTOPSY_CHK that matches neither check
''' code shows NULL.
''' </summary>
Public NotInheritable Class sqlMSR030F010
    '2015/11/05 CHG START
    '内容変更__患者ベース
    '----------------------------------------------------------
    '件数取得
    '----------------------------------------------------------
    Public Const sqlSel_Cnt As String _
        = "SELECT " _
        & "COUNT(*) AS CNT " _
        & "FROM (" _
        & "SELECT " _
        & "DISTINCT PATIENT_NO " _
        & " FROM MTT_SEARCH_RESULT " _
        & "WHERE " _
        & "USER_CD = @USER_CD   " _
        & "AND SEARCH_NO = @SEARCH_NO " _
        & ") AS s " _
        & "INNER JOIN QUAVOTEC_BASICINFO AS b " _
        & "ON s.PATIENT_NO = b.PATIENT_NO"


    '----------------------------------------------------------
    '一覧取得（患者情報のみ）
    '----------------------------------------------------------
    Public Const sqlSel_List As String _
        = "SELECT " _
        & "@SELECTED AS SELECTED," _
        & "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO) AS SORT_SEQ," _
        & "s.PATIENT_NO," _
        & "b.PATIENT_KNM," _
        & "b.PATIENT_NM," _
        & "XTM_GENDER.GENDER_NM," _
        & "CONVERT(VARCHAR,b.BIRTH_DT,111)       AS BIRTH_DT," _
        & "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," _
        & "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," _
        & "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," _
        & "(SELECT " _
        & "AREA_RNM  " _
        & " FROM MTM_AREA " _
        & " WHERE AREA_CD = (" _
        & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " _
        & " WHERE PATIENT_NO = s.PATIENT_NO " _
        & " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
        & " )) AS NEW_AREA_RNM," _
        & "MTM_DEATH_LCT.DEATH_LCT_RNM," _
        & "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," _
        & "d.DEATH_AGE," _
        & "MTM_DEATH_DIV.DEATH_DIV_RNM," _
        & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
        & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM " _
        & "FROM (" _
        & "SELECT " _
        & "DISTINCT PATIENT_NO " _
        & " FROM MTT_SEARCH_RESULT " _
        & "WHERE " _
        & "USER_CD = @USER_CD   " _
        & "AND SEARCH_NO = @SEARCH_NO " _
        & ") AS s " _
        & "INNER JOIN QUAVOTEC_BASICINFO AS b " _
        & "ON s.PATIENT_NO = b.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_DEATH AS d          " _
        & " ON s.PATIENT_NO          = d.PATIENT_NO " _
        & " LEFT JOIN XTM_GENDER              " _
        & " ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
        & " LEFT JOIN MTM_DEATH_LCT           " _
        & " ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
        & " LEFT JOIN MTM_DEATH_DIV           " _
        & " ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " _
        & " ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
        & " ORDER BY s.PATIENT_NO"
    '2015/11/05 CHG E N D


End Class
