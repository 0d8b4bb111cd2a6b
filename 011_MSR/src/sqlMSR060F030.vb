' Holds the SQL text and the column and parameter names used to edit the disease rows of a chart
' and the chart's cancer-registry counts. Every UPDATE picks its target rows by joining the work
' table MTW_SEARCH_WORK filtered on @HOST_NM. A caller therefore fills that table with the
' patient, history, chart and serial keys for its host before running any statement. Disease rows
' in LORRIRIA_DISEASE match on all four keys; chart rows in LORRIRIA_CH match on the first three,
' so a chart listed under several serial numbers is matched once per listing. Each UPDATE also
' binds @HOST_NM, @LASTUPD_DT and @LASTUPDUSER_CD. The SELECTs turn a master disease entry into
' group codes and each code into a display name, and callers pass values between them through the
' prm and itm names.
Imports MSR.basConst

Public NotInheritable Class sqlMSR060F030

#Region "COMMON（テーブル：LORRIRIA_DISEASE 疾病情報（Item）)"

    'コード項目
    Public Const itmICD10_CD                As String = "ICD10_CD"
    ''' <summary>
    ''' These match the column names that sqlSelMstByomei returns from MTM_DISEASE, so a caller can
    ''' read that result by these names and hand each value to the prm parameter with the same stem.
    ''' </summary>
    Public Const itmL_GRP_CD                As String = "L_GRP_CD"
    Public Const itmM_GRP_CD                As String = "M_GRP_CD"
    ''' <summary>
    ''' S_GRP_CD keys MTM_DISEASE_S_GRP, the table that sqlSelGetMstS_GRP reads for the S group name
    ''' and sqlSelMstS_GRP reads for the L and M codes.
    ''' </summary>
    Public Const itmS_GRP_CD                As String = "S_GRP_CD"
    ''' <summary>
    ''' GRP300_CD is also returned, together with C_GRP_CD and DEATH_GRP_CD, by sqlSelMstB_C_GRP,
    ''' which reads MTM_DISEASE_CNV_C_GRP by ICD10 code.
    ''' </summary>
    Public Const itmGRP300_CD               As String = "GRP300_CD"
    ''' <summary>
    ''' A_GRP_CD and B_GRP_CD come back together from sqlSelMstB_ABC, which is keyed by C_GRP_CD, so
    ''' a C group code has to be known before these two can be looked up.
    ''' </summary>
    Public Const itmA_GRP_CD                As String = "A_GRP_CD"
    Public Const itmB_GRP_CD                As String = "B_GRP_CD"
    ''' <summary>
    ''' C_GRP_CD can come from two ICD10-keyed tables: MTM_DISEASE_CNV_C_GRP through
    ''' sqlSelMstB_C_GRP, and MTM_DISEASE_CNV_C_GRP4 through sqlSelMstB_C_GRP4. The statements here
    ''' do not choose between them.
    ''' </summary>
    Public Const itmC_GRP_CD                As String = "C_GRP_CD"
    ''' <summary>
    ''' DEATH_GRP_CD is likewise returned both by sqlSelMstB_C_GRP and by sqlSelMstDEATH_GRP, which
    ''' reads MTM_DEATH_GRP_4CNV by ICD10 code.
    ''' </summary>
    Public Const itmDEATH_GRP_CD            As String = "DEATH_GRP_CD"
    ''' <summary>
    ''' Among the SELECTs here only sqlSelMstByomei returns HSP_DISEASE_CD; no ICD10-keyed lookup
    ''' derives it.
    ''' </summary>
    Public Const itmHSP_DISEASE_CD          As String = "HSP_DISEASE_CD"

    '疾病名
    Public Const itmDISEASE_NM              As String = "DISEASE_NM"

#End Region

#Region "COMMON（テーブル：MTM_GRP_GL 分類（内容取得）item)"

    '項目名(G/L表表示用）
    Public Const itmL_GRP_NM                As String = "L_GRP_NM"
    ''' <summary>
    ''' Each name column is the single result of one sqlSelGetMst statement that reads its own
    ''' master table by the matching code, so a caller makes one lookup per code. An unknown code
    ''' yields an empty result set rather than a row with a null name.
    ''' </summary>
    Public Const itmM_GRP_NM                As String = "M_GRP_NM"
    Public Const itmS_GRP_NM                As String = "S_GRP_NM"
    Public Const itmGRP300_NM               As String = "GRP300_NM"
    Public Const itmA_GRP_NM                As String = "A_GRP_NM"
    Public Const itmB_GRP_NM                As String = "B_GRP_NM"
    Public Const itmC_GRP_NM                As String = "C_GRP_NM"
    ''' <summary>
    ''' DEATH_GRP_NM is read from MTM_DEATH_GRP by sqlSelGetMstDEATH_GRP. That is a different table
    ''' from MTM_DEATH_GRP_4CNV, which sqlSelMstDEATH_GRP uses to map an ICD10 code to a death group
    ''' code.
    ''' </summary>
    Public Const itmDEATH_GRP_NM            As String = "DEATH_GRP_NM"

#End Region

#Region "COMMON（テーブル：MTM_CNR_REG_STATUS がん登録証票)"

    ''' <summary>
    ''' Column names of MTM_CNR_REG_STATUS. LORRIRIA_DISEASE holds the same code as CNR_REG_STATUS_CD,
    ''' and the count statements join on it.
    ''' </summary>
    Public Const itmREG_STATUS_CD           As String = "REG_STATUS_CD"
    Public Const itmREG_STATUS_NM           As String = "REG_STATUS_NM"

#End Region

#Region "COMMON（パラメータ） ---------------------------------------------"

    Public Const prmOUT_ORDER                  As String = "@OUT_ORDER"

    Public Const prmICD10_CD             As String = "@ICD10_CD"
    Public Const prmL_GRP_CD             As String = "@L_GRP_CD"
    Public Const prmM_GRP_CD             As String = "@M_GRP_CD"
    Public Const prmS_GRP_CD             As String = "@S_GRP_CD"
    Public Const prmGRP300_CD            As String = "@GRP300_CD"
    Public Const prmA_GRP_CD             As String = "@A_GRP_CD"
    Public Const prmB_GRP_CD             As String = "@B_GRP_CD"
    Public Const prmC_GRP_CD             As String = "@C_GRP_CD"
    Public Const prmDEATH_GRP_CD         As String = "@DEATH_GRP_CD"
    Public Const prmHSP_DISEASE_CD       As String = "@HSP_DISEASE_CD"

    Public Const prmDISEASE             As String  = "@DISEASE"

    ''' <summary>
    ''' Written to LORRIRIA_DISEASE by sqlUpdByomeiKan and sqlUpdByomeiNMKan. It is also a key of
    ''' sqlSelMstByomei, matched against MTM_DISEASE.MNG_DIV.
    ''' </summary>
    Public Const prmDISEASE_MNG_DIV     As String = "@DISEASE_MNG_DIV"
    Public Const prmDISEASE_MNG_NO      As String = "@DISEASE_MNG_NO"

    ''' <summary>
    ''' Written to LORRIRIA_DISEASE.CNR_REG_STATUS_CD by sqlUpdCNR_REG_CD. The count statements read that
    ''' column through an inner join on MTM_CNR_REG_STATUS.REG_STATUS_CD, so they see a new status
    ''' only when run after this update. A status code absent from that master is never counted.
    ''' </summary>
    Public Const prmCNR_REG_STATUS_CD   As String = "@CNR_REG_STATUS_CD"
    ''' <summary>
    ''' Same split as the expected count: the caller supplies it for sqlUpdCNR_Zero, and
    ''' sqlUpdCNR_REG_CNT_Set computes it. Both write LORRIRIA_CH, joined on patient, history and chart
    ''' number only.
    ''' </summary>
    Public Const prmCNR_REG_COUNT       As String = "@CNR_REG_COUNT"

    ''' <summary>
    ''' Bound only by sqlUpdCNR_Zero, which stores a caller-supplied value in LORRIRIA_CH.
    ''' sqlUpdCNR_REG_EXP_CNT_Set computes the same column from a count and takes no value here.
    ''' </summary>
    Public Const prmCNR_REG_EXPECTED_COUNT  As String = "@CNR_REG_EXPECTED_COUNT"
    ''' <summary>
    ''' Written per disease row in LORRIRIA_DISEASE by sqlUpdCNR_REG_DT, not to LORRIRIA_CH where the counts
    ''' are kept.
    ''' </summary>
    Public Const prmCNR_REG_EXTRACT_DT      As String = "@CNR_REG_EXTRACT_DT"
    Public Const prmDISEASE_OUTCOME_CD      As String = "@DISEASE_OUTCOME_CD"
    ''' <summary>
    ''' Compared with MTM_CNR_REG_STATUS.FIXED_CD in sqlUpdCNR_REG_EXP_CNT_Set,
    ''' sqlUpdCNR_REG_CNT_Set and sqlSelCNR_Cnt. Their count subqueries are identical, so the value
    ''' bound here alone decides which statuses are counted, and only the target column separates
    ''' the expected count from the count. Each count covers every disease row of the chart
    ''' (PATIENT_NO, HSP_HISTORY_NO, CH_NO).
    ''' </summary>
    Public Const prmFIX_CD                  As String = "@FIX_CD"
