Public NotInheritable Class sqlMRP140E010

    '--------------------------------------------
    ' Excel形式ヘッダー
    '--------------------------------------------
    Public Const excel_Header As String =
        "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,入法,入法(略称),入室日,入室時刻,入室時年齢,入室時月齢,入室時日齢,出法,出法(略称),退室日,退室時刻,退室時年齢,退室時月齢,退室時日齢,重症区分,在室日数,救命所要時間"

    '帳票用列
    Private Const excel_HeaderBHC As String =
        "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"
    ''' <summary>
    ''' Starts with a comma because it follows directly after the last entry of excel_HeaderBHC,
    ''' 在院日数, and the two together equal excel_Header character for character. Its 17 names match
    ''' the 17 columns of sqlColMe in order. The {0} marks appear only in the base part, twice:
    ''' 27th, where the SQL returns h.BYOREKI_NO, and 51st, where it returns c.BYOREKI_NO. A single
    ''' String.Format argument fills both with the same label. 71 base names plus these 17 give the
    ''' 88 names of the full header.
    ''' </summary>
    Private Const excel_HeaderMe As String =
        ",入法,入法(略称),入室日,入室時刻,入室時年齢,入室時月齢,入室時日齢,出法,出法(略称),退室日,退室時刻,退室時年齢,退室時月齢,退室時日齢,重症区分,在室日数,救命所要時間"


    '-----------------------------------
    '一覧データ取得SQL
    '-----------------------------------
