' Holds only constant text for exporting delivery records as comma-separated rows: a header line,
' small format pieces for the variable header columns, the SQL that returns one row per delivery,
' and two lookup queries for item names. The main query starts from the search work rows of one
' host (@HOST_NM), keeps those that have a delivery record, and attaches patient, admission,
' department-stay, death, address and up to two newborns, in OUT_ORDER. Header cells and query
' columns pair up by position, segment for segment. The private constants repeat the same header
' and SQL, split into patient/stay, delivery and child segments.
Option Explicit On

''' <summary>
''' Declared NotInheritable and holding only Const members, so every value is read through the class
''' name and fixed at compile time; there is no mutable state for callers to share. The SQL and the
''' header are separate strings that must stay in step. Adding, removing or moving a column in one
''' means making the matching change at the same position in the other. The same change is also
''' needed in the private segment copies that repeat that text.
''' </summary>
Public NotInheritable Class sqlMRP120E010

    '************************************************************************************************
    ' クラス名  : sqlMRP120E010
    '
    ' 機能      : LORRIRIA_CB の SQL文を定義する
    '           
    '
    ' 備考      : なし
    '
    '------------------------------------------------------------------------------------------------
    ' 変更履歴
    ' 日付       Ver    変更理由
    ' 2011/10/01 1.00.01 新規
    '************************************************************************************************

    Public Const excel_Header As String = _
            "患者番号," & _
            "入退院歴番号," & _
            "科歴番号," & _
            "氏名," & _
            "氏名カナ," & _
            "性別," & _
            "生年月日," & _
            "血液型," & _
            "Ｒｈ," & _
            "最新住所郵便番号," & _
            "最新住所診療圏," & _
            "最新住所診療圏(略称)," & _
            "最新住所," & _
            "死亡場所," & _
            "死亡場所(略称)," & _
            "死亡日," & _
            "死亡時刻," & _
            "死亡時年齢," & _
            "死亡時月齢," & _
            "死亡時日齢," & _
            "死亡区分," & _
            "死亡区分(略称)," & _
            "術後死亡区分," & _
            "術後死亡区分(略称)," & _
            "剖検有無," & _
            "剖検番号," & _
            "{{0}}," & _
            "診療科," & _
            "診療科(略称)," & _
            "病棟," & _
            "病棟(略称)," & _
            "医師," & _
            "入院日," & _
            "入院時年齢," & _
            "入院時月齢," & _
            "入院時日齢," & _
            "入院経路," & _
            "入院経路(略称)," & _
            "退院日," & _
            "退院時年齢," & _
            "退院時月齢," & _
            "退院時日齢," & _
            "退院経路," & _
            "退院経路(略称)," & _
            "退院転帰," & _
            "退院転帰(略称)," & _
            "在院日数," & _
            "入院フラグ," & _
            "退院フラグ," & _
            "主科フラグ," & _
            "{{0}}," & _
            "診療科," & _
            "診療科(略称)," & _
            "病棟," & _
            "病棟(略称)," & _
            "医師," & _
            "開始日," & _
            "開始時年齢," & _
            "開始時月齢," & _
            "開始時日齢," & _
            "開始経路," & _
            "開始経路(略称)," & _
            "終了日," & _
            "終了時年齢," & _
            "終了時月齢," & _
            "終了時日齢," & _
            "終了経路," & _
            "終了経路(略称)," & _
            "終了転帰," & _
            "終了転帰(略称)," & _
            "在院日数," & _
            "分娩日," & _
            "分娩時年齢," & _
            "分娩時月齢," & _
            "在胎週数," & _
            "在胎日数," & _
            "児数{0}," & _
            "出血量," & _
            "帝王切開区分," & _
            "早産フラグ," & _
            "流産フラグ{1}," & _
            "備考," & _
            "子性別," & _
            "新生児番号," & _
            "患者番号," & _
            "新生児身長," & _
            "新生児体重," & _
            "アプガー指数１分名," & _
            "アプガー指数５分名," & _
            "未熟," & _
            "奇形," & _
            "死産," & _
            "子性別," & _
            "新生児番号," & _
            "患者番号," & _
            "新生児身長," & _
            "新生児体重," & _
            "アプガー指数１分名," & _
            "アプガー指数５分名," & _
            "未熟," & _
            "奇形," & _
            "死産"

    ''' <summary>
    ''' Two-column piece for the variable part of the header. One String.Format call with two values
    ''' gives a leading comma and two cells, e.g. String.Format(excel_FreeFormat, "A", "a") returns
    ''' ",A,a". The leading comma lets pieces be joined straight after 児数{0}. The query returns
    ''' eight columns between CHD_COUNT and BLEEDING_VOLUME, the name and short name of c1, c2, c7
    ''' and c8 in turn. Four such pieces, e.g. ",A,a,B,b,C,c,D,d", therefore keep the header aligned
    ''' with the data.
    ''' </summary>
    Public Const excel_FreeFormat As String = _
         ",{0},{1}"
    ''' <summary>
    ''' Empty counterpart of excel_FreeFormat. It still has two commas, so an item without names
    ''' yields two blank header cells. This keeps every header after the 児数{0} slot above its data
    ''' column, because the query always returns all eight division columns whether or not the
    ''' lookup joins find a match. Dropping a comma here would shift 出血量 and every later header one
    ''' column to the left of its data.
    ''' </summary>
    Public Const excel_FreeFormatEmpty As String = _
        ",,"

    ''' <summary>
    ''' One-column piece: String.Format(excel_FreeFormatChk, "X") gives ",X". The query returns
    ''' three columns, CB_CHK1_NM to CB_CHK3_NM, between MISCARRIAGE_NM and REMARKS. That is where
    ''' the header's 流産フラグ{1} slot sits, so three such pieces, e.g. ",X,Y,Z", fill it and leave 備考
    ''' over REMARKS.
    ''' </summary>
    Public Const excel_FreeFormatChk As String = _
         ",{0}"
    ''' <summary>
    ''' Blank counterpart of excel_FreeFormatChk. The query always returns CB_CHK1_NM, CB_CHK2_NM
    ''' and CB_CHK3_NM, NULL or not, so the header needs one cell for each of the three whether or
    ''' not a label exists. This single comma supplies that cell, keeping 備考 and both child blocks
    ''' aligned with REMARKS and the cb1 and cb2 columns.
    ''' </summary>
    Public Const excel_FreeFormatEmptyChk As String = _
        ","


    ''' <summary>
    ''' Patient, admission and department-stay part of excel_Header, identical to its opening cells
    ''' and ending at the second 在院日数 without a trailing comma. It lines up one to one with
    ''' sqlColBHC: 26 patient and death columns, then h.BYOREKI_NO, 20 admission columns, three
    ''' flags, c.BYOREKI_NO and 20 department-stay columns. The two BYOREKI_NO positions hold {{0}},
    ''' which a single String.Format pass turns into a literal {0} instead of filling. A later
    ''' format call can then supply that label.
    ''' </summary>
    Private Const excel_HeaderBHC As String = _
            "患者番号," & _
            "入退院歴番号," & _
            "科歴番号," & _
            "氏名," & _
            "氏名カナ," & _
            "性別," & _
            "生年月日," & _
            "血液型," & _
            "Ｒｈ," & _
            "最新住所郵便番号," & _
            "最新住所診療圏," & _
            "最新住所診療圏(略称)," & _
            "最新住所," & _
            "死亡場所," & _
            "死亡場所(略称)," & _
            "死亡日," & _
            "死亡時刻," & _
            "死亡時年齢," & _
            "死亡時月齢," & _
            "死亡時日齢," & _
            "死亡区分," & _
            "死亡区分(略称)," & _
            "術後死亡区分," & _
            "術後死亡区分(略称)," & _
            "剖検有無," & _
            "剖検番号," & _
            "{{0}}," & _
            "診療科," & _
            "診療科(略称)," & _
            "病棟," & _
            "病棟(略称)," & _
            "医師," & _
            "入院日," & _
            "入院時年齢," & _
            "入院時月齢," & _
            "入院時日齢," & _
            "入院経路," & _
            "入院経路(略称)," & _
            "退院日," & _
            "退院時年齢," & _
            "退院時月齢," & _
            "退院時日齢," & _
            "退院経路," & _
            "退院経路(略称)," & _
            "退院転帰," & _
            "退院転帰(略称)," & _
            "在院日数," & _
            "入院フラグ," & _
            "退院フラグ," & _
            "主科フラグ," & _
            "{{0}}," & _
            "診療科," & _
            "診療科(略称)," & _
            "病棟," & _
            "病棟(略称)," & _
            "医師," & _
            "開始日," & _
            "開始時年齢," & _
            "開始時月齢," & _
            "開始時日齢," & _
            "開始経路," & _
            "開始経路(略称)," & _
            "終了日," & _
            "終了時年齢," & _
            "終了時月齢," & _
            "終了時日齢," & _
            "終了経路," & _
            "終了経路(略称)," & _
            "終了転帰," & _
            "終了転帰(略称)," & _
            "在院日数"