#End Region

#Region "フォーム２の疾病情報の更新処理（sqlMSR060F030.vb）"
    ' 20130213 SQL 追加
    '------------------------------------------------------------------------------------
    '　フォーム２の疾病情報の更新処理　　
    '　　・病名区分　１（保留）
    '------------------------------------------------------------------------------------
    Public Const sqlUpdByomeiNM As String = _
        " UPDATE i SET " & _
        " i.ICD10_CD                            = @ICD10_CD " & _
        ",i.L_GRP_CD                            = @L_GRP_CD " & _
        ",i.M_GRP_CD                            = @M_GRP_CD " & _
        ",i.S_GRP_CD                            = @S_GRP_CD " & _
        ",i.GRP300_CD                           = @GRP300_CD " & _
        ",i.A_GRP_CD                            = @A_GRP_CD " & _
        ",i.B_GRP_CD                            = @B_GRP_CD " & _
        ",i.C_GRP_CD                            = @C_GRP_CD " & _
        ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " & _
        ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " & _
        ",i.DISEASE                             = @DISEASE " & _
        ",i.LASTUPD_DT                          =@LASTUPD_DT " & _
        ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD " & _
        "FROM MTW_SEARCH_WORK " & _
        " INNER JOIN LORRIRIA_DISEASE AS i  " & _
        " ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " & _
        " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " & _
        " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
    '------------------------------------------------------------------------------------
    '　フォーム２の疾病情報の更新処理　　
    '　　・病名区分　１以外（保留）
    '------------------------------------------------------------------------------------
    Public Const sqlUpdByomeiKan As String = _
        " UPDATE i SET " & _
        " i.ICD10_CD                            = @ICD10_CD " & _
        ",i.L_GRP_CD                            = @L_GRP_CD " & _
        ",i.M_GRP_CD                            = @M_GRP_CD " & _
        ",i.S_GRP_CD                            = @S_GRP_CD " & _
        ",i.GRP300_CD                           = @GRP300_CD " & _
        ",i.A_GRP_CD                            = @A_GRP_CD " & _
        ",i.B_GRP_CD                            = @B_GRP_CD " & _
        ",i.C_GRP_CD                            = @C_GRP_CD " & _
        ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " & _
        ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " & _
        ",i.DISEASE_MNG_DIV                     = @DISEASE_MNG_DIV " & _
        ",i.DISEASE_MNG_NO                      = @DISEASE_MNG_NO " & _
        ",i.LASTUPD_DT                          =@LASTUPD_DT " & _
        ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD " & _
        "FROM MTW_SEARCH_WORK " & _
        " INNER JOIN LORRIRIA_DISEASE AS i  " & _
        " ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " & _
        " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " & _
        " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

    ''' <summary>
    ''' This statement writes the union of the sqlUpdByomeiNM and sqlUpdByomeiKan SET lists in one
    ''' pass: the ten codes, the DISEASE column, and the management division and number. The four
    ''' disease variants share the same join and WHERE, so a change to how rows are picked must be
    ''' made in each of them to keep them updating the same rows.
    ''' </summary>
    Public Const sqlUpdByomeiNMKan As String = _
        " UPDATE i SET " & _
        " i.ICD10_CD                            = @ICD10_CD " & _
        ",i.L_GRP_CD                            = @L_GRP_CD " & _
        ",i.M_GRP_CD                            = @M_GRP_CD " & _
        ",i.S_GRP_CD                            = @S_GRP_CD " & _
        ",i.GRP300_CD                           = @GRP300_CD " & _
        ",i.A_GRP_CD                            = @A_GRP_CD " & _
        ",i.B_GRP_CD                            = @B_GRP_CD " & _
        ",i.C_GRP_CD                            = @C_GRP_CD " & _
        ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " & _
        ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " & _
        ",i.DISEASE                             = @DISEASE " & _
        ",i.DISEASE_MNG_DIV                     = @DISEASE_MNG_DIV " & _
        ",i.DISEASE_MNG_NO                      = @DISEASE_MNG_NO " & _
        ",i.LASTUPD_DT                          =@LASTUPD_DT " & _
        ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD " & _
        "FROM MTW_SEARCH_WORK " & _
        " INNER JOIN LORRIRIA_DISEASE AS i  " & _
        " ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " & _
        " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " & _
        " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

    Public Const sqlUpdByomeiICD10 As String = _
        " UPDATE i SET " & _
        " i.ICD10_CD                            = @ICD10_CD " & _
        ",i.L_GRP_CD                            = @L_GRP_CD " & _
        ",i.M_GRP_CD                            = @M_GRP_CD " & _
        ",i.S_GRP_CD                            = @S_GRP_CD " & _
        ",i.GRP300_CD                           = @GRP300_CD " & _
        ",i.A_GRP_CD                            = @A_GRP_CD " & _
        ",i.B_GRP_CD                            = @B_GRP_CD " & _
        ",i.C_GRP_CD                            = @C_GRP_CD " & _
        ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " & _
        ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " & _
        ",i.LASTUPD_DT                          =@LASTUPD_DT " & _
        ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD " & _
        "FROM MTW_SEARCH_WORK " & _
        " INNER JOIN LORRIRIA_DISEASE AS i  " & _
        " ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " & _
        " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " & _
        " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
    '------------------------------------------------------------------------------------
    '　フォーム２の疾病情報の更新処理　　
    '　　・病名区分　１(疾病名不明）
    '------------------------------------------------------------------------------------
    Public Const sqlUpdCNR_REG_CD As String = _
        " UPDATE i SET " & _
        " i.CNR_REG_STATUS_CD                   = @CNR_REG_STATUS_CD " & _
        ",i.LASTUPD_DT                          =@LASTUPD_DT " & _
        ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD " & _
        " FROM MTW_SEARCH_WORK " & _
        " INNER JOIN LORRIRIA_DISEASE AS i   " & _
        " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " & _
        " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " & _
        " AND MTW_SEARCH_WORK.SERIAL_NO        = i.DISEASE_SERIAL_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

    '------------------------------------------------------------------------------------
    '　フォーム２のがん登録用報告件数　　
    '　　・がん登録証票97
    '------------------------------------------------------------------------------------
    Public Const sqlUpdCNR_Zero As String = _
       " UPDATE c SET " & _
       "        c.CNR_REG_EXPECTED_COUNT        = @CNR_REG_EXPECTED_COUNT" & _
       "      , c.CNR_REG_COUNT                 = @CNR_REG_COUNT" & _
       "      , c.LASTUPD_DT                    =@LASTUPD_DT" & _
       "      , c.LASTUPDUSER_CD                =@LASTUPDUSER_CD " & _
       " FROM MTW_SEARCH_WORK " & _
       " INNER JOIN LORRIRIA_CH AS c   " & _
       " ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " & _
       " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " & _
       " AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" & _
       " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

    '------------------------------------------------------------------------------------
    '　フォーム２のがん登録用報告件数　　
    '　　・がん登録証票以外の件数
    '------------------------------------------------------------------------------------
    Public Const sqlUpdCNR_REG_EXP_CNT_Set As String = _
       " UPDATE c SET " & _
       "         c.CNR_REG_EXPECTED_COUNT       = " & _
       "(SELECT Count(MTM_CNR_REG_STATUS.FIXED_CD) AS CNT " & _
       " FROM LORRIRIA_DISEASE AS i " & _
       "      INNER JOIN MTM_CNR_REG_STATUS " & _
       "   ON i.CNR_REG_STATUS_CD              = MTM_CNR_REG_STATUS.REG_STATUS_CD" & _
       " WHERE MTM_CNR_REG_STATUS.FIXED_CD      = @FIX_CD " & _
       "  AND i.PATIENT_NO                     = MTW_SEARCH_WORK.PATIENT_NO " & _
       "  AND i.HSP_HISTORY_NO                 = MTW_SEARCH_WORK.HSP_HISTORY_NO " & _
       "  AND i.CH_NO                          = MTW_SEARCH_WORK.CH_NO  )      " & _
       "  , c.LASTUPD_DT                   =@LASTUPD_DT     " & _
       "  , c.LASTUPDUSER_CD               =@LASTUPDUSER_CD  " & _
       " FROM MTW_SEARCH_WORK " & _
       " INNER JOIN LORRIRIA_CH AS c    " & _
       " ON MTW_SEARCH_WORK.PATIENT_NO      = c.PATIENT_NO   " & _
       " AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = c.HSP_HISTORY_NO   " & _
       " AND MTW_SEARCH_WORK.CH_NO           = c.CH_NO " & _
       " WHERE MTW_SEARCH_WORK.HOST_NM         = @HOST_NM"
    '------------------------------------------------------------------------------------
    '　フォーム２のがん登録用報告件数　　
    '　　がん登録証票の件数
    '------------------------------------------------------------------------------------
    Public Const sqlUpdCNR_REG_CNT_Set As String = _
       " UPDATE c SET " & _
       "        c.CNR_REG_COUNT                 = " & _
       "(SELECT Count(MTM_CNR_REG_STATUS.FIXED_CD) AS CNT " & _
       " FROM LORRIRIA_DISEASE AS i " & _
       "      INNER JOIN MTM_CNR_REG_STATUS " & _
       "   ON i.CNR_REG_STATUS_CD              = MTM_CNR_REG_STATUS.REG_STATUS_CD" & _
       " WHERE MTM_CNR_REG_STATUS.FIXED_CD      = @FIX_CD " & _
       "  AND i.PATIENT_NO                     = MTW_SEARCH_WORK.PATIENT_NO " & _
       "  AND i.HSP_HISTORY_NO                 = MTW_SEARCH_WORK.HSP_HISTORY_NO " & _
       "  AND i.CH_NO                          = MTW_SEARCH_WORK.CH_NO  )     " & _
       "  , c.LASTUPD_DT                    =@LASTUPD_DT    " & _
       "  , c.LASTUPDUSER_CD                =@LASTUPDUSER_CD  " & _
       " FROM MTW_SEARCH_WORK " & _
       " INNER JOIN LORRIRIA_CH AS c    " & _
       " ON MTW_SEARCH_WORK.PATIENT_NO      = c.PATIENT_NO   " & _
       " AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = c.HSP_HISTORY_NO   " & _
       " AND MTW_SEARCH_WORK.CH_NO           = c.CH_NO " & _
       " WHERE MTW_SEARCH_WORK.HOST_NM         = @HOST_NM"
    '------------------------------------------------------------------------------------
    '　フォーム２のがん登録用報告件数　　
    '　　がん登録証票の件数
    '------------------------------------------------------------------------------------
    Private Const sqlSelCNR_Cnt As String = _
       "SELECT Count(MTM_CNR_REG_STATUS.FIXED_CD) AS CNT " & _
       " FROM LORRIRIA_DISEASE AS i " & _
       "      INNER JOIN MTM_CNR_REG_STATUS " & _
       "   ON i.CNR_REG_STATUS_CD              = MTM_CNR_REG_STATUS.REG_STATUS_CD" & _
       " WHERE MTM_CNR_REG_STATUS.FIXED_CD      = @FIX_CD " & _
       "  AND i.PATIENT_NO                     = MTW_SEARCH_WORK.PATIENT_NO " & _
       "  AND i.HSP_HISTORY_NO                 = MTW_SEARCH_WORK.HSP_HISTORY_NO " & _
       "  AND i.CH_NO                          = MTW_SEARCH_WORK.CH_NO  "

    '------------------------------------------------------------------------------------
    '　フォーム２のがん登録抽出日　　
    '　　・がん登録抽出日
    '------------------------------------------------------------------------------------
    Public Const sqlUpdCNR_REG_DT As String = _
        " UPDATE i SET " & _
        "       i.CNR_REG_EXTRACT_DT            = @CNR_REG_EXTRACT_DT" & _
        "       ,i.LASTUPD_DT                    =@LASTUPD_DT" & _
        "       ,i.LASTUPDUSER_CD                =@LASTUPDUSER_CD " & _
        " FROM MTW_SEARCH_WORK      " & _
        " INNER JOIN LORRIRIA_DISEASE AS i   " & _
        " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " & _
        " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " & _
        " AND MTW_SEARCH_WORK.SERIAL_NO        = i.DISEASE_SERIAL_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

