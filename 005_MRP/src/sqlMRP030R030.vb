''' <summary>
''' 同一患者識別情報抽出 MTW_SEARCH_DISEASE
''' </summary>
Public NotInheritable Class sqlMRP030R030

    'パラメータ定数
    Public Const prmDEATH_LCT_CD As String = "@DEATH_LCT_CD"
    ''' <summary>
    ''' Bound to the flag columns of both cause inserts: sqlIns_CAUSE1 writes it into
    ''' DIRECT_DEATH_DISEASE_FLG, and sqlIns_CAUSE2 writes it into DEATH_DISEASE_FLG. The other flag
    ''' column of each inserted row is left out of the column list, so it takes whatever the table
    ''' gives by default.
    ''' </summary>
    Public Const prmFLG_ON As String = "@FLG_ON"
    Public Const prmSEQ As String = "@SEQ"

    '------------------------------------------------------------------------------------------
    'MTW_SEARCH_DISEASEのレコード削除
    Public Const sqlDel As String = _
     "DELETE FROM MTW_SEARCH_DISEASE WHERE HOST_NM = @HOST_NM"

    '------------------------------------------------------------------------------------------
    'MTW_SEARCH_DISEASEのレコード追加（除外以外）
    Public Const sqlIns_Ingai As String = _
     "INSERT INTO MTW_SEARCH_DISEASE ( " & _
     "HOST_NM," & _
     "DSPORDER," & _
     "PATIENT_NO," & _
     "HSP_HISTORY_NO," & _
     "CH_NO," & _
     "DISEASE_SERIAL_NO," & _
     "DISEASE_DIV," & _
     "DISEASE," & _
     "DISEASE_OUTCOME_CD," & _
     "DEATH_DISEASE_FLG," & _
     "ICD10_CD," & _
     "DEATH_CAUSE_FLG," & _
     "DIRECT_DEATH_DISEASE_FLG," & _
     "LASTUPDUSER_CD," & _
     "LASTUPD_DT" & _
     ") SELECT " & _
     "@HOST_NM," & _
     "ROW_NUMBER() OVER(ORDER BY d.PATIENT_NO,d.HSP_HISTORY_NO,d.CH_NO)," & _
     "d.PATIENT_NO," & _
     "d.HSP_HISTORY_NO," & _
     "d.CH_NO," & _
     "d.DISEASE_SERIAL_NO," & _
     "d.DISEASE_DIV," & _
     "d.DISEASE," & _
     "d.DISEASE_OUTCOME_CD," & _
     "d.DEATH_DISEASE_FLG," & _
     "d.ICD10_CD," & _
     "d.DEATH_CAUSE_FLG," & _
     "d.DIRECT_DEATH_DISEASE_FLG," & _
     "@LASTUPDUSER_CD," & _
     "@LASTUPD_DT " & _
     " FROM (" & sqlSel_MAX_CH & ") AS w" & _
     "       INNER JOIN LORRIRIA_DISEASE d ON w.PATIENT_NO      = d.PATIENT_NO" & _
     "                               AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
     "                               AND w.CH_NO           = d.CH_NO"

    'SELECTサブクエリ
    Private Const sqlSel_Ingai As String = _
     "SELECT l.PATIENT_NO " & _
     " FROM MTW_SEARCH_BASIC l " & _
     "      LEFT JOIN LORRIRIA_DEATH AS D ON l.PATIENT_NO = d.PATIENT_NO AND @DEATH_LCT_CD <> d.DEATH_LCT_CD" & _
     " WHERE l.HOST_NM =@HOST_NM  " & _
     " AND d.PATIENT_NO IS NULL"

    Private Const sqlSel_MAX_HSP As String = _
     "SELECT MTT_SEARCH_RESULT.PATIENT_NO " & _
     "     ,MAX(MTT_SEARCH_RESULT.HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
     " FROM MTT_SEARCH_RESULT" & _
     " WHERE MTT_SEARCH_RESULT.USER_CD    = @USER_CD  " & _
     " AND MTT_SEARCH_RESULT.SEARCH_NO  = @SEARCH_NO  " & _
     " AND MTT_SEARCH_RESULT.PATIENT_NO IN (" & sqlSel_Ingai & ")" & _
     " GROUP BY MTT_SEARCH_RESULT.PATIENT_NO"

    Private Const sqlSel_MAX_CH As String = _
     "SELECT MTT_SEARCH_RESULT.PATIENT_NO" & _
     "      ,MTT_SEARCH_RESULT.HSP_HISTORY_NO" & _
     "      ,MAX(MTT_SEARCH_RESULT.CH_NO) AS CH_NO " & _
     " FROM MTT_SEARCH_RESULT" & _
     " INNER JOIN " & _
     " (" & sqlSel_MAX_HSP & ") AS h" & _
     "    ON MTT_SEARCH_RESULT.PATIENT_NO     = h.PATIENT_NO " & _
     "  AND MTT_SEARCH_RESULT.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
     " WHERE MTT_SEARCH_RESULT.USER_CD        = @USER_CD  " & _
     " AND MTT_SEARCH_RESULT.SEARCH_NO      = @SEARCH_NO" & _
     " GROUP BY MTT_SEARCH_RESULT.PATIENT_NO " & _
     "        ,MTT_SEARCH_RESULT.HSP_HISTORY_NO"

    ''' <summary>
    ''' MTW_SEARCH_DISEASEにSELECTしたレコードをINSERT。
    ''' </summary>
    Public Const sqlIns_CAUSE1 As String = _
     "INSERT INTO MTW_SEARCH_DISEASE ( " & _
     "HOST_NM," & _
     "DSPORDER," & _
     "PATIENT_NO," & _
     "HSP_HISTORY_NO," & _
     "CH_NO," & _
     "DISEASE_SERIAL_NO," & _
     "DISEASE," & _
     "ICD10_CD," & _
     "DIRECT_DEATH_DISEASE_FLG," & _
     "LASTUPDUSER_CD," & _
     "LASTUPD_DT" & _
     ") SELECT " & _
     "@HOST_NM," & _
     "ROW_NUMBER() OVER(ORDER BY d.PATIENT_NO) + @SEQ," & _
     "d.PATIENT_NO," & _
     "0," & _
     "0," & _
     "1," & _
     "d.DEATH_DISEASE1," & _
     "d.DEATH_DISEASE1_CD," & _
     "@FLG_ON," & _
     "@LASTUPDUSER_CD," & _
     "@LASTUPD_DT " & _
     " FROM MTW_SEARCH_BASIC AS l" & _
     "       INNER JOIN LORRIRIA_DEATH AS D ON l.PATIENT_NO = d.PATIENT_NO" & _
     " WHERE l.HOST_NM      = @HOST_NM  " & _
     " AND d.DEATH_LCT_CD <> @DEATH_LCT_CD  " & _
     " AND d.DEATH_DISEASE1_CD Is NOT Null"

    ''' <summary>
    ''' MTW_SEARCH_DISEASEにSELECTしたレコードをINSERT。
    ''' </summary>
    Public Const sqlIns_CAUSE2 As String = _
     "INSERT INTO MTW_SEARCH_DISEASE ( " & _
     "HOST_NM," & _
     "DSPORDER," & _
     "PATIENT_NO," & _
     "HSP_HISTORY_NO," & _
     "CH_NO," & _
     "DISEASE_SERIAL_NO," & _
     "DISEASE," & _
     "ICD10_CD," & _
     "DEATH_DISEASE_FLG," & _
     "LASTUPDUSER_CD," & _
     "LASTUPD_DT" & _
     ") SELECT " & _
     "@HOST_NM," & _
     "ROW_NUMBER() OVER(ORDER BY d.PATIENT_NO) + @SEQ," & _
     "d.PATIENT_NO," & _
     "0," & _
     "0," & _
     "2," & _
     "d.DEATH_DISEASE2," & _
     "d.DEATH_DISEASE2_CD," & _
     "@FLG_ON," & _
     "@LASTUPDUSER_CD," & _
     "@LASTUPD_DT " & _
     " FROM MTW_SEARCH_BASIC AS l" & _
     "       INNER JOIN LORRIRIA_DEATH AS D ON l.PATIENT_NO = d.PATIENT_NO" & _
     " WHERE l.HOST_NM      = @HOST_NM  " & _
     " AND d.DEATH_LCT_CD <> @DEATH_LCT_CD  " & _
     " AND d.DEATH_DISEASE2_CD IS NOT Null"

    Public Const sqlSel_MTM_DEATH_LCT As String = _
     "SELECT TOP 1 DEATH_LCT_CD FROM MTM_DEATH_LCT WHERE FIXED_CD = @FIXED_CD"

End Class
