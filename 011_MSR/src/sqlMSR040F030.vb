Public NotInheritable Class sqlMSR040F030
    '----------------------------------------------------------
    '  更新用パラメーター
    '----------------------------------------------------------
    Public Const prmEXCLUDE_STATISTICS_FLG As String = "@EXCLUDE_STATISTICS_FLG"        '統計除外フラグ

    '----------------------------------------------------------
    '  【編集】統計除外フラグを更新する（入院）
    '  【参照】MTW_SEARCH_WORK
    '----------------------------------------------------------
    Public Const sqlUpd_StatisticsFlg As String = _
        "UPDATE LORRIRIA_HSP " & _
        "  SET EXCLUDE_STATISTICS_FLG           =@EXCLUDE_STATISTICS_FLG      " & _
        ",LASTUPD_DT                       =@LASTUPD_DT      " & _
        ",LASTUPDUSER_CD                   =@LASTUPDUSER_CD  " & _
        "FROM MTW_SEARCH_WORK " & _
        "INNER JOIN LORRIRIA_HSP " & _
        "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO  " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
        " WHERE " & _
        "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

    '  ※他パラメータは【msSQLCommon.prmHOST_NM】を使用

    '----------------------------------------------------------
    '  【編集】入院日数
    '  【参照】MTW_SEARCH_WORK
    '----------------------------------------------------------
    Public Const prmNISUU_INIT As String = "@NISUU_INIT"                'パラメーター値【入院の日数を設定】
    Public Const prmNISUU_PLUS As String = "@NISUU_PLUS"                'パラメーター値【入院の日数を設定にて補正】

    Public Const sqlUpd_HspDays_C As String = _
        "UPDATE LORRIRIA_CH " & _
        "  SET HSP_DAYS = " & _
        " CASE WHEN START_DT = END_DT THEN @NISUU_INIT " & _
        "     ELSE DATEDIFF(day,START_DT,END_DT) " & _
        "        + CASE @NISUU_PLUS WHEN 2 THEN CASE WHEN OUT_HSP_FLG = @FLG_ON THEN 1 ELSE 0 END" & _
        "                                      ELSE @NISUU_PLUS END " & _
        "END" & _
        " ,LASTUPD_DT     =@LASTUPD_DT" & _
        " ,LASTUPDUSER_CD =@LASTUPDUSER_CD " & _
        " FROM MTW_SEARCH_WORK" & _
        " INNER JOIN LORRIRIA_CH " & _
        "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO " & _
        "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
        " WHERE" & _
        " MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & _
        "   AND LORRIRIA_CH.END_DT                    IS NOT NULL"

    '  ※他パラメータは【msSQLCommon.prmHOST_NM】を使用

    Public Const sqlUpd_HspDays_H As String = _
        "UPDATE LORRIRIA_HSP " & _
        "  SET HSP_DAYS = " & _
        " CASE WHEN HSP_DT = OUT_HSP_DT THEN @NISUU_INIT " & _
        "     ELSE DATEDIFF(day,HSP_DT,OUT_HSP_DT) " & _
        "        + CASE @NISUU_PLUS WHEN 2 THEN 1" & _
        " ELSE @NISUU_PLUS END " & _
        "END" & _
        " ,LASTUPD_DT     =@LASTUPD_DT" & _
        " ,LASTUPDUSER_CD =@LASTUPDUSER_CD " & _
        " FROM MTW_SEARCH_WORK" & _
        " INNER JOIN LORRIRIA_HSP " & _
        "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO " & _
        "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
        " WHERE" & _
        " MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & _
        "   AND LORRIRIA_HSP.OUT_HSP_DT               IS NOT NULL"

    '  ※他パラメータは【msSQLCommon.prmHOST_NM】を使用
    Public Const sqlUpd_HspDays_HfromC As String = _
        "UPDATE LORRIRIA_HSP " & _
        "SET HSP_DAYS       = r.HSP_DAYS" & _
        ",LASTUPD_DT     =@LASTUPD_DT" & _
        ",LASTUPDUSER_CD =@LASTUPDUSER_CD " & _
        " FROM (" & _
        "SELECT " & _
        " LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO," & _
        "SUM( CASE WHEN MTM_HSP_CNL.HSP_CNL_CD IS NOT NULL THEN 0 ELSE LORRIRIA_CH.HSP_DAYS END) AS HSP_DAYS " & _
        " FROM MTW_SEARCH_WORK" & _
        " INNER JOIN LORRIRIA_CH " & _
        "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO " & _
        "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
        "  LEFT JOIN MTM_HSP_CNL  " & _
        "  ON LORRIRIA_CH.START_CNL_CD              = MTM_HSP_CNL.HSP_CNL_CD  " & _
        " AND @FIXED_CD = MTM_HSP_CNL.FIXED_CD2" & _
        " WHERE " & _
        "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & _
        " GROUP BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO" & _
        ") AS r " & _
        "      INNER JOIN LORRIRIA_HSP " & _
        "   ON r.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO " & _
        "  AND r.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
        " WHERE LORRIRIA_HSP.OUT_HSP_DT IS NOT NULL" & _
        ""

    '----------------------------------------------------------
    '  【編集】再入院関連区分
    '  【参照】MTW_SEARCH_WORK
    '----------------------------------------------------------
    Public Const sqlUpd_ReadmissionFlg_Main As String _
        = "UPDATE LORRIRIA_HSP SET " & _
        "READMISSION_FLG         = LORRIRIA_CH.READMISSION_FLG" & _
        ",LAST_SELF_OTHER_HSP_DIV = LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV" & _
        ",LAST_OUT_HSP_DT         = LORRIRIA_CH.LAST_OUT_HSP_DT" & _
        ",LASTUPD_DT              =@LASTUPD_DT" & _
        ",LASTUPDUSER_CD          =@LASTUPDUSER_CD " & _
        " FROM MTW_SEARCH_WORK " & _
        "INNER JOIN LORRIRIA_HSP " & _
        "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO  " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
        " INNER JOIN LORRIRIA_CH " & _
        "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO  " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
        " WHERE " & _
        "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & _
        " AND LORRIRIA_CH.MAIN_DPM_FLG = @FLG_ON"

    '  ※他パラメータは【msSQLCommon.prmHOST_NM,msSQLCommon.FLG_ON】を使用
    Public Const sqlUpd_ReadmissionFlg_Hsp As String _
    = "UPDATE LORRIRIA_HSP SET " & _
    "READMISSION_FLG         = LORRIRIA_CH.READMISSION_FLG" & _
    ",LAST_SELF_OTHER_HSP_DIV = LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV" & _
    ",LAST_OUT_HSP_DT         = LORRIRIA_CH.LAST_OUT_HSP_DT" & _
    ",LASTUPD_DT              =@LASTUPD_DT" & _
    ",LASTUPDUSER_CD          =@LASTUPDUSER_CD " & _
    " FROM MTW_SEARCH_WORK " & _
    "INNER JOIN LORRIRIA_HSP " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
    " INNER JOIN LORRIRIA_CH " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
    " WHERE " & _
    "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & _
    " AND LORRIRIA_CH.HSP_FLG = @FLG_ON"

    '  ※他パラメータは【msSQLCommon.prmHOST_NM,msSQLCommon.FLG_ON】を使用
    Private Const sqlUpd_ReadmissionFlg As String _
    = "UPDATE LORRIRIA_HSP SET " & _
    "READMISSION_FLG         = LORRIRIA_CH.READMISSION_FLG" & _
    ",LAST_SELF_OTHER_HSP_DIV = LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV" & _
    ",LAST_OUT_HSP_DT         = LORRIRIA_CH.LAST_OUT_HSP_DT" & _
    ",LASTUPD_DT              =@LASTUPD_DT" & _
    ",LASTUPDUSER_CD          =@LASTUPDUSER_CD " & _
    " FROM MTW_SEARCH_WORK " & _
    "INNER JOIN LORRIRIA_HSP " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
    " INNER JOIN LORRIRIA_CH " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
    " WHERE " & _
    "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

    Public Const sqlUpd_DiseaseReadmissionFlg_Main As String _
    = "UPDATE LORRIRIA_HSP SET " & _
    "DISEASE_READMISSION_FLG  = LORRIRIA_CH.DISEASE_READMISSION_FLG" & _
    ",SAME_DISEASE_LAST_HSP_DT = LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT" & _
    ",LASTUPD_DT               =@LASTUPD_DT" & _
    ",LASTUPDUSER_CD           =@LASTUPDUSER_CD " & _
    " FROM MTW_SEARCH_WORK " & _
    "INNER JOIN LORRIRIA_HSP " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
    " INNER JOIN LORRIRIA_CH " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
    " WHERE " & _
    "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & _
    " AND LORRIRIA_CH.MAIN_DPM_FLG = @FLG_ON"
    '  ※他パラメータは【msSQLCommon.prmHOST_NM,msSQLCommon.FLG_ON】を使用

    Public Const sqlUpd_DiseaseReadmissionFlg_Hsp As String _
    = "UPDATE LORRIRIA_HSP SET " & _
    "DISEASE_READMISSION_FLG  = LORRIRIA_CH.DISEASE_READMISSION_FLG" & _
    ",SAME_DISEASE_LAST_HSP_DT = LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT" & _
    ",LASTUPD_DT               =@LASTUPD_DT" & _
    ",LASTUPDUSER_CD           =@LASTUPDUSER_CD " & _
    " FROM MTW_SEARCH_WORK " & _
    "INNER JOIN LORRIRIA_HSP " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
    " INNER JOIN LORRIRIA_CH " & _
    "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO  " & _
    " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
    " WHERE " & _
    "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & _
    " AND LORRIRIA_CH.HSP_FLG = @FLG_ON"
    '  ※他パラメータは【msSQLCommon.prmHOST_NM,msSQLCommon.FLG_ON】を使用
    Private Const sqlUpd_DiseaseReadmissionFlg As String _
     = "UPDATE LORRIRIA_HSP SET " & _
     "DISEASE_READMISSION_FLG  = LORRIRIA_CH.DISEASE_READMISSION_FLG" & _
     ",SAME_DISEASE_LAST_HSP_DT = LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT" & _
     ",LASTUPD_DT               =@LASTUPD_DT" & _
     ",LASTUPDUSER_CD           =@LASTUPDUSER_CD " & _
     " FROM MTW_SEARCH_WORK " & _
     "INNER JOIN LORRIRIA_HSP " & _
     "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO  " & _
     " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO" & _
     " INNER JOIN LORRIRIA_CH " & _
     "   ON MTW_SEARCH_WORK.PATIENT_NO       = LORRIRIA_CH.PATIENT_NO  " & _
     " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = LORRIRIA_CH.HSP_HISTORY_NO" & _
     " WHERE " & _
     "MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"


End Class
