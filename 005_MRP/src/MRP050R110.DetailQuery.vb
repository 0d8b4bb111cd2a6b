' Fetches the detail rows for one section of a printed case record, picked by an
' ENUM_DPC_DETAIL_SQL value. getDetailData places one SELECT on the caller's db object. Each
' SELECT starts from the MTW_DPC_CH_PRINT_HEADING rows whose HOST_NM equals CST_HOST_NM and joins
' them to one section table and its code masters. After that choice, the same group of parameters
' is bound whatever the section: the host name, the 1/0 check codes with their labels, and the
' -1/0 flag codes with their labels. execQueryDa then runs the query into a new DataTable, which
' is returned to the caller. Some sections build their column lists in loops, so the loop bounds
' fix how many columns come back.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports XCM.clsLibrary
Imports XCM.clsMessage
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsDB

Partial Public Class MRP050R110
    Inherits MRP050R000

    ''' <summary>明細用データ取得</summary>
    ''' <param name="db">DBクラス</param>
    ''' <param name="type">明細</param>
    ''' <returns>取得データ</returns>
    ''' <remarks></remarks>
    Private Function getDetailData(ByVal db As TELREMEX.clsDB, ByRef type As MRP050R110.ENUM_DPC_DETAIL_SQL) As DataTable
        ' Writes the start entry at NRM level. The assembly name and class name come from
        ' Me.GetType, which is the runtime type, so an instance of a derived class logs under its
        ' own class name.
        TELREMEX.clsSysMst.logEx(logLevel.NRM, _
                            Me.GetType.Assembly.GetName.Name, _
                            Me.GetType.Name, _
                            "getDetailData", _
                            "診療情報管理", _
                            CST_LOG_CLASS, _
                            "明細用データ取得 START")

        ' Declared before the Try so that the Finally block can still reach it. It holds the table
        ' that execQueryDa fills and the method returns.
        Dim ret As DataTable

        ' The Try makes the Finally clear ret on both success and failure. The Catch passes any
        ' exception on unchanged.
        Try
            ' A new, empty table is created on each call, so rows from an earlier call cannot
            ' appear in this result.
            ret = New DataTable

            ' All of the setSQLDa, setParamDa, setValDa and execQueryDa calls below go to the
            ' caller's db object. The SQL text placed by a branch and the parameters bound after
            ' the Select Case therefore meet in the single execQueryDa call at the end.
            With db

                ' At most one branch sets the SQL text. Every query selects h.PATIENT_NO,
                ' h.HSP_HISTORY_NO and h.CH_NO first and filters on h.HOST_NM = @HOST_NM, so
                ' results from different sections can be matched on those three keys. Section
                ' tables are INNER JOINed: a heading row with no section data gives no row, and
                ' one with several section rows gives several. Code masters are LEFT JOINed: a
                ' NULL or unknown code gives a NULL name but keeps the row.
                Select Case type
                    ' Each simple CASE on a CHK column has no ELSE, so any code other than 1 or 0
                    ' yields NULL. A NULL column also yields NULL, because a simple CASE compares
                    ' with = and NULL never matches. CONVERT style 111 returns dates as
                    ' year/month/day text with slashes; VARCHAR without a length defaults to 30
                    ' characters here, which fits. A NULL date stays NULL. QUAVOTEC_BASICINFO is joined
                    ' on PATIENT_NO alone. Its second alias fetches the name of the patient whose
                    ' number is in RELATION_PATIENT_NO, and that name is NULL when there is no
                    ' such patient. There is no ORDER BY, so row order is not fixed.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_BASIC
                        '診療情報管理
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " b.GENDER_CD, MTM_BLOODTYPE.BLOODTYPE_NM, MTM_RH.RH_NM," & _
                                  " QUAVOTEC_BASICINFO_RELATION.PATIENT_NM," & _
                                  " CASE b.BLOOD_TRAN_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS BLOOD_TRAN_CHK_NM," & _
                                  " MTM_NATIONALITY.NATIONALITY_RNM, MTM_PREFECTURE.PREFECTURE_NM," & _
                                  " b.DOMICILE_ADDRESS, b.REMARKS, b.CONTACT_PATIENT_NM, MTM_RELATION.RELATION_NM," & _
                                  " b.CONTACT_ZIP_CD, b.CONTACT_TELNUMBER," & _
                                  " b.CONTACT_ADDRESS, MTM_SMOKING_CHK.SMOKING_CHK_NM," & _
                                  " b.SMOKING_START_AGE, b.SMOKING_END_AGE," & _
                                  " b.SMOKING_COUNT, b.SMOKING_AGE," & _
                                  " CASE b.DRINKING_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS DRINKING_CHK_NM," & _
                                  " CASE b.PREGNANCY_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS PREGNANCY_CHK_NM," & _
                                  " b.PREGNANCY_COUNT," & _
                                  " CASE b.CB_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS CB_CHK_NM," & _
                                  " b.CB_COUNT, b.MENARCHE_AGE, b.MENOPAUSE_AGE," & _
                                  " CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                  " CONVERT(VARCHAR,b.LASTHSPVST_DT,111) AS LASTHSPVST_DT," & _
                                  " MTM_DEPT.DEPT_NM, CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h " & _
                                  " INNER JOIN QUAVOTEC_BASICINFO AS b                      ON h.PATIENT_NO            = b.PATIENT_NO " & _
                                  "  LEFT JOIN QUAVOTEC_BASICINFO AS QUAVOTEC_BASICINFO_RELATION ON b.RELATION_PATIENT_NO   = QUAVOTEC_BASICINFO_RELATION.PATIENT_NO " & _
                                  "  LEFT JOIN MTM_BLOODTYPE                           ON b.BLOODTYPE_CD          = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                                  "  LEFT JOIN MTM_RH                                  ON b.RH_CD                 = MTM_RH.RH_CD " & _
                                  "  LEFT JOIN MTM_RELATION                            ON b.CONTACT_RELATION      = MTM_RELATION.RELATION_CD " & _
                                  "  LEFT JOIN MTM_NATIONALITY                         ON b.NATIONALITY_CD        = MTM_NATIONALITY.NATIONALITY_CD " & _
                                  "  LEFT JOIN MTM_PREFECTURE                          ON b.DOMICILE_ADDRESS_CD   = MTM_PREFECTURE.PREFECTURE_CD " & _
                                  "  LEFT JOIN MTM_SMOKING_CHK                         ON b.SMOKING_CHK           = MTM_SMOKING_CHK.SMOKING_CHK_CD " & _
                                  "  LEFT JOIN MTM_DEPT                                ON b.LASTDEPT_CD           = MTM_DEPT.DEPT_CD" & _
                                  " WHERE h.HOST_NM=@HOST_NM" _
                                  , False)
                    ' TIME_OUT_FLG, READMISSION_FLG and DISEASE_READMISSION_FLG have only an ON
                    ' branch. An off value therefore comes back NULL here, not as the full-width
                    ' space @FLG_NM_OFF gives elsewhere. The three insurance, six infection and
                    ' six allergy slots each use their own alias of the same master table. A NULL
                    ' or unmatched code in one slot leaves only that slot NULL. LORRIRIA_CH is matched
                    ' on all three case keys. There is no ORDER BY.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_CH
                        '発症
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " c.MAIN_DPM_FLG, c.ZIP_CD, c.TELNUMBER, MTM_AREA.AREA_NM," & _
                                  " c.HOUSEHOLDER_NM, MTM_RELATION.RELATION_NM, c.ADDRESS_NM," & _
                                  " MTM_WARD.WARD_RNM, MTM_HSP_AIM.HSP_AIM_RNM," & _
                                  " MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                  " CASE c.TAKE_AMBULANCE_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS TAKE_AMBULANCE_CHK_NM," & _
                                  " CASE c.TIME_OUT_FLG" & _
                                  " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                  " END AS TIME_OUT_FLG_NM," & _
                                  " CASE c.INTRODUCTION_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS INTRODUCTION_CHK_NM," & _
                                  " c.INTRODUCED_NM, c.INTRODUCED_DOCTOR_NM," & _
                                  " c.REFERENCE_NM, c.REFERENCE_DOCTOR_NM," & _
                                  " c.STATURE, c.WEIGHT," & _
                                  " CONVERT(VARCHAR,c.FIRST_DIAGNOSIS_DT,111) AS FIRST_DIAGNOSIS_DT," & _
                                  " MTM_JOB1.JOB_NM AS JOB_NM_PAST," & _
                                  " MTM_JOB2.JOB_NM AS JOB_NM_CUR," & _
                                  " CASE c.BLOOD_TRAN_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS BLOOD_TRAN_CHK_NM," & _
                                  " CASE c.OPE_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS OPE_CHK_NM," & _
                                  " CASE c.OTHER_DEPT_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS OTHER_DEPT_CHK_NM," & _
                                  " CASE c.CLINICAL_TRIAL_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS CLINICAL_TRIAL_CHK_NM," & _
                                  " CASE c.HSP_INFECTION_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS HSP_INFECTION_CHK_NM," & _
                                  " MTM_INSURANCE1.INSURANCE_NM AS INSURANCE_NM1," & _
                                  " MTM_INSURANCE2.INSURANCE_NM AS INSURANCE_NM2," & _
                                  " MTM_INSURANCE3.INSURANCE_NM AS INSURANCE_NM3," & _
                                  " CASE c.READMISSION_FLG" & _
                                  " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                  " END AS READMISSION_FLG_NM," & _
                                  " CONVERT(VARCHAR,c.LAST_OUT_HSP_DT,111) AS LAST_OUT_HSP_DT," & _
                                  " MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV," & _
                                  " CASE c.DISEASE_READMISSION_FLG" & _
                                  " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                  " END AS DISEASE_READMISSION_FLG_NM," & _
                                  " CONVERT(VARCHAR,c.SAME_DISEASE_LAST_HSP_DT,111) AS SAME_DISEASE_LAST_HSP_DT," & _
                                  " MTM_INFECTION_FLG1.INFECTION_FLG_NM AS INFECTION_FLG_NM1," & _
                                  " MTM_INFECTION_FLG2.INFECTION_FLG_NM AS INFECTION_FLG_NM2," & _
                                  " MTM_INFECTION_FLG3.INFECTION_FLG_NM AS INFECTION_FLG_NM3," & _
                                  " MTM_INFECTION_FLG4.INFECTION_FLG_NM AS INFECTION_FLG_NM4," & _
                                  " MTM_INFECTION_FLG5.INFECTION_FLG_NM AS INFECTION_FLG_NM5," & _
                                  " MTM_INFECTION_FLG6.INFECTION_FLG_NM AS INFECTION_FLG_NM6," & _
                                  " c.OTHER_INFECTION," & _
                                  " MTM_ALLERGY1.ALLERGY_NM AS ALLERGY_NM1," & _
                                  " MTM_ALLERGY2.ALLERGY_NM AS ALLERGY_NM2," & _
                                  " MTM_ALLERGY3.ALLERGY_NM AS ALLERGY_NM3," & _
                                  " MTM_ALLERGY4.ALLERGY_NM AS ALLERGY_NM4," & _
                                  " MTM_ALLERGY5.ALLERGY_NM AS ALLERGY_NM5," & _
                                  " MTM_ALLERGY6.ALLERGY_NM AS ALLERGY_NM6," & _
                                  " c.OTHER_ALLERGY, c.TOTAL_MED_COST," & _
                                  " c.DPC_CD, c.REMARKS, c.COMMENT," & _
                                  " MTM_REG_STATUS.REG_STATUS_NM," & _
                                  " CONVERT(VARCHAR,c.REG_FINISHED_DT,111) AS REG_FINISHED_DT," & _
                                  " XTM_STAFF.STAFF_NM" & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "      INNER JOIN LORRIRIA_CH AS c" & _
                                  "              ON h.PATIENT_NO = c.PATIENT_NO" & _
                                  "             AND h.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                  "             AND h.CH_NO = c.CH_NO" & _
                                  "       LEFT JOIN MTM_AREA                                ON c.AREA_CD                   = MTM_AREA.AREA_CD" & _
                                  "       LEFT JOIN MTM_RELATION                            ON c.RELATION_CD               = MTM_RELATION.RELATION_CD" & _
                                  "       LEFT JOIN MTM_WARD                                ON c.WARD_CD                   = MTM_WARD.WARD_CD" & _
                                  "       LEFT JOIN MTM_HSP_AIM                             ON c.HSP_AIM_CD                = MTM_HSP_AIM.HSP_AIM_CD" & _
                                  "       LEFT JOIN MTM_PLAN_EMERGENCY                      ON c.PLAN_EMERGENCY_CD         = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                  "       LEFT JOIN MTM_JOB AS MTM_JOB1                     ON c.PAST_JOB_CD               = MTM_JOB1.JOB_CD" & _
                                  "       LEFT JOIN MTM_JOB AS MTM_JOB2                     ON c.CURRENT_JOB_CD            = MTM_JOB2.JOB_CD" & _
                                  "       LEFT JOIN MTM_INSURANCE AS MTM_INSURANCE1         ON c.INSURANCE_CD1             = MTM_INSURANCE1.INSURANCE_CD" & _
                                  "       LEFT JOIN MTM_INSURANCE AS MTM_INSURANCE2         ON c.INSURANCE_CD2             = MTM_INSURANCE2.INSURANCE_CD" & _
                                  "       LEFT JOIN MTM_INSURANCE AS MTM_INSURANCE3         ON c.INSURANCE_CD3             = MTM_INSURANCE3.INSURANCE_CD" & _
                                  "       LEFT JOIN MTM_SELF_OTHER_HSP_DIV                  ON c.LAST_SELF_OTHER_HSP_DIV   = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" & _
                                  "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY1             ON c.ALLERGY1                  = MTM_ALLERGY1.ALLERGY_CD" & _
                                  "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY2             ON c.ALLERGY2                  = MTM_ALLERGY2.ALLERGY_CD" & _
                                  "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY3             ON c.ALLERGY3                  = MTM_ALLERGY3.ALLERGY_CD" & _
                                  "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY4             ON c.ALLERGY4                  = MTM_ALLERGY4.ALLERGY_CD" & _
                                  "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY5             ON c.ALLERGY5                  = MTM_ALLERGY5.ALLERGY_CD" & _
                                  "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY6             ON c.ALLERGY6                  = MTM_ALLERGY6.ALLERGY_CD" & _
                                  "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG1 ON c.INFECTION1                = MTM_INFECTION_FLG1.INFECTION_FLG_CD" & _
                                  "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG2 ON c.INFECTION2                = MTM_INFECTION_FLG2.INFECTION_FLG_CD" & _
                                  "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG3 ON c.INFECTION3                = MTM_INFECTION_FLG3.INFECTION_FLG_CD" & _
                                  "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG4 ON c.INFECTION4                = MTM_INFECTION_FLG4.INFECTION_FLG_CD" & _
                                  "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG5 ON c.INFECTION5                = MTM_INFECTION_FLG5.INFECTION_FLG_CD" & _
                                  "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG6 ON c.INFECTION6                = MTM_INFECTION_FLG6.INFECTION_FLG_CD" & _
                                  "       LEFT JOIN MTM_REG_STATUS                          ON c.REG_STATUS_CD             = MTM_REG_STATUS.REG_STATUS_CD" & _
                                  "       LEFT JOIN XTM_STAFF                               ON c.REG_PERSON_CD             = XTM_STAFF.STAFF_CD" & _
                                  " WHERE h.HOST_NM=@HOST_NM" _
                                  , False)
                    ' The WHERE test on MTM_OUT_HSP_OUTCOME.FIXED_CD makes that LEFT JOIN behave
                    ' as an inner join. A case is dropped when its END_OUTCOME_CD has no outcome
                    ' master row or when the row's FIXED_CD differs from @FIXED_CD. LORRIRIA_DEATH is
                    ' matched on PATIENT_NO alone, so every selected case of a patient gets that
                    ' patient's death row. A patient with several LORRIRIA_DEATH rows produces one
                    ' output row per death row. A case with no death row is kept, with the death
                    ' columns NULL.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_DEATH
                        '死亡退院
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " c.MAIN_DPM_FLG, MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                  " d.DEATH_LCT, CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                                  " d.DEATH_TIME," & _
                                  " MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                  " MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                  "CASE d.AUTOPSY_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS AUTOPSY_CHK_NM," & _
                                  " d.AUTOPSY_NO," & _
                                  " d.DEATH_DISEASE1_CD, d.DEATH_DISEASE1," & _
                                  " d.DEATH_DISEASE2_CD, d.DEATH_DISEASE2," & _
                                  " d.DEATH_REMARKS " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_CH AS c                            ON h.PATIENT_NO                = c.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = c.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = c.CH_NO" & _
                                  "        LEFT JOIN LORRIRIA_DEATH AS d                         ON c.PATIENT_NO                = d.PATIENT_NO" & _
                                  "        LEFT JOIN MTM_OUT_HSP_OUTCOME                    ON c.END_OUTCOME_CD            = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                  "        LEFT JOIN MTM_DEATH_DIV                          ON d.DEATH_DIV                 = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                  "        LEFT JOIN MTM_AFTER_OPE_DEATH_DIV                ON d.AFTER_OPE_DEATH_DIV       = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                  "        LEFT JOIN MTM_DEATH_LCT                          ON d.DEATH_LCT_CD              = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  "   AND MTM_OUT_HSP_OUTCOME.FIXED_CD  =@FIXED_CD" _
                                  , False)
                        ' @FIXED_CD is registered only in this branch because only the death query
                        ' refers to it. The other parameters are bound after the Select Case,
                        ' whichever branch ran.
                        .setParamDa("@FIXED_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@FIXED_CD", 3)
                    ' COUNT(*) with no GROUP BY always returns exactly one row, even when nothing
                    ' matches, so EXISTS on it alone would always be true. The HAVING COUNT(*) > 1
                    ' removes that row unless the case has two or more LORRIRIA_WARD rows. For example,
                    ' one ward row gives COUNT 1, HAVING fails, EXISTS is false and the case
                    ' returns no ward lines at all. Three ward rows give COUNT 3 and all three are
                    ' returned, ordered by case key then WARD_SERIAL_NO. The tab characters inside
                    ' the subquery text are only whitespace to SQL Server.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_WARD
                        '病棟
                        '棟数が１よりも大きい患者に絞る　複数棟の患者の棟を記載
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  "CASE w.MAIN_WARD_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS MAIN_WARD_FLG_NM," & _
                                  " MTM_WARD.WARD_RNM," & _
                                  " CONVERT(VARCHAR,w.WARD_START_DT,111) AS WARD_START_DT," & _
                                  " CONVERT(VARCHAR,w.WARD_END_DT,111) AS WARD_END_DT " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_WARD AS w                          ON h.PATIENT_NO                = w.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = w.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = w.CH_NO" & _
                                  "        LEFT JOIN MTM_WARD                               ON w.WARD_CD                   = MTM_WARD.WARD_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  "   AND EXISTS ( SELECT COUNT(*)" & _
                                  "                  FROM LORRIRIA_WARD AS w2" & _
                                  "                 WHERE w2.PATIENT_NO" & vbTab & vbTab & "= h.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab & vbTab & _
                                  "  AND w2.HSP_HISTORY_NO" & vbTab & "= h.HSP_HISTORY_NO" & _
                                  "                   AND w2.CH_NO" & vbTab & vbTab & vbTab & "= h.CH_NO" & vbTab & vbTab & vbTab & vbTab & _
                                  "   HAVING COUNT(*) > 1 )" & _
                                  " ORDER BY w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO,w.WARD_SERIAL_NO" _
                                  , False)
                    ' This uses the same HAVING COUNT(*) > 1 pattern over LORRIRIA_DOCTOR, so a case
                    ' with exactly one doctor row yields nothing here. A case with two or more
                    ' returns every doctor row, ordered by DOCTOR_SERIAL_NO within the case.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_DOCTOR
                        '主治医・担当医
                        '人数が１よりも大きい患者に絞る　複数人の患者の記載
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  "CASE d.MAIN_DOCTOR_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS MAIN_DOCTOR_FLG_NM," & _
                                  " MTM_DOCTOR_DIV.DOCTOR_DIV_NM," & _
                                  " XTM_STAFF.STAFF_NM " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_DOCTOR AS d                        ON h.PATIENT_NO                = d.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = d.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = d.CH_NO" & _
                                  "        LEFT JOIN MTM_DOCTOR_DIV                         ON d.DOCTOR_DIV                = MTM_DOCTOR_DIV.DOCTOR_DIV_CD" & _
                                  "        LEFT JOIN XTM_STAFF                              ON d.DOCTOR_CD                 = XTM_STAFF.STAFF_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  "   AND EXISTS ( SELECT COUNT(*)" & _
                                  "                  FROM LORRIRIA_DOCTOR AS d2" & _
                                  "                 WHERE d2.PATIENT_NO" & vbTab & vbTab & "= h.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab & vbTab & _
                                  "  AND d2.HSP_HISTORY_NO" & vbTab & "= h.HSP_HISTORY_NO" & _
                                  "                   AND d2.CH_NO" & vbTab & vbTab & vbTab & "= h.CH_NO" & vbTab & vbTab & vbTab & vbTab & _
                                  "   HAVING COUNT(*) > 1 )" & _
                                  " ORDER BY d.PATIENT_NO,d.HSP_HISTORY_NO,d.CH_NO,d.DOCTOR_SERIAL_NO" _
                                  , False)

                    ' Returns one row per LORRIRIA_PATH row of each selected case, ordered by
                    ' PATH_SERIAL_NO within the case. Unlike the ward and doctor sections there is
                    ' no count filter, so a case with a single path row is still returned.
                    ' VARIANCE_DAY goes through the same CONVERT with style 111 as the date
                    ' columns. The four variance reasons use separate aliases of
                    ' MTM_VARIANCE_REASON, so a NULL or unknown code in one slot blanks only that
                    ' slot's REASON_NM. The doctor name is looked up in XTM_STAFF by DOCTOR_CD.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_PATH
                        'クリニカルパス
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " p.PATH_CD, MTM_PATH.PATH_NM," & _
                                  " CONVERT(VARCHAR,p.START_DT,111) AS START_DT," & _
                                  " CONVERT(VARCHAR,p.END_DT,111) AS END_DT," & _
                                  " XTM_STAFF.STAFF_NM," & _
                                  " CONVERT(VARCHAR,p.VARIANCE_DAY,111) AS VARIANCE_DAY," & _
                                  " MTM_VARIANCE_CHK.VARIANCE_CHK_NM, MTM_VARIANCE_TYPE.VARIANCE_TYPE_NM," & _
                                  " MTM_VARIANCE_REASON1.REASON_NM AS REASON_NM1," & _
                                  " MTM_VARIANCE_REASON2.REASON_NM AS REASON_NM2," & _
                                  " MTM_VARIANCE_REASON3.REASON_NM AS REASON_NM3," & _
                                  " MTM_VARIANCE_REASON4.REASON_NM AS REASON_NM4," & _
                                  " p.REMARKS" & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "      INNER JOIN LORRIRIA_PATH AS p                                  ON h.PATIENT_NO                = p.PATIENT_NO" & _
                                  "                                                                AND h.HSP_HISTORY_NO            = p.HSP_HISTORY_NO" & _
                                  "                                                               AND h.CH_NO                     = p.CH_NO" & _
                                  "       LEFT JOIN MTM_PATH                                       ON p.PATH_CD                   = MTM_PATH.PATH_CD" & _
                                  "       LEFT JOIN XTM_STAFF                                      ON p.DOCTOR_CD                 = XTM_STAFF.STAFF_CD" & _
                                  "       LEFT JOIN MTM_VARIANCE_CHK                               ON p.CHK_CD                    = MTM_VARIANCE_CHK.VARIANCE_CHK_CD" & _
                                  "       LEFT JOIN MTM_VARIANCE_TYPE                              ON p.TYPE_CD                   = MTM_VARIANCE_TYPE.VARIANCE_TYPE_CD" & _
                                  "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON1    ON p.REASON1_CD                = MTM_VARIANCE_REASON1.REASON_CD" & _
                                  "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON2    ON p.REASON2_CD                = MTM_VARIANCE_REASON2.REASON_CD" & _
                                  "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON3    ON p.REASON3_CD                = MTM_VARIANCE_REASON3.REASON_CD" & _
                                  "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON4    ON p.REASON4_CD                = MTM_VARIANCE_REASON4.REASON_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY p.PATIENT_NO,p.HSP_HISTORY_NO,p.CH_NO,p.PATH_SERIAL_NO" _
                                  , False)

                    ' Returns one row per LORRIRIA_OTHER_DEPT row joined on the three case keys.
                    ' The keys are followed by the 52 label columns built in the loop. Each
                    ' OTHER_DEPTnn value is labelled with the flag codes: -1 gives @FLG_NM_ON and
                    ' 0 gives @FLG_NM_OFF. Any other value, or NULL, gives NULL because the CASE
                    ' has no ELSE. There is no ORDER BY, so when a case has several rows their
                    ' order is not fixed.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_OTHER_DEPT
                        'リスクその他科
                        Dim sqlFld As String
                        ' The variable starts as Nothing. VB's & operator treats a Nothing string
                        ' as empty, so the first append yields just the first fragment.
                        sqlFld = Nothing
                        ' The loop bound must not exceed the columns that exist in LORRIRIA_OTHER_DEPT.
                        ' A single invalid column name makes SQL Server reject the whole query. A
                        ' bound above 99 would also outgrow the two-digit format.
                        For i As Integer = 1 To 52
                            ' Each pass appends one column that begins with a comma. {0:00} pads
                            ' the number to two digits and is used twice, so the column and its
                            ' alias carry the same suffix. For example, i = 7 gives ',CASE
                            ' d.OTHER_DEPT07 WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN
                            ' @FLG_NM_OFF END AS OTHER_DEPT_NM07'. The leading comma is what lets
                            ' the whole list follow h.CH_NO directly.
                            sqlFld &= String.Format(",CASE d.OTHER_DEPT{0:00}" & _
                                                     " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                                     " WHEN @FLG_CD_OFF THEN @FLG_NM_OFF" & _
                                                     " END AS OTHER_DEPT_NM{0:00}", _
                                                    i)

                        Next

                        ' String.Format puts the built list at {0}, right after h.CH_NO, giving
                        ' 'h.CH_NO ,CASE d.OTHER_DEPT01 ...'. Because the outer text is a format
                        ' string, any literal brace added to this SQL must be doubled, or Format
                        ' throws a FormatException. The LORRIRIA_OTHER_DEPT join is INNER, so a
                        ' case with no row there returns nothing.
                        .setSQLDa(String.Format( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO {0}  " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_OTHER_DEPT AS d                    ON h.PATIENT_NO                = d.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = d.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = d.CH_NO" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM", sqlFld), False)
                    ' Returns the case keys and the 45 MED_COST columns of LORRIRIA_MED_COST as
                    ' stored. There is no code-to-label conversion and no master lookup, so none
                    ' of the check or flag parameters bound later appear in this query. The result
                    ' has one row per matching LORRIRIA_MED_COST row, in no fixed order.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_MED_COST
                        'リスク検査結果
                        Dim sqlFld As String
                        ' Nothing acts as an empty string for the & appends below.
                        sqlFld = Nothing
                        ' The bound 45 sets both how many columns are requested and the highest
                        ' suffix. Every suffix named must exist as a column in LORRIRIA_MED_COST,
                        ' or the whole query fails.
                        For i As Integer = 1 To 45
                            ' {0:00} pads the number to two digits, so i = 3 appends ',
                            ' m.MED_COST03' and i = 45 appends ', m.MED_COST45'. The leading comma
                            ' separates each column from the one before it and the first from
                            ' h.CH_NO.
                            sqlFld &= String.Format(", m.MED_COST{0:00}", i)
                        Next

                        ' The list is placed at {0} after h.CH_NO. The format string contains no
                        ' other braces, and any literal brace added here would have to be doubled.
                        .setSQLDa(String.Format( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO {0}  " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_MED_COST AS m                      ON h.PATIENT_NO                = m.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = m.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = m.CH_NO" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM", sqlFld), False)

                    ' Returns one row per LORRIRIA_DISEASE row of each selected case, ordered by
                    ' DISEASE_SERIAL_NO within the case. The many *_FLG columns are returned as
                    ' stored, not turned into labels through the flag parameters. CAUSE_GRP_NM,
                    ' CAUSE_4GRP_NM, ICDO_FORM_NM and DISEASE are read from the disease row
                    ' itself. Only the division, outcome, six-digit form and registration status
                    ' names come from masters, and each is NULL when its code has no match.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_DISEASE
                        '傷病名
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " MTM_DISEASE_DIV.DISEASE_DIV_RNM, d.ICD10_CD," & _
                                  " d.ICD9_CD, d.DISEASE, MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM," & _
                                  " d.HSP_CHANCE_DISEASE_FLG," & _
                                  " d.DISEASE_MED_RES_FLG1, d.DISEASE_MED_RES_FLG2," & _
                                  " d.HSP_DISEASE_FLG, d.AFTER_HSP_DISEASE_FLG," & _
                                  " d.DEATH_DISEASE_FLG, d.DIRECT_DEATH_DISEASE_FLG," & _
                                  " d.PLURAL_GRP_CD," & _
                                  " CONVERT(VARCHAR,d.ONSET_DT,111) AS ONSET_DT," & _
                                  " CONVERT(VARCHAR,d.DIAGNOSIS_DT,111) AS DIAGNOSIS_DT," & _
                                  " CONVERT(VARCHAR,d.END_DT,111) AS END_DT," & _
                                  " d.CAUSE_GRP_CD, d.CAUSE_GRP_NM," & _
                                  " d.DEATH_CAUSE_FLG," & _
                                  " d.CAUSE_4DIGS_CD, d.CAUSE_4GRP_NM," & _
                                  " d.REMARKS1, d.REMARKS2," & _
                                  " d.ICDO_FORM_CD, d.ICDO_FORM_NM, d.SPECIMEN_NO," & _
                                  " d.ICDO_FORM_6DIGS_CD, MTM_DISEASE_FORM_6DIG_CD.FORM6_NM," & _
                                  " MTM_CNR_REG_STATUS.REG_STATUS_NM, CONVERT(VARCHAR,d.CNR_REG_EXTRACT_DT,111) AS CNR_REG_EXTRACT_DT " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_DISEASE AS d                       ON h.PATIENT_NO                = d.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = d.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = d.CH_NO" & _
                                  "        LEFT JOIN MTM_DISEASE_DIV                        ON d.DISEASE_DIV               = MTM_DISEASE_DIV.DISEASE_DIV_CD" & _
                                  "        LEFT JOIN MTM_DISEASE_OUTCOME                    ON d.DISEASE_OUTCOME_CD        = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" & _
                                  "        LEFT JOIN MTM_DISEASE_FORM_6DIG_CD               ON d.ICDO_FORM_6DIGS_CD        = MTM_DISEASE_FORM_6DIG_CD.FORM6_CD" & _
                                  "        LEFT JOIN MTM_CNR_REG_STATUS                     ON d.CNR_REG_STATUS_CD         = MTM_CNR_REG_STATUS.REG_STATUS_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY d.PATIENT_NO,d.HSP_HISTORY_NO,d.CH_NO,d.DISEASE_SERIAL_NO" _
                                  , False)
                    ' Returns one row per LORRIRIA_OPE row, ordered by OPE_SERIAL_NO within the
                    ' case. OPE_SERIAL_NO is aliased SERIAL_NO, the same name the operating-doctor
                    ' query uses, so the two result tables share that column. TIME_OUT_FLG is
                    ' returned as stored, while AFTER_OPE_CMPC_CHK becomes a check label. The two
                    ' anesthesia slots are aliases of one master. The two assistant divisions look
                    ' up different tables: ASST_DIV1 uses MTM_OPE_ASST_DIV and ASST_DIV2 uses
                    ' MTM_OPE_ASST_DIV2. The tab characters in the ASA join are only whitespace.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_OPE
                        '手術
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO, i.OPE_SERIAL_NO AS SERIAL_NO," & _
                                  " MTM_OPE_DIV.OPE_DIV_RNM, i.ICD9CM_CD, i.OPE_NM, i.SCORE_CD," & _
                                  " CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT, i.OPE_TIME," & _
                                  " CONVERT(VARCHAR,i.END_DT,111) AS END_DT, i.END_TIME," & _
                                  " i.OPE_REQUIRED_TIME, i.OPE_DAY_AGE, i.OPE_AGE, i.OPE_MONTH_AGE," & _
                                  " MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM, i.TIME_OUT_FLG," & _
                                  " MTM_OPE_CNT.OPE_COUNT, MTM_OPE_PART_CNT.OPE_PART," & _
                                  " MTM_ASA_PS_GRP.ASA_PS_GRP_RNM," & _
                                  " MTM_ANESTHESIA1.ANESTHESIA_RNM AS ANESTHESIA_RNM1," & _
                                  " MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2," & _
                                  " i.ANESTHESIA_TIME, i.BLEEDING_VOLUME, i.BLOOD_TRAN_VOLUME," & _
                                  " i.PRE_OPE_DAYS, i.AFTER_OPE_DAYS," & _
                                  "CASE i.AFTER_OPE_CMPC_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS AFTER_OPE_CMPC_CHK_NM," & _
                                  " MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM1," & _
                                  " MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2," & _
                                  " i.REMARKS1, i.REMARKS2," & _
                                  " i.SPT_DISEASE_ICD10_CD, i.SPT_DISEASE_NM " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_OPE AS i                           ON h.PATIENT_NO                      = i.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                           = i.CH_NO" & _
                                  "        LEFT JOIN MTM_OPE_DIV                            ON i.OPE_DIV                         = MTM_OPE_DIV.OPE_DIV_CD" & _
                                  "        LEFT JOIN MTM_OPE_PLAN_EMERGENCY                 ON i.PLAN_EMERGENCY_CD               = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                  "        LEFT JOIN MTM_OPE_CNT                            ON i.OPE_COUNT_CD                    = MTM_OPE_CNT.OPE_COUNT_CD" & _
                                  "        LEFT JOIN MTM_OPE_PART_CNT                       ON i.OPE_PART_CD                     = MTM_OPE_PART_CNT.OPE_PART_CD" & _
                                  "        LEFT JOIN MTM_ASA_PS_GRP" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & _
                                  "ON i.ASA_PS_GRP_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & " = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" & _
                                  "        LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA1      ON i.ANESTHESIA_DIV1                 = MTM_ANESTHESIA1.ANESTHESIA_CD" & _
                                  "        LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2      ON i.ANESTHESIA_DIV2                 = MTM_ANESTHESIA2.ANESTHESIA_CD" & _
                                  "        LEFT JOIN MTM_OPE_ASST_DIV                       ON MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD  = i.ASST_DIV1" & _
                                  "        LEFT JOIN MTM_OPE_ASST_DIV2                      ON MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD = i.ASST_DIV2" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO" _
                                  , False)

                    ' Returns one row per LORRIRIA_OPE_DOCTOR row. Sorting on OPE_SERIAL_NO before
                    ' OPE_DOCTOR_SERIAL_NO keeps the doctors of one operation together: operation
                    ' 1 with doctors 1 and 2, then operation 2 with doctor 1. The SERIAL_NO alias
                    ' matches the column name in the operation query. The doctor name is NULL when
                    ' DOCTOR_CD has no row in XTM_STAFF.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_OPE_DOCTOR
                        '手術担当医
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO, i.OPE_SERIAL_NO AS SERIAL_NO," & _
                                  " MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM, XTM_STAFF.STAFF_NM " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_OPE_DOCTOR AS i                    ON h.PATIENT_NO                      = i.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                           = i.CH_NO" & _
                                  "        LEFT JOIN MTM_OPE_DOCTOR_DIV                     ON i.OPE_DOCTOR_DIV                  = MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD" & _
                                  "        LEFT JOIN XTM_STAFF                              ON i.DOCTOR_CD                       = XTM_STAFF.STAFF_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO,i.OPE_DOCTOR_SERIAL_NO" _
                                  , False)

                    ' Returns one row per LORRIRIA_CARE row, ordered by CARE_SERIAL_NO within the
                    ' case. The division code and the assistant division code are resolved through
                    ' two different masters, and an unmatched code leaves only its own name NULL.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_CARE
                        '処置
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " MTM_CARE_DIV.CARE_DIV_RNM , MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM ," & _
                                  " m.ICD9CM_CD, m.CARE_NM, CONVERT(VARCHAR,m.CARE_DT,111) AS CARE_DT," & _
                                  " m.REMARKS1, m.REMARKS2 " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_CARE AS m                          ON h.PATIENT_NO                      = m.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO                  = m.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                           = m.CH_NO" & _
                                  "        LEFT JOIN MTM_CARE_DIV                           ON m.CARE_DIV                        = MTM_CARE_DIV.CARE_DIV_CD" & _
                                  "        LEFT JOIN MTM_CARE_ASST_DIV                      ON m.ASST_DIV                        = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY m.PATIENT_NO,m.HSP_HISTORY_NO,m.CH_NO,m.CARE_SERIAL_NO" _
                                  , False)

                    ' Has the same shape as the care section, over LORRIRIA_TEST and its two
                    ' masters, ordered by TEST_SERIAL_NO within the case. A test with an unknown
                    ' division code still appears, with TEST_DIV_RNM NULL.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_TEST
                        '検査
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " MTM_TEST_DIV.TEST_DIV_RNM, t.ICD9CM_CD, t.TEST_NM, CONVERT(VARCHAR,t.TEST_DT,111) AS TEST_DT," & _
                                  " MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM," & _
                                  " t.REMARKS1, t.REMARKS2 " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_TEST AS t                          ON h.PATIENT_NO                      = t.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO                  = t.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                           = t.CH_NO" & _
                                  "        LEFT JOIN MTM_TEST_DIV                           ON t.TEST_DIV                        = MTM_TEST_DIV.TEST_DIV_CD" & _
                                  "        LEFT JOIN MTM_TEST_ASST_DIV                      ON t.ASST_DIV                        = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY t.PATIENT_NO,t.HSP_HISTORY_NO,t.CH_NO,t.TEST_SERIAL_NO" _
                                  , False)

                    ' Returns one row per LORRIRIA_CB row of each selected case, in no fixed
                    ' order. Each of the four division slots pairs a label and a count through the
                    ' same ITEM_CD literal: '1', '2', '7' and '8'. That literal appears both in
                    ' the label subquery and in the MTM_CB_DIV_CNT join. Without it, a CNT_CD
                    ' present under several items would match all of them and repeat the row. The
                    ' label subqueries do not refer to c, so they give the same text on every row.
                    ' Each must return at most one row, or SQL Server raises an error. StrDup(16,
                    ' vbTab) only adds whitespace.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_CB
                        '出生児
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " CONVERT(VARCHAR,c.CB_DT,111) AS CB_DT," & _
                                  " c.CB_AGE, c.CB_MONTH_AGE," & _
                                  " c.GESTATIONAL_WEEK_COUNT, c.GESTATIONAL_DAY_COUNT," & _
                                  " c.CHD_COUNT, c.BLEEDING_VOLUME," & _
                                  "CASE c.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM," & _
                                  "CASE c.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM," & _
                                  " MTM_CAESAREAN_OPERATION.CHK_NM," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='1') AS CB_DIV_ITM_NM1," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='2') AS CB_DIV_ITM_NM2," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='7') AS CB_DIV_ITM_NM3," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='8') AS CB_DIV_ITM_NM4," & _
                                  " MTM_CB_DIV_CNT1.CNT_NM AS CNT_NM1," & _
                                  " MTM_CB_DIV_CNT2.CNT_NM AS CNT_NM2," & _
                                  " MTM_CB_DIV_CNT3.CNT_NM AS CNT_NM3," & _
                                  " MTM_CB_DIV_CNT4.CNT_NM AS CNT_NM4," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='11') AS CB_CHK_ITM_NM1," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='12') AS CB_CHK_ITM_NM2," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='13') AS CB_CHK_ITM_NM3," & _
                                  "CASE c.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS CB_CHK1_NM," & _
                                  "CASE c.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS CB_CHK2_NM," & _
                                  "CASE c.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS CB_CHK3_NM" & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "      INNER JOIN LORRIRIA_CB AS   c                                  ON h.PATIENT_NO              = c.PATIENT_NO" & _
                                  "                                                                AND h.HSP_HISTORY_NO          = c.HSP_HISTORY_NO" & _
                                  "                                                               AND h.CH_NO                   = c.CH_NO" & _
                                  "       LEFT JOIN MTM_CAESAREAN_OPERATION                        ON c.CAESAREAN_OPE_CD        = MTM_CAESAREAN_OPERATION.CHK_CD" & _
                                  "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT1" & vbTab & vbTab & vbTab & "   ON '1'                       = MTM_CB_DIV_CNT1.ITEM_CD" & _
                                  StrDup(16, vbTab) & "  AND c.CB_DIV1                 = MTM_CB_DIV_CNT1.CNT_CD" & _
                                  "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT2" & vbTab & vbTab & vbTab & "   ON '2'                       = MTM_CB_DIV_CNT2.ITEM_CD" & _
                                  StrDup(16, vbTab) & "  AND c.CB_DIV2                 = MTM_CB_DIV_CNT2.CNT_CD" & _
                                  "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT3" & vbTab & vbTab & vbTab & "   ON '7'                       = MTM_CB_DIV_CNT3.ITEM_CD" & _
                                  StrDup(16, vbTab) & "  AND c.CB_DIV3                 = MTM_CB_DIV_CNT3.CNT_CD" & _
                                  "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT4" & vbTab & vbTab & vbTab & "   ON '8'                       = MTM_CB_DIV_CNT4.ITEM_CD" & _
                                  StrDup(16, vbTab) & "  AND c.CB_DIV4                 = MTM_CB_DIV_CNT4.CNT_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" _
                                  , False)

                    ' LORRIRIA_CB_SB is matched on the three case keys plus CB_SERIAL_NO, so each child
                    ' row gets only its own stillbirth row, or NULL s columns when none exists.
                    ' Division labels and counts pair by ITEM_CD '3' to '6', slot for slot, and
                    ' the check labels use '21' to '25'. Each label subquery must return at most
                    ' one row. CHD_CB_CHK1 to CHD_CB_CHK5 have only an ON branch. c.STILLBIRTH is
                    ' returned raw alongside STILLBIRTH_NM. Rows are ordered by CB_SERIAL_NO
                    ' within each case.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_CB_CHILD
                        '新生児出生届
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " CONVERT(VARCHAR,c.CHD_CB_DT,111) AS CHD_CB_DT," & _
                                  " c.CHD_CB_TIME," & _
                                  " MTM_CB_GENDER.GENDER_NM," & _
                                  " c.NEWBORN_STATURE," & _
                                  " c.NEWBORN_WEIGHT," & _
                                  " MTM_BLOODTYPE.BLOODTYPE_NM," & _
                                  " MTM_RH.RH_NM," & _
                                  " MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1," & _
                                  " MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5," & _
                                  "CASE c.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS IMMATURE_NM," & _
                                  "CASE c.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS DEFORMITY_NM," & _
                                  "CASE c.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS STILLBIRTH_NM," & _
                                  " c.NEWBORN_NO," & _
                                  " c.CHD_PATIENT_NO," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='21') AS CB_CHK_ITM_NM1," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='22') AS CB_CHK_ITM_NM2," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='23') AS CB_CHK_ITM_NM3," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='24') AS CB_CHK_ITM_NM4," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='25') AS CB_CHK_ITM_NM5," & _
                                  "CASE c.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM," & _
                                  "CASE c.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM," & _
                                  "CASE c.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM," & _
                                  "CASE c.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM," & _
                                  "CASE c.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='3') AS CB_DIV_ITM_NM1," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='4') AS CB_DIV_ITM_NM2," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='5') AS CB_DIV_ITM_NM3," & _
                                  " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='6') AS CB_DIV_ITM_NM4," & _
                                  " MTM_CB_DIV_CNT1.CNT_NM AS CNT_NM1," & _
                                  " MTM_CB_DIV_CNT2.CNT_NM AS CNT_NM2," & _
                                  " MTM_CB_DIV_CNT3.CNT_NM AS CNT_NM3," & _
                                  " MTM_CB_DIV_CNT4.CNT_NM AS CNT_NM4," & _
                                  " c.CHD_REMARKS," & _
                                  " c.STILLBIRTH," & _
                                  " CONVERT(VARCHAR,s.SB_DT,111) AS SB_DT," & _
                                  " s.SB_TIME," & _
                                  " s.SB_NO," & _
                                  " s.WEEK_COUNT," & _
                                  " MTM_CB_SB_LCT.SB_LCT_RNM," & _
                                  "CASE s.AUTOPSY_CHK" & _
                                  " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                  " END AS AUTOPSY_CHK_NM," & _
                                  " s.AUTOPSY_NO," & _
                                  "CASE s.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INDUCED_ABORTION_CHK_NM," & _
                                  "CASE s.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS MOTHER_CMPC_CHK_NM," & _
                                  " s.REMARKS " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_CB_CHILD AS c                        ON h.PATIENT_NO                      = c.PATIENT_NO" & _
                                  "                                                          AND h.HSP_HISTORY_NO                  = c.HSP_HISTORY_NO" & _
                                  "                                                          AND h.CH_NO                           = c.CH_NO" & _
                                  "        LEFT JOIN LORRIRIA_CB_SB AS s                           ON c.PATIENT_NO                      = s.PATIENT_NO" & _
                                  "                                                          AND c.HSP_HISTORY_NO                  = s.HSP_HISTORY_NO" & _
                                  "                                                          AND c.CH_NO                           = s.CH_NO" & _
                                  "                                                          AND c.CB_SERIAL_NO                    = s.CB_SERIAL_NO" & _
                                  "        LEFT JOIN MTM_CB_GENDER                            ON c.GENDER_CD                       = MTM_CB_GENDER.GENDER_CD" & _
                                  "        LEFT JOIN MTM_BLOODTYPE                            ON c.CHD_BLOODTYPE_CD                = MTM_BLOODTYPE.BLOODTYPE_CD" & _
                                  "        LEFT JOIN MTM_RH                                   ON c.CHD_RH_CD                       = MTM_RH.RH_CD" & _
                                  "        LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1  ON c.APGARSCORE_1MIN                 = MTM_CB_APGARSCORE1.APGARSCORE_CD" & _
                                  "        LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5  ON c.APGARSCORE_5MIN                 = MTM_CB_APGARSCORE5.APGARSCORE_CD" & _
                                  "        LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT1        ON '3'                               = MTM_CB_DIV_CNT1.ITEM_CD" & _
                                  "                                                          AND c.CB_PTN1                         = MTM_CB_DIV_CNT1.CNT_CD" & _
                                  "        LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT2        ON '4'                               = MTM_CB_DIV_CNT2.ITEM_CD" & _
                                  "                                                          AND c.CB_PTN2                         = MTM_CB_DIV_CNT2.CNT_CD" & _
                                  "        LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT3        ON '5'                               = MTM_CB_DIV_CNT3.ITEM_CD" & _
                                  "                                                          AND c.CB_PTN3                         = MTM_CB_DIV_CNT3.CNT_CD" & _
                                  "        LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT4        ON '6'                               = MTM_CB_DIV_CNT4.ITEM_CD" & _
                                  "                                                          AND c.CB_PTN4                         = MTM_CB_DIV_CNT4.CNT_CD" & _
                                  "        LEFT JOIN MTM_CB_SB_LCT                            ON s.SB_LCT                          = MTM_CB_SB_LCT.SB_LCT_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO,c.CB_SERIAL_NO" _
                                  , False)


                    ' Returns one row per LORRIRIA_EMERGENCY row, ordered by EMERGENCY_SERIAL_NO
                    ' within the case. Ages, times and durations come back as stored. Only the
                    ' entering and leaving dates are converted with style 111. Only the in-method,
                    ' out-method and severity codes are looked up, and each name is NULL when its
                    ' code is unknown.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_EMERGENCY
                        '救急搬送時
                        .setSQLDa( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM," & _
                                  " CONVERT(VARCHAR,e.ENTERING_DT,111) AS ENTERING_DT, e.ENTERING_TIME," & _
                                  " e.ENTERING_AGE, e.ENTERING_MONTH_AGE, e.ENTERING_DAY_AGE," & _
                                  " MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM," & _
                                  " MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM," & _
                                  " CONVERT(VARCHAR,e.LEAVING_DT,111) AS LEAVING_DT, e.LEAVING_TIME," & _
                                  " e.LEAVING_AGE, e.LEAVING_MONTH_AGE, e.LEAVING_DAY_AGE," & _
                                  " e.IN_ROOM_DAYS, e.MED_REQUIRED_TIME " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_EMERGENCY AS e                     ON h.PATIENT_NO                      = e.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO                  = e.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                           = e.CH_NO" & _
                                  "        LEFT JOIN MTM_EMERGENCY_IN_METHOD                ON e.IN_METHOD_CD                    = MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" & _
                                  "        LEFT JOIN MTM_EMERGENCY_OUT_METHOD               ON e.OUT_METHOD_CD                   = MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" & _
                                  "        LEFT JOIN MTM_EMERGENCY_SEVERE_DIV               ON e.SEVERE_CD                       = MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" & _
                                  " ORDER BY e.PATIENT_NO,e.HSP_HISTORY_NO,e.CH_NO,e.EMERGENCY_SERIAL_NO" _
                                  , False)

                    ' Returns the case keys plus 132 label columns, ASST_ITM_NM001 to
                    ' ASST_ITM_NM132, one row per matching LORRIRIA_ASST1 row. Each source column
                    ' is labelled with the flag codes: -1 gives @FLG_NM_ON and 0 gives the
                    ' full-width space in @FLG_NM_OFF. Anything else, including NULL, gives NULL.
                    ' There is no ORDER BY.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_ASST1
                        '入力支援
                        Dim sqlFld As String
                        ' Nothing behaves as an empty string when & appends to it.
                        sqlFld = Nothing
                        ' The bound sets both the column count and the largest suffix. Each name
                        ' from ASST_ITM001 to ASST_ITM132 must exist in LORRIRIA_ASST1. A bound
                        ' above 999 would outgrow the three-digit format.
                        For i As Integer = 1 To 132
                            ' {0:000} pads the number to three digits and appears twice, so the
                            ' column and its alias share it. i = 5 gives ',CASE a.ASST_ITM005 ...
                            ' END AS ASST_ITM_NM005', and i = 132 gives ASST_ITM132. The leading
                            ' comma lets the list follow h.CH_NO.
                            sqlFld &= String.Format(",CASE a.ASST_ITM{0:000}" & _
                                                    " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                                    " WHEN @FLG_CD_OFF THEN @FLG_NM_OFF" & _
                                                    " END AS ASST_ITM_NM{0:000}", _
                                                    i)
                        Next

                        ' The generated list is placed at {0} after h.CH_NO. The INNER JOIN drops
                        ' cases with no LORRIRIA_ASST1 row.
                        .setSQLDa(String.Format( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO {0}  " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_ASST1 AS a                         ON h.PATIENT_NO                = a.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = a.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = a.CH_NO" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM", sqlFld), False)

                    ' Returns the case keys followed by 108 columns from LORRIRIA_ASST2, in this
                    ' order: 30 TEXT, 30 NUMBER, 12 DATE and 36 COMBO columns. Only the dates are
                    ' changed, to year/month/day text. The text, number and combo values come back
                    ' as stored, with no labels and no master lookups.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_ASST2
                        '入力支援２
                        Dim sqlFld As String
                        ' & treats Nothing as empty, so the first append of the first loop starts
                        ' the list.
                        sqlFld = Nothing
                        ' Unlike the other sections, {0} has no padding here, so the names run
                        ' TEXT1 to TEXT30, not TEXT01. For example, i = 1 appends ',a.TEXT1'.
                        For i As Integer = 1 To 30
                            sqlFld &= String.Format(",a.TEXT{0}", i)
                        Next
                        ' These are appended after all the TEXT columns, so NUMBER1 to NUMBER30
                        ' follow TEXT30 in the result table.
                        For i As Integer = 1 To 30
                            sqlFld &= String.Format(",a.NUMBER{0}", i)
                        Next
                        ' {0} appears twice, so each converted date keeps its column name as its
                        ' alias. For example, i = 12 gives ',CONVERT(VARCHAR,a.DATE12,111) AS
                        ' DATE12'. Without the alias, the converted column would come back without
                        ' a name.
                        For i As Integer = 1 To 12
                            sqlFld &= String.Format(",CONVERT(VARCHAR,a.DATE{0},111) AS DATE{0}", i)
                        Next
                        ' COMBO1 to COMBO36 come last. The order of the four loops sets the column
                        ' order of the returned table.
                        For i As Integer = 1 To 36
                            sqlFld &= String.Format(",a.COMBO{0}", i)

                        Next

                        ' The combined 108-column list is placed at {0} after h.CH_NO. The result
                        ' has one row per matching LORRIRIA_ASST2 row, with no ORDER BY.
                        .setSQLDa(String.Format( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO {0}  " & _
                                  " FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_ASST2 AS a                         ON h.PATIENT_NO                = a.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = a.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = a.CH_NO" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM", sqlFld), False)

                    ' Returns one row per LORRIRIA_INSPECT row of each selected case. Each row
                    ' holds the three inspection dates, the auditor's name, the finishing date and
                    ' the finishing flag label, then 160 generated columns. The auditor name is
                    ' NULL when AUDITOR_CD has no row in XTM_STAFF. There is no ORDER BY.
                    Case MRP050R110.ENUM_DPC_DETAIL_SQL.UPD_INSPECT
                        '点検1ページ
                        Dim sqlFld As String
                        ' Nothing is an empty string to &, so the first fragment becomes the start
                        ' of the list.
                        sqlFld = Nothing
                        ' Each of the 40 passes adds four columns, so the query gets 160 generated
                        ' columns. These are INSPECT001 to INSPECT040 in three parts each, plus
                        ' DOCTOR001_CD to DOCTOR040_CD.
                        For i As Integer = 1 To 40
                            ' One fragment is built per number i. It starts with a comma and has
                            ' commas between its four parts but none at the end, so the fragments
                            ' join cleanly. For i = 1 the parts are INSPECT001_1_NM,
                            ' INSPECT001_2_NM, INSPECT001_3_NM and i.DOCTOR001_CD. The explicit
                            ' ELSE NULL gives the same result as a CASE with no ELSE. The doctor
                            ' codes are returned as stored and are not looked up in XTM_STAFF.
                            sqlFld &= String.Format( _
                                       ",CASE i.INSPECT{0:000}_1" & _
                                       " WHEN @CHK_CD_ON  THEN @CHK_NM_ON" & _
                                       " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                       " ELSE NULL" & _
                                       " END AS INSPECT{0:000}_1_NM," & _
                                       "CASE i.INSPECT{0:000}_2" & _
                                       " WHEN @CHK_CD_ON  THEN @CHK_NM_ON" & _
                                       " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                       " ELSE NULL" & _
                                       " END AS INSPECT{0:000}_2_NM," & _
                                       "CASE i.INSPECT{0:000}_3" & _
                                       " WHEN @CHK_CD_ON  THEN @CHK_NM_ON" & _
                                       " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                       " ELSE NULL" & _
                                       " END AS INSPECT{0:000}_3_NM," & _
                                       "i.DOCTOR{0:000}_CD", i)
                        Next

                        ' The generated list is placed at {0}, right after FINISHING_FLG_NM.
                        ' FINISHING_FLG is compared with the -1/0 flag codes, while the INSPECT
                        ' parts use the 1/0 check codes.
                        .setSQLDa(String.Format( _
                                  " SELECT " & _
                                  " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," & _
                                  " CONVERT(VARCHAR,i.INSPECT1_DT,111) AS INSPECT1_DT," & _
                                  " CONVERT(VARCHAR,i.INSPECT2_DT,111) AS INSPECT2_DT," & _
                                  " CONVERT(VARCHAR,i.INSPECT3_DT,111) AS INSPECT3_DT," & _
                                  " XTM_STAFF.STAFF_NM," & _
                                  " CONVERT(VARCHAR,i.INSPECT_FINISHING_DT,111) AS INSPECT_FINISHING_DT," & _
                                  "CASE i.FINISHING_FLG" & _
                                  " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                  " WHEN @FLG_CD_OFF THEN @FLG_NM_OFF" & _
                                  " END AS FINISHING_FLG_NM  {0} " & _
                                  "  FROM MTW_DPC_CH_PRINT_HEADING AS h" & _
                                  "       INNER JOIN LORRIRIA_INSPECT AS i                       ON h.PATIENT_NO                = i.PATIENT_NO" & _
                                  "                                                        AND h.HSP_HISTORY_NO            = i.HSP_HISTORY_NO" & _
                                  "                                                        AND h.CH_NO                     = i.CH_NO" & _
                                  "        LEFT JOIN XTM_STAFF                              ON i.AUDITOR_CD                = XTM_STAFF.STAFF_CD" & _
                                  " WHERE h.HOST_NM                     =@HOST_NM" _
                                  , sqlFld), False)

                End Select

                ' This is bound whatever branch ran, because every query filters on h.HOST_NM =
                ' @HOST_NM. It limits the heading rows that any section can return.
                .setParamDa("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                ' The value is CST_HOST_NM. Heading rows stored under any other HOST_NM are not
                ' seen by any of the section queries.
                .setValDa("@HOST_NM", CST_HOST_NM)

                '0か１
                .setParamDa("@CHK_CD_ON", clsDB.Enum_dbType.dbInt)
                .setParamDa("@CHK_CD_OFF", clsDB.Enum_dbType.dbInt)

                ' Check columns are compared with these integer codes: 1 maps to @CHK_NM_ON and 0
                ' to @CHK_NM_OFF. A check column holding 2, or NULL, matches neither WHEN and
                ' comes back NULL.
                .setValDa("@CHK_CD_ON", 1, False)
                .setValDa("@CHK_CD_OFF", 0, False)

                '0か１が変換されている
                .setParamDa("@CHK_NM_ON", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@CHK_NM_OFF", clsDB.Enum_dbType.dbNVarChar)
                ' The two check labels are read from this table. It is disposed in the Finally
                ' just below, so both labels must be copied into the parameters inside the inner
                ' Try, before disposal.
                Dim dtExist As DataTable = getExist()
                ' The inner Try ensures dtExist is disposed even when getDtItem or setValDa
                ' throws. The exception then continues to the outer Catch.
                Try
                    ' The item getDtItem returns for Enum_Chk.ChkOn becomes the text shown for
                    ' 1-valued check columns, such as BLOOD_TRAN_CHK_NM, OPE_CHK_NM or the INSPECT
                    ' parts.
                    .setValDa("@CHK_NM_ON", clsMRPCOMMON.getDtItem(dtExist, Enum_Chk.ChkOn))
                    ' The ChkOff item becomes the text shown for 0-valued check columns in every
                    ' section that has an OFF branch for its checks.
                    .setValDa("@CHK_NM_OFF", clsMRPCOMMON.getDtItem(dtExist, Enum_Chk.ChkOff))
                Finally
                    ' The table is disposed once both labels have been read. Setting the variable
                    ' to Nothing on the next line keeps the disposed object from being used again
                    ' by name.
                    dtExist.Dispose()
                    dtExist = Nothing
                End Try

                '-1か1か0
                .setParamDa("@FLG_CD_ON", clsDB.Enum_dbType.dbInt)
                ' Flags use -1 for on and 0 for off, unlike the 1/0 check codes, so the two code
                ' pairs must not be swapped. A flag column holding 1 matches neither flag WHEN and
                ' yields NULL. For example, MAIN_WARD_FLG -1 gives @FLG_NM_ON, 0 gives
                ' @FLG_NM_OFF, and 1 gives NULL.
                .setValDa("@FLG_CD_ON", -1, False)
                .setParamDa("@FLG_CD_OFF", clsDB.Enum_dbType.dbInt)
                .setValDa("@FLG_CD_OFF", 0, False)
                .setParamDa("@FLG_NM_ON", clsDB.Enum_dbType.dbNVarChar)
                ' The on label for flags is the Enum_CheckBox_Flg.CheckOn item of whatever
                ' getCheckBox returns. It comes from a different table than @CHK_NM_ON, so the two
                ' on labels need not match.
                .setValDa("@FLG_NM_ON", clsMRPCOMMON.getDtItem(getCheckBox(), Enum_CheckBox_Flg.CheckOn))
                .setParamDa("@FLG_NM_OFF", clsDB.Enum_dbType.dbNVarChar)
                ' The off text for flags is a single full-width space, not a label read from a
                ' table. 0-valued flags therefore show one full-width blank rather than an empty
                ' or NULL value. Flag columns whose CASE has no OFF branch never show it.
                .setValDa("@FLG_NM_OFF", "　")

                'データ取得
                .execQueryDa(ret)

                ' Return hands back the reference held in ret. The Finally that runs next sets the
                ' local to Nothing, which does not change what the caller receives.
                Return ret
            End With

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace. In that case
            ' no table is returned.
            Throw

        Finally
            ' This only clears the local variable. The table is not disposed here, because on
            ' success it has already been handed to the caller.
            ret = Nothing

        End Try
    End Function
End Class
