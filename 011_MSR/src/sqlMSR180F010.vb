Public NotInheritable Class sqlMSR180F010
    Public Const sqlSel_Cnt As String = _
                  "SELECT COUNT(*) AS CNT " _
                & "FROM MTT_SEARCH_RESULT AS s " _
                & "INNER JOIN LORRIRIA_INSPECT AS i " _
                & "   ON s.PATIENT_NO     = i.PATIENT_NO " _
                & "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " _
                & "  AND s.CH_NO          = i.CH_NO " _
                & "WHERE s.USER_CD   = @USER_CD " _
                & "  AND s.SEARCH_NO = @SEARCH_NO"



    Public Const sqlSel_List As String = _
        "SELECT @SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" _
        & ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
        & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
        & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
        & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
        & ",(SELECT AREA_RNM " _
        & "  FROM MTM_AREA" _
        & "  WHERE AREA_CD = (" _
        & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " _
        & " WHERE PATIENT_NO = s.PATIENT_NO " _
        & " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )" _
        & ") AS NEW_AREA_RNM" _
        & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
        & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
        & ",d.DEATH_AGE" _
        & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
        & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
        & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
        & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
        & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
        & ",c.BYOREKI_NO" _
        & ",MTM_DEPT.DEPT_RNM,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,c.DEPT_CD" _
        & ",MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER" _
        & ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
        & ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
        & ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
        & ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
        & ",MTM_HSP_CNL.HSP_CNL_RNM" _
        & ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
        & ",c.END_AGE" _
        & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
        & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
        & ",c.HSP_DAYS" _
        & ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" _
        & ",CONVERT(VARCHAR,i.INSPECT1_DT,111) AS INSPECT1_DT" _
        & ",CONVERT(VARCHAR,i.INSPECT2_DT,111) AS INSPECT2_DT" _
        & ",CONVERT(VARCHAR,i.INSPECT3_DT,111) AS INSPECT3_DT" _
        & ",CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS FINISHING_FLG_NM" _
        & ",CONVERT(VARCHAR,i.INSPECT_FINISHING_DT,111) AS INSPECT_FINISHING_DT" _
        & ",x00.STAFF_NM AS INSPECT_STAFF_NM" _
        & ",CASE i.INSPECT001_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT001_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT001_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x01.STAFF_NM,'') AS INSPECT_ITEM_001" _
        & ",CASE i.INSPECT002_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT002_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT002_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x02.STAFF_NM,'') AS INSPECT_ITEM_002" _
        & ",CASE i.INSPECT003_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT003_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT003_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x03.STAFF_NM,'') AS INSPECT_ITEM_003" _
        & ",CASE i.INSPECT004_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT004_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT004_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x04.STAFF_NM,'') AS INSPECT_ITEM_004" _
        & ",CASE i.INSPECT005_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT005_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT005_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x05.STAFF_NM,'') AS INSPECT_ITEM_005" _
        & ",CASE i.INSPECT006_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT006_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT006_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x06.STAFF_NM,'') AS INSPECT_ITEM_006" _
        & ",CASE i.INSPECT007_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT007_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT007_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x07.STAFF_NM,'') AS INSPECT_ITEM_007" _
        & ",CASE i.INSPECT008_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT008_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT008_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x08.STAFF_NM,'') AS INSPECT_ITEM_008" _
        & ",CASE i.INSPECT009_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT009_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT009_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x09.STAFF_NM,'') AS INSPECT_ITEM_009" _
        & ",CASE i.INSPECT010_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT010_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT010_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x10.STAFF_NM,'') AS INSPECT_ITEM_010" _
        & ",CASE i.INSPECT011_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT011_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT011_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x11.STAFF_NM,'') AS INSPECT_ITEM_011" _
        & ",CASE i.INSPECT012_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT012_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT012_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x12.STAFF_NM,'') AS INSPECT_ITEM_012" _
        & ",CASE i.INSPECT013_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT013_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT013_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x13.STAFF_NM,'') AS INSPECT_ITEM_013" _
        & ",CASE i.INSPECT014_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT014_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT014_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x14.STAFF_NM,'') AS INSPECT_ITEM_014" _
        & ",CASE i.INSPECT015_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT015_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT015_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x15.STAFF_NM,'') AS INSPECT_ITEM_015" _
        & ",CASE i.INSPECT016_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT016_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT016_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x16.STAFF_NM,'') AS INSPECT_ITEM_016" _
        & ",CASE i.INSPECT017_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT017_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT017_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x17.STAFF_NM,'') AS INSPECT_ITEM_017" _
        & ",CASE i.INSPECT018_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT018_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT018_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x18.STAFF_NM,'') AS INSPECT_ITEM_018" _
        & ",CASE i.INSPECT019_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT019_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT019_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x19.STAFF_NM,'') AS INSPECT_ITEM_019" _
        & ",CASE i.INSPECT020_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT020_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT020_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x20.STAFF_NM,'') AS INSPECT_ITEM_020" _
        & ",CASE i.INSPECT021_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT021_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT021_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x21.STAFF_NM,'') AS INSPECT_ITEM_021" _
        & ",CASE i.INSPECT022_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT022_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT022_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x22.STAFF_NM,'') AS INSPECT_ITEM_022" _
        & ",CASE i.INSPECT023_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT023_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT023_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x23.STAFF_NM,'') AS INSPECT_ITEM_023" _
        & ",CASE i.INSPECT024_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT024_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT024_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x24.STAFF_NM,'') AS INSPECT_ITEM_024" _
        & ",CASE i.INSPECT025_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT025_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT025_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x25.STAFF_NM,'') AS INSPECT_ITEM_025" _
        & ",CASE i.INSPECT026_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT026_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT026_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x26.STAFF_NM,'') AS INSPECT_ITEM_026" _
        & ",CASE i.INSPECT027_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT027_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT027_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x27.STAFF_NM,'') AS INSPECT_ITEM_027" _
        & ",CASE i.INSPECT028_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT028_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT028_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x28.STAFF_NM,'') AS INSPECT_ITEM_028" _
        & ",CASE i.INSPECT029_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT029_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT029_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x29.STAFF_NM,'') AS INSPECT_ITEM_029" _
        & ",CASE i.INSPECT030_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT030_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT030_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x30.STAFF_NM,'') AS INSPECT_ITEM_030" _
        & ",CASE i.INSPECT031_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT031_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT031_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x31.STAFF_NM,'') AS INSPECT_ITEM_031" _
        & ",CASE i.INSPECT032_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT032_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT032_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x32.STAFF_NM,'') AS INSPECT_ITEM_032" _
        & ",CASE i.INSPECT033_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT033_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT033_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x33.STAFF_NM,'') AS INSPECT_ITEM_033" _
        & ",CASE i.INSPECT034_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT034_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT034_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x34.STAFF_NM,'') AS INSPECT_ITEM_034" _
        & ",CASE i.INSPECT035_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT035_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT035_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x35.STAFF_NM,'') AS INSPECT_ITEM_035" _
        & ",CASE i.INSPECT036_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT036_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT036_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x36.STAFF_NM,'') AS INSPECT_ITEM_036" _
        & ",CASE i.INSPECT037_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT037_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT037_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x37.STAFF_NM,'') AS INSPECT_ITEM_037" _
        & ",CASE i.INSPECT038_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT038_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT038_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x38.STAFF_NM,'') AS INSPECT_ITEM_038" _
        & ",CASE i.INSPECT039_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT039_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT039_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x39.STAFF_NM,'') AS INSPECT_ITEM_039" _
        & ",CASE i.INSPECT040_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT040_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & "CASE i.INSPECT040_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
        & " ISNULL(x40.STAFF_NM,'') AS INSPECT_ITEM_040" _
        & " FROM MTT_SEARCH_RESULT AS s" _
        & " INNER JOIN LORRIRIA_INSPECT AS i" _
        & "		 ON s.PATIENT_NO        = i.PATIENT_NO" _
        & "									AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
        & "									AND s.CH_NO             = i.CH_NO" _
        & " LEFT JOIN XTM_STAFF	   AS x00    ON i.AUDITOR_CD	    = x00.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x01    ON i.DOCTOR001_CD      = x01.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x02    ON i.DOCTOR002_CD      = x02.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x03    ON i.DOCTOR003_CD      = x03.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x04    ON i.DOCTOR004_CD      = x04.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x05    ON i.DOCTOR005_CD      = x05.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x06    ON i.DOCTOR006_CD      = x06.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x07    ON i.DOCTOR007_CD      = x07.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x08    ON i.DOCTOR008_CD      = x08.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x09    ON i.DOCTOR009_CD      = x09.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x10    ON i.DOCTOR010_CD      = x10.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x11    ON i.DOCTOR011_CD      = x11.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x12    ON i.DOCTOR012_CD      = x12.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x13    ON i.DOCTOR013_CD      = x13.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x14    ON i.DOCTOR014_CD      = x14.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x15    ON i.DOCTOR015_CD      = x15.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x16    ON i.DOCTOR016_CD      = x16.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x17    ON i.DOCTOR017_CD      = x17.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x18    ON i.DOCTOR018_CD      = x18.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x19    ON i.DOCTOR019_CD      = x19.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x20    ON i.DOCTOR020_CD      = x20.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x21    ON i.DOCTOR021_CD      = x21.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x22    ON i.DOCTOR022_CD      = x22.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x23    ON i.DOCTOR023_CD      = x23.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x24    ON i.DOCTOR024_CD      = x24.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x25    ON i.DOCTOR025_CD      = x25.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x26    ON i.DOCTOR026_CD      = x26.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x27    ON i.DOCTOR027_CD      = x27.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x28    ON i.DOCTOR028_CD      = x28.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x29    ON i.DOCTOR029_CD      = x29.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x30    ON i.DOCTOR030_CD      = x30.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x31    ON i.DOCTOR031_CD      = x31.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x32    ON i.DOCTOR032_CD      = x32.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x33    ON i.DOCTOR033_CD      = x33.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x34    ON i.DOCTOR034_CD      = x34.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x35    ON i.DOCTOR035_CD      = x35.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x36    ON i.DOCTOR036_CD      = x36.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x37    ON i.DOCTOR037_CD      = x37.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x38    ON i.DOCTOR038_CD      = x38.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x39    ON i.DOCTOR039_CD      = x39.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF	   AS x40    ON i.DOCTOR040_CD      = x40.STAFF_CD" _
        & " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" _
        & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
        & "                                   AND s.CH_NO          = c.CH_NO" _
        & " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" _
        & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
        & " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" _
        & " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" _
        & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        & " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        & " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
        & " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
        & " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
        & " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
        & " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
        & " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
        & " WHERE s.USER_CD   = @USER_CD" _
        & "   AND s.SEARCH_NO = @SEARCH_NO" _
        & " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    Private Const sqlColBHC As String = "@SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" _
                                        & ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
                                        & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
                                        & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
                                        & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
                                        & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
                                        & ",(SELECT AREA_RNM " _
                                        & "  FROM MTM_AREA" _
                                        & "  WHERE AREA_CD = (" _
                                        & "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " _
                                        & " WHERE PATIENT_NO = s.PATIENT_NO " _
                                        & " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )" _
                                        & ") AS NEW_AREA_RNM" _
                                        & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                                        & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
                                        & ",d.DEATH_AGE" _
                                        & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                                        & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                                        & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
                                        & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
                                        & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
                                        & ",c.BYOREKI_NO" _
                                        & ",MTM_DEPT.DEPT_RNM,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,c.DEPT_CD" _
                                        & ",MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER" _
                                        & ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
                                        & ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
                                        & ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
                                        & ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
                                        & ",MTM_HSP_CNL.HSP_CNL_RNM" _
                                        & ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
                                        & ",c.END_AGE" _
                                        & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
                                        & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                                        & ",c.HSP_DAYS"

    ''' <summary>
    ''' Joins for the patient, stay, chart and death columns of sqlColBHC, the same text as the LEFT
    ''' JOIN block after x40 in sqlSel_List. It starts with a space and expects alias s before it.
    ''' An ON clause can only name tables joined earlier, so c, b and d must stay ahead of the joins
    ''' that use them: MTM_DEPT, MTM_WARD, C_STAFF and the three masters after it on c, XTM_GENDER
    ''' on b, and the three death masters on d.
    ''' </summary>
    Private Const sqlTblBHC As String = " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" _
                                        & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                                        & "                                   AND s.CH_NO          = c.CH_NO" _
                                        & " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" _
                                        & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
                                        & " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" _
                                        & " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" _
                                        & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                        & " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                        & " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                                        & " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
                                        & " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
                                        & " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
                                        & " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
                                        & " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                        & " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' Opens a simple CASE on one mark column. The trailing space keeps CASE apart from the column
    ''' name that follows it.
    ''' </summary>
    Private Const sqlCHK_NM_S As String = "CASE "
    ''' <summary>
    ''' Closes the CASE that sqlCHK_NM_S opens, so "CASE " &amp; "i.INSPECT001_1" &amp; this gives
    ''' the same text as one mark in the literal item columns. The leading space keeps the column
    ''' name apart from WHEN. A simple CASE compares with =, so a NULL mark never matches either
    ''' code and falls to ELSE. The part therefore gives a full-width space rather than NULL, and
    ''' the cell's concatenation keeps its other parts.
    ''' </summary>
    Private Const sqlCHK_NM_E As String = " WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END"

    ''' <summary>
    ''' T-SQL string concatenation between two parts of one item cell; the spaces on both sides keep
    ''' it from running into the text around it. Placed between sqlCHK_NM_E and sqlISNULL_S it gives
    ''' "END +  ISNULL(", and between sqlCHK_NM_E and sqlCHK_NM_S it gives "END + CASE ", both as in
    ''' the literal item columns.
    ''' </summary>
    Private Const sqlDELIMITER As String = " + "

    ''' <summary>
    ''' Opens the staff-name part of an item cell. The leading space matches the literal item
    ''' columns in sqlSel_List.
    ''' </summary>
    Private Const sqlISNULL_S As String = " ISNULL("
    ''' <summary>
    ''' Closes ISNULL with an empty string, so " ISNULL(" &amp; "x01.STAFF_NM" &amp; ",'')" gives "
    ''' ISNULL(x01.STAFF_NM,'')". A missing staff row then adds nothing to the cell instead of
    ''' turning the whole concatenation NULL.
    ''' </summary>
    Private Const sqlISNULL_E As String = ",'')"

    ''' <summary>
    ''' Audit-part columns, the same text as the stretch of sqlSel_List from SORT_SEQ through
    ''' INSPECT_ITEM_040. It starts with a comma, so it has to follow another column list such as
    ''' sqlColBHC and can never come right after SELECT. It refers to i and x00 to x40, so any query
    ''' built with it also needs sqlTblMe. These literals are separate from sqlSel_List; editing one
    ''' leaves the other unchanged.
    ''' </summary>
    Private Const sqlColMe As String = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" _
                                       & ",CONVERT(VARCHAR,i.INSPECT1_DT,111) AS INSPECT1_DT" _
                                       & ",CONVERT(VARCHAR,i.INSPECT2_DT,111) AS INSPECT2_DT" _
                                       & ",CONVERT(VARCHAR,i.INSPECT3_DT,111) AS INSPECT3_DT" _
                                       & ",CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS FINISHING_FLG_NM" _
                                       & ",CONVERT(VARCHAR,i.INSPECT_FINISHING_DT,111) AS INSPECT_FINISHING_DT" _
                                       & ",x00.STAFF_NM AS INSPECT_STAFF_NM" _
                                       & ",CASE i.INSPECT001_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT001_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT001_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x01.STAFF_NM,'') AS INSPECT_ITEM_001" _
                                       & ",CASE i.INSPECT002_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT002_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT002_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x02.STAFF_NM,'') AS INSPECT_ITEM_002" _
                                       & ",CASE i.INSPECT003_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT003_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT003_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x03.STAFF_NM,'') AS INSPECT_ITEM_003" _
                                       & ",CASE i.INSPECT004_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT004_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT004_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x04.STAFF_NM,'') AS INSPECT_ITEM_004" _
                                       & ",CASE i.INSPECT005_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT005_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT005_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x05.STAFF_NM,'') AS INSPECT_ITEM_005" _
                                       & ",CASE i.INSPECT006_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT006_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT006_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x06.STAFF_NM,'') AS INSPECT_ITEM_006" _
                                       & ",CASE i.INSPECT007_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT007_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT007_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x07.STAFF_NM,'') AS INSPECT_ITEM_007" _
                                       & ",CASE i.INSPECT008_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT008_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT008_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x08.STAFF_NM,'') AS INSPECT_ITEM_008" _
                                       & ",CASE i.INSPECT009_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT009_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT009_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x09.STAFF_NM,'') AS INSPECT_ITEM_009" _
                                       & ",CASE i.INSPECT010_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT010_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT010_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x10.STAFF_NM,'') AS INSPECT_ITEM_010" _
                                       & ",CASE i.INSPECT011_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT011_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT011_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x11.STAFF_NM,'') AS INSPECT_ITEM_011" _
                                       & ",CASE i.INSPECT012_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT012_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT012_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x12.STAFF_NM,'') AS INSPECT_ITEM_012" _
                                       & ",CASE i.INSPECT013_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT013_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT013_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x13.STAFF_NM,'') AS INSPECT_ITEM_013" _
                                       & ",CASE i.INSPECT014_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT014_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT014_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x14.STAFF_NM,'') AS INSPECT_ITEM_014" _
                                       & ",CASE i.INSPECT015_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT015_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT015_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x15.STAFF_NM,'') AS INSPECT_ITEM_015" _
                                       & ",CASE i.INSPECT016_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT016_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT016_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x16.STAFF_NM,'') AS INSPECT_ITEM_016" _
                                       & ",CASE i.INSPECT017_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT017_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT017_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x17.STAFF_NM,'') AS INSPECT_ITEM_017" _
                                       & ",CASE i.INSPECT018_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT018_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT018_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x18.STAFF_NM,'') AS INSPECT_ITEM_018" _
                                       & ",CASE i.INSPECT019_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT019_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT019_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x19.STAFF_NM,'') AS INSPECT_ITEM_019" _
                                       & ",CASE i.INSPECT020_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT020_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT020_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x20.STAFF_NM,'') AS INSPECT_ITEM_020" _
                                       & ",CASE i.INSPECT021_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT021_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT021_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x21.STAFF_NM,'') AS INSPECT_ITEM_021" _
                                       & ",CASE i.INSPECT022_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT022_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT022_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x22.STAFF_NM,'') AS INSPECT_ITEM_022" _
                                       & ",CASE i.INSPECT023_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT023_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT023_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x23.STAFF_NM,'') AS INSPECT_ITEM_023" _
                                       & ",CASE i.INSPECT024_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT024_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT024_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x24.STAFF_NM,'') AS INSPECT_ITEM_024" _
                                       & ",CASE i.INSPECT025_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT025_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT025_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x25.STAFF_NM,'') AS INSPECT_ITEM_025" _
                                       & ",CASE i.INSPECT026_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT026_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT026_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x26.STAFF_NM,'') AS INSPECT_ITEM_026" _
                                       & ",CASE i.INSPECT027_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT027_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT027_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x27.STAFF_NM,'') AS INSPECT_ITEM_027" _
                                       & ",CASE i.INSPECT028_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT028_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT028_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x28.STAFF_NM,'') AS INSPECT_ITEM_028" _
                                       & ",CASE i.INSPECT029_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT029_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT029_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x29.STAFF_NM,'') AS INSPECT_ITEM_029" _
                                       & ",CASE i.INSPECT030_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT030_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT030_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x30.STAFF_NM,'') AS INSPECT_ITEM_030" _
                                       & ",CASE i.INSPECT031_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT031_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT031_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x31.STAFF_NM,'') AS INSPECT_ITEM_031" _
                                       & ",CASE i.INSPECT032_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT032_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT032_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x32.STAFF_NM,'') AS INSPECT_ITEM_032" _
                                       & ",CASE i.INSPECT033_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT033_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT033_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x33.STAFF_NM,'') AS INSPECT_ITEM_033" _
                                       & ",CASE i.INSPECT034_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT034_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT034_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x34.STAFF_NM,'') AS INSPECT_ITEM_034" _
                                       & ",CASE i.INSPECT035_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT035_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT035_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x35.STAFF_NM,'') AS INSPECT_ITEM_035" _
                                       & ",CASE i.INSPECT036_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT036_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT036_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x36.STAFF_NM,'') AS INSPECT_ITEM_036" _
                                       & ",CASE i.INSPECT037_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT037_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT037_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x37.STAFF_NM,'') AS INSPECT_ITEM_037" _
                                       & ",CASE i.INSPECT038_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT038_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT038_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x38.STAFF_NM,'') AS INSPECT_ITEM_038" _
                                       & ",CASE i.INSPECT039_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT039_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT039_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x39.STAFF_NM,'') AS INSPECT_ITEM_039" _
                                       & ",CASE i.INSPECT040_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT040_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & "CASE i.INSPECT040_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " _
                                       & " ISNULL(x40.STAFF_NM,'') AS INSPECT_ITEM_040"

    ''' <summary>
    ''' FROM-clause part for the audit columns; it expects MTT_SEARCH_RESULT aliased s to come
    ''' before it. The INNER JOIN keeps only results with an audit row, the same rule as sqlSel_Cnt.
    ''' Each of the 41 XTM_STAFF joins matches on STAFF_CD alone, so two staff rows with one code
    ''' would repeat the result row. The aliases x00 to x40 must stay as sqlColMe names them, x00
    ''' for AUDITOR_CD and xnn for DOCTORnnn_CD.
    ''' </summary>
    Private Const sqlTblMe As String = " INNER JOIN LORRIRIA_INSPECT AS i" _
                                       & "		 ON s.PATIENT_NO        = i.PATIENT_NO" _
                                       & "									AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
                                       & "									AND s.CH_NO             = i.CH_NO" _
                                       & " LEFT JOIN XTM_STAFF	   AS x00    ON i.AUDITOR_CD	    = x00.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x01    ON i.DOCTOR001_CD      = x01.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x02    ON i.DOCTOR002_CD      = x02.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x03    ON i.DOCTOR003_CD      = x03.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x04    ON i.DOCTOR004_CD      = x04.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x05    ON i.DOCTOR005_CD      = x05.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x06    ON i.DOCTOR006_CD      = x06.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x07    ON i.DOCTOR007_CD      = x07.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x08    ON i.DOCTOR008_CD      = x08.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x09    ON i.DOCTOR009_CD      = x09.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x10    ON i.DOCTOR010_CD      = x10.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x11    ON i.DOCTOR011_CD      = x11.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x12    ON i.DOCTOR012_CD      = x12.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x13    ON i.DOCTOR013_CD      = x13.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x14    ON i.DOCTOR014_CD      = x14.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x15    ON i.DOCTOR015_CD      = x15.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x16    ON i.DOCTOR016_CD      = x16.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x17    ON i.DOCTOR017_CD      = x17.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x18    ON i.DOCTOR018_CD      = x18.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x19    ON i.DOCTOR019_CD      = x19.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x20    ON i.DOCTOR020_CD      = x20.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x21    ON i.DOCTOR021_CD      = x21.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x22    ON i.DOCTOR022_CD      = x22.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x23    ON i.DOCTOR023_CD      = x23.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x24    ON i.DOCTOR024_CD      = x24.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x25    ON i.DOCTOR025_CD      = x25.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x26    ON i.DOCTOR026_CD      = x26.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x27    ON i.DOCTOR027_CD      = x27.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x28    ON i.DOCTOR028_CD      = x28.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x29    ON i.DOCTOR029_CD      = x29.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x30    ON i.DOCTOR030_CD      = x30.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x31    ON i.DOCTOR031_CD      = x31.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x32    ON i.DOCTOR032_CD      = x32.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x33    ON i.DOCTOR033_CD      = x33.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x34    ON i.DOCTOR034_CD      = x34.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x35    ON i.DOCTOR035_CD      = x35.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x36    ON i.DOCTOR036_CD      = x36.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x37    ON i.DOCTOR037_CD      = x37.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x38    ON i.DOCTOR038_CD      = x38.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x39    ON i.DOCTOR039_CD      = x39.STAFF_CD" _
                                       & " LEFT JOIN XTM_STAFF	   AS x40    ON i.DOCTOR040_CD      = x40.STAFF_CD"

    ''' <summary>
    ''' Same ordering as the end of sqlSel_List. It names alias i, so it is valid only in a query
    ''' that contains sqlTblMe. The i keys equal the s keys through the INNER JOIN, so this order
    ''' follows the ROW_NUMBER order in sqlColMe, and SORT_SEQ rises down the result as long as the
    ''' three keys are unique per row.
    ''' </summary>
    Private Const sqlOrder As String = " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    ''' <summary>
    ''' Header rows for the audit-item columns. ITEM_NM &lt;&gt; '' drops rows with an empty name,
    ''' and also rows where it is NULL, since a comparison with NULL is never true. Under SQL
    ''' Server's trailing-space padding rule, a name made only of ordinary spaces compares equal to
    ''' '' and is dropped as well; a full-width space does not count as padding. There is no ORDER
    ''' BY, so rows arrive in no guaranteed order and must be matched by ITEM_CD, which is
    ''' INSPECT_CD renamed, not by their position.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Inspect As String = _
     "SELECT INSPECT_CD AS ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_INSPECT WHERE ITEM_NM <> ''"

End Class
