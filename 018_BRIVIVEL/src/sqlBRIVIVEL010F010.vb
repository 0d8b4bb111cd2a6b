''' <summary>
''' Patient search definitions. The six queries share one column set and one filter scheme. They
''' differ in which table supplies BYOREKI_NO (LTI_MNGITEMINFO for L, LORRIRIA_CH for M) and in whether
''' that table is joined and selected at all.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL010F010
#Region "行列定義"
    ''' <summary>
    ''' Each itm constant is a column name or alias exactly as it appears in the SELECT lists below,
    ''' so renaming one means changing every query that returns it, or lookups of the row by name
    ''' will fail.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"    '患者番号
    Public Const itmGENDER_CD As String = "GENDER_CD"  '性別コード
    Public Const itmGENDER_NM As String = "GENDER_NM"  '性別
    ''' <summary>
    ''' Built by CONVERT style 111, which gives text in yyyy/mm/dd form with a zero-padded month and
    ''' day.
    ''' </summary>
    Public Const itmBIRTH_DT_STR As String = "BIRTH_DT_STR"   '生年月日(年月日)
    ''' <summary>
    ''' The raw date value is returned alongside the text form so callers can compare or sort on the
    ''' real type, and the birth date filter tests this column.
    ''' </summary>
    Public Const itmBIRTH_DT As String = "BIRTH_DT"    '生年月日(年月日)
    ''' <summary>
    ''' Only sqlSel_L_Byoreki and sqlSel_M_Byoreki select this column, so it is absent from the
    ''' results of the other four queries.
    ''' </summary>
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"    '病歴番号
    Public Const itmPATIENT_NM As String = "PATIENT_NM"    '患者名 
    ''' <summary>
    ''' The former-name columns are selected for display and are also searched by the name filter,
    ''' so a patient can be found by a previous name that differs from PATIENT_NM.
    ''' </summary>
    Public Const itmPREVIOUS1_NM As String = "PREVIOUS1_NM"  '旧姓１ 
    Public Const itmPREVIOUS2_NM As String = "PREVIOUS2_NM"  '旧姓２ 
    ''' <summary>
    ''' The kana filter also searches PREVIOUS1_KNM and PREVIOUS2_KNM, which no query selects, so a
    ''' row can match on a former kana name that the results never show.
    ''' </summary>
    Public Const itmPATIENT_KNM As String = "PATIENT_KNM"   '患者名カナ
    ''' <summary>
    ''' NULL together with DEATH_LCT_RNM when the patient has no LORRIRIA_DEATH row, because the queries
    ''' left join it.
    ''' </summary>
    Public Const itmDEATH_LCT_CD As String = "DEATH_LCT_CD"   '死亡場所コード
    ''' <summary>
    ''' Also NULL when a LORRIRIA_DEATH row exists but its code has no MTM_DEATH_LCT row, so a row
    ''' can have a non-NULL code with a NULL name.
    ''' </summary>
    Public Const itmDEATH_LCT_RNM As String = "DEATH_LCT_RNM"  '死亡場所略名
#End Region
#Region "パラメータ定義"
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
    Public Const prmBYOREKI_NO_CHK As String = "@BYOREKI_NO_CHK"
    ''' <summary>
    ''' Used with LIKE against PATIENT_NM, PREVIOUS1_NM and PREVIOUS2_NM, and the queries add no
    ''' wildcards, so the caller supplies them: a value ending in % matches by prefix, and a value
    ''' with none matches whole names only.
    ''' </summary>
    Public Const prmPATIENT_NM As String = "@PATIENT_NM"
    Public Const prmPATIENT_NM_CHK As String = "@PATIENT_NM_CHK"
    Public Const prmPATIENT_KNM As String = "@PATIENT_KNM"
    Public Const prmPATIENT_KNM_CHK As String = "@PATIENT_KNM_CHK"
    Public Const prmGENDER_CD As String = "@GENDER_CD"
    Public Const prmGENDER_CD_CHK As String = "@GENDER_CD_CHK"
    ''' <summary>
    ''' Compared by plain equality with B.BIRTH_DT, so the value must equal the stored value
    ''' exactly, including any time part, and not just fall on the same calendar day.
    ''' </summary>
    Public Const prmBIRTH_DT As String = "@BIRTH_DT"
    Public Const prmBIRTH_DT_CHK As String = "@BIRTH_DT_CHK"
#End Region

#Region "SQL文:生活管理項目情報紐付け有り"
    ''' <summary>
    ''' Left joins keep every patient from QUAVOTEC_BASICINFO, with a NULL BYOREKI_NO when there is
    ''' no LTI_MNGITEMINFO row. GROUP BY acts as DISTINCT and gives one row per patient for each
    ''' distinct BYOREKI_NO, so LTI rows numbered 5, 5 and 7 give two rows, ordered 5 then 7.
    ''' BIRTH_DT_STR may stay out of GROUP BY only because it is computed from the grouped
    ''' B.BIRTH_DT, so any new selected column must be added to GROUP BY too.
    ''' </summary>
    Public Const sqlSel_L_Byoreki = " SELECT B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM" & _
                          ", B.PREVIOUS1_NM, B.PREVIOUS2_NM" & _
                          ",  B.GENDER_CD, G.GENDER_NM" & _
                          ", CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR , B.BIRTH_DT" & _
                          ", D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LTI_MNGITEMINFO I ON B.PATIENT_NO=I.PATIENT_NO )" & _
                          " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" & _
                          " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" & _
                          " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" & _
                          " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" & _
                          " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" & _
                          " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" & _
                          " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" & _
                          " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" & _
                          " GROUP BY B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM,  B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT,  D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " ORDER BY B.PATIENT_NO, I.BYOREKI_NO"
    Public Const sqlSel_L_NoByoreki = " SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM" & _
                          ", B.PREVIOUS1_NM, B.PREVIOUS2_NM" & _
                          ",  B.GENDER_CD, G.GENDER_NM" & _
                          ", CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR , B.BIRTH_DT" & _
                          ", D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LTI_MNGITEMINFO I ON B.PATIENT_NO=I.PATIENT_NO )" & _
                          " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" & _
                          " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" & _
                          " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" & _
                          " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" & _
                          " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" & _
                          " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" & _
                          " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" & _
                          " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" & _
                          " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM,  B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT,  D.DEATH_LCT_CD, L.DEATH_LCT_RNM" & _
                          " ORDER BY B.PATIENT_NO"
