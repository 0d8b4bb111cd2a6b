Public NotInheritable Class sqlMRP060R000

    '********************************************************************************
    ' クラス名    : MRP/SQL処理/作業用テーブル編集処理
    ' 処 理 名    : 作業用テーブル編集クラス
    '********************************************************************************

    '--------------------------------------------------------------------------------
    ' SQL/破棄
    '--------------------------------------------------------------------------------
    Public Const sqlDel As String = _
          "DELETE FROM MTW_SEARCH_DISEASE WHERE HOST_NM=@HOST_NM"

    '--------------------------------------------------------------------------------
    ' SQL/挿入
    '--------------------------------------------------------------------------------
    Public Const sqlIns As String = _
          "INSERT INTO MTW_SEARCH_DISEASE ( HOST_NM" _
        & ",DSPORDER" _
        & ",PATIENT_NO" _
        & ",HSP_HISTORY_NO" _
        & ",CH_NO" _
        & ",DISEASE_SERIAL_NO" _
        & ",LASTUPDUSER_CD" _
        & ",LASTUPD_DT" _
        & ") VALUES ( @HOST_NM" _
        & ",@DSPORDER" _
        & ",@PATIENT_NO" _
        & ",@HSP_HISTORY_NO" _
        & ",@CH_NO" _
        & ",@SERIAL_NO" _
        & ",@LASTUPDUSER_CD" _
        & ",@LASTUPD_DT" _
        & ")"

    '--------------------------------------------------------------------------------
    ' SQL/更新
    '--------------------------------------------------------------------------------
    Public Const sqlUpd As String = _
          "UPDATE MTW_SEARCH_DISEASE" _
        & " SET PATIENT_NM" & "					= b.PATIENT_NM" _
        & ",DISEASE_DIV" & "					= i.DISEASE_DIV" _
        & ",DISEASE" & "						= i.DISEASE" _
        & ",DISEASE_OUTCOME_CD" & "			= i.DISEASE_OUTCOME_CD" _
        & ",GENDER_CD" & "					= b.GENDER_CD" _
        & ",BIRTH_DT" & "					= b.BIRTH_DT" _
        & ",PATIENT_AGE" _
        & "			= (CASE @ENV_AGE" _
        & " WHEN '1' THEN c.START_AGE" _
        & "       ELSE c.END_AGE" _
        & "       END)" _
        & ",PATIENT_MONTH_AGE" & "	= (CASE @ENV_AGE" _
        & " WHEN '1' THEN c.START_MONTH_AGE" _
        & " ELSE c.END_MONTH_AGE" _
        & " END)" _
        & ",PATIENT_DAY_AGE" & "		= (CASE @ENV_AGE" _
        & " WHEN '1' THEN c.START_DAY_AGE" _
        & "   ELSE c.END_DAY_AGE" _
        & "   END)" _
        & ",BYOREKI_NO" & "					= c.BYOREKI_NO" _
        & ",DEPT_CD" & "						= c.DEPT_CD" _
        & ",WARD_CD" & "						= c.WARD_CD" _
        & ",DOCTOR_CD" & "					= c.DOCTOR_CD" _
        & ",START_CNL_CD" & "				= c.START_CNL_CD" _
        & ",START_DT" & "					= c.START_DT" _
        & ",END_CNL_CD" & "					= c.END_CNL_CD" _
        & ",END_OUTCOME_CD" & "				= c.END_OUTCOME_CD" _
        & ",END_DT" & "						= c.END_DT" _
        & ",HSP_DAYS" & "					= c.HSP_DAYS" _
        & ",HSP_CHANCE_DISEASE_FLG" & "		= i.HSP_CHANCE_DISEASE_FLG" _
        & ",DISEASE_MED_RES_FLG1" & "		= i.DISEASE_MED_RES_FLG1" _
        & ",DISEASE_MED_RES_FLG2" & "		= i.DISEASE_MED_RES_FLG2" _
        & ",DEATH_DISEASE_FLG" & "			= i.DEATH_DISEASE_FLG" _
        & ",DIAGNOSIS_DT" & "				= i.DIAGNOSIS_DT" _
        & ",ONSET_DT" & "					= i.ONSET_DT" _
        & ",DISEASE_END_DT" & "				= i.END_DT" _
        & ",ICD10_CD" & "					= i.ICD10_CD" _
        & ",PLURAL_GRP_CD" & "				= i.PLURAL_GRP_CD" _
        & ",REMARKS1" & "					= i.REMARKS1" _
        & ",REMARKS2" & "					= i.REMARKS2" _
        & ",CAUSE_GRP_CD" & "				= i.CAUSE_GRP_CD" _
        & ",DEATH_CAUSE_FLG" & "				= i.DEATH_CAUSE_FLG" _
        & ",SPECIMEN_NO" & "					= i.SPECIMEN_NO" _
        & ",ICDO_FORM_CD" & "				= i.ICDO_FORM_CD" _
        & ",ICDO_FORM_6DIGS_CD" & "			= i.ICDO_FORM_6DIGS_CD" _
        & ",PATIENT_KNM" & "					= b.PATIENT_KNM" _
        & ",START_AGE" & "					= c.START_AGE" _
        & ",START_MONTH_AGE" & "				= c.START_MONTH_AGE" _
        & ",START_DAY_AGE" & "				= c.START_DAY_AGE" _
        & ",END_AGE" & "						= c.END_AGE" _
        & ",END_MONTH_AGE" & "				= c.END_MONTH_AGE" _
        & ",END_DAY_AGE" & "					= c.END_DAY_AGE" _
        & ",DIRECT_DEATH_DISEASE_FLG" & "	= i.DIRECT_DEATH_DISEASE_FLG" _
        & ",LASTUPDUSER_CD" & "				= @LASTUPDUSER_CD" _
        & ",LASTUPD_DT" & "					= @LASTUPD_DT" _
        & " FROM MTW_SEARCH_DISEASE AS w" _
        & "       LEFT JOIN QUAVOTEC_BASICINFO AS B" _
        & "                 ON w.PATIENT_NO         = B.PATIENT_NO" _
        & "      LEFT JOIN LORRIRIA_CH AS c" _
        & "                 ON w.PATIENT_NO         = c.PATIENT_NO" _
        & "                AND w.HSP_HISTORY_NO     = c.HSP_HISTORY_NO" _
        & "                AND w.CH_NO = c.CH_NO" _
        & "      LEFT JOIN LORRIRIA_DISEASE AS i" _
        & "                 ON w.PATIENT_NO         = i.PATIENT_NO" _
        & "                AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
        & "                AND w.CH_NO = i.CH_NO" _
        & "                AND w.DISEASE_SERIAL_NO  = i.DISEASE_SERIAL_NO" _
        & " WHERE w.HOST_NM=@HOST_NM"

End Class
