Public NotInheritable Class sqlMSR010C110

#Region "定数宣言"
    '<<<<<<<<<<<<<<<<<<<< パラメータ定数 >>>>>>>>>>>>>>>>>>>>
    '[共通]
    Public Const prmSTANDARD_DATE As String = "@STANDARD_DATE"

    '[ヘッダ]
    Public Const itmH_OUT_HSP_DT As String = "LORRIRIA_HSP.OUT_HSP_DT"

    '[コース]
    Public Const itmC_DEPT_CD As String = "LORRIRIA_CH.DEPT_CD"

    '[病棟]
    Public Const itmW_WARD_CD As String = "LORRIRIA_WARD.WARD_CD"


    '<<<<<<<<<<<<<<<<<<<< ＳＱＬ文生成関係 >>>>>>>>>>>>>>>>>>>>

    '検索結果INSERT文
    Public Const sqlSEARCH_INS As String = "INSERT INTO MTT_SEARCH_RESULT( " _
                                            & "USER_CD" _
                                            & ",SEARCH_NO" _
                                            & ",PATIENT_NO" _
                                            & ",HSP_HISTORY_NO" _
                                            & ",CH_NO" _
                                            & ",LASTUPDUSER_CD" _
                                            & "){0}{1}{2}{3}"

    '検索結果INSERT　SELECT区
    Public Const sqlSEARCH_SELECT As String = " SELECT @USER_CD   AS USER_CD" _
                                            & ",@SEARCH_NO AS SEARCH_NO" _
                                            & ",QUAVOTEC_BASICINFO.PATIENT_NO" _
                                            & ",ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO" _
                                            & ",ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO" _
                                            & ",@USER_CD   AS LASTUPDUSER_CD" _
                                           & " FROM QUAVOTEC_BASICINFO      " _
                                           & "LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO      " _
                                           & "LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                       AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO"
    ''' <summary>
    ''' Each of these ON clauses joins a derived table aliased r at one grain: patient, admission or
    ''' CH. They begin with ON, so they must come straight after text ending in "JOIN (...) AS r".
    ''' The patient form matches only r.PATIENT_NO, so it suits derived tables such as selSEARCH_7_1
    ''' and selSEARCH_7_2 whose r exposes PATIENT_NO alone.
    ''' </summary>
    Public Const sql_JOIN_P As String = "  ON QUAVOTEC_BASICINFO.PATIENT_NO   = r.PATIENT_NO"
    ''' <summary>
    ''' Needs r to expose HSP_HISTORY_NO as well. Against an r that has only PATIENT_NO the
    ''' statement fails to compile.
    ''' </summary>
    Public Const sql_JOIN_H As String = "  ON LORRIRIA_HSP.PATIENT_NO         = r.PATIENT_NO AND LORRIRIA_HSP.HSP_HISTORY_NO     = r.HSP_HISTORY_NO"
    ''' <summary>
    ''' Joins on all three key columns, so r must expose CH_NO. Branches that read the work table
    ''' get that column by aliasing their own CH number column to CH_NO.
    ''' </summary>
    Public Const sql_JOIN_C As String = "  ON LORRIRIA_CH.PATIENT_NO          = r.PATIENT_NO AND LORRIRIA_CH.HSP_HISTORY_NO      = r.HSP_HISTORY_NO AND LORRIRIA_CH.CH_NO               = r.CH_NO"

    '[１]入退院区検索　基本区分
    Public Const sqlSEARCH_1_1 As String = " SELECT @USER_CD   AS USER_CD" _
                                         & ",@SEARCH_NO AS SEARCH_NO" _
                                         & ",QUAVOTEC_BASICINFO.PATIENT_NO" _
                                         & ",ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO" _
                                         & ",ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO" _
                                         & ",@USER_CD   AS LASTUPDUSER_CD" _
                                        & " FROM QUAVOTEC_BASICINFO      " _
                                        & "LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO      " _
                                        & "LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                       AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO " _
                                        & " AND (SELECT MAX(c.CH_NO)  FROM LORRIRIA_CH AS c WHERE c.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO" _
                                                                                  & "   AND c.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" _
                                                                                  & "   AND c.START_DT      <= @STANDARD_DATE" _
                                                                                  & "   AND ( c.END_DT IS NULL OR c.END_DT >= @STANDARD_DATE) ) = LORRIRIA_CH.CH_NO" _
                                        & " WHERE" _
                                        & "   LORRIRIA_HSP.HSP_DT <= @STANDARD_DATE" _
                                        & "   AND ( LORRIRIA_HSP.OUT_HSP_DT IS NULL OR LORRIRIA_HSP.OUT_HSP_DT > @STANDARD_DATE)" _
                                        & "   AND LORRIRIA_CH.PATIENT_NO IS NOT NULL"

    ''' <summary>
    ''' {0} must be a derived table whose columns are named PATIENT_NO, HSP_HISTORY_NO and CH_NO,
    ''' normally branches joined by sqlUNION. The GROUP BY collapses a key returned by more than one
    ''' branch into a single result row. For example, a CH that ends and whose ward stay ends on the
    ''' same date can come from both 1_2_2 and 1_3_2, but it is inserted once.
    ''' </summary>
    Public Const sqlSEARCH_1 As String = " SELECT @USER_CD   AS USER_CD" _
                                       & ",@SEARCH_NO AS SEARCH_NO" _
                                       & ",r.PATIENT_NO" _
                                       & ",r.HSP_HISTORY_NO" _
                                       & ",r.CH_NO" _
                                       & ",@USER_CD   AS LASTUPDUSER_CD" _
                                      & " FROM ({0}) AS r" _
                                      & " GROUP BY r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO"
    ''' <summary>
    ''' UNION ALL keeps duplicates across branches, and the GROUP BY in sqlSEARCH_1 removes them.
    ''' Every branch joined with it must select three columns in the same order.
    ''' </summary>
    Public Const sqlUNION As String = " UNION ALL "
    ''' <summary>
    ''' Picks, for each admission in progress on the standard date, the highest CH_NO whose span
    ''' covers that date. An admission is in progress when HSP_DT &lt;= date and OUT_HSP_DT is null
    ''' or later than the date, so a discharge on the date itself is excluded. It then keeps the
    ''' highest WARD_SERIAL_NO whose ward span covers the date, treating a null start or end as
    ''' open. If CH 1 runs from the 1st to the 10th and CH 2 starts on the 10th, both cover the 10th
    ''' and MAX picks CH 2. The two INNER JOINs drop admissions that have no such CH or ward row.
    ''' {0} follows the START_DT test, so it must begin with AND.
    ''' </summary>
    Public Const sqlSEARCH_1_2_1 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " _
                           & " AND (SELECT MAX(c.CH_NO)  FROM LORRIRIA_CH AS c WHERE c.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO" _
                                                                     & "   AND c.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" _
                                                                     & "   AND c.START_DT      <= @STANDARD_DATE" _
                                                                     & "   AND ( c.END_DT IS NULL OR c.END_DT >= @STANDARD_DATE) ) = LORRIRIA_CH.CH_NO " _
                           & "    INNER JOIN LORRIRIA_WARD ON LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO " _
                           & "                       AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO " _
                           & "                       AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO " _
                           & " AND (SELECT MAX(w.WARD_SERIAL_NO)  FROM LORRIRIA_WARD AS w WHERE w.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO" _
                                                                     & "   AND w.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" _
                                                                     & "   AND w.CH_NO          = LORRIRIA_CH.CH_NO" _
                                                                     & "   AND ( w.WARD_START_DT IS NULL OR w.WARD_START_DT <= @STANDARD_DATE)" _
                                                                     & "   AND ( w.WARD_END_DT   IS NULL OR w.WARD_END_DT   >= @STANDARD_DATE) ) = LORRIRIA_WARD.WARD_SERIAL_NO" _
                           & " WHERE" _
                           & "   LORRIRIA_HSP.HSP_DT  <= @STANDARD_DATE" _
                           & "   AND ( LORRIRIA_HSP.OUT_HSP_DT IS NULL OR LORRIRIA_HSP.OUT_HSP_DT > @STANDARD_DATE)" _
                           & "   AND   LORRIRIA_CH.START_DT <= @STANDARD_DATE{0}"
    ''' <summary>
    ''' Chooses each CH's last ward row by MAX WARD_SERIAL_NO with no date filter, then keeps it
    ''' only when that row's WARD_END_DT equals the standard date and the CH has OUT_HSP_FLG on.
    ''' With serials 1, 2 and 3, only serial 3 is tested. An earlier ward ending on the date does
    ''' not qualify.
    ''' </summary>
    Public Const sqlSEARCH_1_2_2 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " _
                           & "    INNER JOIN LORRIRIA_WARD ON LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO " _
                           & "                       AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO " _
                           & "                       AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO " _
                           & " AND (SELECT MAX(w.WARD_SERIAL_NO)  FROM LORRIRIA_WARD AS w WHERE w.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO" _
                                                                     & "   AND w.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" _
                                                                     & "   AND w.CH_NO          = LORRIRIA_CH.CH_NO ) = LORRIRIA_WARD.WARD_SERIAL_NO" _
                           & " WHERE" _
                           & " LORRIRIA_CH.OUT_HSP_FLG   = @FLG_ON " _
                           & "  AND LORRIRIA_WARD.WARD_END_DT = @STANDARD_DATE{0}"

    Public Const sqlSEARCH_1_2_3 As String = _
                             "SELECT PATIENT_NO,HSP_HISTORY_NO,OUT_HSP_CH_NO AS CH_NO " _
                           & " FROM MTW_SEARCH_SPECIAL_WARD AS LORRIRIA_WARD" _
                           & " WHERE" _
                           & " HOST_NM          = @HOST_NM " _
                           & "  AND WARD_END_DT      = @STANDARD_DATE " _
                           & "  AND OUT_HSP_WARD_FLG = @FLG_OFF{0}"

    ''' <summary>
    ''' Starts with AND so it can fill a {0} slot. The column is unqualified, so it resolves only in
    ''' a FROM clause that has a column named EACH_WARD_SERIAL_NO.
    ''' </summary>
    Public Const sqlSEARCH_1_2_PLUS As String = _
                             "   AND EACH_WARD_SERIAL_NO = 1"

    ''' <summary>
    ''' The admission-side mirror of 1_2_2. MIN WARD_SERIAL_NO gives each CH's first ward row, and
    ''' the CH is kept when HSP_FLG is on and that row starts on the standard date. With serials 1
    ''' and 2, a CH whose serial 2 starts on the date is not matched here.
    ''' </summary>
    Public Const sqlSEARCH_1_2_4 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " _
                           & "    INNER JOIN LORRIRIA_WARD ON LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO " _
                           & "                       AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO " _
                           & "                       AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO " _
                           & " AND (SELECT MIN(w.WARD_SERIAL_NO)  FROM LORRIRIA_WARD AS w WHERE w.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO" _
                                                                     & "   AND w.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" _
                                                                     & "   AND w.CH_NO          = LORRIRIA_CH.CH_NO ) = LORRIRIA_WARD.WARD_SERIAL_NO" _
                           & " WHERE" _
                           & " LORRIRIA_CH.HSP_FLG         = @FLG_ON " _
                           & "  AND LORRIRIA_WARD.WARD_START_DT = @STANDARD_DATE{0}"

    ''' <summary>
    ''' Takes work-table rows for this host whose ward stay starts on the standard date, excluding
    ''' WARD_SERIAL_NO 1. HSP_CH_NO is renamed to CH_NO for the union. {0} follows "&lt;&gt; 1 ", so
    ''' it must begin with AND.
    ''' </summary>
    Public Const sqlSEARCH_1_2_5 As String = _
                             "SELECT PATIENT_NO,HSP_HISTORY_NO,HSP_CH_NO AS CH_NO " _
                           & " FROM MTW_SEARCH_SPECIAL_WARD AS LORRIRIA_WARD" _
                           & " WHERE" _
                           & " HOST_NM          = @HOST_NM " _
                           & "  AND WARD_START_DT    = @STANDARD_DATE " _
                           & "  AND WARD_SERIAL_NO   <> 1 {0}"

    '[１]入退院区検索　その他区分(内容無)
    Public Const sqlSEARCH_1_3_1 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " _
                           & " AND (SELECT MAX(c.CH_NO)  FROM LORRIRIA_CH AS c WHERE c.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO" _
                                                                     & "   AND c.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO" _
                                                                     & "   AND c.START_DT      <= @STANDARD_DATE" _
                                                                     & "   AND ( c.END_DT IS NULL OR c.END_DT >= @STANDARD_DATE) ) = LORRIRIA_CH.CH_NO" _
                           & " WHERE" _
                           & "   LORRIRIA_HSP.HSP_DT  <= @STANDARD_DATE" _
                           & "   AND ( LORRIRIA_HSP.OUT_HSP_DT IS NULL OR LORRIRIA_HSP.OUT_HSP_DT > @STANDARD_DATE){0}"

    ''' <summary>
    ''' Matches CH rows with OUT_HSP_FLG on whose END_DT equals the standard date. No ward table is
    ''' involved, so a {0} condition may refer only to LORRIRIA_HSP and LORRIRIA_CH.
    ''' </summary>
    Public Const sqlSEARCH_1_3_2 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" _
                           & " WHERE" _
                           & " LORRIRIA_CH.OUT_HSP_FLG   = @FLG_ON " _
                           & "  AND LORRIRIA_CH.END_DT        = @STANDARD_DATE{0}"

    ''' <summary>
    ''' Parameter name referenced by sqlSEARCH_1_3_3, which compares the code table's FIXED_CD
    ''' against it.
    ''' </summary>
    Public Const prmOUT_FIXED_CD = "@OUT_FIXED_CD"
    ''' <summary>
    ''' Keeps CH rows ending on the standard date whose END_CNL_CD appears in MTM_OUT_HSP_CNL with
    ''' the given FIXED_CD. The INNER JOIN drops CH rows whose code has no master row. When this
    ''' branch is wrapped in sqlSEARCH_1, any repeated keys from the join are grouped away.
    ''' </summary>
    Public Const sqlSEARCH_1_3_3 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " _
                           & "    INNER JOIN MTM_OUT_HSP_CNL " _
                           & "                        ON LORRIRIA_CH.END_CNL_CD      = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                           & " WHERE" _
                           & " LORRIRIA_CH.END_DT        = @STANDARD_DATE" _
                           & "   AND MTM_OUT_HSP_CNL.FIXED_CD = @OUT_FIXED_CD{0}"

    ''' <summary>
    ''' Matches CH rows with HSP_FLG on whose START_DT equals the standard date. It is the
    ''' start-side counterpart of 1_3_2.
    ''' </summary>
    Public Const sqlSEARCH_1_3_4 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" _
                           & " WHERE" _
                           & " LORRIRIA_CH.HSP_FLG       = @FLG_ON " _
                           & "  AND LORRIRIA_CH.START_DT      = @STANDARD_DATE{0}"

    ''' <summary>
    ''' Parameter name referenced by sqlSEARCH_1_3_5, which compares MTM_HSP_CNL.FIXED_CD against
    ''' it.
    ''' </summary>
    Public Const prmIN_FIXED_CD = "@IN_FIXED_CD"
    Public Const sqlSEARCH_1_3_5 As String = _
                             "SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO " _
                           & " FROM LORRIRIA_HSP " _
                           & "    INNER JOIN LORRIRIA_CH   ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " _
                           & "                       AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " _
                           & "    INNER JOIN MTM_HSP_CNL " _
                           & "                        ON LORRIRIA_CH.START_CNL_CD    = MTM_HSP_CNL.HSP_CNL_CD" _
                           & " WHERE" _
                           & " LORRIRIA_CH.START_DT      = @STANDARD_DATE" _
                           & "   AND MTM_HSP_CNL.FIXED_CD = @IN_FIXED_CD{0}"

    '[１]LORRIRIA_CHWhere区
    Public Const prmDATE_FR As String = "@DATE_FR"
    Public Const prmDATE_TO As String = "@DATE_TO"
    ''' <summary>
    ''' Bound only where sqlSEARCH_2_3 is used.
    ''' </summary>
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    ''' <summary>
    ''' Shared by sqlSEARCH_2_2 and the ward filters 5_x. Each of them compares WARD_CD with it.
    ''' </summary>
    Public Const prmWARD_CD As String = "@WARD_CD"

    ''' <summary>
    ''' A CH overlaps the period when it starts inside it, ends inside it, straddles it, or started
    ''' before it and is still open. With a period from the 1st to the 31st, a CH from the 20th of
    ''' the previous month to null matches the fourth test. A CH starting after the 31st matches
    ''' none of the four.
    ''' </summary>
    Public Const sqlSEARCH_2_1 As String = " WHERE (" _
                                         & "    LORRIRIA_CH.START_DT BETWEEN @DATE_FR AND @DATE_TO" _
                                         & " OR LORRIRIA_CH.END_DT   BETWEEN @DATE_FR AND @DATE_TO" _
                                         & " OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT > @DATE_TO )" _
                                         & " OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT Is NULL ))"

    ''' <summary>
    ''' Same overlap test as sqlSEARCH_2_1. The DEPT_CD condition sits outside the parenthesised OR
    ''' group, so it applies to all four cases.
    ''' </summary>
    Public Const sqlSEARCH_2_3 As String = " WHERE (" _
                                         & "    LORRIRIA_CH.START_DT BETWEEN @DATE_FR AND @DATE_TO" _
                                         & " OR LORRIRIA_CH.END_DT   BETWEEN @DATE_FR AND @DATE_TO" _
                                         & " OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT > @DATE_TO )" _
                                         & " OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT Is NULL )) AND LORRIRIA_CH.DEPT_CD = @DEPT_CD"

    Public Const sqlSEARCH_2_2 As String = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO FROM LORRIRIA_WARD WHERE WARD_CD = @WARD_CD  " _
                                         & " AND (" _
                                         & "       WARD_START_DT BETWEEN @DATE_FR AND @DATE_TO " _
                                         & "   OR WARD_END_DT   BETWEEN @DATE_FR AND @DATE_TO " _
                                         & "   OR ( WARD_START_DT < @DATE_FR AND WARD_END_DT > @DATE_TO ) " _
                                         & "   OR ( WARD_START_DT < @DATE_FR AND WARD_END_DT Is NULL )  " _
                                         & "    ) GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS w1 " _
                                         & "        ON LORRIRIA_CH.PATIENT_NO     = w1.PATIENT_NO " _
                                         & "       AND LORRIRIA_CH.HSP_HISTORY_NO = w1.HSP_HISTORY_NO " _
                                         & "       AND LORRIRIA_CH.CH_NO          = w1.CH_NO"


    '<<<< 選択対象抽出項目と条件項目と異なるテーブルの場合　>>>>
    'SelectItem
    '他テーブル項目でSELECT区抽出時の書式
    ' "科目テーブル項目/SEPARATOR/病棟テーブル項目"
    '他テーブルSelectItem　ヘッダ
    Public Const itmH_HSP_AGE = "LORRIRIA_HSP.HSP_AGE/SEPARATOR/LORRIRIA_HSP.HSP_MONTH_AGE"
    ''' <summary>
    ''' Same "/SEPARATOR/" form as itmH_HSP_AGE. The year-age column comes first and the month-age
    ''' column second.
    ''' </summary>
    Public Const itmH_OUT_HSP_AGE = "LORRIRIA_HSP.OUT_HSP_AGE/SEPARATOR/LORRIRIA_HSP.OUT_HSP_MONTH_AGE"
    ''' <summary>
    ''' A single column with no separator, so it names one field only.
    ''' </summary>
    Public Const itmH_HSP_CNL_CD = "LORRIRIA_HSP.HSP_CNL_CD"

    '他テーブルSelectItem　科目
    Public Const itmC_START_AGE = "LORRIRIA_CH.START_AGE/SEPARATOR/LORRIRIA_CH.START_MONTH_AGE"
    ''' <summary>
    ''' Split at "/SEPARATOR/" into the end age and the end month age.
    ''' </summary>
    Public Const itmC_END_AGE = "LORRIRIA_CH.END_AGE/SEPARATOR/LORRIRIA_CH.END_MONTH_AGE"
    ''' <summary>
    ''' Single column, not split.
    ''' </summary>
    Public Const itmC_START_CNL_CD = "LORRIRIA_CH.START_CNL_CD"

    '保険 INSURANCE_CD
    Public Const itmC_INSURANCE_CD = "LORRIRIA_CH.INSURANCE_CD1/SEPARATOR/LORRIRIA_CH.INSURANCE_CD2/SEPARATOR/LORRIRIA_CH.INSURANCE_CD3"

    '他テーブルSelectItem　病名
    Public Const itmD_DISEASE_DIV = "LORRIRIA_DISEASE.DISEASE_DIV"
    ''' <summary>
    ''' Single column from the disease table, used as a SELECT item.
    ''' </summary>
    Public Const itmD_ICD10_CD = "LORRIRIA_DISEASE.ICD10_CD"

    '他テーブルSelectItem　貸出
    Public Const itmL_RECORD_MNGSTATUS_CD = "LORRIRIA_LENDITM.RECORD_MNGSTATUS_CD"
    ''' <summary>
    ''' Pairs with itmL_RECORD_MNGSTATUS_CD, but reads the summary status column of the lending
    ''' table.
    ''' </summary>
    Public Const itmL_SUMMARY_MNGSTATUS_CD = "LORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD"

    '他テーブルSelectItem　病棟
    '"病棟コード" → 病棟区分に置換え（　WARD_GRP_CD　）
    Public Const itmW_WARD_GRP_CD = "WARD_GRP_CD"


    '[２]科検索区　SQL文生成書式 ---------------------------------------------------------------------------
    Public Const selC_WARD_CD = "LORRIRIA_WARD.WARD_CD " _
                              & "IN (SELECT WARD_CD FROM MTM_WARD WHERE {0})"

    ''' <summary>
    ''' The LEFT JOIN keeps every admission, and grouping gives at most one CH row per admission, so
    ''' a match never duplicates it. Whether it matched is tested by selWhere_LORRIRIA_CH.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_CH_H = "  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO " _
                                    & " FROM LORRIRIA_CH WHERE {0}" _
                                    & " GROUP BY PATIENT_NO,HSP_HISTORY_NO) AS CH" _
                                    & "	 ON LORRIRIA_HSP.PATIENT_NO     = CH.PATIENT_NO" _
                                    & "	AND LORRIRIA_HSP.HSP_HISTORY_NO = CH.HSP_HISTORY_NO"

    ''' <summary>
    ''' Begins with OR, so it can only follow an existing condition. A row then passes when it meets
    ''' the earlier test or has a matching CH from the LEFT JOIN.
    ''' </summary>
    Public Const selWhere_LORRIRIA_CH As String = _
                                  "	OR CH.PATIENT_NO IS NOT NULL"

    '[３]病名検索区　SQL文生成書式 ---------------------------------------------------------------------------
    Public Const selSEARCH_LORRIRIA_DISEASE_H = "  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO " _
                                         & " FROM LORRIRIA_DISEASE WHERE {0}" _
                                         & " GROUP BY PATIENT_NO,HSP_HISTORY_NO) AS DISEASE" _
                                         & "	 ON LORRIRIA_HSP.PATIENT_NO     = DISEASE.PATIENT_NO" _
                                         & "	AND LORRIRIA_HSP.HSP_HISTORY_NO = DISEASE.HSP_HISTORY_NO"

    ''' <summary>
    ''' CH-grain variant of the disease match. Grouping on all three keys gives at most one DISEASE
    ''' row per CH, so a CH with several matching diagnoses is not multiplied.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_DISEASE_C = "  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                         & " FROM LORRIRIA_DISEASE WHERE {0}" _
                                         & " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS DISEASE" _
                                         & "	 ON LORRIRIA_CH.PATIENT_NO     = DISEASE.PATIENT_NO" _
                                         & "	AND LORRIRIA_CH.HSP_HISTORY_NO = DISEASE.HSP_HISTORY_NO" _
                                         & "	AND LORRIRIA_CH.CH_NO          = DISEASE.CH_NO"

    ''' <summary>
    ''' Tests whether the DISEASE LEFT JOIN found a row. Like the other selWhere strings it starts
    ''' with OR and has to follow a prior condition.
    ''' </summary>
    Public Const selWhere_LORRIRIA_DISEASE As String = _
                                  "	OR DISEASE.PATIENT_NO IS NOT NULL"


    '[４]病棟検索区　SQL文生成書式 ---------------------------------------------------------------------------

    Public Const selSEARCH_LORRIRIA_WARD_H = "  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO " _
                                      & " FROM LORRIRIA_WARD WHERE {0}" _
                                      & " GROUP BY PATIENT_NO,HSP_HISTORY_NO) AS WARD" _
                                      & "	 ON LORRIRIA_HSP.PATIENT_NO     = WARD.PATIENT_NO" _
                                      & "	AND LORRIRIA_HSP.HSP_HISTORY_NO = WARD.HSP_HISTORY_NO"

    ''' <summary>
    ''' CH-grain ward match. Any number of qualifying ward rows collapses to one per CH, so the
    ''' outer row count is unchanged.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_WARD_C = "  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                      & " FROM LORRIRIA_WARD WHERE {0}" _
                                      & " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS WARD" _
                                      & "	 ON LORRIRIA_CH.PATIENT_NO     = WARD.PATIENT_NO" _
                                      & "	AND LORRIRIA_CH.HSP_HISTORY_NO = WARD.HSP_HISTORY_NO" _
                                      & "	AND LORRIRIA_CH.CH_NO          = WARD.CH_NO"


    ''' <summary>
    ''' Starts with OR and tests whether the WARD LEFT JOIN matched.
    ''' </summary>
    Public Const selWhere_LORRIRIA_WARD As String = _
                                  "	OR WARD.PATIENT_NO IS NOT NULL"

    '[５]貸出検索区　SQL文生成書式 ---------------------------------------------------------------------------
    Public Const selSEARCH_LORRIRIA_LENDITM_H = "  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                         & " FROM LORRIRIA_LENDITM WHERE HSP_HISTORY_NO > 0" _
                                         & "   AND CH_NO = 0" _
                                         & "   AND ( {0} )" _
                                         & " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS LENDITM" _
                                         & "	 ON LORRIRIA_HSP.PATIENT_NO     = LENDITM.PATIENT_NO" _
                                         & "	AND LORRIRIA_HSP.HSP_HISTORY_NO = LENDITM.HSP_HISTORY_NO"

    ''' <summary>
    ''' Unlike the admission form, which keeps only rows with HSP_HISTORY_NO &gt; 0 and CH_NO = 0,
    ''' this keeps CH-level lending rows (CH_NO &gt; 0). {0} is wrapped in parentheses, so an OR
    ''' inside it cannot escape the CH_NO filter.
    ''' </summary>
    Public Const selSEARCH_LORRIRIA_LENDITM_C = "  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                         & " FROM LORRIRIA_LENDITM WHERE CH_NO > 0" _
                                         & "   AND ( {0} )" _
                                         & " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS LENDITM" _
                                         & "	 ON LORRIRIA_CH.PATIENT_NO     = LENDITM.PATIENT_NO" _
                                         & "	AND LORRIRIA_CH.HSP_HISTORY_NO = LENDITM.HSP_HISTORY_NO" _
                                         & "	AND LORRIRIA_CH.CH_NO          = LENDITM.CH_NO"

    ''' <summary>
    ''' Starts with OR and tests whether the LENDITM LEFT JOIN matched.
    ''' </summary>
    Public Const selWhere_LORRIRIA_LENDITM As String = _
                                  "	OR LENDITM.PATIENT_NO IS NOT NULL"



    '[６]患者IDWhere区　SQL文生成書式 --------------------------------------------------------------------------
    Public Const prmPATIENTNO As String = "@PATIENTNO"
    Public Const sqlSEARCH_4 As String = " WHERE QUAVOTEC_BASICINFO.PATIENT_NO IN ({0})"

    '[７]病棟Where区
    Public Const itmH_WARD_CD = "LORRIRIA_HSP.WARD_CD"
    ''' <summary>
    ''' The CH table's own ward column. The 5_1 filters compare this column, or the admission-table
    ''' one, directly.
    ''' </summary>
    Public Const itmC_WARD_CD = "LORRIRIA_CH.WARD_CD"

    ''' <summary>
    ''' Compares the ward column stored on the admission row, not the ward history rows.
    ''' </summary>
    Public Const sqlSEARCH_5_1_H = " WHERE LORRIRIA_HSP.WARD_CD = @WARD_CD"

    ''' <summary>
    ''' CH-grain counterpart, comparing the ward column on the CH row itself.
    ''' </summary>
    Public Const sqlSEARCH_5_1_C = " WHERE LORRIRIA_CH.WARD_CD = @WARD_CD"

    Public Const sqlSEARCH_5_2_H = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO" _
                                        & " FROM LORRIRIA_WARD AS w1 INNER JOIN (SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MIN(w2.WARD_SERIAL_NO) AS SERIAL_NO " _
                                        & " FROM LORRIRIA_CH AS c2 INNER JOIN LORRIRIA_WARD AS w2" _
                                        & "    ON c2.PATIENT_NO     = w2.PATIENT_NO" _
                                        & "   AND c2.HSP_HISTORY_NO = w2.HSP_HISTORY_NO" _
                                        & "   AND c2.CH_NO          = w2.CH_NO" _
                                        & " WHERE c2.HSP_FLG        = @FLG_ON" _
                                        & " GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO ) AS w3" _
                                        & "         ON w1.PATIENT_NO     = w3.PATIENT_NO" _
                                        & "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" _
                                        & "        AND w1.CH_NO          = w3.CH_NO" _
                                        & "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" _
                                        & " WHERE w1.WARD_CD             = @WARD_CD" _
                                        & " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO) AS r" _
                                        & "         ON LORRIRIA_HSP.PATIENT_NO     = r.PATIENT_NO" _
                                        & "        AND LORRIRIA_HSP.HSP_HISTORY_NO = r.HSP_HISTORY_NO"

    ''' <summary>
    ''' CH grain: tests each CH's first ward row with no flag filter, so every CH is judged by the
    ''' ward it started in.
    ''' </summary>
    Public Const sqlSEARCH_5_2_C = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO" _
                                  & " FROM LORRIRIA_WARD AS w1 INNER JOIN " _
                                  & "(SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MIN(w2.WARD_SERIAL_NO) AS SERIAL_NO " _
                                  & " FROM LORRIRIA_WARD AS w2 GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO ) AS w3" _
                                  & "         ON w1.PATIENT_NO     = w3.PATIENT_NO" _
                                  & "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" _
                                  & "        AND w1.CH_NO          = w3.CH_NO" _
                                  & "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" _
                                  & " WHERE w1.WARD_CD             = @WARD_CD" _
                                  & " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO) AS r" _
                                  & "         ON LORRIRIA_CH.PATIENT_NO     = r.PATIENT_NO" _
                                  & "        AND LORRIRIA_CH.HSP_HISTORY_NO = r.HSP_HISTORY_NO" _
                                  & "        AND LORRIRIA_CH.CH_NO          = r.CH_NO"

    Public Const sqlSEARCH_5_3_H = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO" _
                                        & " FROM LORRIRIA_WARD AS w1 INNER JOIN (SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MAX(w2.WARD_SERIAL_NO) AS SERIAL_NO " _
                                        & " FROM LORRIRIA_CH AS c2 INNER JOIN LORRIRIA_WARD AS w2" _
                                        & "    ON c2.PATIENT_NO     = w2.PATIENT_NO" _
                                        & "   AND c2.HSP_HISTORY_NO = w2.HSP_HISTORY_NO" _
                                        & "   AND c2.CH_NO          = w2.CH_NO" _
                                        & " WHERE c2.OUT_HSP_FLG    = @FLG_ON" _
                                        & " GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO ) AS w3" _
                                        & "         ON w1.PATIENT_NO     = w3.PATIENT_NO" _
                                        & "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" _
                                        & "        AND w1.CH_NO          = w3.CH_NO" _
                                        & "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" _
                                        & " WHERE w1.WARD_CD             = @WARD_CD" _
                                        & " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO) AS r" _
                                        & "         ON LORRIRIA_HSP.PATIENT_NO     = r.PATIENT_NO" _
                                        & "        AND LORRIRIA_HSP.HSP_HISTORY_NO = r.HSP_HISTORY_NO"

    Public Const sqlSEARCH_5_3_C = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO" _
                                  & " FROM LORRIRIA_WARD AS w1 INNER JOIN " _
                                  & "(SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MAX(w2.WARD_SERIAL_NO) AS SERIAL_NO " _
                                  & " FROM LORRIRIA_WARD AS w2 GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO ) AS w3" _
                                  & "         ON w1.PATIENT_NO     = w3.PATIENT_NO" _
                                  & "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" _
                                  & "        AND w1.CH_NO          = w3.CH_NO" _
                                  & "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" _
                                  & " WHERE w1.WARD_CD             = @WARD_CD" _
                                  & " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO) AS r" _
                                  & "         ON LORRIRIA_CH.PATIENT_NO     = r.PATIENT_NO" _
                                  & "        AND LORRIRIA_CH.HSP_HISTORY_NO = r.HSP_HISTORY_NO" _
                                  & "        AND LORRIRIA_CH.CH_NO          = r.CH_NO"


    '[１]日付計算区
    Public Const itmDATEDIFF As String = "DATEDIFF(day,{1},{0})"
    ''' <summary>
    ''' itmDATEDIFF gives days from {1} to {0}. For example, {1} set to a start date of the 1st and
    ''' {0} set to this column at the 5th give 4. A null date gives null.
    ''' </summary>
    Public Const itmC_END_DT = "LORRIRIA_CH.END_DT"

    '[貸出情報]
    Public Const itmL_RECORD_RECEIPT_DT = "LORRIRIA_LENDITM.RECORD_RECEIPT_DT"
    ''' <summary>
    ''' Lending-table date columns. They are fully qualified, so the lending table must be joined
    ''' under its own name for them to resolve.
    ''' </summary>
    Public Const itmL_SUMMARY_RECEIPT_DT = "LORRIRIA_LENDITM.SUMMARY_RECEIPT_DT"
    ''' <summary>
    ''' Same table and qualification as the receipt dates.
    ''' </summary>
    Public Const itmL_SUMMARY_APPROVAL_DT = "LORRIRIA_LENDITM.SUMMARY_APPROVAL_DT"

    '[６]貸出情報　条件項目異なるテーブル用　SQL文生成書式 -------------------------------------------------------------------
    Public Const selSEARCH_6 = " INNER JOIN LORRIRIA_LENDITM"

    ''' <summary>
    ''' Keeps only discharged admissions, since the OUT_HSP_DT of an open admission is null.
    ''' </summary>
    Public Const sql6_Where_H = " WHERE LORRIRIA_HSP.OUT_HSP_DT IS NOT NULL"

    ''' <summary>
    ''' Keeps only CH rows that have ended.
    ''' </summary>
    Public Const sql6_Where_C = " WHERE LORRIRIA_CH.END_DT IS NOT NULL"

    ''' <summary>
    ''' Patient-level lending rows carry 0 in HSP_HISTORY_NO and CH_NO. These ON clauses follow
    ''' selSEARCH_6, and the zeros stop admission or CH rows from joining at patient level.
    ''' </summary>
    Public Const sql6_JOIN_P = "    ON QUAVOTEC_BASICINFO.PATIENT_NO = LORRIRIA_LENDITM.PATIENT_NO" _
                             & "   AND 0                        = LORRIRIA_LENDITM.HSP_HISTORY_NO" _
                             & "   AND 0                        = LORRIRIA_LENDITM.CH_NO"

    ''' <summary>
    ''' Admission grain: matches the admission number and requires CH_NO 0, so CH-level lending rows
    ''' are excluded.
    ''' </summary>
    Public Const sql6_JOIN_H = "    ON LORRIRIA_HSP.PATIENT_NO       = LORRIRIA_LENDITM.PATIENT_NO" _
                             & "   AND LORRIRIA_HSP.HSP_HISTORY_NO   = LORRIRIA_LENDITM.HSP_HISTORY_NO" _
                             & "   AND 0                        = LORRIRIA_LENDITM.CH_NO"


    ''' <summary>
    ''' CH grain: all three keys must match, so only lending rows with that exact CH_NO join.
    ''' </summary>
    Public Const sql6_JOIN_C = "    ON LORRIRIA_CH.PATIENT_NO        = LORRIRIA_LENDITM.PATIENT_NO" _
                             & "   AND LORRIRIA_CH.HSP_HISTORY_NO    = LORRIRIA_LENDITM.HSP_HISTORY_NO" _
                             & "   AND LORRIRIA_CH.CH_NO             = LORRIRIA_LENDITM.CH_NO"

    '[7]リリース予定者検索
    Public Const prmSTANDARD_DATE_PLUS = "@STANDARD_DATE_PLUS"
    Public Const selSEARCH_7_1 As String = " INNER JOIN (SELECT h1.PATIENT_NO " _
                                         & " FROM ( SELECT PATIENT_NO,MAX(HSP_HISTORY_NO) AS MAX_HSP_NO " _
                                         & " FROM LORRIRIA_HSP WHERE OUT_HSP_DT <= @STANDARD_DATE" _
                                         & " GROUP BY PATIENT_NO) AS h1 INNER JOIN LORRIRIA_HSP AS h2" _
                                         & "         ON h1.PATIENT_NO     = h2.PATIENT_NO" _
                                         & "        AND h1.MAX_HSP_NO     = h2.HSP_HISTORY_NO" _
                                         & " INNER JOIN ( SELECT h3.PATIENT_NO" _
                                         & " FROM (SELECT PATIENT_NO,MAX(HSP_HISTORY_NO) AS MAX_HSP_NO " _
                                         & " FROM LORRIRIA_HSP GROUP BY PATIENT_NO) AS h3 INNER JOIN LORRIRIA_HSP AS h4" _
                                         & "         ON h3.PATIENT_NO     = h4.PATIENT_NO" _
                                         & "        AND h3.MAX_HSP_NO     = h4.HSP_HISTORY_NO" _
                                         & " WHERE h4.OUT_HSP_DT          Is Not Null ) AS h5" _
                                         & "         ON h2.PATIENT_NO     = h5.PATIENT_NO" _
                                         & " WHERE h2.OUT_HSP_DT <= @STANDARD_DATE_PLUS" _
                                         & " GROUP BY h1.PATIENT_NO) AS r "

    ''' <summary>
    ''' Keeps patients whose latest admission, by HSP_HISTORY_NO, has a discharge date. {0} is
    ''' appended after the IS NOT NULL test, so it must begin with AND and may use LORRIRIA_HSP columns.
    ''' r exposes PATIENT_NO only.
    ''' </summary>
    Public Const selSEARCH_7_2 As String = " INNER JOIN (SELECT h1.PATIENT_NO " _
                                         & " FROM LORRIRIA_HSP INNER JOIN (SELECT PATIENT_NO,MAX(HSP_HISTORY_NO) AS MAX_HSP_NO " _
                                         & " FROM LORRIRIA_HSP GROUP BY PATIENT_NO) AS h1" _
                                         & "         ON LORRIRIA_HSP.PATIENT_NO     = h1.PATIENT_NO" _
                                         & "        AND LORRIRIA_HSP.HSP_HISTORY_NO = h1.MAX_HSP_NO" _
                                         & " WHERE LORRIRIA_HSP.OUT_HSP_DT Is Not Null {0}" _
                                         & " GROUP BY h1.PATIENT_NO) AS r "


#End Region
End Class