#End Region

#Region "フォーム２の疾病情報の更新処理（MSR060F035.vb）"
    '----------------------------------------------------------------------------------------
    '　フォーム２の疾病情報の更新処理　　
    '　　・死因結果の更新
    '----------------------------------------------------------------------------------------
    Public Const sqlUpdDISEASE_OUTCOME_CD As String = _
        " UPDATE i SET " & _
        "       i.DISEASE_OUTCOME_CD            = @DISEASE_OUTCOME_CD" & _
        "       ,i.LASTUPD_DT                    =@LASTUPD_DT" & _
        "       ,i.LASTUPDUSER_CD                =@LASTUPDUSER_CD " & _
        " FROM MTW_SEARCH_WORK      " & _
        " INNER JOIN LORRIRIA_DISEASE AS i   " & _
        " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " & _
        " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " & _
        " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " & _
        " AND MTW_SEARCH_WORK.SERIAL_NO        = i.DISEASE_SERIAL_NO" & _
        " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
#End Region

#Region "フォーム２の病名の取得（MSR060F035.vb）"

    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　疾病マスタ（MTM_DISEASE）から病名を取得する。
    '------------------------------------------------------------------------------------
    Public Const sqlSelMstByomei As String = _
        " SELECT " & _
        "      ICD10_CD " & _
        "     ,DISEASE_NM " & _
        "     ,L_GRP_CD " & _
        "     ,M_GRP_CD " & _
        "     ,S_GRP_CD " & _
        "     ,GRP300_CD " & _
        "     ,A_GRP_CD " & _
        "     ,B_GRP_CD " & _
        "     ,C_GRP_CD " & _
        "     ,DEATH_GRP_CD " & _
        "     ,HSP_DISEASE_CD " & _
        " FROM MTM_DISEASE" & _
        " WHERE MNG_DIV  = @DISEASE_MNG_DIV " & _
        "  AND MNG_NO   = @DISEASE_MNG_NO"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　疾病マスタ（MTM_DISEASE）から病名を取得する。
    '------------------------------------------------------------------------------------
    Public Const sqlSelMstS_GRP As String = _
        " SELECT " & _
        "      L_GRP_CD " & _
        "     ,M_GRP_CD " & _
        " FROM MTM_DISEASE_S_GRP" & _
        " WHERE S_GRP_CD  = @ICD10_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　疾病マスタ（MTM_DISEASE）から病名を取得する。
    '------------------------------------------------------------------------------------
    Public Const sqlSelMstB_C_GRP As String = _
        " SELECT " & _
        "      GRP300_CD " & _
        "     ,C_GRP_CD " & _
        "     ,DEATH_GRP_CD " & _
        " FROM MTM_DISEASE_CNV_C_GRP" & _
        " WHERE ICD10_CD = @ICD10_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　疾病マスタ（MTM_DISEASE）から病名を取得する。
    '------------------------------------------------------------------------------------
    Public Const sqlSelMstB_C_GRP4 As String = _
        " SELECT " & _
        "      C_GRP_CD " & _
        " FROM MTM_DISEASE_CNV_C_GRP4" & _
        " WHERE ICD10_CD = @ICD10_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　疾病マスタ（MTM_DISEASE）から病名を取得する。
    '------------------------------------------------------------------------------------
    Public Const sqlSelMstDEATH_GRP As String = _
        " SELECT " & _
        "      DEATH_GRP_CD " & _
        " FROM MTM_DEATH_GRP_4CNV" & _
        " WHERE ICD10_CD = @ICD10_CD"

    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　疾病マスタ（MTM_DISEASE）から病名を取得する。
    '------------------------------------------------------------------------------------
    Public Const sqlSelMstB_ABC As String = _
        " SELECT " & _
        "      A_GRP_CD " & _
        "     ,B_GRP_CD " & _
        " FROM MTM_DISEASE_CNVT_ABC_DIV" & _
        " WHERE C_GRP_CD   = @C_GRP_CD"

    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表のL群をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMstL_GRP As String = _
        " SELECT " & _
        "      L_GRP_NM " & _
        " FROM MTM_DISEASE_L_GRP" & _
        " WHERE L_GRP_CD   = @L_GRP_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表のM群をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMstM_GRP As String = _
        " SELECT " & _
        "      M_GRP_NM " & _
        " FROM MTM_DISEASE_M_GRP" & _
        " WHERE M_GRP_CD   = @M_GRP_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表のS群をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMstS_GRP As String = _
        " SELECT " & _
        "      S_GRP_NM " & _
        " FROM MTM_DISEASE_S_GRP" & _
        " WHERE S_GRP_CD   = @S_GRP_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表の300項目（GRP300・M）をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMst300_GRP As String = _
        " SELECT " & _
        "      GRP300_NM " & _
        " FROM MTM_DISEASE_300GRP" & _
        " WHERE GRP300_CD  = @GRP300_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表のa群をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMstA_GRP As String = _
        " SELECT " & _
        "      A_GRP_NM " & _
        " FROM MTM_DISEASE_A_GRP" & _
        " WHERE A_GRP_CD   = @A_GRP_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表のb群をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMstB_GRP As String = _
        " SELECT " & _
        "      B_GRP_NM " & _
        " FROM MTM_DISEASE_B_GRP" & _
        " WHERE B_GRP_CD   = @B_GRP_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表のc群をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMstC_GRP As String = _
        " SELECT " & _
        "      C_GRP_NM " & _
        " FROM MTM_DISEASE_C_GRP" & _
        " WHERE C_GRP_CD   = @C_GRP_CD"
    '------------------------------------------------------------------------------------
    '　フォーム２の病名の取得（MSR060F035.vb）　　
    '　　G/L表の死因群をマスタから取得する
    '------------------------------------------------------------------------------------
    Public Const sqlSelGetMstDEATH_GRP As String = _
        " SELECT " & _
        "      DEATH_GRP_NM " & _
        " FROM MTM_DEATH_GRP" & _
        " WHERE DEATH_GRP_CD = @DEATH_GRP_CD"

#End Region

End Class
