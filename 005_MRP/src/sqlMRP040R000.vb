Public NotInheritable Class sqlMRP040R000
    '' <summary>削除SQL</summary>
    Public Const sqlDel As String = _
                "DELETE FROM MTW_SEARCH_HSP WHERE HOST_NM=@HOST_NM"

    '入院機関
    ''' <summary>入院機関用</summary>
    Public Const itmHSP_DAYS As String = "HSP_DAYS"
    ''' <summary>入院機関用</summary>
    Public Const prmHSP_DAYS As String = "@HSP_DAYS"

    ' 入力SQL
    ''' <summary>入力SQL</summary>
    Public Const sqlIns As String = _
                 "INSERT INTO MTW_SEARCH_HSP ( " &
                    "HOST_NM" &
                  ",DSPORDER" &
                  ",PATIENT_NO" &
                  ",HSP_HISTORY_NO" &
                  ",HSP_DAYS" &
                  ",LASTUPDUSER_CD" &
                  ",LASTUPD_DT) VALUES ( " &
                    "@HOST_NM" &
                  ",@DSPORDER" &
                  ",@PATIENT_NO" &
                  ",@HSP_HISTORY_NO" &
                  ",@HSP_DAYS" &
                  ",@LASTUPDUSER_CD" &
                  ",@LASTUPD_DT" &
                 ")"
    '入院機関
    ''' <summary>入院機関用</summary>
    Public Const prmSYSDATE As String = "@SYSDATE"
    ''' <summary>入院機関用</summary>
    Public Const prmNISUU_INIT As String = "@NISUU_INIT"
    ''' <summary>入院機関用</summary>
    Public Const prmNISUU_PLUS As String = "@NISUU_PLUS"
    ''' <summary>リストキーインサート用SQL</summary>
    Public Const sqlIns_Key_P As String = _
                 "INSERT INTO MTW_SEARCH_HSP ( " &
                     "HOST_NM" &
                   ",DSPORDER" &
                   ",PATIENT_NO" &
                   ",HSP_HISTORY_NO" &
                   ",HSP_DAYS" &
                   ",LASTUPDUSER_CD" &
                   ",LASTUPD_DT" &
                  ")" &
                 "SELECT " &
                     "@HOST_NM" &
                   ",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC) AS DSPORDER" &
                   ",PATIENT_NO" &
                   ",HSP_HISTORY_NO" &
                   ",CASE WHEN HSP_DAYS <> 0 OR NOT OUT_HSP_DT IS NULL THEN HSP_DAYS " &
                         "     WHEN HSP_DT = @SYSDATE THEN @NISUU_INIT " &
                         "     ELSE DATEDIFF(day,HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" &
                   ",@LASTUPDUSER_CD" &
                   ",@LASTUPD_DT " &
                 " FROM LORRIRIA_HSP" &
                 " WHERE PATIENT_NO = @PATIENT_NO"
    ''' <summary>リストキーインサート用SQL</summary>
    Public Const sqlIns_Key_PH As String = _
                 "INSERT INTO MTW_SEARCH_HSP ( " &
                     "HOST_NM" &
                   ",DSPORDER" &
                   ",PATIENT_NO" &
                   ",HSP_HISTORY_NO" &
                   ",HSP_DAYS" &
                   ",LASTUPDUSER_CD" &
                   ",LASTUPD_DT" &
                  ")" &
                 "SELECT " &
                     "@HOST_NM" &
                   ",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC) AS DSPORDER" &
                   ",PATIENT_NO" &
                   ",HSP_HISTORY_NO" &
                   ",CASE WHEN HSP_DAYS <> 0 OR NOT OUT_HSP_DT IS NULL THEN HSP_DAYS " &
                         "     WHEN HSP_DT = @SYSDATE THEN @NISUU_INIT " &
                         "     ELSE DATEDIFF(day,HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" &
                   ",@LASTUPDUSER_CD" &
                   ",@LASTUPD_DT " &
                 " FROM LORRIRIA_HSP" &
                 " WHERE PATIENT_NO = @PATIENT_NO" &
                   "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
    ''' <summary>更新SQL</summary>
    Public Const prmUNIT_M As String = "@LENDUNIT_M"
    ''' <summary>更新SQL</summary>
    Public Const prmUNIT_VALC As String = "@LENDUNIT_VALC"
    ''' <summary>更新SQL</summary>
    Public Const prmUNIT_VALH As String = "@LENDUNIT_VALH"
    ''' <summary>更新SQL</summary>
    Public Const prmUNIT_VALB As String = "@LENDUNIT_VALB"
    ''' <summary>更新SQL</summary>
    Public Const sqlUpd As String = _
                 "UPDATE MTW_SEARCH_HSP" &
                 " SET" &
                   " PATIENT_NM           = b.PATIENT_NM" &
                  ",GENDER_CD            = b.GENDER_CD" &
                  ",BYOREKI_NO           = h.BYOREKI_NO" &
                  ",DEPT_CD              = h.DEPT_CD" &
                  ",WARD_CD              = h.WARD_CD" &
                  ",HSP_DT               = h.HSP_DT" &
                  ",OUT_HSP_DT           = h.OUT_HSP_DT" &
                  ",DOCTOR_CD            = h.DOCTOR_CD" &
                  ",HSP_CNL_CD           = h.HSP_CNL_CD" &
                  ",OUT_HSP_CNL_CD       = h.OUT_HSP_CNL_CD" &
                  ",OUT_HSP_OUTCOME_CD   = h.OUT_HSP_OUTCOME_CD" &
                  ",PATIENT_AGE          = CASE @ENV_AGE WHEN '1' THEN h.HSP_AGE " &
                                               "      ELSE h.OUT_HSP_AGE " &
                                               "      END" &
                  ",PATIENT_MONTH_AGE    = CASE @ENV_AGE WHEN '1' THEN h.HSP_MONTH_AGE" &
                                               " ELSE h.OUT_HSP_MONTH_AGE" &
                                               " END" &
                  ",PATIENT_DAY_AGE      = CASE @ENV_AGE WHEN '1' THEN h.HSP_DAY_AGE " &
                                               "  ELSE h.OUT_HSP_DAY_AGE " &
                                               "  END" &
                  ",BIRTH_DT             = b.BIRTH_DT" &
                  ",PATIENT_KNM          = b.PATIENT_KNM" &
                  ",HSP_AIM_CD           = h.HSP_AIM_CD" &
                  ",HSP_FORM_CD          = h.HSP_FORM_CD" &
                  ",CHANGE_DEPT_CHK      = h.CHANGE_DEPT_CHK" &
                  ",HOLD_DEPT_CHK        = h.HOLD_DEPT_CHK" &
                  ",RECORD_MNGSTATUS_CD  = CASE @LENDUNIT_M WHEN @LENDUNIT_VALC" &
                                              " THEN lc.RECORD_MNGSTATUS_CD" &
                                              "                                               WHEN @LENDUNIT_VALH" &
                                              " THEN lh.RECORD_MNGSTATUS_CD" &
                                              "                                               WHEN @LENDUNIT_VALB" &
                                              " THEN lb.RECORD_MNGSTATUS_CD" &
                                              "                                               ELSE NULL END" &
                  ",READMISSION_FLG      = h.READMISSION_FLG" &
                  ",LAST_OUT_HSP_DT      = h.LAST_OUT_HSP_DT" &
                  ",LAST_SELF_OTHER_HSP_DIV   = h.LAST_SELF_OTHER_HSP_DIV" &
                  ",HSP_AGE              = h.HSP_AGE" &
                  ",HSP_MONTH_AGE        = h.HSP_MONTH_AGE" &
                  ",HSP_DAY_AGE          = h.HSP_DAY_AGE" &
                  ",OUT_HSP_AGE          = h.OUT_HSP_AGE" &
                  ",OUT_HSP_MONTH_AGE    = h.OUT_HSP_MONTH_AGE" &
                  ",OUT_HSP_DAY_AGE      = h.OUT_HSP_DAY_AGE" &
                  ",TOTAL_MED_COST       = h.TOTAL_MED_COST" &
                  ",SUMMARY_MNGSTATUS_CD = lc.SUMMARY_MNGSTATUS_CD" &
                  ",LASTUPDUSER_CD      = @LASTUPDUSER_CD" &
                  ",LASTUPD_DT          = @LASTUPD_DT " &
                " FROM MTW_SEARCH_HSP as w " &
                 " LEFT JOIN QUAVOTEC_BASICINFO AS b " &
                 " ON w.PATIENT_NO      = b.PATIENT_NO " &
                 " LEFT JOIN LORRIRIA_HSP       AS h " &
                 " ON w.PATIENT_NO      = h.PATIENT_NO " &
                 "                              AND w.HSP_HISTORY_NO  = h.HSP_HISTORY_NO " &
                 " LEFT JOIN LORRIRIA_CH        AS c " &
                 " ON w.PATIENT_NO      = c.PATIENT_NO " &
                 "                              AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO " &
                 "                              AND 1                 = c.CH_NO " &
                 " LEFT JOIN LORRIRIA_LENDITM   AS lb" &
                 " ON w.PATIENT_NO      = lb.PATIENT_NO " &
                 "                              AND 0                 = lb.HSP_HISTORY_NO " &
                 "                              AND 0                 = lb.CH_NO " &
                 " LEFT JOIN LORRIRIA_LENDITM   AS lh" &
                 " ON w.PATIENT_NO      = lh.PATIENT_NO " &
                 "                              AND w.HSP_HISTORY_NO  = lh.HSP_HISTORY_NO " &
                 "                              AND 0                 = lh.CH_NO " &
                 " LEFT JOIN LORRIRIA_CH        AS cm" &
                 " ON w.PATIENT_NO      = cm.PATIENT_NO " &
                 "                              AND w.HSP_HISTORY_NO  = cm.HSP_HISTORY_NO" &
                 "								  AND @FLG_ON = cm.MAIN_DPM_FLG " &
                 " LEFT JOIN LORRIRIA_LENDITM   AS lc" &
                 " ON cm.PATIENT_NO     = lc.PATIENT_NO " &
                 "                              AND cm.HSP_HISTORY_NO = lc.HSP_HISTORY_NO " &
                 "                              AND cm.CH_NO          = lc.CH_NO" &
                " WHERE w.HOST_NM=@HOST_NM"


End Class