#Region " Me "

    ''' <summary>
    ''' Delivery part of excel_Header; the leading comma lets it follow excel_HeaderBHC directly.
    ''' Its cells match sqlColMe: five date, age and gestation columns, then 児数 for CHD_COUNT with
    ''' {0} where the eight division columns go. Next come bleeding, caesarean and premature-birth
    ''' cells, then 流産フラグ with {1} where the three check columns go, and 備考 for REMARKS. Formatting
    ''' it with empty strings for {0} and {1} would leave eleven data columns without headers and
    ''' push every child header off its column.
    ''' </summary>
    Private Const excel_HeaderMe As String = _
                    ",分娩日," & _
                    "分娩時年齢," & _
                    "分娩時月齢," & _
                    "在胎週数," & _
                    "在胎日数," & _
                    "児数{0}," & _
                    "出血量," & _
                    "帝王切開区分," & _
                    "早産フラグ," & _
                    "流産フラグ{1}," & _
                    "備考"

    ''' <summary>
    ''' One newborn's ten cells, with a leading comma so the block can be appended after the
    ''' delivery part. Its order is gender, newborn number, child patient number, stature, weight,
    ''' the two Apgar scores and the three flags, which is the column order of each cb group in the
    ''' query. excel_Header repeats this block twice, matching cb1 and cb2. When a delivery has one
    ''' child or none, the cb2 group or both groups are NULL, so these headers sit over empty cells
    ''' rather than disappearing.
    ''' </summary>
    Private Const excel_HeaderCbChildDoc As String = _
                ",子性別," & _
                "新生児番号," & _
                "患者番号," & _
                "新生児身長," & _
                "新生児体重," & _
                "アプガー指数１分名," & _
                "アプガー指数５分名," & _
                "未熟," & _
                "奇形," & _
                "死産"