#Region "一覧データ取得SQL"
    ''' <summary>
    ''' Returns one row per matching work row of the host, ordered by w.OUT_ORDER. The INNER JOIN to
    ''' LORRIRIA_EMERGENCY drops work rows that have no emergency record. Every other join is LEFT,
    ''' so a missing master or history row gives NULL columns instead of losing the row. d matches
    ''' on PATIENT_NO alone, so a work row repeats once for each LORRIRIA_DEATH row of that patient.
    ''' Dates come back as text through CONVERT style 111 (yyyy/mm/dd), with RTRIM removing the char
    ''' padding, and NULL dates stay NULL. Each CASE yields NULL for any code it does not list, so
    ''' the flag columns show only the on name.
    ''' </summary>
    Public Const sqlSel As String =
        "SELECT  " &
        "w.PATIENT_NO" &                                                                                            '2:患者番号
        ",w.HSP_HISTORY_NO" &                                                                                       '3:入退院歴番号
        ",w.CH_NO" &                                                                                                '4:科歴番号
        ",b.PATIENT_NM" &                                                                                           '5:氏名
        ",b.PATIENT_KNM" &                                                                                          '6:氏名カナ
        ",XTM_GENDER.GENDER_NM" &                                                                                   '7:性別
        ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" &                                                   '8:生年月日
        ",MTM_BLOODTYPE.BLOODTYPE_NM" &                                                                             '9:血液型
        ",MTM_RH.RH_NM" &                                                                                           '10:Ｒｈ
        ",bc.ZIP_CD" &                                                                                              '11:最新住所郵便番号
        ",BC_AREA.AREA_NM" &                                                                                        '12:最新住所診療圏
        ",BC_AREA.AREA_RNM" &                                                                                       '13:最新住所診療圏(略称)
        ",bc.ADDRESS_NM" &                                                                                          '14:最新住所
        ",MTM_DEATH_LCT.DEATH_LCT_NM" &                                                                             '15:死亡場所
        ",MTM_DEATH_LCT.DEATH_LCT_RNM" &                                                                            '16:死亡場所(略称)
        ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" &                                                   '17:死亡日
        ",d.DEATH_TIME" &                                                                                           '18:死亡時刻
        ",d.DEATH_AGE" &                                                                                            '19:死亡時年齢
        ",d.DEATH_MONTH_AGE" &                                                                                      '20:死亡時月齢
        ",d.DEATH_DAY_AGE" &                                                                                        '21:死亡時日齢
        ",MTM_DEATH_DIV.DEATH_DIV_NM" &                                                                             '22:死亡区分
        ",MTM_DEATH_DIV.DEATH_DIV_RNM" &                                                                            '23:死亡区分(略称)
        ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" &                                                         '24:術後死亡区分
        ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &                                                        '25:術後死亡区分(略称)
        ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" & '26:剖検有無
        ",d.AUTOPSY_NO" &                                                                                           '27:剖検番号
        ",h.BYOREKI_NO" &                                                                                           '29:入院時病歴番号
        ",H_DEPT.DEPT_NM" &                                                                                         '30:入院時科名
        ",H_DEPT.DEPT_RNM" &                                                                                        '31:入院時科名(略称)
        ",H_WARD.WARD_NM" &                                                                                         '32:入院時病棟名
        ",H_WARD.WARD_RNM" &                                                                                        '33:入院時病棟名(略称)
        ",H_STAFF.STAFF_NM" &                                                                                       '34:入院時医師名
        ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" &                                                       '35:入院日
        ",h.HSP_AGE" &                                                                                              '36:入院時年齢
        ",h.HSP_MONTH_AGE" &                                                                                        '37:入院時月齢
        ",h.HSP_DAY_AGE" &                                                                                          '38:入院時日齢
        ",H_CNL.HSP_CNL_NM" &                                                                                       '39:入院経路
        ",H_CNL.HSP_CNL_RNM" &                                                                                      '40:入院経路(略称)
        ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" &                                               '41:退院日
        ",h.OUT_HSP_AGE" &                                                                                          '42:退院時年齢
        ",h.OUT_HSP_MONTH_AGE" &                                                                                    '43:退院時月齢
        ",h.OUT_HSP_DAY_AGE" &                                                                                      '44:退院時日齢
        ",H_O_CNL.OUT_HSP_CNL_NM" &                                                                                 '45:退院経路
        ",H_O_CNL.OUT_HSP_CNL_RNM" &                                                                                '46:退院経路(略称)
        ",H_OUTCOME.OUT_HSP_OUTCOME_NM" &                                                                           '47:退院転帰
        ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" &                                                                          '48:退院転帰(略称)
        ",h.HSP_DAYS" &                                                                                             '49:在院日数
        ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" &                                          '50:入院フラグ
        ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" &                                  '51:退院フラグ
        ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" &                                '52:主科フラグ
        ",c.BYOREKI_NO" &                                                                                           '54:開始病歴番号
        ",C_DEPT.DEPT_NM" &                                                                                         '55:開始時科名
        ",C_DEPT.DEPT_RNM" &                                                                                        '56:開始時科名(略称)
        ",C_WARD.WARD_NM" &                                                                                         '57:開始時病棟名
        ",C_WARD.WARD_RNM" &                                                                                        '58:開始時病棟名(略称)
        ",C_STAFF.STAFF_NM" &                                                                                       '59:開始時医師名
        ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" &                                                   '60:開始日
        ",c.START_AGE" &                                                                                            '61:開始時年齢
        ",c.START_MONTH_AGE" &                                                                                      '62:開始時月齢
        ",c.START_DAY_AGE" &                                                                                        '63:開始時日齢
        ",C_CNL.HSP_CNL_NM" &                                                                                       '64:開始経路
        ",C_CNL.HSP_CNL_RNM" &                                                                                      '65:開始経路(略称)
        ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" &                                                       '66:終了日
        ",c.END_AGE" &                                                                                              '67:終了時年齢
        ",c.END_MONTH_AGE" &                                                                                        '68:終了時月齢
        ",c.END_DAY_AGE" &                                                                                          '69:終了時日齢
        ",C_O_CNL.OUT_HSP_CNL_NM" &                                                                                 '70:終了経路
        ",C_O_CNL.OUT_HSP_CNL_RNM" &                                                                                '71:終了経路(略称)
        ",C_OUTCOME.OUT_HSP_OUTCOME_NM" &                                                                           '72:終了転帰
        ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" &                                                                          '73:終了転帰(略称)
        ",c.HSP_DAYS" &                                                                                             '74:在院日数
        ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_NM" &                                                                   '01:入法
        ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM" &                                                                  '02:入法(略称)
        ", RTRIM(CONVERT(char, i.ENTERING_DT , 111))  AS ENTERING_DT" &                                             '03:入室日
        ",i.ENTERING_TIME" &                                                                                        '04:入室時刻
        ",i.ENTERING_AGE" &                                                                                         '05:入室時年齢
        ",i.ENTERING_MONTH_AGE" &                                                                                   '06:入室時月齢
        ",i.ENTERING_DAY_AGE" &                                                                                     '07:入室時日齢
        ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_NM" &                                                                 '08:出法
        ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM" &                                                                '09:出法(略称)
        ", RTRIM(CONVERT(char, i.LEAVING_DT , 111))  AS LEAVING_DT" &                                               '10:退室日
        ",i.LEAVING_TIME" &                                                                                         '11:退室時刻
        ",i.LEAVING_AGE" &                                                                                          '12:退室時年齢
        ",i.LEAVING_MONTH_AGE" &                                                                                    '13:退室時月齢
        ",i.LEAVING_DAY_AGE" &                                                                                      '14:退室時日齢
        ",MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM" &                                                                 '15:重症区分
        ",i.IN_ROOM_DAYS" &                                                                                         '16:在室日数
        ",i.MED_REQUIRED_TIME" &                                                                                    '17:救命所要時間
        " FROM MTW_SEARCH_WORK AS w" &
        " INNER JOIN LORRIRIA_EMERGENCY AS i" &
        "      ON w.PATIENT_NO      = i.PATIENT_NO" &
        "                                   AND w.HSP_HISTORY_NO  = i.HSP_HISTORY_NO" &
        "                                   AND w.CH_NO           = i.CH_NO" &
        "                                   AND w.SERIAL_NO       = i.EMERGENCY_SERIAL_NO" &
        " LEFT JOIN MTM_EMERGENCY_IN_METHOD" &
        "  ON i.IN_METHOD_CD" & vbTab & "= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" &
        " LEFT JOIN MTM_EMERGENCY_OUT_METHOD" &
        " ON i.OUT_METHOD_CD" & vbTab & "= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" &
        " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV" &
        " ON i.SEVERE_CD" & vbTab & vbTab & "= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD" &
        "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" &
        "         ON w.PATIENT_NO          = b.PATIENT_NO" &
        "  LEFT JOIN LORRIRIA_HSP              AS h" &
        "         ON w.PATIENT_NO          = h.PATIENT_NO" &
        "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" &
        "  LEFT JOIN LORRIRIA_CH               AS c" &
        "         ON w.PATIENT_NO          = c.PATIENT_NO" &
        "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" &
        "                                             AND w.CH_NO               = c.CH_NO" &
        "  LEFT JOIN LORRIRIA_DEATH            AS d" &
        "         ON w.PATIENT_NO          = d.PATIENT_NO" &
        "  LEFT JOIN LORRIRIA_CH               AS bc" &
        "        ON w.PATIENT_NO          = bc.PATIENT_NO" &
        "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" &
        "                                             AND w.NEW_CH_NO           = bc.CH_NO" &
        "  LEFT JOIN XTM_GENDER" &
        "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
        "  LEFT JOIN MTM_BLOODTYPE" &
        "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" &
        "  LEFT JOIN MTM_RH" &
        "                            ON b.RH_CD               = MTM_RH.RH_CD" &
        "  LEFT JOIN MTM_AREA             AS BC_AREA" &
        "   ON bc.AREA_CD            = BC_AREA.AREA_CD" &
        "  LEFT JOIN MTM_DEATH_LCT" & vbTab & vbTab & vbTab & vbTab &
        "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
        "  LEFT JOIN MTM_DEATH_DIV" &
        "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
        "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" &
        "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
        "  LEFT JOIN MTM_DEPT             AS H_DEPT" &
        "    ON h.DEPT_CD             = H_DEPT.DEPT_CD" &
        "  LEFT JOIN MTM_WARD             AS H_WARD" &
        "    ON h.WARD_CD" & vbTab & vbTab & vbTab & "  = H_WARD.WARD_CD" &
        "  LEFT JOIN XTM_STAFF            AS H_STAFF" &
        "   ON h.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = H_STAFF.STAFF_CD" &
        "  LEFT JOIN MTM_HSP_CNL          AS H_CNL" &
        "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" &
        "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" &
        " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" &
        "  LEFT JOIN MTM_DEPT             AS C_DEPT" &
        "    ON c.DEPT_CD             = C_DEPT.DEPT_CD" &
        "  LEFT JOIN MTM_WARD             AS C_WARD" &
        "    ON c.WARD_CD" & vbTab & vbTab & vbTab & "  = C_WARD.WARD_CD" &
        "  LEFT JOIN XTM_STAFF            AS C_STAFF" &
        "   ON c.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = C_STAFF.STAFF_CD" &
        "  LEFT JOIN MTM_HSP_CNL          AS C_CNL" &
        "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" &
        "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" &
        " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" &
        " WHERE w.HOST_NM = @HOST_NM" &
        " ORDER BY w.OUT_ORDER"

    '帳票用列
    Private Const sqlColBHC As String =
        " w.PATIENT_NO" &                                                                                           '2:患者番号
        ",w.HSP_HISTORY_NO" &                                                                                       '3:入退院歴番号
        ",w.CH_NO" &                                                                                                '4:科歴番号
        ",b.PATIENT_NM" &                                                                                           '5:氏名
        ",b.PATIENT_KNM" &                                                                                          '6:氏名カナ
        ",XTM_GENDER.GENDER_NM" &                                                                                   '7:性別
        ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" &                                                   '8:生年月日
        ",MTM_BLOODTYPE.BLOODTYPE_NM" &                                                                             '9:血液型
        ",MTM_RH.RH_NM" &                                                                                           '10:Ｒｈ
        ",bc.ZIP_CD" &                                                                                              '11:最新住所郵便番号
        ",BC_AREA.AREA_NM" &                                                                                        '12:最新住所診療圏
        ",BC_AREA.AREA_RNM" &                                                                                       '13:最新住所診療圏(略称)
        ",bc.ADDRESS_NM" &                                                                                          '14:最新住所
        ",MTM_DEATH_LCT.DEATH_LCT_NM" &                                                                             '15:死亡場所
        ",MTM_DEATH_LCT.DEATH_LCT_RNM" &                                                                            '16:死亡場所(略称)
        ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" &                                                   '17:死亡日
        ",d.DEATH_TIME" &                                                                                           '18:死亡時刻
        ",d.DEATH_AGE" &                                                                                            '19:死亡時年齢
        ",d.DEATH_MONTH_AGE" &                                                                                      '20:死亡時月齢
        ",d.DEATH_DAY_AGE" &                                                                                        '21:死亡時日齢
        ",MTM_DEATH_DIV.DEATH_DIV_NM" &                                                                             '22:死亡区分
        ",MTM_DEATH_DIV.DEATH_DIV_RNM" &                                                                            '23:死亡区分(略称)
        ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" &                                                         '24:術後死亡区分
        ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &                                                        '25:術後死亡区分(略称)
        ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" & '26:剖検有無
        ",d.AUTOPSY_NO" &                                                                                           '27:剖検番号
        ",h.BYOREKI_NO" &                                                                                           '29:入院時病歴番号
        ",H_DEPT.DEPT_NM" &                                                                                         '30:入院時科名
        ",H_DEPT.DEPT_RNM" &                                                                                        '31:入院時科名(略称)
        ",H_WARD.WARD_NM" &                                                                                         '32:入院時病棟名
        ",H_WARD.WARD_RNM" &                                                                                        '33:入院時病棟名(略称)
        ",H_STAFF.STAFF_NM" &                                                                                       '34:入院時医師名
        ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" &                                                       '35:入院日
        ",h.HSP_AGE" &                                                                                              '36:入院時年齢
        ",h.HSP_MONTH_AGE" &                                                                                        '37:入院時月齢
        ",h.HSP_DAY_AGE" &                                                                                          '38:入院時日齢
        ",H_CNL.HSP_CNL_NM" &                                                                                       '39:入院経路
        ",H_CNL.HSP_CNL_RNM" &                                                                                      '40:入院経路(略称)
        ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" &                                               '41:退院日
        ",h.OUT_HSP_AGE" &                                                                                          '42:退院時年齢
        ",h.OUT_HSP_MONTH_AGE" &                                                                                    '43:退院時月齢
        ",h.OUT_HSP_DAY_AGE" &                                                                                      '44:退院時日齢
        ",H_O_CNL.OUT_HSP_CNL_NM" &                                                                                 '45:退院経路
        ",H_O_CNL.OUT_HSP_CNL_RNM" &                                                                                '46:退院経路(略称)
        ",H_OUTCOME.OUT_HSP_OUTCOME_NM" &                                                                           '47:退院転帰
        ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" &                                                                          '48:退院転帰(略称)
        ",h.HSP_DAYS" &                                                                                             '49:在院日数
        ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" &                                          '50:入院フラグ
        ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" &                                  '51:退院フラグ
        ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" &                                '52:主科フラグ
        ",c.BYOREKI_NO" &                                                                                           '54:開始病歴番号
        ",C_DEPT.DEPT_NM" &                                                                                         '55:開始時科名
        ",C_DEPT.DEPT_RNM" &                                                                                        '56:開始時科名(略称)
        ",C_WARD.WARD_NM" &                                                                                         '57:開始時病棟名
        ",C_WARD.WARD_RNM" &                                                                                        '58:開始時病棟名(略称)
        ",C_STAFF.STAFF_NM" &                                                                                       '59:開始時医師名
        ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" &                                                   '60:開始日
        ",c.START_AGE" &                                                                                            '61:開始時年齢
        ",c.START_MONTH_AGE" &                                                                                      '62:開始時月齢
        ",c.START_DAY_AGE" &                                                                                        '63:開始時日齢
        ",C_CNL.HSP_CNL_NM" &                                                                                       '64:開始経路
        ",C_CNL.HSP_CNL_RNM" &                                                                                      '65:開始経路(略称)
        ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" &                                                       '66:終了日
        ",c.END_AGE" &                                                                                              '67:終了時年齢
        ",c.END_MONTH_AGE" &                                                                                        '68:終了時月齢
        ",c.END_DAY_AGE" &                                                                                          '69:終了時日齢
        ",C_O_CNL.OUT_HSP_CNL_NM" &                                                                                 '70:終了経路
        ",C_O_CNL.OUT_HSP_CNL_RNM" &                                                                                '71:終了経路(略称)
        ",C_OUTCOME.OUT_HSP_OUTCOME_NM" &                                                                           '72:終了転帰
        ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" &                                                                          '73:終了転帰(略称)
        ",c.HSP_DAYS"                                                                                               '74:在院日数
    ''' <summary>
    ''' These are the base joins, matching the later part of sqlSel, where they follow the emergency
    ''' joins of sqlTblMe, and every one is LEFT. bc is a second copy of LORRIRIA_CH matched through
    ''' w.NEW_HSP_NO and w.NEW_CH_NO rather than the row's own numbers, so ZIP code, address and
    ''' area come from that course record and not from c. The department, ward, staff, channel and
    ''' outcome tables are each joined twice, under H_ and C_ aliases, for the admission row h and
    ''' the course row c. C_CNL reads the course start channel from the admission channel table. The
    ''' text has no FROM, so alias w must be defined before it.
    ''' </summary>
    Private Const sqlTblBHC As String =
        "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" &
        "         ON w.PATIENT_NO          = b.PATIENT_NO" &
        "  LEFT JOIN LORRIRIA_HSP              AS h" &
        "         ON w.PATIENT_NO          = h.PATIENT_NO" &
        "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" &
        "  LEFT JOIN LORRIRIA_CH               AS c" &
        "         ON w.PATIENT_NO          = c.PATIENT_NO" &
        "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" &
        "                                             AND w.CH_NO               = c.CH_NO" &
        "  LEFT JOIN LORRIRIA_DEATH            AS d" &
        "         ON w.PATIENT_NO          = d.PATIENT_NO" &
        "  LEFT JOIN LORRIRIA_CH               AS bc" &
        "        ON w.PATIENT_NO          = bc.PATIENT_NO" &
        "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" &
        "                                             AND w.NEW_CH_NO           = bc.CH_NO" &
        "  LEFT JOIN XTM_GENDER" &
        "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
        "  LEFT JOIN MTM_BLOODTYPE" &
        "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" &
        "  LEFT JOIN MTM_RH" &
        "                            ON b.RH_CD               = MTM_RH.RH_CD" &
        "  LEFT JOIN MTM_AREA             AS BC_AREA" &
        "   ON bc.AREA_CD            = BC_AREA.AREA_CD" &
        "  LEFT JOIN MTM_DEATH_LCT" & vbTab & vbTab & vbTab & vbTab &
        "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
        "  LEFT JOIN MTM_DEATH_DIV" &
        "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
        "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" &
        "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
        "  LEFT JOIN MTM_DEPT             AS H_DEPT" &
        "    ON h.DEPT_CD             = H_DEPT.DEPT_CD" &
        "  LEFT JOIN MTM_WARD             AS H_WARD" &
        "    ON h.WARD_CD" & vbTab & vbTab & vbTab & "  = H_WARD.WARD_CD" &
        "  LEFT JOIN XTM_STAFF            AS H_STAFF" &
        "   ON h.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = H_STAFF.STAFF_CD" &
        "  LEFT JOIN MTM_HSP_CNL          AS H_CNL" &
        "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" &
        "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" &
        " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" &
        "  LEFT JOIN MTM_DEPT             AS C_DEPT" &
        "    ON c.DEPT_CD             = C_DEPT.DEPT_CD" &
        "  LEFT JOIN MTM_WARD             AS C_WARD" &
        "    ON c.WARD_CD" & vbTab & vbTab & vbTab & "  = C_WARD.WARD_CD" &
        "  LEFT JOIN XTM_STAFF            AS C_STAFF" &
        "   ON c.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = C_STAFF.STAFF_CD" &
        "  LEFT JOIN MTM_HSP_CNL          AS C_CNL" &
        "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" &
        "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" &
        "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" &
        " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"
    ''' <summary>
    ''' Holds the emergency columns, which follow the last base column, c.HSP_DAYS. Each entry
    ''' starts with a comma, so appending needs no separator. The 17 columns line up with
    ''' excel_HeaderMe. All of them come from alias i or the three code tables joined in sqlTblMe,
    ''' so this list only works together with that join text. ENTERING_DT and LEAVING_DT get the
    ''' same style-111 text conversion as the base dates. The times, ages, IN_ROOM_DAYS and
    ''' MED_REQUIRED_TIME pass through as stored. The severity code has a name column but no
    ''' abbreviated one.
    ''' </summary>
    Private Const sqlColMe As String =
        ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_NM" &                                                                   '01:入法
        ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM" &                                                                  '02:入法(略称)
        ", RTRIM(CONVERT(char, i.ENTERING_DT , 111))  AS ENTERING_DT" &                                              '03:入室日
        ",i.ENTERING_TIME" &                                                                                        '04:入室時刻
        ",i.ENTERING_AGE" &                                                                                         '05:入室時年齢
        ",i.ENTERING_MONTH_AGE" &                                                                                   '06:入室時月齢
        ",i.ENTERING_DAY_AGE" &                                                                                     '07:入室時日齢
        ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_NM" &                                                                 '08:出法
        ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM" &                                                                '09:出法(略称)
        ", RTRIM(CONVERT(char, i.LEAVING_DT , 111))  AS LEAVING_DT" &                                                '10:退室日
        ",i.LEAVING_TIME" &                                                                                         '11:退室時刻
        ",i.LEAVING_AGE" &                                                                                          '12:退室時年齢
        ",i.LEAVING_MONTH_AGE" &                                                                                    '13:退室時月齢
        ",i.LEAVING_DAY_AGE" &                                                                                      '14:退室時日齢
        ",MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM" &                                                                 '15:重症区分
        ",i.IN_ROOM_DAYS" &                                                                                         '16:在室日数
        ",i.MED_REQUIRED_TIME"                                                                                      '17:救命所要時間
    ''' <summary>
    ''' Joins for sqlColMe. The join to LORRIRIA_EMERGENCY is INNER and matches on all four keys, with
    ''' w.SERIAL_NO compared to i.EMERGENCY_SERIAL_NO, so adding this text limits the result to work
    ''' rows that have an emergency record. The three code tables are LEFT joins that only turn
    ''' codes into names; an unknown code gives NULL names. In sqlSel this text comes before the
    ''' joins of sqlTblBHC.
    ''' </summary>
    Private Const sqlTblMe As String =
        " INNER JOIN LORRIRIA_EMERGENCY AS i" &
        "      ON w.PATIENT_NO      = i.PATIENT_NO" &
        "                                   AND w.HSP_HISTORY_NO  = i.HSP_HISTORY_NO" &
        "                                   AND w.CH_NO           = i.CH_NO" &
        "                                   AND w.SERIAL_NO       = i.EMERGENCY_SERIAL_NO" &
        " LEFT JOIN MTM_EMERGENCY_IN_METHOD" &
        "  ON i.IN_METHOD_CD" & vbTab & "= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" &
        " LEFT JOIN MTM_EMERGENCY_OUT_METHOD" &
        " ON i.OUT_METHOD_CD" & vbTab & "= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" &
        " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV" &
        " ON i.SEVERE_CD" & vbTab & vbTab & "= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD"
#End Region

End Class