#End Region
#Region "SQL文:生活管理項目情報紐付け無し"
    ''' <summary>
    ''' Has no LTI_MNGITEMINFO join, so patients are returned whether or not they have such rows and
    ''' no BYOREKI_NO condition exists. The GROUP BY only merges rows that are identical in every
    ''' grouped column.
    ''' </summary>
    Public Const sqlSel_L_NoByoreki_NoByoreki = " SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM" & _
                          ", B.PREVIOUS1_NM, B.PREVIOUS2_NM" & _
                          ",  B.GENDER_CD, G.GENDER_NM" & _
                          ", CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR ,B.BIRTH_DT" & _
                          ",  D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " FROM (((QUAVOTEC_BASICINFO B LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" & _
                          " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" & _
                          " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" & _
                          " WHERE ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" & _
                          " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" & _
                          " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" & _
                          " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" & _
                          " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM,  B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT,  D.DEATH_LCT_CD, L.DEATH_LCT_RNM" & _
                          " ORDER BY B.PATIENT_NO"

#End Region
#Region "SQL文:検診・施設利用情報紐付け有り"
    ''' <summary>
    ''' Same shape as sqlSel_L_Byoreki, with LORRIRIA_CH as the source of BYOREKI_NO.
    ''' </summary>
    Public Const sqlSel_M_Byoreki = " SELECT B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM" & _
                          ", B.PREVIOUS1_NM, B.PREVIOUS2_NM" & _
                          ",  B.GENDER_CD, G.GENDER_NM" & _
                          ", CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR ,B.BIRTH_DT" & _
                          ",  D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LORRIRIA_CH I ON B.PATIENT_NO=I.PATIENT_NO )" & _
                          " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" & _
                          " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" & _
                          " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" & _
                          " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" & _
                          " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" & _
                          " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" & _
                          " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" & _
                          " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" & _
                          " GROUP BY B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM,  B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT,  D.DEATH_LCT_CD, L.DEATH_LCT_RNM" & _
                          " ORDER BY B.PATIENT_NO, I.BYOREKI_NO"
    ''' <summary>
    ''' Same as sqlSel_L_NoByoreki with LORRIRIA_CH: one row per patient. The BYOREKI_NO filter still
    ''' applies when its _CHK parameter is set.
    ''' </summary>
    Public Const sqlSel_M_NoByoreki = " SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM" & _
                          ", B.PREVIOUS1_NM, B.PREVIOUS2_NM" & _
                          ",  B.GENDER_CD, G.GENDER_NM" & _
                          ", CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR ,B.BIRTH_DT" & _
                          ",  D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LORRIRIA_CH I ON B.PATIENT_NO=I.PATIENT_NO )" & _
                          " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" & _
                          " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" & _
                          " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" & _
                          " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" & _
                          " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" & _
                          " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" & _
                          " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" & _
                          " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" & _
                          " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM,  B.GENDER_CD, G.GENDER_NM , B.BIRTH_DT, D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " ORDER BY B.PATIENT_NO"

#End Region
#Region "SQL文:検診・施設利用情報紐付け無し"
    ''' <summary>
    ''' Same query as sqlSel_L_NoByoreki_NoByoreki. With no LORRIRIA_CH join, nothing in it differs for
    ''' the M group.
    ''' </summary>
    Public Const sqlSel_M_NoByoreki_NoByoreki = " SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM" & _
                          ", B.PREVIOUS1_NM, B.PREVIOUS2_NM" & _
                          ",  B.GENDER_CD, G.GENDER_NM" & _
                          ", CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR , B.BIRTH_DT" & _
                          ", D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " FROM (((QUAVOTEC_BASICINFO B LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" & _
                          " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" & _
                          " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" & _
                          " WHERE ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" & _
                          " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" & _
                          " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" & _
                          " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" & _
                          " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM,  B.GENDER_CD, G.GENDER_NM , B.BIRTH_DT, D.DEATH_LCT_CD, L.DEATH_LCT_RNM " & _
                          " ORDER BY B.PATIENT_NO"
#End Region
End Class
