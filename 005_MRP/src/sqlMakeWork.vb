Option Strict On

Public NotInheritable Class sqlMakeWork

#Region " datDpcMst構造体 "
    '-------------------------------------------------------------------------------
    '　DPC項目マスタ構造体
    '-------------------------------------------------------------------------------
    Public NotInheritable Class datDpcMst
        ''' <summary>
        ''' One instance per row of sqlSel_DpcMst. The fields follow that query's five columns, and
        ''' the query returns at most 100 rows ordered by M_GRP_CD.
        ''' </summary>
        Public TABLE_CD As String = Nothing               'テーブルコード
        ''' <summary>
        ''' String fields start as Nothing, so a column that the reader never assigns stays Nothing,
        ''' which is not the same as an empty string.
        ''' </summary>
        Public FIELD_NM As String = Nothing               'フィールド名
        ''' <summary>
        ''' Nothing on an Integer is 0, so an unset extract target reads as 0 rather than as
        ''' missing.
        ''' </summary>
        Public EXTRACT_OBJECT As Integer = Nothing        '抽出対象
        Public CONTENT As String = Nothing                '内容
        Public CONTENT_RNM As String = Nothing            '内容略称
    End Class
#End Region

#Region " パラメータ宣言 "
    Public Const prmOUT_ORDER As String = "@OUT_ORDER"
    Public Const prmOPE_DIV As String = "@OPE_DIV"
#End Region