#End Region

#Region "SQL"

    Public Const sqlSel As String = "SELECT " & _
                            " w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO," & _
                            "b.PATIENT_NM,b.PATIENT_KNM," & _
                            "XTM_GENDER.GENDER_NM, RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," & _
                            "MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM," & _
                            "bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM," & _
                            "MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM, RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE," & _
                            "MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                            "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                            "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK,d.AUTOPSY_NO," & _
                            "h.BYOREKI_NO" & _
                            ",H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM," & _
                            "H_WARD.WARD_NM,H_WARD.WARD_RNM," & _
                            "H_STAFF.STAFF_NM, RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE," & _
                            "H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM," & _
                            " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," & _
                            "h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE," & _
                            "H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS," & _
                            "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," & _
                            "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," & _
                            "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," & _
                            "c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM," & _
                            "C_WARD.WARD_NM,C_WARD.WARD_RNM," & _
                            "C_STAFF.STAFF_NM, RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT,c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE," & _
                            "C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM," & _
                            " RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," & _
                            "c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM,C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS," & _
                            " RTRIM(CONVERT(char, i.CB_DT , 111))  AS CB_DT,i.CB_AGE,i.CB_MONTH_AGE,i.GESTATIONAL_WEEK_COUNT,i.GESTATIONAL_DAY_COUNT,i.CHD_COUNT," & _
                            "c1.CNT_NM, c1.CNT_RNM," & _
                            "c2.CNT_NM, c2.CNT_RNM," & _
                            "c7.CNT_NM, c7.CNT_RNM," & _
                            "c8.CNT_NM, c8.CNT_RNM," & _
                            "i.BLEEDING_VOLUME," & _
                            "MTM_CAESAREAN_OPERATION.CHK_NM," & _
                            "CASE i.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM," & _
                            "CASE i.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM," & _
                            "CASE i.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM," & _
                            "CASE i.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM," & _
                            "CASE i.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM," & _
                            "i.REMARKS," & _
                            "cb1.GENDER_NM,cb1.NEWBORN_NO,cb1.CHD_PATIENT_NO,cb1.NEWBORN_STATURE,cb1.NEWBORN_WEIGHT,cb1.APGARSCORE1,cb1.APGARSCORE5," & _
                            "CASE cb1.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM1," & _
                            "CASE cb1.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM1," & _
                            "CASE cb1.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM1," & _
                            "cb2.GENDER_NM,cb2.NEWBORN_NO,cb2.CHD_PATIENT_NO,cb2.NEWBORN_STATURE,cb2.NEWBORN_WEIGHT,cb2.APGARSCORE1,cb2.APGARSCORE5," & _
                            "CASE cb2.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM2," & _
                            "CASE cb2.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM2," & _
                            "CASE cb2.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM2" & _
                            " FROM MTW_SEARCH_WORK AS w" & _
                            " INNER JOIN LORRIRIA_CB AS i" & _
                            "             ON w.PATIENT_NO				= i.PATIENT_NO" & _
                            "                                   AND w.HSP_HISTORY_NO			= i.HSP_HISTORY_NO" & _
                            "                                   AND w.CH_NO					= i.CH_NO" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c1" & _
                            "     ON i.CB_DIV1					= c1.CNT_CD" & _
                            "                                   AND c1.ITEM_CD				= '1'" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c2" & _
                            "     ON i.CB_DIV2					= c2.CNT_CD" & _
                            "                                   AND c2.ITEM_CD				= '2'" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c7" & _
                            "     ON i.CB_DIV3					= c7.CNT_CD" & _
                            "                                   AND c7.ITEM_CD				= '7'" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c8" & _
                            "     ON i.CB_DIV4					= c8.CNT_CD" & _
                            "                                   AND c8.ITEM_CD				= '8'" & _
                            " LEFT JOIN MTM_CAESAREAN_OPERATION" & _
                            "  ON i.CAESAREAN_OPE_CD		= MTM_CAESAREAN_OPERATION.CHK_CD" & _
                            " LEFT JOIN (" & _
                            " SELECT" & _
                            "    i.PATIENT_NO" & _
                            "  ,i.HSP_HISTORY_NO" & _
                            "  ,i.CH_NO" & _
                            "  ,i.CB_SERIAL_NO" & _
                            "  ,MTM_CB_GENDER.GENDER_NM" & _
                            "  ,i.NEWBORN_NO" & _
                            "  ,i.CHD_PATIENT_NO" & _
                            "  ,i.NEWBORN_STATURE" & _
                            "  ,i.NEWBORN_WEIGHT" & _
                            "  ,MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1" & _
                            "  ,MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5" & _
                            "  ,i.IMMATURE" & _
                            "  ,i.DEFORMITY" & _
                            "  ,i.STILLBIRTH" & _
                            "  ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO ORDER BY i.CB_SERIAL_NO) AS CNT" & _
                            " FROM" & _
                            "  MTW_SEARCH_WORK AS w" & _
                            "  INNER JOIN LORRIRIA_CB_CHILD AS i" & _
                            "     ON w.PATIENT_NO        =  i.PATIENT_NO" & _
                            "    AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO" & _
                            "    AND w.CH_NO             =  i.CH_NO" & _
                            "    AND w.HOST_NM           =  @HOST_NM" & _
                            "   LEFT JOIN MTM_CB_GENDER" & _
                            "     ON i.GENDER_CD		   =  MTM_CB_GENDER.GENDER_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1" & _
                            "     ON i.APGARSCORE_1MIN   =  MTM_CB_APGARSCORE1.APGARSCORE_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5" & _
                            "     ON i.APGARSCORE_5MIN   =  MTM_CB_APGARSCORE5.APGARSCORE_CD)	AS cb1" & _
                            "	ON w.PATIENT_NO     = cb1.PATIENT_NO" & _
                            "                                            AND w.HSP_HISTORY_NO	= cb1.HSP_HISTORY_NO" & _
                            "                                            AND w.CH_NO          = cb1.CH_NO" & _
                            "                                            AND cb1.CNT			= 1" & _
                            " LEFT JOIN (" & _
                            " SELECT" & _
                            "    i.PATIENT_NO" & _
                            "  ,i.HSP_HISTORY_NO" & _
                            "  ,i.CH_NO" & _
                            "  ,i.CB_SERIAL_NO" & _
                            "  ,MTM_CB_GENDER.GENDER_NM" & _
                            "  ,i.NEWBORN_NO" & _
                            "  ,i.CHD_PATIENT_NO" & _
                            "  ,i.NEWBORN_STATURE" & _
                            "  ,i.NEWBORN_WEIGHT" & _
                            "  ,MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1" & _
                            "  ,MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5" & _
                            "  ,i.IMMATURE" & _
                            "  ,i.DEFORMITY" & _
                            "  ,i.STILLBIRTH" & _
                            "  ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO ORDER BY i.CB_SERIAL_NO) AS CNT" & _
                            " FROM" & _
                            "  MTW_SEARCH_WORK AS w" & _
                            "  INNER JOIN LORRIRIA_CB_CHILD AS i" & _
                            "     ON w.PATIENT_NO        =  i.PATIENT_NO" & _
                            "    AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO" & _
                            "    AND w.CH_NO             =  i.CH_NO" & _
                            "    AND w.HOST_NM           =  @HOST_NM" & _
                            "   LEFT JOIN MTM_CB_GENDER" & _
                            "     ON i.GENDER_CD		   =  MTM_CB_GENDER.GENDER_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1" & _
                            "     ON i.APGARSCORE_1MIN   =  MTM_CB_APGARSCORE1.APGARSCORE_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5" & _
                            "     ON i.APGARSCORE_5MIN   =  MTM_CB_APGARSCORE5.APGARSCORE_CD)	AS cb2" & _
                            "	ON w.PATIENT_NO     = cb2.PATIENT_NO" & _
                            "                                            AND w.HSP_HISTORY_NO	= cb2.HSP_HISTORY_NO" & _
                            "                                            AND w.CH_NO          = cb2.CH_NO" & _
                            "                                            AND cb2.CNT			= 2" & _
                            "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" & _
                            "         ON w.PATIENT_NO          = b.PATIENT_NO" & _
                            "  LEFT JOIN LORRIRIA_HSP              AS h" & _
                            "         ON w.PATIENT_NO          = h.PATIENT_NO " & _
                            "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                            "  LEFT JOIN LORRIRIA_CH               AS c" & _
                            "         ON w.PATIENT_NO          = c.PATIENT_NO " & _
                            "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                            "                                             AND w.CH_NO               = c.CH_NO" & _
                            "  LEFT JOIN LORRIRIA_DEATH            AS d" & _
                            "         ON w.PATIENT_NO          = d.PATIENT_NO" & _
                            "  LEFT JOIN LORRIRIA_CH               AS bc" & _
                            "        ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                            "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                            "                                             AND w.NEW_CH_NO           = bc.CH_NO" & _
                            "  LEFT JOIN XTM_GENDER" & _
                            "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                            "  LEFT JOIN MTM_BLOODTYPE" & _
                            "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" & _
                            "  LEFT JOIN MTM_RH" & _
                            "                            ON b.RH_CD               = MTM_RH.RH_CD" & _
                            "  LEFT JOIN MTM_AREA             AS BC_AREA" & _
                            "   ON bc.AREA_CD            = BC_AREA.AREA_CD" & _
                            "  LEFT JOIN MTM_DEATH_LCT				" & _
                            "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                            "  LEFT JOIN MTM_DEATH_DIV" & _
                            "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                            "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                            "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                            "  LEFT JOIN MTM_DEPT             AS H_DEPT" & _
                            "    ON h.DEPT_CD             = H_DEPT.DEPT_CD" & _
                            "  LEFT JOIN MTM_WARD             AS H_WARD" & _
                            "    ON h.WARD_CD			  = H_WARD.WARD_CD" & _
                            "  LEFT JOIN XTM_STAFF            AS H_STAFF" & _
                            "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" & _
                            "  LEFT JOIN MTM_HSP_CNL          AS H_CNL" & _
                            "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" & _
                            "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" & _
                            " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                            "  LEFT JOIN MTM_DEPT             AS C_DEPT" & _
                            "    ON c.DEPT_CD             = C_DEPT.DEPT_CD" & _
                            "  LEFT JOIN MTM_WARD             AS C_WARD" & _
                            "    ON c.WARD_CD			  = C_WARD.WARD_CD" & _
                            "  LEFT JOIN XTM_STAFF            AS C_STAFF" & _
                            "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" & _
                            "  LEFT JOIN MTM_HSP_CNL          AS C_CNL" & _
                            "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" & _
                            "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" & _
                            " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                            " WHERE w.HOST_NM = @HOST_NM" & _
                            " ORDER BY w.OUT_ORDER"

    Private Const sqlColBHC As String = _
                            " w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO," & _
                            "b.PATIENT_NM,b.PATIENT_KNM," & _
                            "XTM_GENDER.GENDER_NM, RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," & _
                            "MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM," & _
                            "bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM," & _
                            "MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM, RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE," & _
                            "MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                            "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                            "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK,d.AUTOPSY_NO," & _
                            "h.BYOREKI_NO" & _
                            ",H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM," & _
                            "H_WARD.WARD_NM,H_WARD.WARD_RNM," & _
                            "H_STAFF.STAFF_NM, RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE," & _
                            "H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM," & _
                            " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," & _
                            "h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE," & _
                            "H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS," & _
                            "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," & _
                            "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," & _
                            "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," & _
                            "c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM," & _
                            "C_WARD.WARD_NM,C_WARD.WARD_RNM," & _
                            "C_STAFF.STAFF_NM, RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT,c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE," & _
                            "C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM," & _
                            " RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," & _
                            "c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM,C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS"

    ''' <summary>
    ''' Join part of sqlSel from b through C_OUTCOME. It begins with LEFT JOIN, so it needs a
    ''' preceding FROM MTW_SEARCH_WORK AS w and adds no host filter or ordering. The keys differ per
    ''' table: b and d match on PATIENT_NO only, h adds HSP_HISTORY_NO, and c adds CH_NO. bc is
    ''' LORRIRIA_CH again, matched on NEW_HSP_NO and NEW_CH_NO, so zip code, address and area come
    ''' from that stay rather than the row's own CH_NO. The code-table joins read b, d, h, c and bc,
    ''' so they must stay after those joins.
    ''' </summary>
    Private Const sqlTblBHC As String = _
                            "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" & _
                            "         ON w.PATIENT_NO          = b.PATIENT_NO" & _
                            "  LEFT JOIN LORRIRIA_HSP              AS h" & _
                            "         ON w.PATIENT_NO          = h.PATIENT_NO " & _
                            "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                            "  LEFT JOIN LORRIRIA_CH               AS c" & _
                            "         ON w.PATIENT_NO          = c.PATIENT_NO " & _
                            "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                            "                                             AND w.CH_NO               = c.CH_NO" & _
                            "  LEFT JOIN LORRIRIA_DEATH            AS d" & _
                            "         ON w.PATIENT_NO          = d.PATIENT_NO" & _
                            "  LEFT JOIN LORRIRIA_CH               AS bc" & _
                            "        ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                            "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                            "                                             AND w.NEW_CH_NO           = bc.CH_NO" & _
                            "  LEFT JOIN XTM_GENDER" & _
                            "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                            "  LEFT JOIN MTM_BLOODTYPE" & _
                            "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" & _
                            "  LEFT JOIN MTM_RH" & _
                            "                            ON b.RH_CD               = MTM_RH.RH_CD" & _
                            "  LEFT JOIN MTM_AREA             AS BC_AREA" & _
                            "   ON bc.AREA_CD            = BC_AREA.AREA_CD" & _
                            "  LEFT JOIN MTM_DEATH_LCT				" & _
                            "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                            "  LEFT JOIN MTM_DEATH_DIV" & _
                            "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                            "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                            "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                            "  LEFT JOIN MTM_DEPT             AS H_DEPT" & _
                            "    ON h.DEPT_CD             = H_DEPT.DEPT_CD" & _
                            "  LEFT JOIN MTM_WARD             AS H_WARD" & _
                            "    ON h.WARD_CD			  = H_WARD.WARD_CD" & _
                            "  LEFT JOIN XTM_STAFF            AS H_STAFF" & _
                            "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" & _
                            "  LEFT JOIN MTM_HSP_CNL          AS H_CNL" & _
                            "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" & _
                            "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" & _
                            " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                            "  LEFT JOIN MTM_DEPT             AS C_DEPT" & _
                            "    ON c.DEPT_CD             = C_DEPT.DEPT_CD" & _
                            "  LEFT JOIN MTM_WARD             AS C_WARD" & _
                            "    ON c.WARD_CD			  = C_WARD.WARD_CD" & _
                            "  LEFT JOIN XTM_STAFF            AS C_STAFF" & _
                            "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" & _
                            "  LEFT JOIN MTM_HSP_CNL          AS C_CNL" & _
                            "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" & _
                            "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" & _
                            "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" & _
                            " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' Delivery and child columns of sqlSel, with a leading comma so it follows sqlColBHC. It
    ''' refers to i, c1, c2, c7, c8, MTM_CAESAREAN_OPERATION, cb1 and cb2, which only sqlTblMe
    ''' defines, so it cannot run with sqlTblBHC alone. The division pairs appear in item-code order
    ''' 1, 2, 7, 8. Several result columns share a name, such as CNT_NM four times and GENDER_NM in
    ''' both child groups and among the patient columns. Values are therefore paired with header
    ''' cells by position, not by name.
    ''' </summary>
    Private Const sqlColMe As String = _
                             ", RTRIM(CONVERT(char, i.CB_DT , 111))  AS CB_DT,i.CB_AGE,i.CB_MONTH_AGE,i.GESTATIONAL_WEEK_COUNT,i.GESTATIONAL_DAY_COUNT,i.CHD_COUNT," & _
                                 "c1.CNT_NM, c1.CNT_RNM," & _
                                 "c2.CNT_NM, c2.CNT_RNM," & _
                                 "c7.CNT_NM, c7.CNT_RNM," & _
                                 "c8.CNT_NM, c8.CNT_RNM," & _
                                 "i.BLEEDING_VOLUME," & _
                                 "MTM_CAESAREAN_OPERATION.CHK_NM," & _
                                 "CASE i.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM," & _
                                 "CASE i.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM," & _
                                 "CASE i.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM," & _
                                 "CASE i.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM," & _
                                 "CASE i.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM," & _
                                 "i.REMARKS," & _
                                 "cb1.GENDER_NM,cb1.NEWBORN_NO,cb1.CHD_PATIENT_NO,cb1.NEWBORN_STATURE,cb1.NEWBORN_WEIGHT,cb1.APGARSCORE1,cb1.APGARSCORE5," & _
                                 "CASE cb1.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM1," & _
                                 "CASE cb1.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM1," & _
                                 "CASE cb1.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM1," & _
                                 "cb2.GENDER_NM,cb2.NEWBORN_NO,cb2.CHD_PATIENT_NO,cb2.NEWBORN_STATURE,cb2.NEWBORN_WEIGHT,cb2.APGARSCORE1,cb2.APGARSCORE5," & _
                                 "CASE cb2.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM2," & _
                                 "CASE cb2.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM2," & _
                                 "CASE cb2.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM2"

    ''' <summary>
    ''' Same text as sqlSel from LORRIRIA_CB through cb2. The INNER JOIN drops search rows that have no
    ''' delivery record. The literal ITEM_CD values tie CB_DIV1 to CB_DIV4 to their items, in the
    ''' order the division pairs appear in sqlColMe. cb1 and cb2 keep only CNT 1 and 2, so a third
    ''' child never reaches the row.
    ''' </summary>
    Private Const sqlTblMe As String = _
                            " INNER JOIN LORRIRIA_CB AS i" & _
                            "             ON w.PATIENT_NO				= i.PATIENT_NO" & _
                            "                                   AND w.HSP_HISTORY_NO			= i.HSP_HISTORY_NO" & _
                            "                                   AND w.CH_NO					= i.CH_NO" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c1" & _
                            "     ON i.CB_DIV1					= c1.CNT_CD" & _
                            "                                   AND c1.ITEM_CD				= '1'" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c2" & _
                            "     ON i.CB_DIV2					= c2.CNT_CD" & _
                            "                                   AND c2.ITEM_CD				= '2'" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c7" & _
                            "     ON i.CB_DIV3					= c7.CNT_CD" & _
                            "                                   AND c7.ITEM_CD				= '7'" & _
                            " LEFT JOIN MTM_CB_DIV_CNT AS c8" & _
                            "     ON i.CB_DIV4					= c8.CNT_CD" & _
                            "                                   AND c8.ITEM_CD				= '8'" & _
                            " LEFT JOIN MTM_CAESAREAN_OPERATION" & _
                            "  ON i.CAESAREAN_OPE_CD		= MTM_CAESAREAN_OPERATION.CHK_CD" & _
                            " LEFT JOIN (" & _
                            " SELECT" & _
                            "    i.PATIENT_NO" & _
                            "  ,i.HSP_HISTORY_NO" & _
                            "  ,i.CH_NO" & _
                            "  ,i.CB_SERIAL_NO" & _
                            "  ,MTM_CB_GENDER.GENDER_NM" & _
                            "  ,i.NEWBORN_NO" & _
                            "  ,i.CHD_PATIENT_NO" & _
                            "  ,i.NEWBORN_STATURE" & _
                            "  ,i.NEWBORN_WEIGHT" & _
                            "  ,MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1" & _
                            "  ,MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5" & _
                            "  ,i.IMMATURE" & _
                            "  ,i.DEFORMITY" & _
                            "  ,i.STILLBIRTH" & _
                            "  ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO ORDER BY i.CB_SERIAL_NO) AS CNT" & _
                            " FROM" & _
                            "  MTW_SEARCH_WORK AS w" & _
                            "  INNER JOIN LORRIRIA_CB_CHILD AS i" & _
                            "     ON w.PATIENT_NO        =  i.PATIENT_NO" & _
                            "    AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO" & _
                            "    AND w.CH_NO             =  i.CH_NO" & _
                            "    AND w.HOST_NM           =  @HOST_NM" & _
                            "   LEFT JOIN MTM_CB_GENDER" & _
                            "     ON i.GENDER_CD		   =  MTM_CB_GENDER.GENDER_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1" & _
                            "     ON i.APGARSCORE_1MIN   =  MTM_CB_APGARSCORE1.APGARSCORE_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5" & _
                            "     ON i.APGARSCORE_5MIN   =  MTM_CB_APGARSCORE5.APGARSCORE_CD)	AS cb1" & _
                            "	ON w.PATIENT_NO     = cb1.PATIENT_NO" & _
                            "                                            AND w.HSP_HISTORY_NO	= cb1.HSP_HISTORY_NO" & _
                            "                                            AND w.CH_NO          = cb1.CH_NO" & _
                            "                                            AND cb1.CNT			= 1" & _
                            " LEFT JOIN (" & _
                            " SELECT" & _
                            "    i.PATIENT_NO" & _
                            "  ,i.HSP_HISTORY_NO" & _
                            "  ,i.CH_NO" & _
                            "  ,i.CB_SERIAL_NO" & _
                            "  ,MTM_CB_GENDER.GENDER_NM" & _
                            "  ,i.NEWBORN_NO" & _
                            "  ,i.CHD_PATIENT_NO" & _
                            "  ,i.NEWBORN_STATURE" & _
                            "  ,i.NEWBORN_WEIGHT" & _
                            "  ,MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1" & _
                            "  ,MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5" & _
                            "  ,i.IMMATURE" & _
                            "  ,i.DEFORMITY" & _
                            "  ,i.STILLBIRTH" & _
                            "  ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO ORDER BY i.CB_SERIAL_NO) AS CNT" & _
                            " FROM" & _
                            "  MTW_SEARCH_WORK AS w" & _
                            "  INNER JOIN LORRIRIA_CB_CHILD AS i" & _
                            "     ON w.PATIENT_NO        =  i.PATIENT_NO" & _
                            "    AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO" & _
                            "    AND w.CH_NO             =  i.CH_NO" & _
                            "    AND w.HOST_NM           =  @HOST_NM" & _
                            "   LEFT JOIN MTM_CB_GENDER" & _
                            "     ON i.GENDER_CD		   =  MTM_CB_GENDER.GENDER_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1" & _
                            "     ON i.APGARSCORE_1MIN   =  MTM_CB_APGARSCORE1.APGARSCORE_CD" & _
                            "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5" & _
                            "     ON i.APGARSCORE_5MIN   =  MTM_CB_APGARSCORE5.APGARSCORE_CD)	AS cb2" & _
                            "	ON w.PATIENT_NO     = cb2.PATIENT_NO" & _
                            "                                            AND w.HSP_HISTORY_NO	= cb2.HSP_HISTORY_NO" & _
                            "                                            AND w.CH_NO          = cb2.CH_NO" & _
                            "                                            AND cb2.CNT			= 2"

    ''' <summary>
    ''' Stand-alone form of the child subquery behind cb1 and cb2, without the CNT filter. It
    ''' returns every child of every delivery in the host's search rows, including third and later
    ''' ones, with CNT giving each child's 1-based place by CB_SERIAL_NO. The HOST_NM condition sits
    ''' in the join, as in the copies inside sqlSel. Without it, a key present in two hosts' work
    ''' rows would produce each child twice, numbered 1 and 2, and in sqlSel the same child would
    ''' fill both cb1 and cb2. There is no ORDER BY, so output row order is undefined.
    ''' </summary>
    Private Const sqlCbChildDoc As String = _
                         " SELECT" & _
                             "    i.PATIENT_NO" & _
                             "  ,i.HSP_HISTORY_NO" & _
                             "  ,i.CH_NO" & _
                             "  ,i.CB_SERIAL_NO" & _
                             "  ,MTM_CB_GENDER.GENDER_NM" & _
                             "  ,i.NEWBORN_NO" & _
                             "  ,i.CHD_PATIENT_NO" & _
                             "  ,i.NEWBORN_STATURE" & _
                             "  ,i.NEWBORN_WEIGHT" & _
                             "  ,MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1" & _
                             "  ,MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5" & _
                             "  ,i.IMMATURE" & _
                             "  ,i.DEFORMITY" & _
                             "  ,i.STILLBIRTH" & _
                             "  ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO ORDER BY i.CB_SERIAL_NO) AS CNT" & _
                             " FROM" & _
                             "  MTW_SEARCH_WORK AS w" & _
                             "  INNER JOIN LORRIRIA_CB_CHILD AS i" & _
                             "     ON w.PATIENT_NO        =  i.PATIENT_NO" & _
                             "    AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO" & _
                             "    AND w.CH_NO             =  i.CH_NO" & _
                             "    AND w.HOST_NM           =  @HOST_NM" & _
                             "   LEFT JOIN MTM_CB_GENDER" & _
                             "     ON i.GENDER_CD		   =  MTM_CB_GENDER.GENDER_CD" & _
                             "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1" & _
                             "     ON i.APGARSCORE_1MIN   =  MTM_CB_APGARSCORE1.APGARSCORE_CD" & _
                             "   LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5" & _
                             "     ON i.APGARSCORE_5MIN   =  MTM_CB_APGARSCORE5.APGARSCORE_CD"


#End Region

    ''' <summary>
    ''' Lists items from MTM_CB_DIV_ITM as code, short name and name. ITEM_NM &lt;&gt; '' drops
    ''' blank names, and NULL names too, because comparing NULL yields unknown. A name made only of
    ''' spaces is also dropped, since SQL Server ignores trailing spaces when comparing strings. No
    ''' ORDER BY is given, so rows come back in whatever order the server chooses; a caller that
    ''' needs them in item-code order has to sort them itself.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Cb_Div_Itm As String = _
            "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''"

    ''' <summary>
    ''' Same query shape against MTM_CB_CHK_ITM: code, short name and name, with blank, all-space
    ''' and NULL names excluded by the same comparison. There is no ORDER BY, so the order of the
    ''' returned items is not defined and must not be relied on when lining them up with anything
    ''' else.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Cb_Chk_Itm As String = _
           "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''"

End Class
