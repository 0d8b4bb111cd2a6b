Public NotInheritable Class sqlMSR010C120
    Public Const prmSEARCH_NO_1 As String = "@SEARCH_NO_1"
    Public Const prmSEARCH_NO_2 As String = "@SEARCH_NO_2"

    ''' <summary>
    ''' Each base row is one patient, one patient-admission or one patient-admission-chart,
    ''' depending on which LEFT JOIN finds rows. ISNULL writes 0 where no admission or chart exists,
    ''' so a patient with no admissions is stored once as (patient, 0, 0). The chart join repeats
    ''' the admission number so that a chart stays tied to its own admission. {0} must begin with a
    ''' space and a JOIN keyword, because the text before it ends without a space. A base row is
    ''' inserted only when it matches r through {1} and passes {2}.
    ''' </summary>
    Public Const sqlSEARCH_INS As String = _
                    "INSERT INTO MTT_SEARCH_RESULT( " & _
                                                    "USER_CD," & _
                                                    "SEARCH_NO," & _
                                                    "PATIENT_NO," & _
                                                    "HSP_HISTORY_NO," & _
                                                    "CH_NO," & _
                                                    "LASTUPDUSER_CD," & _
                                                    "LASTUPD_DT" & _
                                                  ") " & _
        "SELECT @USER_CD," & _
               "@SEARCH_NO," & _
               "QUAVOTEC_BASICINFO.PATIENT_NO," & _
               "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)," & _
               "ISNULL(LORRIRIA_CH.CH_NO,0)," & _
               "@USER_CD," & _
               "@LASTUPD_DT " & _
          "FROM QUAVOTEC_BASICINFO " & _
               "     LEFT JOIN LORRIRIA_HSP " & _
                 "ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO " & _
               "     LEFT JOIN LORRIRIA_CH  " & _
                 "ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO " & _
                "                      AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO" & _
               "{0} AS r " & _
               "{1}{2}"

    ''' <summary>
    ''' Patient-level match: every admission and chart row of a matched patient is inserted,
    ''' including the (patient, 0, 0) row of a patient who has no admissions.
    ''' </summary>
    Public Const sql_JOIN_P As String = _
                                        "  ON QUAVOTEC_BASICINFO.PATIENT_NO   = r.PATIENT_NO"
    ''' <summary>
    ''' Admission-level match: every chart of a matched admission is inserted. Base rows whose
    ''' LORRIRIA_HSP columns are NULL never match.
    ''' </summary>
    Public Const sql_JOIN_H As String = _
                                        "  ON LORRIRIA_HSP.PATIENT_NO         = r.PATIENT_NO" & _
                                        " AND LORRIRIA_HSP.HSP_HISTORY_NO     = r.HSP_HISTORY_NO"
    ''' <summary>
    ''' Chart-level match: only the exact chart rows named by the subquery are inserted. Base rows
    ''' without a chart have NULL LORRIRIA_CH columns and never match.
    ''' </summary>
    Public Const sql_JOIN_C As String = _
                                        "  ON LORRIRIA_CH.PATIENT_NO          = r.PATIENT_NO" & _
                                        " AND LORRIRIA_CH.HSP_HISTORY_NO      = r.HSP_HISTORY_NO" & _
                                        " AND LORRIRIA_CH.CH_NO               = r.CH_NO"

    ''' <summary>
    ''' Key columns for the {0} slot, used both as the select list and as the GROUP BY list. The
    ''' subquery therefore yields each key once, and the join to base rows cannot insert duplicates.
    ''' Example: a search holding charts (5,1,1) and (5,1,2) gives one row, 5, with sql_GET_P; one
    ''' row, (5,1), with sql_GET_H; and two rows with sql_GET_C.
    ''' </summary>
    Public Const sql_GET_P As String = _
                                        " r1.PATIENT_NO"
    Public Const sql_GET_H As String = _
                                        " r1.PATIENT_NO,r1.HSP_HISTORY_NO"
    Public Const sql_GET_C As String = _
                                        " r1.PATIENT_NO,r1.HSP_HISTORY_NO,r1.CH_NO"


    ''' <summary>
    ''' Keeps the base rows that found a partner in r.
    ''' </summary>
    Public Const sql1_WHERE_ON As String = _
                                        " WHERE r.PATIENT_NO IS NOT NULL"
    ''' <summary>
    ''' Keeps only the base rows with no partner in r. Combined with the LEFT JOIN of
    ''' selSEARCH_1_NOT, this leaves every base row that search 1 does not contain.
    ''' </summary>
    Public Const sql1_WHERE_OFF As String = _
                                        " WHERE r.PATIENT_NO IS NULL"
    ''' <summary>
    ''' Extra conditions for the {1} slot of selSEARCH_1_AND and selSEARCH_1_DIF. They pair r1 and
    ''' r2 on the same keys as the matching sql_GET_*, and each begins with AND because it is
    ''' appended to an existing ON clause.
    ''' </summary>
    Public Const sql1_JOIN2_P As String = _
                                        " AND r1.PATIENT_NO   = r2.PATIENT_NO"
    Public Const sql1_JOIN2_H As String = _
                                        " AND r1.PATIENT_NO   = r2.PATIENT_NO" & _
                                        " AND r1.HSP_HISTORY_NO = r2.HSP_HISTORY_NO"
    Public Const sql1_JOIN2_C As String = _
                                        " AND r1.PATIENT_NO   = r2.PATIENT_NO" & _
                                        " AND r1.HSP_HISTORY_NO = r2.HSP_HISTORY_NO" & _
                                        " AND r1.CH_NO = r2.CH_NO"


    ''' <summary>
    ''' Intersection: keys present in both searches. The inner join pairs each search-1 row with the
    ''' matching search-2 rows of the same user, so one key can appear several times until GROUP BY
    ''' folds it. Example at admission level: search 1 holds (5,1) and (5,2), search 2 holds (5,2)
    ''' and (6,1); the result is (5,2).
    ''' </summary>
    Public Const selSEARCH_1_AND As String = _
                                        " INNER JOIN (" & _
                                          "SELECT {0} " & _
                                           " FROM MTT_SEARCH_RESULT AS r1 " & _
                                                "INNER JOIN MTT_SEARCH_RESULT AS r2" & _
                                                   "    ON r1.USER_CD      = r2.USER_CD" & _
                                                  "   AND @SEARCH_NO_2 = r2.SEARCH_NO {1}" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                    " GROUP BY {0})"

    ''' <summary>
    ''' Union: keys found in either search. UNION drops duplicates, so (5,2) stored in both searches
    ''' yields one row. Both halves use the same {0} list, which keeps their column counts equal.
    ''' </summary>
    Public Const selSEARCH_1_OR As String = _
                                        " INNER JOIN (" & _
                                          "SELECT {0} " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                    " GROUP BY {0}" & _
                                          " UNION" & _
                                         " SELECT {0} " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_2" & _
                                    " GROUP BY {0})"

    ''' <summary>
    ''' Complement of search 1. The LEFT JOIN keeps every base row, and the WHERE string decides
    ''' what remains: with sql1_WHERE_OFF, only base rows that search 1 lacks survive. Search 2 is
    ''' not read.
    ''' </summary>
    Public Const selSEARCH_1_NOT As String = _
                                        " LEFT JOIN (" & _
                                          "SELECT {0} " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                    " GROUP BY {0})"

    ''' <summary>
    ''' Difference: keys of search 1 with no partner in search 2. The LEFT JOIN leaves the r2
    ''' columns NULL exactly when no search-2 row matches the {1} keys, and the r2.PATIENT_NO IS
    ''' NULL test keeps those rows. Example: search 1 holds (5,1) and (5,2), search 2 holds (5,2);
    ''' the result is (5,1).
    ''' </summary>
    Public Const selSEARCH_1_DIF As String = _
                                        " INNER JOIN (" & _
                                          "SELECT {0} " & _
                                           " FROM MTT_SEARCH_RESULT AS r1 " & _
                                           " LEFT JOIN MTT_SEARCH_RESULT AS r2" & _
                                                   "    ON r1.USER_CD      = r2.USER_CD" & _
                                                  "   AND @SEARCH_NO_2 = r2.SEARCH_NO {1}" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                            "   AND r2.PATIENT_NO   Is NULL" & _
                                    " GROUP BY {0})"

    ''' <summary>
    ''' Drops base rows whose admission join found nothing, so a patient-level match through
    ''' sql_JOIN_P inserts only real admissions and never the (patient, 0, 0) row.
    ''' </summary>
    Public Const sql2_WHERE_H As String = _
                                        " WHERE LORRIRIA_HSP.PATIENT_NO IS NOT NULL"
    ''' <summary>
    ''' Drops base rows whose chart join found nothing. This removes both patients without
    ''' admissions and admissions without charts, leaving only real chart rows.
    ''' </summary>
    Public Const sql2_WHERE_C As String = _
                                        " WHERE LORRIRIA_CH.PATIENT_NO IS NOT NULL"

    ''' <summary>
    ''' Single-search form: the keys of search 1 at the level set by {0}. Joined on fewer columns
    ''' than search 1 stored, it widens the result. For example, chart-level rows in search 1 used
    ''' with sql_GET_P and sql_JOIN_P bring back every admission and chart of those patients.
    ''' </summary>
    Public Const selSEARCH_2 As String = _
                                        " INNER JOIN (" & _
                                          "SELECT {0} " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                    " GROUP BY {0})"
    ''' <summary>
    ''' Latest admission per patient in search 1: one (PATIENT_NO, HSP_HISTORY_NO) row per patient,
    ''' to be joined through sql_JOIN_H. Example: stored admissions 1, 3 and 4 for patient 7 give
    ''' (7,4).
    ''' </summary>
    Public Const selSEARCH_3_MAX As String = _
                                        " INNER JOIN (" & _
                                         "SELECT r1.PATIENT_NO," & _
                                                "MAX(r1.HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                    " GROUP BY r1.PATIENT_NO)"
    ''' <summary>
    ''' Earliest admission per patient; the same stored rows give (7,1). If a patient's smallest
    ''' stored number is the 0 written for a patient without admissions, the pair matches no row
    ''' through sql_JOIN_H.
    ''' </summary>
    Public Const selSEARCH_3_MIN As String = _
                                        " INNER JOIN (" & _
                                         "SELECT r1.PATIENT_NO," & _
                                                "MIN(r1.HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                          " WHERE r1.USER_CD      = @USER_CD" & _
                                            "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                    " GROUP BY r1.PATIENT_NO)"

    ''' <summary>
    ''' Number of days that DATEADD adds to a discharge date in the selSEARCH_4_* forms. An
    ''' admission passes when its HSP_DT is on or before that shifted date.
    ''' </summary>
    Public Const prmDATE_ADD As String = "@DATE_ADD"
    Public Const selSEARCH_4_1 As String = _
                                        " INNER JOIN (" & _
                                         "SELECT r1.PATIENT_NO," & _
                                                "r1.HSP_HISTORY_NO " & _
                                           " FROM ( SELECT r2.PATIENT_NO," & _
                                                         "r2.HSP_HISTORY_NO," & _
                                                         "h2.OUT_HSP_DT " & _
                                                    " FROM (SELECT r3.PATIENT_NO," & _
                                                                 "r3.HSP_HISTORY_NO," & _
                                                                 "MAX(h3.HSP_HISTORY_NO) AS MAX_HSP " & _
                                                            " FROM MTT_SEARCH_RESULT AS r3" & _
                                                                 " INNER JOIN LORRIRIA_HSP AS h3" & _
                                                                    "         ON r3.PATIENT_NO     = h3.PATIENT_NO" & _
                                                                   "        AND r3.HSP_HISTORY_NO > h3.HSP_HISTORY_NO" & _
                                                           " WHERE r3.USER_CD      = @USER_CD" & _
                                                             "   AND r3.SEARCH_NO    = @SEARCH_NO_1" & _
                                                        " GROUP BY r3.PATIENT_NO," & _
                                                                 "r3.HSP_HISTORY_NO) AS r2 " & _
                                                         "INNER JOIN LORRIRIA_HSP AS h2" & _
                                                             "         ON r2.PATIENT_NO     = h2.PATIENT_NO" & _
                                                            "        AND r2.MAX_HSP        = h2.HSP_HISTORY_NO) AS r1 " & _
                                                "INNER JOIN LORRIRIA_HSP AS h1" & _
                                                    "         ON r1.PATIENT_NO     = h1.PATIENT_NO" & _
                                                   "        AND r1.HSP_HISTORY_NO = h1.HSP_HISTORY_NO" & _
                                          " WHERE h1.HSP_DT <= DATEADD(day, @DATE_ADD, r1.OUT_HSP_DT))"

    ''' <summary>
    ''' Same readmission test, but it uses the LAST_OUT_HSP_DT held on the admission row itself
    ''' instead of looking up an earlier admission. GROUP BY folds chart-level search rows, so each
    ''' admission is returned once.
    ''' </summary>
    Public Const selSEARCH_4_2 As String = _
                                        " INNER JOIN (" & _
                                         "SELECT r1.PATIENT_NO," & _
                                                "r1.HSP_HISTORY_NO " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                                " INNER JOIN LORRIRIA_HSP AS h1" & _
                                                    "         ON r1.PATIENT_NO     = h1.PATIENT_NO" & _
                                                   "        AND r1.HSP_HISTORY_NO = h1.HSP_HISTORY_NO" & _
                                           " WHERE r1.USER_CD      = @USER_CD" & _
                                             "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                             "   AND h1.HSP_DT      <= DATEADD(day, @DATE_ADD, h1.LAST_OUT_HSP_DT)" & _
                                    " GROUP BY r1.PATIENT_NO," & _
                                             "r1.HSP_HISTORY_NO)"

    ''' <summary>
    ''' Like selSEARCH_4_2, but measured from SAME_DISEASE_LAST_HSP_DT. A NULL there makes DATEADD
    ''' return NULL, so the test fails and the admission is excluded.
    ''' </summary>
    Public Const selSEARCH_4_3 As String = _
                                        " INNER JOIN (" & _
                                         "SELECT r1.PATIENT_NO," & _
                                                "r1.HSP_HISTORY_NO " & _
                                           " FROM MTT_SEARCH_RESULT AS r1" & _
                                                " INNER JOIN LORRIRIA_HSP AS h1" & _
                                                    "         ON r1.PATIENT_NO     = h1.PATIENT_NO" & _
                                                   "        AND r1.HSP_HISTORY_NO = h1.HSP_HISTORY_NO" & _
                                           " WHERE r1.USER_CD      = @USER_CD" & _
                                             "   AND r1.SEARCH_NO    = @SEARCH_NO_1" & _
                                             "   AND h1.HSP_DT      <= DATEADD(day, @DATE_ADD, h1.SAME_DISEASE_LAST_HSP_DT)" & _
                                    " GROUP BY r1.PATIENT_NO," & _
                                             "r1.HSP_HISTORY_NO)"

    Public Const selSEARCH_4_4 As String = _
                                        " INNER JOIN (" & _
                                         "SELECT r1.PATIENT_NO," & _
                                                "r1.HSP_HISTORY_NO " & _
                                           " FROM ( {0} ) AS r1" & _
                                                " INNER JOIN LORRIRIA_HSP AS h1_1" & _
                                                    "         ON r1.PATIENT_NO     = h1_1.PATIENT_NO" & _
                                                   "        AND r1.HSP_HISTORY_NO = h1_1.HSP_HISTORY_NO" & _
                                                " INNER JOIN LORRIRIA_HSP AS h1_2" & _
                                                    "         ON r1.PATIENT_NO     = h1_2.PATIENT_NO" & _
                                                   "        AND r1.OLD_HSP_NO     = h1_2.HSP_HISTORY_NO" & _
                                          " WHERE h1_1.HSP_DT <= DATEADD(day, @DATE_ADD, h1_2.OUT_HSP_DT)" & _
                                    " GROUP BY r1.PATIENT_NO," & _
                                             "r1.HSP_HISTORY_NO)"

    ''' <summary>
    ''' FIXED_CD value looked up in MTM_DISEASE_DIV. Disease rows must carry one of the
    ''' DISEASE_DIV_CD values it selects.
    ''' </summary>
    Public Const prmMAIN_DISEASE As String = "@MAIN_DISEASE"
    Public Const selSEARCH_4_4_1 As String = _
                                        "SELECT r2.PATIENT_NO," & _
                                               "r2.HSP_HISTORY_NO," & _
                                               "d2.HSP_HISTORY_NO AS OLD_HSP_NO " & _
                                          "FROM ( {0} ) AS r2" & _
                                               " INNER JOIN LORRIRIA_DISEASE AS d2" & _
                                                   "         ON r2.PATIENT_NO     = d2.PATIENT_NO" & _
                                                  "        AND r2.HSP_HISTORY_NO > d2.HSP_HISTORY_NO" & _
                                                  "        AND r2.ICD10_CD       = d2.ICD10_CD" & _
                                               " INNER JOIN LORRIRIA_CH AS c2" & _
                                                   "         ON d2.PATIENT_NO     = c2.PATIENT_NO" & _
                                                  "        AND d2.HSP_HISTORY_NO = c2.HSP_HISTORY_NO" & _
                                                  "        AND d2.CH_NO          = c2.CH_NO" & _
                                         " WHERE c2.MAIN_DPM_FLG = @FLG_ON" & _
                                           "   AND d2.DISEASE_DIV IN (SELECT DISEASE_DIV_CD FROM MTM_DISEASE_DIV WHERE FIXED_CD =@MAIN_DISEASE)" & _
                                    " GROUP BY r2.PATIENT_NO," & _
                                             "r2.HSP_HISTORY_NO," & _
                                             "d2.HSP_HISTORY_NO"

    ''' <summary>
    ''' Current-side codes for the search-1 admissions, under the same chart flag and division rule.
    ''' The LORRIRIA_CH join uses only the patient and admission numbers, so every chart of a stored
    ''' admission contributes codes, not only a chart stored in search 1. GROUP BY lists each code
    ''' once per admission.
    ''' </summary>
    Public Const selSEARCH_4_4_N1 As String = _
                                        "SELECT r3.PATIENT_NO," & _
                                               "r3.HSP_HISTORY_NO," & _
                                               "d3.ICD10_CD " & _
                                          " FROM MTT_SEARCH_RESULT AS r3" & _
                                               " INNER JOIN LORRIRIA_CH AS c3" & _
                                                   "         ON r3.PATIENT_NO     = c3.PATIENT_NO" & _
                                                  "        AND r3.HSP_HISTORY_NO = c3.HSP_HISTORY_NO" & _
                                               " INNER JOIN LORRIRIA_DISEASE AS d3" & _
                                                   "         ON c3.PATIENT_NO     = d3.PATIENT_NO" & _
                                                  "        AND c3.HSP_HISTORY_NO = d3.HSP_HISTORY_NO" & _
                                                  "        AND c3.CH_NO          = d3.CH_NO" & _
                                         " WHERE r3.USER_CD      = @USER_CD" & _
                                           "   AND r3.SEARCH_NO    = @SEARCH_NO_1" & _
                                           "   AND c3.MAIN_DPM_FLG = @FLG_ON" & _
                                           "   AND d3.DISEASE_DIV IN (SELECT DISEASE_DIV_CD FROM MTM_DISEASE_DIV WHERE FIXED_CD =@MAIN_DISEASE)" & _
                                    " GROUP BY r3.PATIENT_NO," & _
                                             "r3.HSP_HISTORY_NO," & _
                                             "d3.ICD10_CD"

    Public Const SelSEARCH_4_4_2 As String = _
                                        "SELECT r2.PATIENT_NO," & _
                                               "r2.HSP_HISTORY_NO," & _
                                               "d2.HSP_HISTORY_NO AS OLD_HSP_NO " & _
                                          "FROM ( {0} ) AS r2" & _
                                               " INNER JOIN LORRIRIA_DISEASE AS d2" & _
                                                   "         ON r2.PATIENT_NO     = d2.PATIENT_NO" & _
                                                  "        AND r2.HSP_HISTORY_NO > d2.HSP_HISTORY_NO" & _
                                                  "        AND r2.ICD10_CD       = d2.ICD10_CD" & _
                                         " WHERE d2.HSP_CHANCE_DISEASE_FLG = @FLG_ON" & _
                                    " GROUP BY r2.PATIENT_NO," & _
                                             "r2.HSP_HISTORY_NO," & _
                                             "d2.HSP_HISTORY_NO"

    ''' <summary>
    ''' Current-side codes under the same HSP_CHANCE_DISEASE_FLG rule, read directly from the
    ''' disease rows with no chart join, so every disease row of a stored admission is eligible.
    ''' </summary>
    Public Const selSEARCH_4_4_N2 As String = _
                                        "SELECT r3.PATIENT_NO," & _
                                              "r3.HSP_HISTORY_NO," & _
                                             "d3.ICD10_CD " & _
                                         " FROM MTT_SEARCH_RESULT AS r3" & _
                                              " INNER JOIN LORRIRIA_DISEASE AS d3" & _
                                                "         ON r3.PATIENT_NO     = d3.PATIENT_NO" & _
                                               "        AND r3.HSP_HISTORY_NO = d3.HSP_HISTORY_NO" & _
                                         " WHERE r3.USER_CD      = @USER_CD" & _
                                           "   AND r3.SEARCH_NO    = @SEARCH_NO_1" & _
                                           "   AND d3.HSP_CHANCE_DISEASE_FLG = @FLG_ON" & _
                                    " GROUP BY r3.PATIENT_NO," & _
                                             "r3.HSP_HISTORY_NO," & _
                                             "d3.ICD10_CD"

    Public Const SelSEARCH_4_4_3 As String = _
                                        "SELECT r2.PATIENT_NO," & _
                                               "r2.HSP_HISTORY_NO," & _
                                               "d2.HSP_HISTORY_NO AS OLD_HSP_NO " & _
                                          "FROM ( {0} ) AS r2" & _
                                               " INNER JOIN LORRIRIA_DISEASE AS d2" & _
                                                   "         ON r2.PATIENT_NO     = d2.PATIENT_NO" & _
                                                  "        AND r2.HSP_HISTORY_NO > d2.HSP_HISTORY_NO" & _
                                                  "        AND r2.ICD10_CD       = d2.ICD10_CD" & _
                                         " WHERE d2.DISEASE_MED_RES_FLG1 = @FLG_ON" & _
                                    " GROUP BY r2.PATIENT_NO," & _
                                             "r2.HSP_HISTORY_NO," & _
                                             "d2.HSP_HISTORY_NO"
    ''' <summary>
    ''' Current-side codes filtered on the same DISEASE_MED_RES_FLG1 rule, with each code listed
    ''' once per admission.
    ''' </summary>
    Public Const selSEARCH_4_4_N3 As String = _
                                        "SELECT r3.PATIENT_NO," & _
                                               "r3.HSP_HISTORY_NO," & _
                                               "d3.ICD10_CD " & _
                                          " FROM MTT_SEARCH_RESULT AS r3" & _
                                               " INNER JOIN LORRIRIA_DISEASE AS d3" & _
                                                   "         ON r3.PATIENT_NO     = d3.PATIENT_NO" & _
                                                  "        AND r3.HSP_HISTORY_NO = d3.HSP_HISTORY_NO" & _
                                         " WHERE r3.USER_CD      = @USER_CD" & _
                                           "   AND r3.SEARCH_NO    = @SEARCH_NO_1" & _
                                           "   AND d3.DISEASE_MED_RES_FLG1 = @FLG_ON" & _
                                    " GROUP BY r3.PATIENT_NO," & _
                                             "r3.HSP_HISTORY_NO," & _
                                             "d3.ICD10_CD"
End Class