#Region " SELECT定数 "
    ' 群のSelect
    Private Const sqlNewCH As String = _
            "SELECT " _
                    & "c.PATIENT_NO," _
                    & "c.HSP_HISTORY_NO AS NEW_HSP_NO," _
                    & "c.CH_NO          AS NEW_CH_NO," _
                    & "ROW_NUMBER() OVER ( PARTITION BY c.PATIENT_NO ORDER BY c.HSP_HISTORY_NO DESC, c.CH_NO DESC) AS ROWNUM " _
            & " FROM MTW_SEARCH_WORK AS w" _
            & " INNER JOIN LORRIRIA_CH as c " _
            & "ON w.PATIENT_NO = c.PATIENT_NO" _
            & " WHERE w.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' In sqlNewCH the rows are numbered per patient, with the highest HSP_HISTORY_NO first and
    ''' then the highest CH_NO. Joining only ROWNUM 1 gives every work row of a patient the same
    ''' latest stay and CH, whatever its own HSP_HISTORY_NO is. For example, stays 1 and 2, with
    ''' stay 2 holding CH 1 and 3, give NEW_HSP_NO 2 and NEW_CH_NO 3 on all of that patient's rows.
    ''' A patient with no LORRIRIA_CH row is not joined, so the patient's NEW_* columns stay as they
    ''' were.
    ''' </summary>
    Public Const sqlUpd_SEARCH_WORK As String = _
             "UPDATE MTW_SEARCH_WORK SET" _
                & " NEW_HSP_NO     = a.NEW_HSP_NO," _
                & "NEW_CH_NO      = a.NEW_CH_NO," _
                & "LASTUPDUSER_CD = @LASTUPDUSER_CD," _
                & "LASTUPD_DT     = @LASTUPD_DT" _
            & " FROM MTW_SEARCH_WORK AS w" _
            & " INNER JOIN" _
                & " (" & sqlNewCH & ") as a " _
            & "   ON w.PATIENT_NO     = a.PATIENT_NO" _
            & "  AND 1                = a.ROWNUM" _
            & " WHERE w.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' Clears only this host's rows. It must run before sqlIns_SEARCH_WORK, or leftover rows from
    ''' an earlier search are grouped into MTW_SEARCH_DPC with the new ones.
    ''' </summary>
    Public Const sqlDel_SEARCH_WORK As String = _
             "DELETE FROM MTW_SEARCH_WORK" _
            & " WHERE HOST_NM = @HOST_NM"

    ''' <summary>
    ''' Inserts one work row per execution. The caller supplies every value, including SERIAL_NO and
    ''' OUT_ORDER.
    ''' </summary>
    Public Const sqlIns_SEARCH_WORK As String = _
             "INSERT INTO MTW_SEARCH_WORK(" & _
                    "HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,OUT_ORDER,LASTUPDUSER_CD,LASTUPD_DT)" & _
            " VALUES (@HOST_NM,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO,@OUT_ORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"

    ''' <summary>
    ''' Clears this host's DPC rows before sqlIns_DPC. Otherwise rows from an earlier run stay
    ''' beside the regrouped ones, and the later updates write to both.
    ''' </summary>
    Public Const sqlDel_DPC As String = _
             "DELETE FROM MTW_SEARCH_DPC" _
             & " WHERE HOST_NM=@HOST_NM"

    ''' <summary>
    ''' Collapses work rows into one DPC row per host, patient and stay. For example, three work
    ''' rows for the same patient and stay with CH_NO 1, 2 and 3 become a single row. MAX picks one
    ''' user code when those rows differ. Only the key and audit columns are written here. Disease,
    ''' operation and ASST columns stay empty until the UPDATE statements below fill them. Those
    ''' statements never insert rows, so this must run after the work table is filled.
    ''' </summary>
    Public Const sqlIns_DPC As String = _
             "INSERT INTO MTW_SEARCH_DPC ( " _
                & "HOST_NM," _
                & "PATIENT_NO," _
                & "HSP_HISTORY_NO," _
                & "LASTUPDUSER_CD," _
                & "LASTUPD_DT" _
            & ")SELECT HOST_NM,PATIENT_NO,HSP_HISTORY_NO,MAX(LASTUPDUSER_CD),@LASTUPD_DT " _
            & " FROM MTW_SEARCH_WORK" _
            & " WHERE HOST_NM=@HOST_NM" _
            & " GROUP BY HOST_NM,PATIENT_NO,HSP_HISTORY_NO"

    Public Const sqlUpd_Disease1 As String = _
           "UPDATE MTW_SEARCH_DPC SET " _
            & "ICD10_CD01" & vbTab & "= s1.ICD10_CD," _
            & "DISEASE01" & vbTab & "= s1.DISEASE," _
            & "ICD10_CD02" & vbTab & "= s2.ICD10_CD," _
            & "DISEASE02" & vbTab & "= s2.DISEASE," _
            & "ICD10_CD03" & vbTab & "= s3.ICD10_CD," _
            & "DISEASE03" & vbTab & "= s3.DISEASE," _
            & "ICD10_CD04" & vbTab & "= s4.ICD10_CD," _
            & "DISEASE04" & vbTab & "= s4.DISEASE," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
            & " FROM MTW_SEARCH_DPC p " _
            & " LEFT JOIN " _
                & "(SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE,ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
                    & " FROM MTW_SEARCH_DPC AS w" _
                    & " INNER JOIN LORRIRIA_CH          AS c " _
                    & " ON w.PATIENT_NO      = c.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
                    & " INNER JOIN LORRIRIA_DISEASE     AS d " _
                    & " ON c.PATIENT_NO      = d.PATIENT_NO" _
                        & "                                 AND c.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
                        & "                                 AND c.CH_NO           = d.CH_NO" _
                    & " INNER JOIN MTM_DISEASE_DIV AS m " _
                    & " ON d.DISEASE_DIV     = m.DISEASE_DIV_CD" _
                    & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  c.MAIN_DPM_FLG           = @FLG_ON" _
                    & "  AND  m.FIXED_CD               = @FIXED_CD" _
                & ") AS s1" _
            & " ON p.PATIENT_NO         = s1.PATIENT_NO" _
                & "       AND p.HSP_HISTORY_NO     = s1.HSP_HISTORY_NO" _
                & "       AND 1                    = s1.ROW_NO" _
            & " LEFT JOIN " _
                & "(SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE,ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
                    & " FROM MTW_SEARCH_DPC AS w" _
                    & " INNER JOIN LORRIRIA_DISEASE     AS d " _
                    & " ON w.PATIENT_NO      = d.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
                    & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  d.HSP_CHANCE_DISEASE_FLG = @FLG_ON" _
                & ") AS s2" _
            & " ON p.PATIENT_NO         = s2.PATIENT_NO" _
                & "       AND p.HSP_HISTORY_NO     = s2.HSP_HISTORY_NO" _
                & "       AND 1                    = s2.ROW_NO" _
            & " LEFT JOIN " _
                & "(SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE,ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
                    & " FROM MTW_SEARCH_DPC AS w" _
                    & " INNER JOIN LORRIRIA_DISEASE     AS d " _
                    & " ON w.PATIENT_NO      = d.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
                    & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  d.DISEASE_MED_RES_FLG1   = @FLG_ON" _
                & ") AS s3" _
            & " ON p.PATIENT_NO         = s3.PATIENT_NO" _
                & "       AND p.HSP_HISTORY_NO     = s3.HSP_HISTORY_NO" _
                & "       AND 1                    = s3.ROW_NO" _
            & " LEFT JOIN " _
                & "(SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE,ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
                    & " FROM MTW_SEARCH_DPC AS w" _
                    & " INNER JOIN LORRIRIA_DISEASE     AS d " _
                    & " ON w.PATIENT_NO      = d.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
                    & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  d.DISEASE_MED_RES_FLG2   = @FLG_ON" _
                & ") AS s4" _
            & " ON p.PATIENT_NO         = s4.PATIENT_NO" _
                & "       AND p.HSP_HISTORY_NO     = s4.HSP_HISTORY_NO" _
                & "       AND 1                    = s4.ROW_NO" _
            & " WHERE p.HOST_NM = @HOST_NM"

    '取得するレコード行番Subクエリー作成関数
    Public Const sqlUpd_Disease5 As String = _
           "UPDATE MTW_SEARCH_DPC SET " _
            & "ICD10_CD05" & vbTab & "= s1.ICD10_CD," _
            & "DISEASE05" & vbTab & "= s1.DISEASE," _
            & "ICD10_CD06" & vbTab & "= s2.ICD10_CD," _
            & "DISEASE06" & vbTab & "= s2.DISEASE," _
            & "ICD10_CD07" & vbTab & "= s3.ICD10_CD," _
            & "DISEASE07" & vbTab & "= s3.DISEASE," _
            & "ICD10_CD08" & vbTab & "= s4.ICD10_CD," _
            & "DISEASE08" & vbTab & "= s4.DISEASE," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
            & " FROM MTW_SEARCH_DPC AS p" _
            & " INNER JOIN " _
                & "(" & sqlSel_Disese5 _
                & ") AS s1" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s1.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s1.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 1" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s1.ROW_NO " _
            & " LEFT JOIN " _
                & "(" & sqlSel_Disese5 _
                & ") AS s2" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s2.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s2.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 2" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s2.ROW_NO " _
            & " LEFT JOIN " _
                & "(" & sqlSel_Disese5 _
                & ") AS s3" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s3.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s3.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 3" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s3.ROW_NO " _
            & " LEFT JOIN " _
                & "(" & sqlSel_Disese5 _
                & ") AS s4" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s4.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s4.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 4" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s4.ROW_NO" _
             & " WHERE p.HOST_NM = @HOST_NM"

    '_HSP_DISEASE_FLGのSELECT文（サブクエリー用）
    Private Const sqlSel_Disese5 As String = _
                "SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE,ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
                    & " FROM MTW_SEARCH_DPC w" _
                    & " INNER JOIN LORRIRIA_DISEASE     AS d " _
                    & " ON w.PATIENT_NO      = d.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
                    & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  d.HSP_DISEASE_FLG        = @FLG_ON"

    '取得するレコード行番Subクエリー作成関数
    Public Const sqlUpd_Disease9 As String = _
           "UPDATE MTW_SEARCH_DPC SET " _
            & "ICD10_CD09" & vbTab & "= s1.ICD10_CD," _
            & "DISEASE09" & vbTab & "= s1.DISEASE," _
            & "ICD10_CD10" & vbTab & "= s2.ICD10_CD," _
            & "DISEASE10" & vbTab & "= s2.DISEASE," _
            & "ICD10_CD11" & vbTab & "= s3.ICD10_CD," _
            & "DISEASE11" & vbTab & "= s3.DISEASE," _
            & "ICD10_CD12" & vbTab & "= s4.ICD10_CD," _
            & "DISEASE12" & vbTab & "= s4.DISEASE," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
            & " FROM MTW_SEARCH_DPC AS p" _
            & " INNER JOIN " _
                & "(" & sqlSel_Disese9 _
                & ") AS s1" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s1.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s1.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 1" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s1.ROW_NO " _
            & " LEFT JOIN " _
                & "(" & sqlSel_Disese9 _
                & ") AS s2" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s2.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s2.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 2" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s2.ROW_NO " _
            & " LEFT JOIN " _
                & "(" & sqlSel_Disese9 _
                & ") AS s3" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s3.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s3.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 3" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s3.ROW_NO " _
            & " LEFT JOIN " _
                & "(" & sqlSel_Disese9 _
                & ") AS s4" _
             & vbTab & " ON p.PATIENT_NO" & vbTab & vbTab & "= s4.PATIENT_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND p.HSP_HISTORY_NO" & vbTab & "= s4.HSP_HISTORY_NO" & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                            & vbTab & vbTab & vbTab & vbTab _
                & "AND 4" & vbTab & vbTab & vbTab & vbTab & vbTab & "= s4.ROW_NO" _
             & " WHERE p.HOST_NM = @HOST_NM"

    '_AFTER_HSP_DISEASE_FLGのSELECT文（サブクエリー用）
    Private Const sqlSel_Disese9 As String = _
                "SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE,ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
                    & " FROM MTW_SEARCH_DPC AS w" _
                    & " INNER JOIN LORRIRIA_DISEASE     AS d " _
                    & " ON w.PATIENT_NO      = d.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
                    & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON"

    '取得するレコード行番Subクエリー作成関数
    Public Const sqlUpd_Ope As String = _
           "UPDATE MTW_SEARCH_DPC SET " _
            & "OPE_NM01" & vbTab & vbTab & vbTab & "= o1.OPE_NM," _
            & "ICD9CM_CD01" & vbTab & vbTab & vbTab & "= o1.ICD9CM_CD," _
            & "SCORE_CD01" & vbTab & vbTab & vbTab & "= o1.SCORE_CD," _
            & "OPE_COUNT_CD01" & vbTab & vbTab & "= o1.OPE_COUNT_CD," _
            & "OPE_PART_CD01" & vbTab & vbTab & "= o1.OPE_PART_CD," _
            & "OPE_DT01" & vbTab & vbTab & vbTab & "= o1.OPE_DT," _
            & "ANESTHESIA_CD01" & vbTab & vbTab & "= o1.ANESTHESIA_CD," _
            & "OPE_NM02" & vbTab & vbTab & vbTab & "= o2.OPE_NM," _
            & "ICD9CM_CD02" & vbTab & vbTab & vbTab & "= o2.ICD9CM_CD," _
            & "SCORE_CD02" & vbTab & vbTab & vbTab & "= o2.SCORE_CD," _
            & "OPE_COUNT_CD02" & vbTab & vbTab & "= o2.OPE_COUNT_CD," _
            & "OPE_PART_CD02" & vbTab & vbTab & "= o2.OPE_PART_CD," _
            & "OPE_DT02" & vbTab & vbTab & vbTab & "= o2.OPE_DT," _
            & "ANESTHESIA_CD02" & vbTab & vbTab & "= o2.ANESTHESIA_CD," _
            & "OPE_NM03" & vbTab & vbTab & vbTab & "= o3.OPE_NM," _
            & "ICD9CM_CD03" & vbTab & vbTab & vbTab & "= o3.ICD9CM_CD," _
            & "SCORE_CD03" & vbTab & vbTab & vbTab & "= o3.SCORE_CD," _
            & "OPE_COUNT_CD03" & vbTab & vbTab & "= o3.OPE_COUNT_CD," _
            & "OPE_PART_CD03" & vbTab & vbTab & "= o3.OPE_PART_CD," _
            & "OPE_DT03" & vbTab & vbTab & vbTab & "= o3.OPE_DT," _
            & "ANESTHESIA_CD03" & vbTab & vbTab & "= o3.ANESTHESIA_CD," _
            & "OPE_NM04" & vbTab & vbTab & vbTab & "= o4.OPE_NM," _
            & "ICD9CM_CD04" & vbTab & vbTab & vbTab & "= o4.ICD9CM_CD," _
            & "SCORE_CD04" & vbTab & vbTab & vbTab & "= o4.SCORE_CD," _
            & "OPE_COUNT_CD04" & vbTab & vbTab & "= o4.OPE_COUNT_CD," _
            & "OPE_PART_CD04" & vbTab & vbTab & "= o4.OPE_PART_CD," _
            & "OPE_DT04" & vbTab & vbTab & vbTab & "= o4.OPE_DT," _
            & "ANESTHESIA_CD04" & vbTab & vbTab & "= o4.ANESTHESIA_CD," _
            & "OPE_NM05" & vbTab & vbTab & vbTab & "= o5.OPE_NM," _
            & "ICD9CM_CD05" & vbTab & vbTab & vbTab & "= o5.ICD9CM_CD," _
            & "SCORE_CD05" & vbTab & vbTab & vbTab & "= o5.SCORE_CD," _
            & "OPE_COUNT_CD05" & vbTab & vbTab & "= o5.OPE_COUNT_CD," _
            & "OPE_PART_CD05" & vbTab & vbTab & "= o5.OPE_PART_CD," _
            & "OPE_DT05" & vbTab & vbTab & vbTab & "= o5.OPE_DT," _
            & "ANESTHESIA_CD05" & vbTab & vbTab & "= o5.ANESTHESIA_CD," _
            & "LASTUPD_DT" & vbTab & vbTab & vbTab & "= @LASTUPD_DT " _
            & " FROM MTW_SEARCH_DPC AS w" _
            & " INNER JOIN " _
                & "(" & sqlSubOpe _
                & ") AS o1" & vbTab _
                & " ON w.PATIENT_NO = o1.PATIENT_NO" _
                    & " AND w.HSP_HISTORY_NO  = o1.HSP_HISTORY_NO" _
                    & " AND 1 = o1.ROW_NO " _
             & " LEFT JOIN " _
                & "(" & sqlSubOpe _
                & ") AS o2" & vbTab _
                & " ON w.PATIENT_NO = o2.PATIENT_NO" _
                    & " AND w.HSP_HISTORY_NO  = o2.HSP_HISTORY_NO" _
                    & " AND 2 = o2.ROW_NO " _
             & " LEFT JOIN " _
                & "(" & sqlSubOpe _
                & ") AS o3" & vbTab _
                & " ON w.PATIENT_NO = o3.PATIENT_NO" _
                    & " AND w.HSP_HISTORY_NO  = o3.HSP_HISTORY_NO" _
                    & " AND 3 = o3.ROW_NO " _
             & " LEFT JOIN " _
                & "(" & sqlSubOpe _
                & ") AS o4" & vbTab _
                & " ON w.PATIENT_NO = o4.PATIENT_NO" _
                    & " AND w.HSP_HISTORY_NO  = o4.HSP_HISTORY_NO" _
                    & " AND 4 = o4.ROW_NO " _
             & " LEFT JOIN " _
                & "(" & sqlSubOpe _
                & ") AS o5" & vbTab _
                & " ON w.PATIENT_NO = o5.PATIENT_NO" _
                    & " AND w.HSP_HISTORY_NO  = o5.HSP_HISTORY_NO" _
                    & " AND 5 = o5.ROW_NO" _
            & " WHERE w.HOST_NM = @HOST_NM"

    'SubクエリーのSELECT文
    Public Const sqlSubOpe As String = _
                "SELECT o.PATIENT_NO,o.HSP_HISTORY_NO,ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS ROW_NO,o.OPE_NM,o.ICD9CM_CD,o.SCORE_CD," _
                    & "o.OPE_COUNT_CD,o.OPE_PART_CD,o.OPE_DT,o.ANESTHESIA_DIV1 AS ANESTHESIA_CD " _
                & " FROM MTW_SEARCH_DPC" _
                & " INNER JOIN LORRIRIA_OPE" & vbTab & vbTab & "AS o ON MTW_SEARCH_DPC.PATIENT_NO" & vbTab & vbTab & "= o.PATIENT_NO" _
                                & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab _
                                & "AND MTW_SEARCH_DPC.HSP_HISTORY_NO" & vbTab & "= o.HSP_HISTORY_NO" _
                & " WHERE MTW_SEARCH_DPC.HOST_NM = @HOST_NM" _
                    & "{1}"

    '主治医(確定)のsubクエリーの集計用ソート順 / where句
    Public Const sqlAdd_Ope_Sort_A As String = "o.REMARKS1,o.OPE_DIV,"              '主治医集計用
    ''' <summary>
    ''' The Sort fragment goes into {0} of sqlSubOpe, directly before "o.OPE_DT,", so it must end
    ''' with a comma. The Where fragment goes into {1}, after the HOST_NM condition, so it must
    ''' start with AND. Here only operations with REMARKS1 set are ranked, ordered REMARKS1,
    ''' OPE_DIV, OPE_DT, CH_NO, OPE_SERIAL_NO, and the first five fill slots 01-05. sqlUpd_Ope joins
    ''' slot 1 with INNER JOIN, so a stay with no matching operation is not updated at all and keeps
    ''' its earlier operation columns.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_A As String = "  AND o.REMARKS1 Is NOT NULL"     '主治医集計用

    '主治医(入力)のsubクエリーの集計用ソート順 / where句
    Public Const sqlAdd_Ope_Sort_B As String = "o.REMARKS2,o.OPE_DIV,"              '主治医集計用
    ''' <summary>
    ''' Same pattern as the REMARKS1 pair, but ranking and filtering on REMARKS2.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_B As String = "  AND o.REMARKS2 Is NOT NULL"     '主治医集計用

    '介助医のsubクエリーの集計用ソート順 / where句
    Public Const sqlAdd_Ope_Sort_C As String = "o.ASST_DIV1,o.OPE_DIV,"            '介助医集計用
    ''' <summary>
    ''' Same pattern, but ranking and filtering on ASST_DIV1.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_C As String = "  AND o.ASST_DIV1 Is NOT NULL"    '介助医集計用

    '指導医または科長のsubクエリーの集計用ソート順 / where句
    Public Const sqlAdd_Ope_Sort_D As String = "o.ASST_DIV2,o.OPE_DIV,"            '指導医または科長集計用
    ''' <summary>
    ''' Same pattern, but ranking and filtering on ASST_DIV2.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_D As String = "  AND o.ASST_DIV2 Is NOT NULL"    '指導医または科長集計用

    '術者のsubクエリーの集計用ソート順 / where句
    Public Const sqlAdd_Ope_Sort_N As Object = Nothing                            '術者用
    Public Const sqlAdd_Ope_Where_N As String = "  AND o.OPE_DIV = @OPE_DIV"      '術者用

    '主治医（確定）または科長など　の集計用ソート順 / where句
    Public Const sqlAdd_Ope_Sort_Z As String = "o.OPE_DIV,"
    ''' <summary>
    ''' Nothing here formats as an empty {1}, so no operation is filtered out. Every operation of
    ''' the stay is ranked by OPE_DIV first, then date, CH_NO and serial number.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_Z As Object = Nothing

    'DPC項目マスタ取得SQL
    Public Const sqlSel_DpcMst As String = _
            "SELECT TOP 100 TABLE_CD,FIELD_NM,EXTRACT_OBJECT,CONTENT,CONTENT_RNM " _
            & " FROM MTM_EXTRACT_ITM WHERE L_GRP_CD = 1 " _
            & "  AND M_GRP_CD<> ''" _
            & " ORDER BY M_GRP_CD"

    '治療内容を取得するレコード行番Subクエリー作成関数
    Public Const sqlUpd_Asst1_1 As String = _
            "UPDATE MTW_SEARCH_DPC SET" _
            & " ASST_CD{0}" & vbTab & "= @FLG_ON," _
            & "ASST{0}" & vbTab & vbTab & "= @FLG_NM_ON," _
            & "ASST_RNM{0} = @FLG_NM_ON," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
             & " FROM MTW_SEARCH_DPC AS w" _
                & " INNER JOIN LORRIRIA_CH          AS c " _
                & " ON w.PATIENT_NO      = c.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
                & " INNER JOIN LORRIRIA_ASST1       AS a " _
                & " ON c.PATIENT_NO      = a.PATIENT_NO" _
                        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
                        & "                                 AND c.CH_NO           = a.CH_NO" _
            & " WHERE w.HOST_NM                = @HOST_NM " _
                & "  AND c.MAIN_DPM_FLG           = @FLG_ON " _
                & "  AND a.{1}                    = @FLG_ON"

    'View項目(SPT_VIEW)を取得するレコード行番Subクエリー作成関数
    Public Const sqlUpd_Asst2_1 As String = _
            "UPDATE MTW_SEARCH_DPC SET" _
            & " ASST{0}" & vbTab & vbTab & "= CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, a.{1} ,111)" _
                                        & " ELSE CONVERT(VARCHAR,a.{1}) END," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
             & " FROM MTW_SEARCH_DPC AS w" _
                & " INNER JOIN LORRIRIA_CH          AS c " _
                & " ON w.PATIENT_NO      = c.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
                & " INNER JOIN LORRIRIA_ASST2       AS a " _
                & " ON c.PATIENT_NO      = a.PATIENT_NO" _
                        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
                        & "                                 AND c.CH_NO           = a.CH_NO" _
            & " WHERE w.HOST_NM                = @HOST_NM " _
                & "  AND c.MAIN_DPM_FLG           = @FLG_ON"

    'ASST_CD_{0}用定義
    Public Const sqlUpd_Asst2_1_cmb As String = _
            "UPDATE MTW_SEARCH_DPC SET" _
            & " ASST_CD{0}" & vbTab & "= a.{1}," _
            & "ASST{0}" & vbTab & vbTab & "= MTM_ASST2_CNT.CNT_NM," _
            & "ASST_RNM{0} = MTM_ASST2_CNT.CNT_RNM," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
             & " FROM MTW_SEARCH_DPC AS w" _
                & " INNER JOIN LORRIRIA_CH          AS c " _
                & " ON w.PATIENT_NO      = c.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
                & " INNER JOIN LORRIRIA_ASST2       AS a " _
                & " ON c.PATIENT_NO      = a.PATIENT_NO" _
                        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
                        & "                                 AND c.CH_NO           = a.CH_NO" _
                    & " INNER JOIN MTM_ASST2_ITM         " _
                    & "ON '{1}' " & vbTab & "          = MTM_ASST2_ITM.SPT_FIELD_NM" _
                    & " INNER JOIN MTM_ASST2_CNT         " _
                    & "ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" _
                    & "                                 AND a.{1}                 = MTM_ASST2_CNT.CNT_CD" _
            & " WHERE w.HOST_NM                  = @HOST_NM " _
                & "  AND c.MAIN_DPM_FLG             = @FLG_ON"

    '治療内容を取得するレコード行番Subクエリー作成関数（主傷病と同じテーブルを使用）
    Public Const sqlUpd_Asst1_2 As String = _
            "UPDATE MTW_SEARCH_DPC SET" _
            & " ASST_CD{0}" & vbTab & "= @FLG_ON," _
            & "ASST{0}" & vbTab & vbTab & "= @FLG_NM_ON," _
            & "ASST_RNM{0} = @FLG_NM_ON," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
             & " FROM MTW_SEARCH_DPC AS w" _
                & " INNER JOIN LORRIRIA_CH          AS c " _
                & " ON w.PATIENT_NO      = c.PATIENT_NO" _
                        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
                & " INNER JOIN LORRIRIA_ASST1       AS a " _
                & " ON c.PATIENT_NO      = a.PATIENT_NO" _
                        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
            & " WHERE w.HOST_NM                = @HOST_NM " _
                & "  AND c.MAIN_DPM_FLG           = @FLG_ON " _
                & "  AND a.{1}                    = @FLG_ON"

    'その他の項目(ASST2）を取得するサブクエリー作成関数
    Public Const sqlUpd_Asst2_3 As String = _
            "UPDATE MTW_SEARCH_DPC SET" _
            & " ASST{0}" & vbTab & vbTab & "= CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111)" _
                                        & " ELSE CONVERT(VARCHAR,s.VAL) END," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
             & " FROM MTW_SEARCH_DPC AS p" _
            & " INNER JOIN " _
                & "(SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL,ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " _
                & " FROM MTW_SEARCH_DPC AS w" _
                    & " INNER JOIN LORRIRIA_CH          AS c " _
                    & " ON w.PATIENT_NO      = c.PATIENT_NO" _
                            & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
                    & " INNER JOIN LORRIRIA_ASST2       AS a " _
                    & " ON c.PATIENT_NO      = a.PATIENT_NO" _
                            & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
                            & "                                 AND c.CH_NO           = a.CH_NO" _
                & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  a.{1} IS NOT NULL" _
                & ") AS s" _
            & "                            ON p.PATIENT_NO      = s.PATIENT_NO" _
                & "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" _
            & " WHERE p.HOST_NM                = @HOST_NM " _
                & "  AND s.ROW_NO                 = 1"

    'その他の項目(ASST2）（コンボボックスの場合）を取得するサブクエリー作成関数
    Public Const sqlUpd_Asst2_3_cmb As String = _
             "UPDATE MTW_SEARCH_DPC SET" _
            & " ASST_CD{0}  = s.VAL," _
            & "ASST{0}" & vbTab & vbTab & "= MTM_ASST2_CNT.CNT_NM," _
            & "ASST_RNM{0} = MTM_ASST2_CNT.CNT_RNM," _
            & "LASTUPD_DT" & vbTab & "= @LASTUPD_DT " _
             & " FROM MTW_SEARCH_DPC AS p" _
            & " INNER JOIN " _
                & "(SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL,ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " _
                & " FROM MTW_SEARCH_DPC AS w" _
                    & " INNER JOIN LORRIRIA_CH          AS c " _
                    & " ON w.PATIENT_NO      = c.PATIENT_NO" _
                            & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
                    & " INNER JOIN LORRIRIA_ASST2       AS a " _
                    & " ON c.PATIENT_NO      = a.PATIENT_NO" _
                            & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
                            & "                                 AND c.CH_NO           = a.CH_NO" _
                & " WHERE w.HOST_NM                = @HOST_NM" _
                    & "  AND  a.{1} IS NOT NULL" _
                & ") AS s" _
            & "                            ON p.PATIENT_NO      = s.PATIENT_NO" _
                & "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" _
                    & " INNER JOIN MTM_ASST2_ITM         " _
                    & "ON '{1}' " & vbTab & "          = MTM_ASST2_ITM.SPT_FIELD_NM" _
                    & " INNER JOIN MTM_ASST2_CNT         " _
                    & "ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" _
                    & "                                 AND s.VAL             = MTM_ASST2_CNT.CNT_CD" _
            & " WHERE p.HOST_NM                  = @HOST_NM " _
                & " AND  s.ROW_NO                   = 1"

    '集計用ソート順
    Public Const sqlAdd_Asst_Sort_3 As String = "c.MAIN_DPM_FLG,c.CH_NO DESC"   'その他 ASST2
    ''' <summary>
    ''' Ranks the same way as sqlAdd_Asst_Sort_3, but with the lowest CH_NO first instead of the
    ''' highest.
    ''' </summary>
    Public Const sqlAdd_Asst_Sort_4 As String = "c.MAIN_DPM_FLG,c.CH_NO"        '治療 ASST1
    ''' <summary>
    ''' This fragment still holds its own {1}. String.Format does not expand placeholders inside an
    ''' argument, so the column name must be put into this text before it is passed as {2}. Sorting
    ''' by the value itself makes ROW_NO 1 the lowest non-null value of that column across the
    ''' stay's CH rows.
    ''' </summary>
    Public Const sqlAdd_Asst_Sort_5 As String = "a.{1}"        'その他 ASST2
#End Region

End Class
