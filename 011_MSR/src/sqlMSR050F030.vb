Public NotInheritable Class sqlMSR050F030

#Region "定数宣言"

    ''' <summary>
    ''' sqlUpdRegStatus binds this to set REG_STATUS_CD on every selected care history.
    ''' </summary>
    Public Const prmREG_STATUS_CD As String = "@REG_STATUS_CD"                                              'レセ電状態コード
    ''' <summary>
    ''' Only sqlUpdRegFinSELDT binds this parameter. The END_DT and OUT_HSP_DT variants read the
    ''' date from a column instead. The OUT_HSP_DT variant inner-joins LORRIRIA_HSP, so a care history
    ''' without an admission row is left unchanged.
    ''' </summary>
    Public Const prmREG_FINISHED_DT As String = "@REG_FINISHED_DT"                                          '登録完了日付
    Public Const prmDT_FLG As String = "@DT_FLG"                                                            'デフォルト日付フラグ
    ''' <summary>
    ''' SqlUpdExcludeStatistics binds this name to write EXCLUDE_STATISTICS_FLG on every care
    ''' history that is joined from the host's work rows. The constant's name differs from the
    ''' placeholder, so rename only the string value together with the SQL text. The flag is stored
    ''' exactly as passed.
    ''' </summary>
    Public Const prmEXC_ST_FLG As String = "@EXCLUDE_STATISTICS_FLG"                                        '集計対象外フラグ
    ''' <summary>
    ''' SqlUpdByorekiNoCh uses this as the start of a T-SQL SUBSTRING over PATIENT_NO, and SUBSTRING
    ''' counts from 1. For example, PATIENT_NO '0001234567' with start 3 and length 8 gives
    ''' '01234567'.
    ''' </summary>
    Public Const prmBYOREKI_START As String = "@BYOREKI_START"                                              '病歴番号-開始位置 
    ''' <summary>
    ''' Gives the number of characters taken from the start position. If the length runs past the
    ''' end of PATIENT_NO, SUBSTRING returns only the characters that exist.
    ''' </summary>
    Public Const prmBYOREKI_LENGTH As String = "@BYOREKI_LENGTH"                                            ' 病歴番号-文字列長
    ''' <summary>
    ''' sqlInsDoctor binds this, together with the doctor code below, into each new LORRIRIA_DOCTOR row.
    ''' The attendance dates come from c.START_DT and c.END_DT.
    ''' </summary>
    Public Const prmDOCTOR_DIV As String = "@DOCTOR_DIV"                                                    '医師区分
    ''' <summary>
    ''' Every selected care history receives a new doctor row with this code. Running the insert
    ''' twice adds a second row with the next serial number.
    ''' </summary>
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"                                                      '医師コード
 
    ''' <summary>
    ''' SqlUpdHspInt binds this name to set c.INTRODUCED_CD.
    ''' </summary>
    Public Const prmINTRODUCED_CD As String = "@INTRODUCED_CD "
    ''' <summary>
    ''' SqlUpdHspInt binds this name to set c.INTRODUCED_NM alongside the code.
    ''' </summary>
    Public Const prmINTRODUCED_NM As String = "@INTRODUCED_NM "
    ''' <summary>
    ''' SqlUpdHspRef binds this name to set c.REFERENCE_CD.
    ''' </summary>
    Public Const prmREFERENCE_CD As String = "@REFERENCE_CD "
    ''' <summary>
    ''' SqlUpdHspRef binds this name to set c.REFERENCE_NM alongside the code.
    ''' </summary>
    Public Const prmREFERENCE_NM As String = "@REFERENCE_NM "

    ''' <summary>
    ''' Both SqlUpdNyuCH_S and SqlUpdNyuCH_D bind this one name. The first writes it to
    ''' READMISSION_FLG and the second to DISEASE_READMISSION_FLG.
    ''' </summary>
    Public Const prmREADMISSION_FLG As String = "@READMISSION_FLG"                                          '再入院フラグ
    Public Const prmSELF_OTHERHSP As String = "@LAST_SELF_OTHER_HSP_DIV"                                    '他院自院区分


'□c（診療履歴情報）
    'レセ電情報の更新（状態コード）
    Public Const sqlUpdRegStatus As String = _
         " UPDATE c  " & _
         " SET " & _
         " c.REG_STATUS_CD                  =@REG_STATUS_CD     " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"


    'レセ電情報の更新（登録完了日付←診療開始日付）
    Public Const sqlUpdRegFinSELDT As String = _
         " UPDATE c  " & _
         "SET  " & _
         "c.REG_FINISHED_DT                =@REG_FINISHED_DT     " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（登録完了日付←診療終了日付）
    Public Const sqlUpdRegFinENDDT As String = _
         " UPDATE c  " & _
         "SET " & _
         "c.REG_FINISHED_DT                 = c.END_DT     " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（登録完了日付←退院日付）
    Public Const sqlUpdRegFinOUTDT As String = _
         " UPDATE c  " & _
         "SET  " & _
         "c.REG_FINISHED_DT                = h.OUT_HSP_DT     " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " & _
        "INNER JOIN LORRIRIA_HSP AS h   " & _
        "ON c.PATIENT_NO                     = h.PATIENT_NO  " & _
        "AND c.HSP_HISTORY_NO                 = h.HSP_HISTORY_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（集計対象外フラグ）
    Public Const SqlUpdExcludeStatistics As String = _
         " UPDATE c  " & _
         "SET " & _
         "c.EXCLUDE_STATISTICS_FLG          =@EXCLUDE_STATISTICS_FLG     " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    '診療履歴情報の更新（病歴番号）
    Public Const SqlUpdByorekiNoCh As String = _
         " UPDATE c  " & _
         " SET " & _
         " c.BYOREKI_NO                     =SUBSTRING(c.PATIENT_NO,@BYOREKI_START,@BYOREKI_LENGTH)      " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    Public Const SqlUpdByorekiNoHsp As String = _
         " UPDATE h  " & _
         " SET " & _
         " h.BYOREKI_NO                     = c.BYOREKI_NO     " & _
         ",h.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " & _
         "INNER JOIN LORRIRIA_HSP AS h   " & _
         "ON c.PATIENT_NO                     = h.PATIENT_NO  " & _
         "AND c.HSP_HISTORY_NO                 = h.HSP_HISTORY_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" & _
         "  AND c.MAIN_DPM_FLG                   =@FLG_ON"
    
    '-----------------------------------------------------------------------
    '医師情報の更新

    Public Const sqlInsDoctor As String = _
            "INSERT INTO LORRIRIA_DOCTOR" & _
            "(PATIENT_NO" & _
            ",HSP_HISTORY_NO" & _
            ",CH_NO" & _
            ",DOCTOR_SERIAL_NO" & _
            ",MAIN_DOCTOR_FLG" & _
            ",DOCTOR_DIV" & _
            ",DOCTOR_CD" & _
            ",ATTEND_START_DT" & _
            ",ATTEND_END_DT" & _
            ",LASTUPD_DT" & _
            ",LASTUPDUSER_CD" & _
            " ) " & _
            " SELECT  " & _
            " MTW_SEARCH_WORK.PATIENT_NO, " & _
            "MTW_SEARCH_WORK.HSP_HISTORY_NO, " & _
            "MTW_SEARCH_WORK.CH_NO, " & _
            "ISNULL((SELECT MAX(DOCTOR_SERIAL_NO) AS MAX_NO " & _
            " FROM LORRIRIA_DOCTOR WHERE PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO  " & _
            " AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO  " & _
            " AND CH_NO = MTW_SEARCH_WORK.CH_NO " & _
            "),0) + 1 , " & _
            "ISNULL((SELECT MIN(MAIN_DOCTOR_FLG) AS MIN_NO " & _
            " FROM LORRIRIA_DOCTOR WHERE PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO  " & _
            " AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO  " & _
            " AND CH_NO = MTW_SEARCH_WORK.CH_NO " & _
            "),0) ," & _
            "@DOCTOR_DIV," & _
            "@DOCTOR_CD, " & _
            "c.START_DT, " & _
            "c.END_DT," & _
            "@LASTUPD_DT," & _
            "@LASTUPDUSER_CD " & _
            " FROM MTW_SEARCH_WORK      " & _
            "INNER JOIN LORRIRIA_CH AS c   " & _
            "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
            "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
            "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
            " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    '　　　SQL文イメージの一部
    Private Const sqlInsDoctorCnt As String = _
            " ISNULL((SELECT MAX(DOCTOR_SERIAL_NO) AS MAX_NO " & _
            " FROM LORRIRIA_DOCTOR WHERE PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO  " & _
            " AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO  " & _
            " AND CH_NO = MTW_SEARCH_WORK.CH_NO " & _
            "),0) + 1 "
    ''' <summary>
    ''' Computes the same expression that sqlInsDoctor uses inline for MAIN_DOCTOR_FLG. It takes the
    ''' smallest flag among the doctor rows already stored for that care history, or 0 when there
    ''' are none. For example, no rows gives 0, rows flagged 1 give 1, and rows flagged 0 and 1 give
    ''' 0. The serial fragment above works the same way with MAX + 1, so existing serials 1 and 2
    ''' give 3, and no rows give 1. SqlUpdDoctorCh tests d.MAIN_DOCTOR_FLG in its WHERE clause.
    ''' Because of that, a care history without a main-doctor row keeps its DOCTOR_CD despite the
    ''' LEFT JOIN.
    ''' </summary>
    Private Const sqlInsDoctorFlg As String = _
            " ISNULL((SELECT MIN(MAIN_DOCTOR_FLG) AS MIN_NO " & _
            " FROM LORRIRIA_DOCTOR WHERE PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO  " & _
            " AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO  " & _
            " AND CH_NO = MTW_SEARCH_WORK.CH_NO " & _
            "),0) "

    '　　○UPDATE文

    '　　[X] 診療履歴情報（LORRIRIA_CH）

    Public Const SqlUpdDoctorCh As String = _
         " UPDATE c  " & _
         "SET " & _
         "c.DOCTOR_CD                      = d.DOCTOR_CD     " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
         "  LEFT JOIN LORRIRIA_DOCTOR AS d  " & _
         "  ON c.PATIENT_NO                     = d.PATIENT_NO  " & _
         "  AND c.HSP_HISTORY_NO                 = d.HSP_HISTORY_NO  " & _
         "AND c.CH_NO                          = d.CH_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" & _
         "  AND d.MAIN_DOCTOR_FLG				   =@FLG_ON"
    '　　[X] 入院履歴情報（LORRIRIA_HSP）

    Public Const SqlUpdDoctorHsp As String = _
         " UPDATE h  " & _
         " SET " & _
         " h.DOCTOR_CD                       = c.DOCTOR_CD    " & _
         " ,h.LASTUPD_DT                      =@LASTUPD_DT     " & _
         " ,h.LASTUPDUSER_CD					=@LASTUPDUSER_CD " & _
         " FROM MTW_SEARCH_WORK " & _
         " INNER JOIN LORRIRIA_HSP AS h  " & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO" & _
         "  LEFT JOIN LORRIRIA_CH AS c  " & _
         "  ON h.PATIENT_NO                     = c.PATIENT_NO  " & _
         "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" & _
         "  AND c.MAIN_DPM_FLG                   =@FLG_ON" & _
         "  AND h.OUT_HSP_DT                      IS NOT NULL"
    
    'レセ電情報の更新（紹介元医療機関）
    Public Const SqlUpdHspInt As String = _
         " UPDATE c  " & _
         " SET " & _
         " c.INTRODUCED_CD                  =@INTRODUCED_CD     " & _
         ",c.INTRODUCED_NM                  =@INTRODUCED_NM     " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（紹介先医療機関）
    Public Const SqlUpdHspRef As String = _
         " UPDATE c  " & _
         " SET " & _
         " c.REFERENCE_CD                   =@REFERENCE_CD      " & _
         ",c.REFERENCE_NM                   =@REFERENCE_NM      " & _
         ",c.LASTUPD_DT                     =@LASTUPD_DT      " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " & _
         "FROM MTW_SEARCH_WORK      " & _
         "INNER JOIN LORRIRIA_CH AS c   " & _
         "ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         "AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         "AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（入院情報）
    '再入院フラグ・前回自院他院区分
    Public Const SqlUpdNyuCH_S As String = _
         " UPDATE c    " & _
         " SET " & _
         " c.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD     " & _
         ",c.READMISSION_FLG                =@READMISSION_FLG     " & _
         ",c.LAST_SELF_OTHER_HSP_DIV        =@LAST_SELF_OTHER_HSP_DIV " & _
         " FROM MTW_SEARCH_WORK      " & _
         " INNER JOIN LORRIRIA_CH AS c   " & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         " AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " & _
         "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（入院情報）
    '当該疾病での再入院フラグ
    Public Const SqlUpdNyuCH_D As String = _
         " UPDATE c    " & _
         " SET " & _
         " c.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD     " & _
         ",c.DISEASE_READMISSION_FLG        =@READMISSION_FLG " & _
         " FROM MTW_SEARCH_WORK      " & _
         " INNER JOIN LORRIRIA_CH AS c   " & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         " AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " & _
         "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（入院情報）（前回退院日付）
    Public Const SqlUpdNyuHSP_DT_S As String = _
         " UPDATE c    " & _
         " SET " & _
         " c.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD" & _
         ",c.LAST_OUT_HSP_DT                = (CASE WHEN @FLG_ON = '0' " & _
         "  THEN NULL WHEN c.LAST_OUT_HSP_DT IS NULL THEN h.OUT_HSP_DT ELSE c.LAST_OUT_HSP_DT END) " & _
         " FROM MTW_SEARCH_WORK      " & _
         " INNER JOIN LORRIRIA_CH AS c   " & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         " AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " & _
         "  LEFT JOIN LORRIRIA_HSP AS h  " & _
         "  ON c.PATIENT_NO                     = h.PATIENT_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

    'レセ電情報の更新（入院情報）（同一疾病での前回入院日付）
    Public Const SqlUpdNyuHSP_DT_D As String = _
         " UPDATE c    " & _
         " SET " & _
         " c.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD" & _
         ",c.SAME_DISEASE_LAST_HSP_DT       = (CASE WHEN @FLG_ON = '0' THEN NULL " & _
                                                 " WHEN c.SAME_DISEASE_LAST_HSP_DT IS NULL THEN h.HSP_DT  " & _
                                                                                        " ELSE c.SAME_DISEASE_LAST_HSP_DT END) " & _
         " FROM MTW_SEARCH_WORK      " & _
         " INNER JOIN LORRIRIA_CH AS c   " & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
         " AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " & _
         "  LEFT JOIN LORRIRIA_HSP AS h  " & _
         "  ON c.PATIENT_NO                     = h.PATIENT_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM"

