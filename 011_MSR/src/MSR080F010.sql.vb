''' <summary>
'''MSR080F010で使用するＳＱＬ抽出データ用高点数医療行為情報テーブル
''' </summary>
Public NotInheritable Class sqlMSR080F010

#Region "　定数定義　"

    ''' <summary>テーブル名称定数エリア</summary>
    Public Const LORRIRIA_CARE As String = "LORRIRIA_CARE"                                        '治療等明細エンティティ
    ''' <summary>
    ''' This is the alias LORRIRIA_CARE takes in sqlSel_Cnt and sqlSel_List. Their {0} item sits
    ''' right after the SEARCH_NO condition, so the inserted text must start with AND and must
    ''' reach care columns through this alias; renaming either side breaks those conditions.
    ''' Both queries inner join LORRIRIA_CARE, so search results with no care rows are neither
    ''' counted nor listed. The count joins no other table, so it matches the list only while
    ''' each left join there adds at most one row.
    ''' </summary>
    Public Const LORRIRIA_CARE_RN As String = "i"                                            '治療等明細テーブル参照名

    ''' <summary>SELECT系SQL定数エリア</summary>
    ''' <summary>件数SELECT</summary>
    Public Const sqlSel_Cnt As String = "SELECT COUNT(*) AS CNT " & _
                                       "FROM MTT_SEARCH_RESULT AS s" & _
                                       " INNER JOIN LORRIRIA_CARE AS i   " & _
                                       " ON s.PATIENT_NO     = i.PATIENT_NO  " & _
                                       " AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO  " & _
                                       " AND s.CH_NO          = i.CH_NO" & _
                                       " WHERE s.USER_CD   = @USER_CD  " & _
                                       " AND s.SEARCH_NO = @SEARCH_NO {0}"


    ''' <summary>高点数医療行為一覧</summary>
    Public Const sqlSel_List As String = "SELECT @SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" & _
                                          ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" & _
                                          ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                                          ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                                          ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                                          ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                                          ",(SELECT AREA_RNM  " & _
                                          " FROM MTM_AREA " & _
                                          " WHERE AREA_CD = ( " & _
                                          " SELECT TOP 1 AREA_CD" & _
                                          " FROM LORRIRIA_CH " & _
                                          " WHERE PATIENT_NO = s.PATIENT_NO " & _
                                          " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM" & _
                                          ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                          ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                                          ",d.DEATH_AGE" & _
                                          ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                          ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                          ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                          " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                          " END AS AUTOPSY_CHK_NM" & _
                                          ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
                                          ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
                                          ",c.BYOREKI_NO" & _
                                          ",MTM_DEPT.DEPT_RNM" & _
                                          ",c.DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & _
                                          ",MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER" & _
                                          ",C_STAFF.STAFF_CD  AS C_STAFF_CD" & _
                                          ",C_STAFF.STAFF_NM  AS C_STAFF_NM" & _
                                          ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" & _
                                          ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & _
                                          ",MTM_HSP_CNL.HSP_CNL_RNM" & _
                                          ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" & _
                                          ",c.END_AGE" & _
                                          ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & _
                                          ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                          ",c.HSP_DAYS" & _
                                          ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.CARE_SERIAL_NO) AS SORT_SEQ" & _
                                          ",i.CARE_SERIAL_NO AS SERIAL_NO,MTM_CARE_DIV.CARE_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.CARE_NM" & _
                                          ",CONVERT(VARCHAR,i.CARE_DT,111) AS CARE_DT" & _
                                          ",MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM" & _
                                          ",i.REMARKS1,i.REMARKS2" & _
                                          " FROM MTT_SEARCH_RESULT AS s" & _
                                          " INNER JOIN LORRIRIA_CARE AS i           ON s.PATIENT_NO         = i.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                                          "                                   AND s.CH_NO              = i.CH_NO" & _
                                          " LEFT JOIN MTM_CARE_DIV             ON i.CARE_DIV           = MTM_CARE_DIV.CARE_DIV_CD" & _
                                          " LEFT JOIN MTM_CARE_ASST_DIV        ON i.ASST_DIV           = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD" & _
                                          " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                          "                                   AND s.CH_NO          = c.CH_NO" & _
                                          " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                                          " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" & _
                                          " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                          " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                          " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                          " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                          " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                          " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                          " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                          " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                          " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                          " WHERE s.USER_CD   = @USER_CD  " & _
                                          " AND s.SEARCH_NO = @SEARCH_NO {0}" & _
                                          " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CARE_SERIAL_NO"

    Private Const sqlColBHC As String = "@SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" & _
                                          ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" & _
                                          ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                                          ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                                          ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                                          ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                                          ",(SELECT AREA_RNM  " & _
                                          " FROM MTM_AREA " & _
                                          " WHERE AREA_CD = ( " & _
                                          " SELECT TOP 1 AREA_CD" & _
                                          " FROM LORRIRIA_CH " & _
                                          " WHERE PATIENT_NO = s.PATIENT_NO " & _
                                          " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM" & _
                                          ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                          ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                                          ",d.DEATH_AGE" & _
                                          ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                          ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                          ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                          " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                          " END AS AUTOPSY_CHK_NM" & _
                                          ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
                                          ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
                                          ",c.BYOREKI_NO" & _
                                          ",MTM_DEPT.DEPT_RNM" & _
                                          ",c.DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & _
                                          ",MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER" & _
                                          ",C_STAFF.STAFF_CD  AS C_STAFF_CD" & _
                                          ",C_STAFF.STAFF_NM  AS C_STAFF_NM" & _
                                          ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" & _
                                          ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & _
                                          ",MTM_HSP_CNL.HSP_CNL_RNM" & _
                                          ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" & _
                                          ",c.END_AGE" & _
                                          ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & _
                                          ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                          ",c.HSP_DAYS"

    ' ＢＨＣに加え取得する抽出項目
    Private Const sqlTblBHC As String = " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                          "                                   AND s.CH_NO          = c.CH_NO" & _
                                          " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                                          " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" & _
                                          " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                          " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                          " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                          " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                          " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                          " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                          " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                          " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                          " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ' 治療等明細より取得する抽出項目
    Private Const sqlColMe As String = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.CARE_SERIAL_NO) AS SORT_SEQ" & _
                                                     ",i.CARE_SERIAL_NO AS SERIAL_NO,MTM_CARE_DIV.CARE_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.CARE_NM" & _
                                                     ",CONVERT(VARCHAR,i.CARE_DT,111) AS CARE_DT" & _
                                                     ",MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM" & _
                                                     ",i.REMARKS1,i.REMARKS2"

    ' LORRIRIA_CAREより取得する内部結合 [３行] 2013/05/20
    Private Const sqlTblMe As String = " INNER JOIN LORRIRIA_CARE AS i           ON s.PATIENT_NO         = i.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                                          "                                   AND s.CH_NO              = i.CH_NO" & _
                                          " LEFT JOIN MTM_CARE_DIV             ON i.CARE_DIV           = MTM_CARE_DIV.CARE_DIV_CD" & _
                                          " LEFT JOIN MTM_CARE_ASST_DIV        ON i.ASST_DIV           = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD"

    ' 退避分２行追加 2014/02/17
    Private Const sqlOrder As String = " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CARE_SERIAL_NO"
#End Region

End Class
