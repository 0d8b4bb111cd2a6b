Imports TELREMEX
Imports BRIVIVEL
Imports MST
Imports MEN
Imports MRP

Partial Public Class MSR100F010
    Inherits MSR000F020

    '------------------------------------------------------------------------------------------------------------------------
    Protected Overrides Function getGridData() As DataTable

        ' Builds the list for one saved search. It returns one row per MTT_SEARCH_RESULT row
        ' (patient number, hospital history number, CH number) for the given user and search
        ' number that also has an LORRIRIA_ASST1 row. Rows come sorted by those three keys. The column
        ' aliases become the column names of the returned table, so renaming one changes what
        ' callers read.
        log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")
        ' The date columns are built with SQL Server CONVERT style 111, which gives yyyy/mm/dd
        ' text. Callers therefore receive strings rather than dates, and a NULL date stays NULL.
        Try

            ' ldt is the table handed back to the caller. Each alias in the statement, such as
            ' SELECTED, NEW_AREA_RNM, SORT_SEQ and ASST_ITM001_NM through ASST_ITM132_NM, becomes
            ' one of its columns.
            Using ldt As New DataTable
                ' The End Using disposes lcom whether the method returns normally or throws.
                Using lcom As New clsDB(clsSysMst.ctlConfigData, False)
                    ' NEW_AREA_RNM does not use the result row's own stay. It takes the patient's
                    ' LORRIRIA_CH row with the highest HSP_HISTORY_NO, then the highest CH_NO, and
                    ' looks up that row's area short name. For example, a result row for stay 1 of
                    ' a patient who also has a stay 2 shows stay 2's area. If the patient has no
                    ' CH row, or the area code is missing from MTM_AREA, the column is NULL.
                    With lcom
                        ' LORRIRIA_ASST1 is the only INNER JOIN, so a search result with no assessment
                        ' row is dropped. Every other join is LEFT, so a missing basic-info, stay,
                        ' CH, death or master row leaves those columns NULL and keeps the row.
                        .setSQLDa("" & _
                                  "SELECT @SELECTED AS SELECTED," & _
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
                                  "(SELECT AREA_RNM " & _
                                  "  FROM MTM_AREA " & _
                                  " WHERE AREA_CD = ( " & _
                                  " SELECT TOP 1 AREA_CD " & _
                                  "FROM LORRIRIA_CH " & _
                                  " WHERE PATIENT_NO = s.PATIENT_NO " & _
                                  " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " & _
                                  ")) AS NEW_AREA_RNM," & _
                                  "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                  "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                                  "d.DEATH_AGE," & _
                                  "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                  "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                  "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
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
                                  "c.HSP_DAYS," & _
                                  "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ," & _
                                  "CASE i.ASST_ITM001 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM001_NM," & _
                                  "CASE i.ASST_ITM002 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM002_NM," & _
                                  "CASE i.ASST_ITM003 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM003_NM," & _
                                  "CASE i.ASST_ITM004 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM004_NM," & _
                                  "CASE i.ASST_ITM005 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM005_NM," & _
                                  "CASE i.ASST_ITM006 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM006_NM," & _
                                  "CASE i.ASST_ITM007 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM007_NM," & _
                                  "CASE i.ASST_ITM008 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM008_NM," & _
                                  "CASE i.ASST_ITM009 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM009_NM," & _
                                  "CASE i.ASST_ITM010 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM010_NM," & _
                                  "CASE i.ASST_ITM011 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM011_NM," & _
                                  "CASE i.ASST_ITM012 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM012_NM," & _
                                  "CASE i.ASST_ITM013 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM013_NM," & _
                                  "CASE i.ASST_ITM014 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM014_NM," & _
                                  "CASE i.ASST_ITM015 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM015_NM," & _
                                  "CASE i.ASST_ITM016 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM016_NM," & _
                                  "CASE i.ASST_ITM017 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM017_NM," & _
                                  "CASE i.ASST_ITM018 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM018_NM," & _
                                  "CASE i.ASST_ITM019 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM019_NM," & _
                                  "CASE i.ASST_ITM020 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM020_NM," & _
                                  "CASE i.ASST_ITM021 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM021_NM," & _
                                  "CASE i.ASST_ITM022 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM022_NM," & _
                                  "CASE i.ASST_ITM023 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM023_NM," & _
                                  "CASE i.ASST_ITM024 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM024_NM," & _
                                  "CASE i.ASST_ITM025 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM025_NM," & _
                                  "CASE i.ASST_ITM026 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM026_NM," & _
                                  "CASE i.ASST_ITM027 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM027_NM," & _
                                  "CASE i.ASST_ITM028 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM028_NM," & _
                                  "CASE i.ASST_ITM029 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM029_NM," & _
                                  "CASE i.ASST_ITM030 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM030_NM," & _
                                  "CASE i.ASST_ITM031 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM031_NM," & _
                                  "CASE i.ASST_ITM032 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM032_NM," & _
                                  "CASE i.ASST_ITM033 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM033_NM," & _
                                  "CASE i.ASST_ITM034 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM034_NM," & _
                                  "CASE i.ASST_ITM035 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM035_NM," & _
                                  "CASE i.ASST_ITM036 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM036_NM," & _
                                  "CASE i.ASST_ITM037 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM037_NM," & _
                                  "CASE i.ASST_ITM038 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM038_NM," & _
                                  "CASE i.ASST_ITM039 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM039_NM," & _
                                  "CASE i.ASST_ITM040 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM040_NM," & _
                                  "CASE i.ASST_ITM041 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM041_NM," & _
                                  "CASE i.ASST_ITM042 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM042_NM," & _
                                  "CASE i.ASST_ITM043 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM043_NM," & _
                                  "CASE i.ASST_ITM044 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM044_NM," & _
                                  "CASE i.ASST_ITM045 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM045_NM," & _
                                  "CASE i.ASST_ITM046 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM046_NM," & _
                                  "CASE i.ASST_ITM047 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM047_NM," & _
                                  "CASE i.ASST_ITM048 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM048_NM," & _
                                  "CASE i.ASST_ITM049 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM049_NM," & _
                                  "CASE i.ASST_ITM050 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM050_NM," & _
                                  "CASE i.ASST_ITM051 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM051_NM," & _
                                  "CASE i.ASST_ITM052 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM052_NM," & _
                                  "CASE i.ASST_ITM053 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM053_NM," & _
                                  "CASE i.ASST_ITM054 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM054_NM," & _
                                  "CASE i.ASST_ITM055 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM055_NM," & _
                                  "CASE i.ASST_ITM056 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM056_NM," & _
                                  "CASE i.ASST_ITM057 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM057_NM," & _
                                  "CASE i.ASST_ITM058 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM058_NM," & _
                                  "CASE i.ASST_ITM059 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM059_NM," & _
                                  "CASE i.ASST_ITM060 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM060_NM," & _
                                  "CASE i.ASST_ITM061 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM061_NM," & _
                                  "CASE i.ASST_ITM062 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM062_NM," & _
                                  "CASE i.ASST_ITM063 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM063_NM," & _
                                  "CASE i.ASST_ITM064 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM064_NM," & _
                                  "CASE i.ASST_ITM065 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM065_NM," & _
                                  "CASE i.ASST_ITM066 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM066_NM," & _
                                  "CASE i.ASST_ITM067 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM067_NM," & _
                                  "CASE i.ASST_ITM068 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM068_NM," & _
                                  "CASE i.ASST_ITM069 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM069_NM," & _
                                  "CASE i.ASST_ITM070 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM070_NM," & _
                                  "CASE i.ASST_ITM071 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM071_NM," & _
                                  "CASE i.ASST_ITM072 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM072_NM," & _
                                  "CASE i.ASST_ITM073 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM073_NM," & _
                                  "CASE i.ASST_ITM074 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM074_NM," & _
                                  "CASE i.ASST_ITM075 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM075_NM," & _
                                  "CASE i.ASST_ITM076 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM076_NM," & _
                                  "CASE i.ASST_ITM077 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM077_NM," & _
                                  "CASE i.ASST_ITM078 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM078_NM," & _
                                  "CASE i.ASST_ITM079 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM079_NM," & _
                                  "CASE i.ASST_ITM080 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM080_NM," & _
                                  "CASE i.ASST_ITM081 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM081_NM," & _
                                  "CASE i.ASST_ITM082 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM082_NM," & _
                                  "CASE i.ASST_ITM083 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM083_NM," & _
                                  "CASE i.ASST_ITM084 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM084_NM," & _
                                  "CASE i.ASST_ITM085 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM085_NM," & _
                                  "CASE i.ASST_ITM086 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM086_NM," & _
                                  "CASE i.ASST_ITM087 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM087_NM," & _
                                  "CASE i.ASST_ITM088 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM088_NM," & _
                                  "CASE i.ASST_ITM089 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM089_NM," & _
                                  "CASE i.ASST_ITM090 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM090_NM," & _
                                  "CASE i.ASST_ITM091 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM091_NM," & _
                                  "CASE i.ASST_ITM092 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM092_NM," & _
                                  "CASE i.ASST_ITM093 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM093_NM," & _
                                  "CASE i.ASST_ITM094 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM094_NM," & _
                                  "CASE i.ASST_ITM095 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM095_NM," & _
                                  "CASE i.ASST_ITM096 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM096_NM," & _
                                  "CASE i.ASST_ITM097 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM097_NM," & _
                                  "CASE i.ASST_ITM098 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM098_NM," & _
                                  "CASE i.ASST_ITM099 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM099_NM," & _
                                  "CASE i.ASST_ITM100 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM100_NM," & _
                                  "CASE i.ASST_ITM101 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM101_NM," & _
                                  "CASE i.ASST_ITM102 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM102_NM," & _
                                  "CASE i.ASST_ITM103 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM103_NM," & _
                                  "CASE i.ASST_ITM104 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM104_NM," & _
                                  "CASE i.ASST_ITM105 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM105_NM," & _
                                  "CASE i.ASST_ITM106 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM106_NM," & _
                                  "CASE i.ASST_ITM107 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM107_NM," & _
                                  "CASE i.ASST_ITM108 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM108_NM," & _
                                  "CASE i.ASST_ITM109 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM109_NM," & _
                                  "CASE i.ASST_ITM110 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM110_NM," & _
                                  "CASE i.ASST_ITM111 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM111_NM," & _
                                  "CASE i.ASST_ITM112 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM112_NM," & _
                                  "CASE i.ASST_ITM113 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM113_NM," & _
                                  "CASE i.ASST_ITM114 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM114_NM," & _
                                  "CASE i.ASST_ITM115 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM115_NM," & _
                                  "CASE i.ASST_ITM116 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM116_NM," & _
                                  "CASE i.ASST_ITM117 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM117_NM," & _
                                  "CASE i.ASST_ITM118 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM118_NM," & _
                                  "CASE i.ASST_ITM119 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM119_NM," & _
                                  "CASE i.ASST_ITM120 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM120_NM," & _
                                  "CASE i.ASST_ITM121 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM121_NM," & _
                                  "CASE i.ASST_ITM122 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM122_NM," & _
                                  "CASE i.ASST_ITM123 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM123_NM," & _
                                  "CASE i.ASST_ITM124 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM124_NM," & _
                                  "CASE i.ASST_ITM125 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM125_NM," & _
                                  "CASE i.ASST_ITM126 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM126_NM," & _
                                  "CASE i.ASST_ITM127 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM127_NM," & _
                                  "CASE i.ASST_ITM128 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM128_NM," & _
                                  "CASE i.ASST_ITM129 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM129_NM," & _
                                  "CASE i.ASST_ITM130 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM130_NM," & _
                                  "CASE i.ASST_ITM131 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM131_NM," & _
                                  "CASE i.ASST_ITM132 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM132_NM" & _
                                  " FROM MTT_SEARCH_RESULT AS s" & _
                                  " INNER JOIN LORRIRIA_ASST1 AS i          ON s.PATIENT_NO         = i.PATIENT_NO" & _
                                  "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                                  "                                   AND s.CH_NO              = i.CH_NO" & _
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
                                  " WHERE s.USER_CD   = @USER_CD" & _
                                  "   AND s.SEARCH_NO = @SEARCH_NO" & _
                                  " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO" _
                                  , False)

                        ' The statement names @SELECTED, @CHK_CD_ON, @CHK_NM_ON, @CHK_CD_OFF,
                        ' @CHK_NM_OFF, @FLG_CD_ON, @FLG_NM_ON, @USER_CD and @SEARCH_NO. Each needs
                        ' a value before execQueryDa runs. @SELECTED is a single value, so every
                        ' row gets the same SELECTED column.
                        setSearchDbParam(lcom, True)

                        ' Each ASST_ITMnnn_NM column and AUTOPSY_CHK_NM is a CASE without ELSE.
                        ' Any stored value other than the bound codes, NULL included, therefore
                        ' comes back as NULL rather than as a code. SORT_SEQ numbers rows by the
                        ' same three keys as the ORDER BY, and the INNER JOIN makes i's keys equal
                        ' to s's. So the first returned row gets SORT_SEQ 1, the second gets 2,
                        ' and so on.
                        .execQueryDa(ldt)

                        ' Returning from inside the With and Using blocks still runs the End Using
                        ' disposal of lcom before the caller receives the table.
                        Return ldt

                    End With
                End Using
            End Using

        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its original stack trace, so
            ' any failure in building or running the query reaches the caller unchanged.
            Throw
        End Try

    End Function


End Class