'□h（入院履歴情報）
    'レセ電情報の更新「入院履歴」（再入院フラグ　主診用）
    Public Const SqlUpdHSP_HIST_NO_S_DPM As String = _
         " UPDATE h    " & _
         " SET " & _
         " h.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD     " & _
         ",h.READMISSION_FLG                = c.READMISSION_FLG    " & _
         ",h.LAST_SELF_OTHER_HSP_DIV        = c.LAST_SELF_OTHER_HSP_DIV  " & _
         ",h.LAST_OUT_HSP_DT                = c.LAST_OUT_HSP_DT" & _
         " FROM MTW_SEARCH_WORK " & _
         " INNER JOIN LORRIRIA_HSP AS h" & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO" & _
         "  LEFT JOIN LORRIRIA_CH AS c" & _
         "  ON h.PATIENT_NO                     = c.PATIENT_NO" & _
         "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" & _
         "  AND c.MAIN_DPM_FLG                    =@FLG_ON"

    'レセ電情報の更新「入院履歴」（再入院フラグ　部門用）
    Public Const SqlUpdHSP_HIST_NO_S_HSP As String = _
         " UPDATE h    " & _
         " SET " & _
         " h.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD     " & _
         ",h.READMISSION_FLG                = c.READMISSION_FLG    " & _
         ",h.LAST_SELF_OTHER_HSP_DIV        = c.LAST_SELF_OTHER_HSP_DIV  " & _
         ",h.LAST_OUT_HSP_DT                = c.LAST_OUT_HSP_DT" & _
         " FROM MTW_SEARCH_WORK " & _
         " INNER JOIN LORRIRIA_HSP AS h" & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO" & _
         "  LEFT JOIN LORRIRIA_CH AS c" & _
         "  ON h.PATIENT_NO                     = c.PATIENT_NO" & _
         "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" & _
         "  AND c.HSP_FLG                         =@FLG_ON"

    'レセ電情報の更新「入院履歴」（当該疾病での再入院フラグ　主診用）
    Public Const SqlUpdHSP_HIST_NO_D_DPM As String = _
         " UPDATE h    " & _
         " SET " & _
         " h.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD     " & _
         ",h.DISEASE_READMISSION_FLG        = c.DISEASE_READMISSION_FLG   " & _
         ",h.SAME_DISEASE_LAST_HSP_DT       = c.SAME_DISEASE_LAST_HSP_DT" & _
         " FROM MTW_SEARCH_WORK " & _
         " INNER JOIN LORRIRIA_HSP AS h" & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO" & _
         "  LEFT JOIN LORRIRIA_CH AS c" & _
         "  ON h.PATIENT_NO                     = c.PATIENT_NO" & _
         "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" & _
         "  AND c.MAIN_DPM_FLG                    =@FLG_ON"

    'レセ電情報の更新「入院履歴」（当該疾病での再入院フラグ　部門用）
    Public Const SqlUpdHSP_HIST_NO_D_HSP As String = _
         " UPDATE h    " & _
         " SET " & _
         " h.LASTUPD_DT                     =@LASTUPD_DT     " & _
         ",h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD     " & _
         ",h.DISEASE_READMISSION_FLG        = c.DISEASE_READMISSION_FLG   " & _
         ",h.SAME_DISEASE_LAST_HSP_DT       = c.SAME_DISEASE_LAST_HSP_DT" & _
         " FROM MTW_SEARCH_WORK " & _
         " INNER JOIN LORRIRIA_HSP AS h" & _
         " ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " & _
         " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO" & _
         "  LEFT JOIN LORRIRIA_CH AS c" & _
         "  ON h.PATIENT_NO                     = c.PATIENT_NO" & _
         "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO" & _
         " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" & _
         "  AND c.HSP_FLG                         =@FLG_ON"
    #End Region

End Class
