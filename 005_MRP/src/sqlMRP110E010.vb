''' <summary>
''' [MRP110E010]患者別2項目検索SQL(Select)クラス
''' </summary>
''' <remarks>[MRP110E010]患者別2項目検索SQL(Select)クラス</remarks>
Public NotInheritable Class sqlMRP110E010
    Inherits Object

#Region "Constant for Select"

    ''項目種別コードリスト項目名
    Public Const itmITEM_TYPE As String = "ITEM_TYPE"

    ''専用ビュー（フィールド名の一覧）リスト項目名
    Public Const itmSPT_FIELD_NM As String = "SPT_FIELD_NM"

#End Region

#Region "ExcelHeader"
    ''' <summary>
    '''  NC刷込帳票用ヘッダー(Excel用)
    ''' </summary>
    ''' <remarks>フィールド名作成時必要[{{0}}]</remarks>
    Public Const excel_Header As String = " 患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数{0}"
    ''' <summary>2項目検索:1ヘッダー</summary>
    Private Const excel_HeaderB As String = ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号"
    ''' <summary>2項目検索:2ヘッダー</summary>
    Private Const excel_HeaderH As String = ",{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数"
    ''' <summary>2項目検索:3ヘッダー</summary>
    Private Const excel_HeaderC As String = ",入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"


#End Region

#Region "Select"

#Region "刷込データ取得(Select)"
    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL
    ''' </summary>
    Public Const sqlSel As String = "SELECT  w.PATIENT_NO," & _
                                        "w.HSP_HISTORY_NO," & _
                                        "w.CH_NO," & _
                                        "b.PATIENT_NM," & _
                                        "b.PATIENT_KNM," & _
                                        "XTM_GENDER.GENDER_NM," & _
                                        " RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," & _
                                        "MTM_BLOODTYPE.BLOODTYPE_NM," & _
                                        "MTM_RH.RH_NM," & _
                                        "bc.ZIP_CD," & _
                                        "BC_AREA.AREA_NM," & _
                                        "BC_AREA.AREA_RNM," & _
                                        "bc.ADDRESS_NM," & _
                                        "MTM_DEATH_LCT.DEATH_LCT_NM," & _
                                        "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                        " RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," & _
                                        "d.DEATH_TIME," & _
                                        "d.DEATH_AGE," & _
                                        "d.DEATH_MONTH_AGE," & _
                                        "d.DEATH_DAY_AGE," & _
                                        "MTM_DEATH_DIV.DEATH_DIV_NM," & _
                                        "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," & _
                                        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                        "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                        " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                        " END AS AUTOPSY_CHK," & _
                                        "d.AUTOPSY_NO," & _
                                        "h.BYOREKI_NO," & _
                                        "H_DEPT.DEPT_NM," & _
                                        "H_DEPT.DEPT_RNM," & _
                                        "H_WARD.WARD_NM," & _
                                        "H_WARD.WARD_RNM," & _
                                        "H_STAFF.STAFF_NM," & _
                                        " RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," & _
                                        "h.HSP_AGE," & _
                                        "h.HSP_MONTH_AGE," & _
                                        "h.HSP_DAY_AGE," & _
                                        "H_CNL.HSP_CNL_NM," & _
                                        "H_CNL.HSP_CNL_RNM," & _
                                        " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," & _
                                        "h.OUT_HSP_AGE," & _
                                        "h.OUT_HSP_MONTH_AGE," & _
                                        "h.OUT_HSP_DAY_AGE," & _
                                        "H_O_CNL.OUT_HSP_CNL_NM," & _
                                        "H_O_CNL.OUT_HSP_CNL_RNM," & _
                                        "H_OUTCOME.OUT_HSP_OUTCOME_NM," & _
                                        "H_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                        "h.HSP_DAYS," & _
                                        "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                        " END AS HSP_FLG," & _
                                        "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                        " END AS OUT_HSP_FLG," & _
                                        "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                        " END AS MAIN_DPM_FLG," & _
                                        "c.BYOREKI_NO," & _
                                        "C_DEPT.DEPT_NM," & _
                                        "C_DEPT.DEPT_RNM," & _
                                        "C_WARD.WARD_NM," & _
                                        "C_WARD.WARD_RNM," & _
                                        "C_STAFF.STAFF_NM," & _
                                        " RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT," & _
                                        "c.START_AGE," & _
                                        "c.START_MONTH_AGE," & _
                                        "c.START_DAY_AGE," & _
                                        "C_CNL.HSP_CNL_NM," & _
                                        "C_CNL.HSP_CNL_RNM," & _
                                        " RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," & _
                                        "c.END_AGE," & _
                                        "c.END_MONTH_AGE," & _
                                        "c.END_DAY_AGE," & _
                                        "C_O_CNL.OUT_HSP_CNL_NM," & _
                                        "C_O_CNL.OUT_HSP_CNL_RNM," & _
                                        "C_OUTCOME.OUT_HSP_OUTCOME_NM," & _
                                        "C_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                        "c.HSP_DAYS" & _
                                        "{0}" & _
                                        " FROM MTW_SEARCH_WORK AS w" & _
                                        " INNER JOIN LORRIRIA_ASST2           AS a" & _
                                        "		     ON w.PATIENT_NO         =  a.PATIENT_NO" & _
                                        "											    AND w.HSP_HISTORY_NO     =  a.HSP_HISTORY_NO" & _
                                        "											    AND w.CH_NO              =  a.CH_NO " & _
                                        " LEFT JOIN QUAVOTEC_BASICINFO        AS b " & _
                                        "        ON w.PATIENT_NO          = b.PATIENT_NO " & _
                                        " LEFT JOIN LORRIRIA_HSP              AS h " & _
                                        "        ON w.PATIENT_NO          = h.PATIENT_NO " & _
                                        "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
                                        " LEFT JOIN LORRIRIA_CH               AS c " & _
                                        "        ON w.PATIENT_NO          = c.PATIENT_NO " & _
                                        "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO " & _
                                        "                                            AND w.CH_NO               = c.CH_NO " & _
                                        " LEFT JOIN LORRIRIA_DEATH            AS d " & _
                                        "        ON w.PATIENT_NO          = d.PATIENT_NO " & _
                                        " LEFT JOIN LORRIRIA_CH               AS bc" & _
                                        "        ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                                        "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " & _
                                        "                                            AND w.NEW_CH_NO           = bc.CH_NO " & _
                                        " LEFT JOIN XTM_GENDER                " & _
                                        "        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                        " LEFT JOIN MTM_BLOODTYPE             " & _
                                        "        ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                                        " LEFT JOIN MTM_RH                    " & _
                                        "        ON b.RH_CD               = MTM_RH.RH_CD " & _
                                        " LEFT JOIN MTM_AREA             AS BC_AREA" & _
                                        "   ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
                                        " LEFT JOIN MTM_DEATH_LCT" & _
                                        "				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                        " LEFT JOIN MTM_DEATH_DIV             " & _
                                        "        ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                        " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV   " & _
                                        "        ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                        " LEFT JOIN MTM_DEPT             AS H_DEPT" & _
                                        "    ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
                                        " LEFT JOIN MTM_WARD             AS H_WARD" & _
                                        "    ON h.WARD_CD			  = H_WARD.WARD_CD " & _
                                        " LEFT JOIN XTM_STAFF            AS H_STAFF" & _
                                        "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " & _
                                        " LEFT JOIN MTM_HSP_CNL          AS H_CNL" & _
                                        "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" & _
                                        "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" & _
                                        " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                        " LEFT JOIN MTM_DEPT             AS C_DEPT" & _
                                        "    ON c.DEPT_CD             = C_DEPT.DEPT_CD " & _
                                        " LEFT JOIN MTM_WARD             AS C_WARD" & _
                                        "    ON c.WARD_CD			  = C_WARD.WARD_CD " & _
                                        " LEFT JOIN XTM_STAFF            AS C_STAFF" & _
                                        "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " & _
                                        " LEFT JOIN MTM_HSP_CNL          AS C_CNL" & _
                                        "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" & _
                                        "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" & _
                                        " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                        "{1}" & _
                                        " WHERE w.HOST_NM = @HOST_NM" & _
                                        " ORDER BY w.OUT_ORDER"
    'SQL(ASST2追加の閲覧列)
    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 閲覧定義情報 Select列(基本)
    ''' </summary>
    Private Const sqlColBHC As String = " w.PATIENT_NO," & _
                                           "w.HSP_HISTORY_NO," & _
                                           "w.CH_NO," & _
                                           "b.PATIENT_NM," & _
                                           "b.PATIENT_KNM," & _
                                           "XTM_GENDER.GENDER_NM," & _
                                           " RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," & _
                                           "MTM_BLOODTYPE.BLOODTYPE_NM," & _
                                           "MTM_RH.RH_NM," & _
                                           "bc.ZIP_CD," & _
                                           "BC_AREA.AREA_NM," & _
                                           "BC_AREA.AREA_RNM," & _
                                           "bc.ADDRESS_NM," & _
                                           "MTM_DEATH_LCT.DEATH_LCT_NM," & _
                                           "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                           " RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," & _
                                           "d.DEATH_TIME," & _
                                           "d.DEATH_AGE," & _
                                           "d.DEATH_MONTH_AGE," & _
                                           "d.DEATH_DAY_AGE," & _
                                           "MTM_DEATH_DIV.DEATH_DIV_NM," & _
                                           "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                           "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," & _
                                           "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                           "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                           " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
                                           " END AS AUTOPSY_CHK," & _
                                           "d.AUTOPSY_NO," & _
                                           "h.BYOREKI_NO," & _
                                           "H_DEPT.DEPT_NM," & _
                                           "H_DEPT.DEPT_RNM," & _
                                           "H_WARD.WARD_NM," & _
                                           "H_WARD.WARD_RNM," & _
                                           "H_STAFF.STAFF_NM," & _
                                           " RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," & _
                                           "h.HSP_AGE," & _
                                           "h.HSP_MONTH_AGE," & _
                                           "h.HSP_DAY_AGE," & _
                                           "H_CNL.HSP_CNL_NM," & _
                                           "H_CNL.HSP_CNL_RNM," & _
                                           " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," & _
                                           "h.OUT_HSP_AGE," & _
                                           "h.OUT_HSP_MONTH_AGE," & _
                                           "h.OUT_HSP_DAY_AGE," & _
                                           "H_O_CNL.OUT_HSP_CNL_NM," & _
                                           "H_O_CNL.OUT_HSP_CNL_RNM," & _
                                           "H_OUTCOME.OUT_HSP_OUTCOME_NM," & _
                                           "H_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                           "h.HSP_DAYS," & _
                                           "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                           " END AS HSP_FLG," & _
                                           "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                           " END AS OUT_HSP_FLG," & _
                                           "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
                                           " END AS MAIN_DPM_FLG," & _
                                           "c.BYOREKI_NO," & _
                                           "C_DEPT.DEPT_NM," & _
                                           "C_DEPT.DEPT_RNM," & _
                                           "C_WARD.WARD_NM," & _
                                           "C_WARD.WARD_RNM," & _
                                           "C_STAFF.STAFF_NM," & _
                                           " RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT," & _
                                           "c.START_AGE," & _
                                           "c.START_MONTH_AGE," & _
                                           "c.START_DAY_AGE," & _
                                           "C_CNL.HSP_CNL_NM," & _
                                           "C_CNL.HSP_CNL_RNM," & _
                                           " RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," & _
                                           "c.END_AGE," & _
                                           "c.END_MONTH_AGE," & _
                                           "c.END_DAY_AGE," & _
                                           "C_O_CNL.OUT_HSP_CNL_NM," & _
                                           "C_O_CNL.OUT_HSP_CNL_RNM," & _
                                           "C_OUTCOME.OUT_HSP_OUTCOME_NM," & _
                                           "C_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                           "c.HSP_DAYS"

    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 閲覧定義情報 Select列
    ''' </summary>
    Public Const sqlColAST2_1 As String = ", a.{0}"

    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 閲覧定義情報日付 Select列
    ''' </summary>
    Public Const sqlColAST2_3 As String = ", RTRIM(CONVERT(char, a.{0} , 111)) "

    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 閲覧定義情報 Select列(CNT)
    ''' </summary>
    Public Const sqlColAST2_2 As String = ", At2_CNT{0}.CNT_NM, At2_CNT{0}.CNT_RNM"

    '(LORRIRIA_ASST2)
    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 前処理テーブル用SQL(No.付き)
    ''' </summary>
    Private Const sqlTblASST2 As String = " INNER JOIN LORRIRIA_ASST2           AS a" & _
                                                "		     ON w.PATIENT_NO         =  a.PATIENT_NO" & _
                                                "											    AND w.HSP_HISTORY_NO     =  a.HSP_HISTORY_NO" & _
                                                "											    AND w.CH_NO              =  a.CH_NO"

    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 閲覧定義情報 Select JOIN用(CNT)
    ''' </summary>
    Public Const sqlSel_Asst2_Join As String = "       LEFT JOIN MTM_ASST2_CNT AS At2_CNT{1}" & _
                                               "     ON '{1}'                   = At2_CNT{1}.ITEM_CD" & _
                                               "                                                AND a.{0}                   = At2_CNT{1}.CNT_CD"

    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 閲覧定義情報 Select列(BLANK)
    ''' </summary>
    Public Const sqlColNull As String = ", Null"

    ''' <summary>
    ''' [MRP110E010]刷込データ取得(Select)SQL 結合テーブル(基本)
    ''' </summary>
    Private Const sqlTblBHC As String = "  LEFT JOIN QUAVOTEC_BASICINFO        AS b " & _
                                        "        ON w.PATIENT_NO          = b.PATIENT_NO " & _
                                        " LEFT JOIN LORRIRIA_HSP              AS h " & _
                                        "        ON w.PATIENT_NO          = h.PATIENT_NO " & _
                                        "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
                                        " LEFT JOIN LORRIRIA_CH               AS c " & _
                                        "        ON w.PATIENT_NO          = c.PATIENT_NO " & _
                                        "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO " & _
                                        "                                            AND w.CH_NO               = c.CH_NO " & _
                                        " LEFT JOIN LORRIRIA_DEATH            AS d " & _
                                        "        ON w.PATIENT_NO          = d.PATIENT_NO " & _
                                        " LEFT JOIN LORRIRIA_CH               AS bc" & _
                                        "        ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                                        "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " & _
                                        "                                            AND w.NEW_CH_NO           = bc.CH_NO " & _
                                        " LEFT JOIN XTM_GENDER                " & _
                                        "        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                        " LEFT JOIN MTM_BLOODTYPE             " & _
                                        "        ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                                        " LEFT JOIN MTM_RH                    " & _
                                        "        ON b.RH_CD               = MTM_RH.RH_CD " & _
                                        " LEFT JOIN MTM_AREA             AS BC_AREA" & _
                                        "   ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
                                        " LEFT JOIN MTM_DEATH_LCT" & _
                                        "				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                        " LEFT JOIN MTM_DEATH_DIV             " & _
                                        "        ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                        " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV   " & _
                                        "        ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                        " LEFT JOIN MTM_DEPT             AS H_DEPT" & _
                                        "    ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
                                        " LEFT JOIN MTM_WARD             AS H_WARD" & _
                                        "    ON h.WARD_CD			  = H_WARD.WARD_CD " & _
                                        " LEFT JOIN XTM_STAFF            AS H_STAFF" & _
                                        "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " & _
                                        " LEFT JOIN MTM_HSP_CNL          AS H_CNL" & _
                                        "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" & _
                                        "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" & _
                                        " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                        " LEFT JOIN MTM_DEPT             AS C_DEPT" & _
                                        "    ON c.DEPT_CD             = C_DEPT.DEPT_CD " & _
                                        " LEFT JOIN MTM_WARD             AS C_WARD" & _
                                        "    ON c.WARD_CD			  = C_WARD.WARD_CD " & _
                                        " LEFT JOIN XTM_STAFF            AS C_STAFF" & _
                                        "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " & _
                                        " LEFT JOIN MTM_HSP_CNL          AS C_CNL" & _
                                        "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" & _
                                        "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " & _
                                        " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" & _
                                        " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"


#End Region

#Region "閲覧項目取得リスト(Select)"
    ''' <summary>
    ''' [MRP110E010]閲覧項目取得リストSQL>(Select)SQL
    ''' </summary>
    Public Const sqlSel_Header_Asst2 As String = " SELECT ITEM_CD,ITEM_NM,ITEM_RNM,ITEM_TYPE,SPT_FIELD_NM " & _
                                                 " FROM MTM_ASST2_ITM ORDER BY OUT_DSPORDER,ITEM_CD"


#End Region

#Region "CNT情報(Select)"
    ''' <summary>
    ''' [MRP110E010]取得補足情報(Select)SQL
    ''' </summary>
    Public Const sqlSel_Asst2_Cnt As String = " SELECT ITEM_CD,CNT_CD,CNT_NM,CNT_RNM " & _
                                                     " FROM MTM_ASST2_CNT"
#End Region

#End Region

End Class
